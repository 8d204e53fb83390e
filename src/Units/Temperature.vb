Namespace Units
	''' <summary>
	''' Temperature in °C, English °F.
	''' </summary>
	Public Class Temperature : Inherits UnitBase

		Public Sub New()
			MyBase.New({"°C", "°F"}, {1, 1.8}, {0, 32})
		End Sub

	End Class
End Namespace
