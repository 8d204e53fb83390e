Namespace Calculation
	''' <summary>
	''' Psychrometric difference: the temperature less the wet-bulb temperature that Wetbulb
	''' computes. It is shown only, never searched for.
	''' </summary>
	Public Class PsychrDifference : Inherits CalcBase

		Private _Wetbulb As Wetbulb

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
			_Wetbulb = New Wetbulb(units)
		End Sub

		Overrides Sub Calc()

			' Wetbulb returns NaN for inputs it cannot use, and the difference carries it on.
			_Wetbulb.Humidity = Humidity
			_Wetbulb.Temperature = Temperature
			_Wetbulb.Pressure = Pressure
			_Wetbulb.Calc()
			MetricResult = Temperature - _Wetbulb.MetricResult

			' A difference of temperatures has no offset: in °F it is the difference of the two
			' temperatures in °F.
			DesiredResult = Me.Units.ToDesired(Temperature) - _Wetbulb.DesiredResult

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' Its label has no Tag, so no value is ever entered for it.
			Return False
		End Function

	End Class
End Namespace
