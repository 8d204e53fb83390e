Namespace Calculation
	''' <summary>
	''' Dew point: the temperature at which the saturation pressure over water equals the partial
	''' pressure. At 100 %rh it is the temperature itself. Total pressure does not enter.
	''' </summary>
	Public Class DewPoint : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		Overrides Sub Calc()

			' Dry air (0 %rh) has no dew point.
			If Single.IsNaN(Humidity) Or Humidity <= 0 Then
				MetricResult = Single.NaN
			ElseIf Single.IsNaN(Temperature) Then
				MetricResult = Single.NaN
			Else
				MetricResult = GetDewPoint(Humidity, Temperature)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' The bounds are the results at 0.001 %rh and at 100 %rh, so a dew point above the
			' temperature is refused.
			If value >= GetDewPoint(0.001, Temperature) And value <= Temperature Then Return True
			Return False
		End Function

		Private Function GetDewPoint(ByVal Humidity As Single, ByVal Temperature As Single) As Single
			Return CSng(SolveTemperature(AddressOf SaturationPressureOverWater, PartialPressure(Humidity, Temperature), Temperature))
		End Function

	End Class
End Namespace
