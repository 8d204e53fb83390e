Namespace Calculation
	''' <summary>
	''' Base of every calculator. The controller sets the metric inputs, Calc computes the result
	''' in metric and in the current unit of the handler, and CheckValue tells whether a metric
	''' value can be searched for from the current state.
	''' </summary>
	Public MustInherit Class CalcBase

		Public Property Humidity As Single
		Public Property Temperature As Single
		Public Property Pressure As Single
		Public Property MetricResult As Single
		Public Property DesiredResult As Single

		''' <summary>
		''' Shared with the controller and the other calculators of the same quantity, so one
		''' Setting change switches them all.
		''' </summary>
		Public ReadOnly Property Units As Units.UnitBase

		Public Sub New(ByVal units As Units.UnitBase)
			Me.Units = units
		End Sub

		Public MustOverride Sub Calc()

		Public MustOverride Function CheckValue(ByVal value As Single) As Boolean

		''' <summary>
		''' Saturation vapour pressure over water in hPa, the formula of SaturationPressureEw
		''' (Marolz 1986), with the same 273.16 offset.
		''' </summary>
		Protected Shared Function SaturationPressureOverWater(ByVal Temperature As Double) As Double
			Dim LocalTempK As Double = Temperature + 273.16
			Return 10 ^ (-2892.3693 / LocalTempK - 2.892736 * Math.Log10(LocalTempK) - 0.0049369728 * LocalTempK _
				+ 0.000005606905 * LocalTempK ^ 2 - 0.000000004645869 * LocalTempK ^ 3 + 3.7874E-12 * LocalTempK ^ 4 _
				+ 19.4260451)
		End Function

		''' <summary>
		''' Partial vapour pressure in hPa: the relative humidity's share of the saturation pressure.
		''' </summary>
		Protected Shared Function PartialPressure(ByVal Humidity As Single, ByVal Temperature As Single) As Double
			Return Humidity / 100.0# * SaturationPressureOverWater(Temperature)
		End Function

		''' <summary>
		''' The temperature at which saturationPressure equals e, by Newton's method on the
		''' logarithm from start. When start is already the answer it is returned unchanged.
		''' </summary>
		Protected Shared Function SolveTemperature(ByVal saturationPressure As Func(Of Double, Double), ByVal e As Double, ByVal start As Double) As Double
			Dim LocalTemp As Double = start
			For counter As Integer = 1 To 50
				Dim deviation As Double = Math.Log(saturationPressure(LocalTemp) / e)
				If Math.Abs(deviation) < 0.0000001 Then Exit For
				' The slope is a forward difference over 0.01 degrees.
				LocalTemp -= deviation * 0.01 / (Math.Log(saturationPressure(LocalTemp + 0.01) / e) - deviation)
			Next
			Return LocalTemp
		End Function

	End Class
End Namespace
