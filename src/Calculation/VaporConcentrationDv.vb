Namespace Calculation
	''' <summary>
	''' Vapour concentration in the ideal-gas form e / (R·T). Total pressure does not enter, so Calc
	''' does not check it.
	''' </summary>
	Public Class VaporConcentrationDv : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		Overrides Sub Calc()

			If Single.IsNaN(Humidity) Or Humidity < 0 Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Temperature) Then
				MetricResult = Single.NaN
			Else
				MetricResult = GetVaporConcentration(Humidity, Temperature)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' The upper bound is the result at 100 %rh for the current temperature. Pressure plays
			' no part in it.
			If value >= 0 And value <= GetVaporConcentration(100, Temperature) Then Return True
			Return False
		End Function

		Private Function GetVaporConcentration(ByVal Humidity As Single, ByVal Temperature As Single) As Single
			' ----------------------------------------------------------------
			'* Calculating vapor concentration in water
			'    innerhalb des Berechnungsmodells  H&X
			'    Programm: Rechenlaufzeitigiebld
			'------------------------------------------------------------------

			'* for description see H&X

			Const Konst_R1 As Double = 0.004616
			Dim Koeff_C1 As Double = -2.8923693 * 0.001 * 1000000.0# '	'constant value for the calculation
			Dim Koeff_C2 As Double = -2.892736 '	'extent of value used for constant K1
			Dim Koeff_C3 As Double = -4.9369728 * 0.000001 * 1000 '	'constant value for the calculation
			Dim Koeff_C4 As Double = 5.606905E-06 '	'constant value for the calculation
			Dim Koeff_C5 As Double = -4.645869E-09 '	'constant value for the calculation
			Dim Koeff_C6 As Double = 3.7874E-12 ' 'constant value for the calculation
			Dim Koeff_C7 As Double = 19.4260451  '	'constant value for the calculation

			Dim Ep As Double
			Dim LogEw As Double
			Dim Ew As Double
			Dim Dv As Double
			Dim LocalTempK As Double = 0.0#
			Dim LocalTemp As Double = 0.0#
			Dim LocalRelHumi As Double = 0.0#

			'* Assign Variables

			Ew = 0.0#
			Ep = 0.0#
			Dv = 0.0#


			LocalTemp = Temperature 'Actual temperature in selected unit

			LocalRelHumi = Humidity 'Actual Rel. humidity

			LocalTempK = LocalTemp + 273.16 '	'Actual temperature in K

			'** Calculating Saturation Vapor Pressure over Water (Marolz 1986, staeube Nr. 44, p. 246)
			LogEw = Koeff_C1 / LocalTempK _
				+ Koeff_C2 * (Math.Log(LocalTempK) / Math.Log(10)) _
				+ Koeff_C3 * LocalTempK _
				+ Koeff_C4 * LocalTempK ^ 2 _
				+ Koeff_C5 * LocalTempK ^ 3 _
				+ Koeff_C6 * LocalTempK ^ 4 _
				+ Koeff_C7

			Ew = 10 ^ (LogEw) 'Saturation Vapor Pressure Ew is [hPa]

			'** Calculating Partial Vapor Pressure
			Ep = LocalRelHumi / 100 * Ew 'Partial vapor pressure

			' Example: e = 10 and T = 293.16 K give 10 / (0.004616 × 293.16) ≈ 7.39.
			Dv = Ep / (Konst_R1 * LocalTempK)

			Return CSng(Dv)

		End Function

	End Class
End Namespace
