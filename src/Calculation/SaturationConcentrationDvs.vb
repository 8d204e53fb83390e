Namespace Calculation
	''' <summary>
	''' Saturation vapour concentration, Ew / (R·T): the vapour concentration at 100 %rh. It depends
	''' only on temperature.
	''' </summary>
	Public Class SaturationConcentrationDvs : Inherits CalcBase

		Public Sub New(ByVal units As Units.UnitBase)
			MyBase.New(units)
		End Sub

		Overrides Sub Calc()

			If Single.IsNaN(Temperature) Then
				MetricResult = Single.NaN
			Else
				MetricResult = GetSaturationConcentration(Temperature)
			End If

			DesiredResult = Me.Units.ToDesired(MetricResult)

		End Sub

		Public Overrides Function CheckValue(ByVal value As Single) As Boolean
			' The bounds are the results at −100 and 300, the temperature range the controller
			' searches.
			If value >= GetSaturationConcentration(-100) And value <= GetSaturationConcentration(300) Then Return True
			Return False
		End Function

		Private Function GetSaturationConcentration(ByVal Temperature As Single) As Single
			' R is the gas constant of water vapour as VaporConcentrationDv uses it.
			Const Konst_R1 As Double = 0.004616
			Return CSng(SaturationPressureOverWater(Temperature) / (Konst_R1 * (Temperature + 273.16)))
		End Function

	End Class
End Namespace
