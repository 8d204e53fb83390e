Namespace Calculation
	''' <summary>
	''' Specific enthalpy of moist air per kg of dry air, 1.006 t + r (2501 + 1.86 t) kJ/kg with the
	''' mixing ratio r in kg/kg. Zero is dry air at 0 °C.
	''' </summary>
	Public Class Enthalpy : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		Overrides Sub Calc()

			If Single.IsNaN(Humidity) Or Humidity < 0 Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Temperature) Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Pressure) Or Pressure < 0 Then
				MetricResult = Single.NaN
			Else
				MetricResult = GetEnthalpy(Humidity, Temperature, Pressure)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' Only the lower bound, dry air, is checked here. The controller sets the upper bound.
			If value >= GetEnthalpy(0, Temperature, Pressure) Then Return True
			Return False
		End Function

		Private Function GetEnthalpy(ByVal Humidity As Single, ByVal Temperature As Single, ByVal Pressure As Single) As Single
			Dim r As Double = MixingRatioR.GetMixingRatio(Humidity, Temperature, Pressure) / 1000
			Return CSng(1.006 * Temperature + r * (2501 + 1.86 * Temperature))
		End Function

	End Class
End Namespace
