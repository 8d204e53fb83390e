Namespace Calculation
	''' <summary>
	''' Mixing ratio, grams of vapour per kg of dry air, 621.97 e / (p − e).
	''' </summary>
	Public Class MixingRatioR : Inherits CalcBase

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
				MetricResult = GetMixingRatio(Humidity, Temperature, Pressure)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' Only the lower bound is checked here. The controller sets the upper bound.
			If value >= 0 Then Return True
			Return False
		End Function

		''' <summary>
		''' Also the mixing ratio that Enthalpy builds on.
		''' </summary>
		Friend Shared Function GetMixingRatio(ByVal Humidity As Single, ByVal Temperature As Single, ByVal Pressure As Single) As Single
			Dim e As Double = PartialPressure(Humidity, Temperature)

			' A partial pressure above total pressure has no mixing ratio.
			If e > Pressure Then
				Return Single.NaN
			End If

			Return CSng(621.97 * e / (Pressure - e))
		End Function

	End Class
End Namespace
