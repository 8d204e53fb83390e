Namespace Calculation
	''' <summary>
	''' Wet-bulb temperature, solved iteratively from a psychrometer relation with a correction for
	''' non-standard pressure.
	''' </summary>
	Public Class Wetbulb : Inherits CalcBase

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
				MetricResult = GetWetBulb(Humidity, Temperature, Pressure)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' The lower bound is the wet bulb at 0.001 %rh and the upper bound is the dry-bulb
			' temperature itself. Both are metric, because the controller converts before
			' checking.
			If value >= GetWetBulb(0.001, Temperature, Pressure) And value <= Temperature Then Return True
			Return Nothing
		End Function

		Private Function GetWetBulb(ByVal Humidity As Single, ByVal Temperature As Single, ByVal Pressure As Single) As Single
			' ----------------------------------------------------------------
			' Correct Wetbulb-temperature calculation 
			'   innerhalb des Berechnungsmodells  H&X
			' Programm: Rechenlaufzeitigiebld
			' ----------------------------------------------------------------
			Const s0 As Single = 101325 'standard atmospheric pressure [Pa]

			Dim Gam As Double
			Dim Diff As Double
			Dim DiffDevi As Double
			Dim NEWT As Double
			Dim NEWW As Double
			Dim Steig As Double
			Dim Koeff_C1 As Double = -6353.6311
			Dim Koeff_C2 As Double = 34.04926034
			Dim Koeff_C3 As Double = -0.019509874
			Dim Koeff_C4 As Double = 1.2811805E-05

			DiffDevi = 0.0#

			Dim iii As Double
			Dim lngCounter2 As Double = 0.0#
			Dim LogE02 As Double
			Dim Epsi01 As Double
			Dim Epsi02 As Double
			Dim ddc As Double
			Dim ACTC As Double
			Dim ACTCC As Double

			'*** correct Wetbulb temperature from 1957

			ACTC = Temperature + 273.16

			' This natural-log saturation fit differs from the log10 formula used by the other
			' calculations. It is evaluated here at the dry-bulb temperature.
			LogE02 = Koeff_C1 * (1 / ACTC) + Koeff_C2 + Koeff_C3 * ACTC + Koeff_C4 * ACTC * ACTC
			Epsi01 = Math.Exp(LogE02) '*** (D)     Saturation vapor Pressure

			' DiffDevi scales the pressure correction. It is fixed above 101 and below 1, and
			' taken from the table in between.
			If Temperature > 101 Then
				DiffDevi = 0.02
			End If
			If Temperature < 1 Then
				DiffDevi = 10
			End If

			If DiffDevi = 0 Then

				' This walks the odd values 1, 3, 5 … until one reaches the temperature.
				' lngCounter2 = 100 marks an exact hit and 10 marks a step past it.
				iii = -1
				Do
					iii = iii + 2
					If iii = Temperature Then
						lngCounter2 = 100
					End If
					If iii > Temperature Then
						lngCounter2 = 10
					End If
				Loop Until lngCounter2 >= 10 Or iii = 101

				' iii is always odd, so only odd indices are ever read. The even entries are never
				' used.
				Dim lngArr(101) As Integer
				lngArr(0) = 0 : lngArr(1) = 10000 : lngArr(2) = 0 : lngArr(3) = 8720 : lngArr(4) = 0 : lngArr(5) = 7580
				lngArr(6) = 0 : lngArr(7) = 6610 : lngArr(8) = 0 : lngArr(9) = 5780 : lngArr(10) = 0 : lngArr(11) = 5060
				lngArr(12) = 0 : lngArr(13) = 4440 : lngArr(14) = 0 : lngArr(15) = 3910 : lngArr(16) = 0 : lngArr(17) = 3450
				lngArr(18) = 0 : lngArr(19) = 3050 : lngArr(20) = 0 : lngArr(21) = 2700 : lngArr(22) = 0 : lngArr(23) = 2390
				lngArr(24) = 0 : lngArr(25) = 2120 : lngArr(26) = 0 : lngArr(27) = 1890 : lngArr(28) = 0 : lngArr(29) = 1680
				lngArr(30) = 0 : lngArr(31) = 1500 : lngArr(32) = 0 : lngArr(33) = 1340 : lngArr(34) = 0 : lngArr(35) = 1210
				lngArr(36) = 0 : lngArr(37) = 1080 : lngArr(38) = 0 : lngArr(39) = 973 : lngArr(40) = 0 : lngArr(41) = 876
				lngArr(42) = 0 : lngArr(43) = 790 : lngArr(44) = 0 : lngArr(45) = 713 : lngArr(46) = 0 : lngArr(47) = 645
				lngArr(48) = 0 : lngArr(49) = 584 : lngArr(50) = 0 : lngArr(51) = 528 : lngArr(52) = 0 : lngArr(53) = 509
				lngArr(54) = 0 : lngArr(55) = 490 : lngArr(56) = 0 : lngArr(57) = 460 : lngArr(58) = 0 : lngArr(59) = 430
				lngArr(60) = 0 : lngArr(61) = 400 : lngArr(62) = 0 : lngArr(63) = 377 : lngArr(64) = 0 : lngArr(65) = 355
				lngArr(66) = 0 : lngArr(67) = 337 : lngArr(68) = 0 : lngArr(69) = 319 : lngArr(70) = 0 : lngArr(71) = 300
				lngArr(72) = 0 : lngArr(73) = 275 : lngArr(74) = 0 : lngArr(75) = 250 : lngArr(76) = 0 : lngArr(77) = 233
				lngArr(78) = 0 : lngArr(79) = 216 : lngArr(80) = 0 : lngArr(81) = 200 : lngArr(82) = 0 : lngArr(83) = 175
				lngArr(84) = 0 : lngArr(85) = 150 : lngArr(86) = 0 : lngArr(87) = 133 : lngArr(88) = 0 : lngArr(89) = 116
				lngArr(90) = 0 : lngArr(91) = 100 : lngArr(92) = 0 : lngArr(93) = 88 : lngArr(94) = 0 : lngArr(95) = 75
				lngArr(96) = 0 : lngArr(97) = 64 : lngArr(98) = 0 : lngArr(99) = 58 : lngArr(100) = 0 : lngArr(101) = 50

				DiffDevi = lngArr(CInt(iii)) / 1000
				If lngCounter2 < 100 Then
					' This interpolates linearly between the odd points iii − 2 and iii. Example:
					' T = 2 gives iii = 3, so 10 − (10 − 8.72) / 20 × 10 = 9.36. An exact hit
					' skips this step, which also keeps iii = 1 from reading index −1.
					DiffDevi = lngArr(CInt(iii - 2)) / 1000 - (lngArr(CInt(iii - 2)) / 1000 - DiffDevi) / 20 * ((2 - (iii - Temperature)) * 10)
				End If
			End If

			'*** correct Wetbulb temperature + 0.01 for derivation
			ACTCC = 0.5 * Temperature
			lngCounter2 = 0


			Do
				' The correction vanishes when Pressure × 100 equals s0, so Pressure is expected
				' in hPa.
				ddc = (Humidity * 100000.0# - DiffDevi * (Temperature - ACTCC) * (s0 - Pressure * 100)) / 100000  '(N2) Vapour pressure in Pa
				Gam = 0.00066 * (1 + 0.00115 * ACTCC)                       '(N3) The Psychrometer constant

				ACTC = ACTCC + 273.16
				LogE02 = Koeff_C1 * (1 / ACTC) + Koeff_C2 + Koeff_C3 * ACTC + Koeff_C4 * ACTC * ACTC

				Epsi02 = Math.Exp(LogE02)                             '(N5) Saturation vapour pressure 1957

				Diff = Gam * s0 * ACTCC    '(N4) An expression of temperature
				' This is the residual of the psychrometer equation. It is zero at the wet-bulb
				' temperature.
				NEWT = Epsi02 + Diff - Epsi01 * ddc / 100 - Gam * s0 * Temperature  '(N8) Dampfdruck

				Diff = Math.Abs(NEWT)           '(N9) |Deviation OLD-NEW|

				' The tolerance is 10, in the units of Epsi02. A residual below it ends the loop
				' after this pass. Otherwise at most 10 passes run, and the last estimate is kept
				' whether or not it met the tolerance.
				If Diff < 10 Then
					lngCounter2 = 10
				End If

				If Diff > 10 Then
					ACTCC = ACTCC + 0.02
					ACTC = ACTCC + 273.16
					LogE02 = Koeff_C1 * (1 / ACTC) + Koeff_C2 + Koeff_C3 * ACTC + Koeff_C4 * ACTC * ACTC

					Epsi02 = Math.Exp(LogE02)                             ' (N5) Saturation vapour pressure 1957

					Gam = 0.00066 * (1 + 0.00115 * ACTCC)                       ' (N3) The Psychrometer constant

					Diff = Gam * s0 * ACTCC                                             ' (N4) Temperature


					ddc = (Humidity * 100000.0# - DiffDevi * (Temperature - ACTCC) * (s0 - Pressure * 100)) / 100000  ' (N2)
					NEWW = Epsi02 + Diff - Epsi01 * ddc / 100 - Gam * s0 * Temperature      ' (N8)
					' The slope is a forward difference over 0.02 degrees, used for a Newton step.
					Steig = (NEWW - NEWT) / 0.02
					ACTCC = ACTCC - (NEWT / Steig)
				End If
				lngCounter2 = lngCounter2 + 1
			Loop Until lngCounter2 >= 10

			ACTCC = ACTCC - 0.02


			' At saturation the wet bulb equals the dry bulb exactly. This overrides both the
			' iteration and the 0.02 offset.
			If Humidity = 100.0# Then
				ACTCC = Temperature
			End If

			GetWetBulb = CSng(ACTCC)

		End Function

	End Class
End Namespace
