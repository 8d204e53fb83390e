Namespace Calculation
	''' <summary>
	''' Saturation vapour pressure over water. It depends only on temperature, so humidity and
	''' pressure are neither read nor checked here.
	''' </summary>
	Public Class SaturationPressureEw : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		Overrides Sub Calc()

			If Single.IsNaN(Temperature) Then
				MetricResult = Single.NaN
			Else
				MetricResult = GetSaturationPressureEw(Temperature)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' The upper bound is the pressure at 300, the top of the temperature range the
			' controller accepts, so any value that passes can be solved for a temperature.
			If value >= 0 And value <= GetSaturationPressureEw(300) Then Return True
			Return False
		End Function

		Private Function GetSaturationPressureEw(ByVal Temperature As Single) As Single
			' -----------------------------------------------------
			'	Berechung des Sättigungsdampfdrucks
			'    innerhalb des Berechnungsmodells  H&X
			'    Programm: Rechenlaufzeitigiebld
			' -----------------------------------------------------

			Dim Koeff_C1 As Double = -2.8923693 * 0.001 * 1000000.0# 'konstanter Faktor
			Dim Koeff_C2 As Double = -2.892736 'konstanter Faktor
			Dim Koeff_C3 As Double = -4.9369728 * 0.000001 * 1000 'konstanter Faktor
			Dim Koeff_C4 As Double = 5.606905E-06 'konstanter Faktor
			Dim Koeff_C5 As Double = -4.645869E-09 'konstanter Faktor
			Dim Koeff_C6 As Double = 3.7874E-12 'konstanter Faktor
			Dim Koeff_C7 As Double = 19.4260451 'konstanter Faktor


			'** Saturation Vapour pressure dewpoint
			Dim LogEw As Double
			Dim Ew As Double

			Dim LocalTemperature As Double = 0.0#
			Dim LocalTempK As Double = 0.0#

			'* Assign variables

			Ew = 0.0#

			LocalTemperature = Temperature 'Temperature is the actual temperature

			' Every calculation here uses the same 273.16 offset. Changing it in one place would
			' make the results disagree.
			LocalTempK = LocalTemperature + 273.16 'LocalTempK is the actual temperature in K

			'** Calculating Saturation Vapor Pressure over Water (Marolz 1986, staeube Nr. 44, p. 246)
			LogEw = Koeff_C1 / LocalTempK _
				+ Koeff_C2 * (Math.Log(LocalTempK) / Math.Log(10)) _
				+ Koeff_C3 * LocalTempK _
				+ Koeff_C4 * LocalTempK ^ 2 _
				+ Koeff_C5 * LocalTempK ^ 3 _
				+ Koeff_C6 * LocalTempK ^ 4 _
				+ Koeff_C7
			Ew = 10 ^ (LogEw) 'Saturation Vapor Pressure Ew is [hPa]

			Return CSng(Ew)

		End Function

	End Class
End Namespace
