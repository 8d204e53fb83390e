Namespace Calculation
	''' <summary>
	''' Height above sea level in the standard atmosphere for the total pressure: 0 m at 1013.25 hPa
	''' and 288.15 K, the temperature falling 0.0065 K per m. It depends only on pressure.
	''' </summary>
	Public Class Elevation : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		Overrides Sub Calc()

			If Single.IsNaN(Pressure) Or Pressure < 0 Then
				MetricResult = Single.NaN
			Else
				MetricResult = GetElevation(Pressure)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' The bounds are the heights of 1013.25 and 230 hPa, the range the controller searches.
			If value >= GetElevation(1013.25) And value <= GetElevation(230) Then Return True
			Return False
		End Function

		Private Function GetElevation(ByVal Pressure As Single) As Single
			' The exponent is R·L / (g·M) for dry air.
			Return CSng(288.15 / 0.0065 * (1 - (Pressure / 1013.25) ^ 0.190263))
		End Function

	End Class
End Namespace
