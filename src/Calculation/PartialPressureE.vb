Namespace Calculation
	''' <summary>
	''' Partial vapour pressure, RH/100 × Ew. Total pressure does not enter, so the controller can
	''' search it for the humidity at which it reaches the total pressure.
	''' </summary>
	Public Class PartialPressureE : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		Overrides Sub Calc()

			If Single.IsNaN(Humidity) Or Humidity < 0 Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Temperature) Then
				MetricResult = Single.NaN
			Else
				MetricResult = CSng(PartialPressure(Humidity, Temperature))
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' The upper bound is the saturation pressure at the current temperature.
			If value >= 0 And value <= PartialPressure(100, Temperature) Then Return True
			Return False
		End Function

	End Class
End Namespace
