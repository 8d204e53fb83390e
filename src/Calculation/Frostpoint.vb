Namespace Calculation
	''' <summary>
	''' Frost point: the temperature at which the saturation pressure over ice equals the partial
	''' pressure. Total pressure does not enter.
	''' </summary>
	Public Class Frostpoint : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		Overrides Sub Calc()

			' Dry air (0 %rh) has no frost point.
			If Single.IsNaN(Humidity) Or Humidity <= 0 Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Temperature) Then
				MetricResult = Single.NaN
			Else
				MetricResult = GetFrostpoint(Humidity, Temperature)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' The bounds are the results at 0.001 %rh and at 100 %rh for the current temperature.
			If value >= GetFrostpoint(0.001, Temperature) And value <= GetFrostpoint(100, Temperature) Then Return True
			Return False
		End Function

		Private Function GetFrostpoint(ByVal Humidity As Single, ByVal Temperature As Single) As Single
			Return CSng(SolveTemperature(AddressOf SaturationPressureOverIce, PartialPressure(Humidity, Temperature), Temperature))
		End Function

		''' <summary>
		''' Saturation vapour pressure over ice in hPa (Sonntag 1990), with the 273.16 offset that
		''' every calculation here uses.
		''' </summary>
		Private Shared Function SaturationPressureOverIce(ByVal Temperature As Double) As Double
			Dim LocalTempK As Double = Temperature + 273.16
			Return Math.Exp(-6024.5282 / LocalTempK + 24.7219 + 0.010613868 * LocalTempK _
				- 0.000013198825 * LocalTempK ^ 2 - 0.49382577 * Math.Log(LocalTempK))
		End Function

	End Class
End Namespace
