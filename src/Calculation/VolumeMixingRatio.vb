Namespace Calculation
	''' <summary>
	''' Volume mixing ratio, e / (p − e) scaled to parts per million of dry air. Its unit handler is
	''' fixed when the controller creates it.
	''' </summary>
	Public Class VolumeMixingRatio : Inherits CalcBase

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
				MetricResult = CSng(GetVolumeMixingRatio(Humidity, Temperature, Pressure))
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' Only a lower bound is checked here. The controller sets the upper bound itself by
			' evaluating this result at the humidity where partial pressure reaches total
			' pressure.
			If value >= 0 Then Return True
			Return False
		End Function

		Private Function GetVolumeMixingRatio(ByVal Humidity As Single, ByVal Temperature As Single, ByVal Pressure As Single) As Double

			' ----------------------------------------------------------------
			' 'Volume Mixing Ratio
			'    innerhalb des Berechnungsmodells  H&X
			'    Programm: Rechenlaufzeitigiebld
			' ----------------------------------------------------------------

			Dim Ep As Double
			Dim Koeff_C1 As Double = -2.8923693 * 0.001 * 1000000.0# '	'constant value for the calculation
			Dim Koeff_C2 As Double = -2.892736 '	'extent of value used for constant K1
			Dim Koeff_C3 As Double = -4.9369728 * 0.000001 * 1000 '	'constant value for the calculation
			Dim Koeff_C4 As Double = 5.606905E-06 '	'constant value for the calculation
			Dim Koeff_C5 As Double = -4.645869E-09 '	'constant value for the calculation
			Dim Koeff_C6 As Double = 3.7874E-12 ' 'constant value for the calculation
			Dim Koeff_C7 As Double = 19.4260451 '	'constant value for the calculation

			Dim LogEw As Double
			Dim Press As Double = 0.0#
			Dim Rw As Double '	'm3 vapor/10^6 m3 air
			Dim Ew As Double
			Dim LocalRelHumi As Double = 0.0#
			Dim LocalTemp As Double = 0.0#
			Dim LocalTempK As Double = 0.0#

			'* Assign Variables

			Ew = 0.0#
			Ep = 0.0#
			Rw = 0.0#

			Press = Pressure 'Atmospheric pressure
			LocalTemp = Temperature 'Actual temperature
			LocalRelHumi = Humidity 'Actual rel. humidity
			LocalTempK = LocalTemp + 273.16 'Actual temperature in K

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

			' A partial pressure above total pressure would make the denominator negative and the
			' ratio meaningless, so NaN is returned instead.
			If Ep > Press Then
				Return Double.NaN
			End If

			' Example: e = 10 and p = 1000 give 10 / (990 × 0.000001) ≈ 10101.
			Rw = Ep / ((Press - Ep) * 0.000001) 'Ratio vapor volume concentration

			Return Rw

		End Function

	End Class
End Namespace
