' Computes the wet-bulb temperature from humidity, temperature and pressure, and bounds the
' wet-bulb values the controller may turn back into a humidity. Calc screens the inputs;
' GetWetBulb picks a pressure-correction factor from the temperature, then solves a psychrometric
' balance for the wet-bulb value with up to ten Newton steps whose slope is taken numerically. The
' result is converted to the display unit. CheckValue reads the Temperature and Pressure the
' controller last set on this object, so those must be current before it is called.
Namespace Calculation
	Public Class Wetbulb : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		''' <summary>
		''' Any NaN input, or a negative humidity or pressure, yields NaN without running the
		''' solver, and that NaN is still passed through ToDesired.
		''' </summary>
		Overrides Sub Calc()

			If Single.IsNaN(Humidity) Or Humidity < 0 Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Temperature) Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Pressure) Or Pressure < 0 Then
				MetricResult = Single.NaN
			Else
				MetricResult = GetWetBulb(Humidity, Temperature, Pressure)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		''' <summary>
		''' Accepts wet-bulb values from the one reached at 0.001 %rh up to the dry temperature,
		''' which the result equals at 100 %rh. The controller checks this before searching humidity
		''' 0 to 100, so a value outside that span is refused before the search starts.
		''' </summary>
		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			If value >= GetWetBulb(0.001, Temperature, Pressure) And value <= Temperature Then Return True
			Return False
		End Function

		''' <summary>
		''' Returns the wet-bulb temperature in the unit of Temperature. Humidity is in %rh, and
		''' Pressure must be in hPa, since it is multiplied by 100 before being compared with s0 in
		''' pascals.
		''' </summary>
		Private Function GetWetBulb(ByVal Humidity As Single, ByVal Temperature As Single, ByVal Pressure As Single) As Single
			' ----------------------------------------------------------------
			' Correct Wetbulb-temperature calculation 
			'   innerhalb des Berechnungsmodells  H&X
			' Programm: Rechenlaufzeitigiebld
			' ----------------------------------------------------------------
			Const s0 As Single = 101325 'standard atmospheric pressure [Pa]

			Dim Gam As Double
			Dim Diff As Double
			Dim CorrectionFactor As Double
			Dim Residual As Double
			Dim ShiftedResidual As Double
			Dim Steig As Double
			Dim Koeff_C1 As Double = -6353.6311
			Dim Koeff_C2 As Double = 34.04926034
			Dim Koeff_C3 As Double = -0.019509874
			Dim Koeff_C4 As Double = 1.2811805E-05

			CorrectionFactor = 0.0#

			Dim TableIndex As Double
			Dim Counter As Double = 0.0#
			Dim LogE02 As Double
			Dim Epsi01 As Double
			Dim Epsi02 As Double
			Dim ddc As Double
			Dim LocalTempK As Double
			Dim WetBulbTemp As Double

			'*** correct Wetbulb temperature from 1957

			LocalTempK = Temperature + 273.16

			' Saturation pressure at the dry temperature; it stays fixed through the iteration,
			' which only moves the wet-bulb side.
			LogE02 = Koeff_C1 * (1 / LocalTempK) + Koeff_C2 + Koeff_C3 * LocalTempK + Koeff_C4 * LocalTempK * LocalTempK
			Epsi01 = Math.Exp(LogE02) '*** (D)     Saturation vapor Pressure

			' CorrectionFactor scales the pressure correction. It is fixed above 101 and below 1, and
			' taken from the table in between.
			If Temperature > 101 Then
				CorrectionFactor = 0.02
			End If
			If Temperature < 1 Then
				CorrectionFactor = 10
			End If

			If CorrectionFactor = 0 Then

				' This walks the odd values 1, 3, 5 … until one reaches the temperature.
				' Counter = 100 marks an exact hit and 10 marks a step past it.
				TableIndex = -1
				Do
					TableIndex = TableIndex + 2
					If TableIndex = Temperature Then
						Counter = 100
					End If
					If TableIndex > Temperature Then
						Counter = 10
					End If
				Loop Until Counter >= 10 Or TableIndex = 101

				' TableIndex is always odd, so only odd indices are ever read. The even entries are
				' never used.
				Dim CorrectionTable(101) As Integer
				CorrectionTable(0) = 0 : CorrectionTable(1) = 10000 : CorrectionTable(2) = 0 : CorrectionTable(3) = 8720 : CorrectionTable(4) = 0 : CorrectionTable(5) = 7580
				CorrectionTable(6) = 0 : CorrectionTable(7) = 6610 : CorrectionTable(8) = 0 : CorrectionTable(9) = 5780 : CorrectionTable(10) = 0 : CorrectionTable(11) = 5060
				CorrectionTable(12) = 0 : CorrectionTable(13) = 4440 : CorrectionTable(14) = 0 : CorrectionTable(15) = 3910 : CorrectionTable(16) = 0 : CorrectionTable(17) = 3450
				CorrectionTable(18) = 0 : CorrectionTable(19) = 3050 : CorrectionTable(20) = 0 : CorrectionTable(21) = 2700 : CorrectionTable(22) = 0 : CorrectionTable(23) = 2390
				CorrectionTable(24) = 0 : CorrectionTable(25) = 2120 : CorrectionTable(26) = 0 : CorrectionTable(27) = 1890 : CorrectionTable(28) = 0 : CorrectionTable(29) = 1680
				CorrectionTable(30) = 0 : CorrectionTable(31) = 1500 : CorrectionTable(32) = 0 : CorrectionTable(33) = 1340 : CorrectionTable(34) = 0 : CorrectionTable(35) = 1210
				CorrectionTable(36) = 0 : CorrectionTable(37) = 1080 : CorrectionTable(38) = 0 : CorrectionTable(39) = 973 : CorrectionTable(40) = 0 : CorrectionTable(41) = 876
				CorrectionTable(42) = 0 : CorrectionTable(43) = 790 : CorrectionTable(44) = 0 : CorrectionTable(45) = 713 : CorrectionTable(46) = 0 : CorrectionTable(47) = 645
				CorrectionTable(48) = 0 : CorrectionTable(49) = 584 : CorrectionTable(50) = 0 : CorrectionTable(51) = 528 : CorrectionTable(52) = 0 : CorrectionTable(53) = 509
				CorrectionTable(54) = 0 : CorrectionTable(55) = 490 : CorrectionTable(56) = 0 : CorrectionTable(57) = 460 : CorrectionTable(58) = 0 : CorrectionTable(59) = 430
				CorrectionTable(60) = 0 : CorrectionTable(61) = 400 : CorrectionTable(62) = 0 : CorrectionTable(63) = 377 : CorrectionTable(64) = 0 : CorrectionTable(65) = 355
				CorrectionTable(66) = 0 : CorrectionTable(67) = 337 : CorrectionTable(68) = 0 : CorrectionTable(69) = 319 : CorrectionTable(70) = 0 : CorrectionTable(71) = 300
				CorrectionTable(72) = 0 : CorrectionTable(73) = 275 : CorrectionTable(74) = 0 : CorrectionTable(75) = 250 : CorrectionTable(76) = 0 : CorrectionTable(77) = 233
				CorrectionTable(78) = 0 : CorrectionTable(79) = 216 : CorrectionTable(80) = 0 : CorrectionTable(81) = 200 : CorrectionTable(82) = 0 : CorrectionTable(83) = 175
				CorrectionTable(84) = 0 : CorrectionTable(85) = 150 : CorrectionTable(86) = 0 : CorrectionTable(87) = 133 : CorrectionTable(88) = 0 : CorrectionTable(89) = 116
				CorrectionTable(90) = 0 : CorrectionTable(91) = 100 : CorrectionTable(92) = 0 : CorrectionTable(93) = 88 : CorrectionTable(94) = 0 : CorrectionTable(95) = 75
				CorrectionTable(96) = 0 : CorrectionTable(97) = 64 : CorrectionTable(98) = 0 : CorrectionTable(99) = 58 : CorrectionTable(100) = 0 : CorrectionTable(101) = 50

				' CInt is exact here because TableIndex only takes odd whole values from 1 to 101.
				CorrectionFactor = CorrectionTable(CInt(TableIndex)) / 1000
				If Counter < 100 Then
					' This interpolates linearly between the odd points TableIndex − 2 and TableIndex.
					' Example: T = 2 gives TableIndex = 3, so 10 − (10 − 8.72) / 20 × 10 = 9.36. An
					' exact hit skips this step, which also keeps TableIndex = 1 from reading index −1.
					CorrectionFactor = CorrectionTable(CInt(TableIndex - 2)) / 1000 - (CorrectionTable(CInt(TableIndex - 2)) / 1000 - CorrectionFactor) / 20 * ((2 - (TableIndex - Temperature)) * 10)
				End If
			End If

			'*** correct Wetbulb temperature + 0.01 for derivation
			WetBulbTemp = 0.5 * Temperature
			Counter = 0


			Do
				' At Pressure = 1013.25 the factor s0 − Pressure × 100 is 0, so ddc equals
				' Humidity and CorrectionFactor has no effect; away from that pressure the
				' correction grows with the depression Temperature − WetBulbTemp.
				ddc = (Humidity * 100000.0# - CorrectionFactor * (Temperature - WetBulbTemp) * (s0 - Pressure * 100)) / 100000  '(N2) Vapour pressure in Pa
				Gam = 0.00066 * (1 + 0.00115 * WetBulbTemp)                       '(N3) The Psychrometer constant

				LocalTempK = WetBulbTemp + 273.16
				LogE02 = Koeff_C1 * (1 / LocalTempK) + Koeff_C2 + Koeff_C3 * LocalTempK + Koeff_C4 * LocalTempK * LocalTempK

				Epsi02 = Math.Exp(LogE02)                             '(N5) Saturation vapour pressure 1957

				Diff = Gam * s0 * WetBulbTemp    '(N4) An expression of temperature
				' Residual equals Epsi02 − Epsi01 × ddc / 100 − Gam × s0 × (Temperature −
				' WetBulbTemp), so it is zero when the saturation pressure at the wet bulb exceeds
				' the humidity-scaled saturation pressure by the psychrometric term.
				Residual = Epsi02 + Diff - Epsi01 * ddc / 100 - Gam * s0 * Temperature  '(N8) Dampfdruck

				Diff = Math.Abs(Residual)           '(N9) |Deviation OLD-NEW|

				' A residual below 10 sets Counter to 10, so the increment below ends the loop on
				' this pass; otherwise the loop stops after ten passes whether or not it has
				' converged. A residual of exactly 10 takes neither branch.
				If Diff < 10 Then
					Counter = 10
				End If

				If Diff > 10 Then
					' The slope Steig comes from the residual at WetBulbTemp + 0.02, and the
					' Newton step Residual / Steig is then subtracted from that shifted point.
					WetBulbTemp = WetBulbTemp + 0.02
					LocalTempK = WetBulbTemp + 273.16
					LogE02 = Koeff_C1 * (1 / LocalTempK) + Koeff_C2 + Koeff_C3 * LocalTempK + Koeff_C4 * LocalTempK * LocalTempK

					Epsi02 = Math.Exp(LogE02)                             ' (N5) Saturation vapour pressure 1957

					Gam = 0.00066 * (1 + 0.00115 * WetBulbTemp)                       ' (N3) The Psychrometer constant

					Diff = Gam * s0 * WetBulbTemp                                             ' (N4) Temperature


					ddc = (Humidity * 100000.0# - CorrectionFactor * (Temperature - WetBulbTemp) * (s0 - Pressure * 100)) / 100000  ' (N2)
					ShiftedResidual = Epsi02 + Diff - Epsi01 * ddc / 100 - Gam * s0 * Temperature      ' (N8)
					Steig = (ShiftedResidual - Residual) / 0.02
					WetBulbTemp = WetBulbTemp - (Residual / Steig)
				End If
				Counter = Counter + 1
			Loop Until Counter >= 10

			' Each Newton step starts from the shifted point, so it lands 0.02 above a step taken
			' from WetBulbTemp; this removes that amount once, and is also applied when no step
			' was taken.
			WetBulbTemp = WetBulbTemp - 0.02


			' Saturated air returns the dry temperature exactly, bypassing the iteration result;
			' only an exact 100 takes this branch.
			If Humidity = 100.0# Then
				WetBulbTemp = Temperature
			End If

			GetWetBulb = CSng(WetBulbTemp)

		End Function

	End Class
End Namespace
