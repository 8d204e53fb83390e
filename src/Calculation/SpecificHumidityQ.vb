Namespace Calculation
	''' <summary>
	''' Specific humidity from relative humidity, temperature and total pressure.
	''' </summary>
	Public Class SpecificHumidityQ : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		Overrides Sub Calc()

			If Single.IsNaN(Humidity) Or Humidity < 0 Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Temperature) Or Temperature < -100 Or Temperature > 300 Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Pressure) Or Pressure < 0 Then
				MetricResult = Single.NaN
			Else
				MetricResult = GetSHfromRelHumi(Humidity, Temperature, Pressure)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' The upper bound is the result at 100 %rh for the current temperature and pressure.
			' If that result is NaN, every comparison is false and all values fail.
			If value >= 0 And value <= GetSHfromRelHumi(100, Temperature, Pressure) Then Return True
			Return False
		End Function

		Private Function GetSHfromRelHumi(ByVal Humidity As Single, ByVal Temperature As Single, _
									ByVal Pressure As Single) As Single

			' ----------------------------------------------------------------	
			' Calculation of the specific humidity 
			' of a gas
			' Programm: RecoverSHfromRelHumidity
			'------------------------------------------------------------------

			Dim Ep As Double
			Dim SpecificHumidity As Double
			Dim Koeff_C1 As Double = -2.8923693 * 0.001 * 1000000.0# 'constant value for the calculation
			Dim Koeff_C2 As Double = -2.892736 'extent of value used for constant K1
			Dim Koeff_C3 As Double = -4.9369728 * 0.000001 * 1000 'constant value for the calculation
			Dim Koeff_C4 As Double = 5.606905E-06 'constant value for the calculation
			Dim Koeff_C5 As Double = -4.645869E-09 'constant value for the calculation
			Dim Koeff_C6 As Double = 3.7874E-12 'constant value for the calculation
			Dim Koeff_C7 As Double = 19.4260451 'constant value for the calculation

			Dim LogEpsi As Double
			Dim LocalPressure As Double = 0.0#
			Dim Epsi As Double
			Dim LocalRelHumi As Double = 0.0#
			Dim LocalTEMP As Double = 0.0#
			Dim LocalTempK As Double = 0.0#

			' *** assign variables
			Epsi = 0.0#
			Ep = 0.0#
			SpecificHumidity = 0.0#

			LocalPressure = Pressure	'Actual Pressure

			LocalTEMP = Temperature 'Actual temperature

			LocalRelHumi = Humidity 'Actual rel humidity

			LocalTempK = LocalTEMP + 273.16 ' LocalTempK = Actual temp in Kelvin [K]

			'***  Calculation of the saturation pressure from the Temperature dataloggingval
			LogEpsi = Koeff_C1 / LocalTempK _
				+ Koeff_C2 * (Math.Log(LocalTempK) / Math.Log(10)) _
				+ Koeff_C3 * LocalTempK _
				+ Koeff_C4 * LocalTempK ^ 2 _
				+ Koeff_C5 * LocalTempK ^ 3 _
				+ Koeff_C6 * LocalTempK ^ 4 _
				+ Koeff_C7
			Epsi = 10 ^ (LogEpsi)

			'*** Correction of rel. Humidity
			Ep = LocalRelHumi / 100.0# * Epsi

			'*** Calculation
			If System.Math.Round(Ep, 3) > LocalPressure Then
				Return Single.NaN
			End If

			' This equals 621.97·e / (p − e + 0.62197·e). Example: e = 10 and p = 1000 give 1 /
			' (990 / 6219.7 + 0.001) ≈ 6.24.
			SpecificHumidity = 1.0# / ((LocalPressure - (Ep)) / ((Ep) * 621.97) + 0.001)
			Return CSng(SpecificHumidity)

		End Function

	End Class
End Namespace
