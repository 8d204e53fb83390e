Namespace Units
	''' <summary>
	''' Pressure in hPa, English In Hg (33.8639 hPa), English2 PSI (68.9476 hPa).
	''' </summary>
	Public Class Pressure : Inherits UnitBase

		Public Sub New()
			MyBase.New({"hPa", "In Hg", "PSI"}, {1, 1 / 33.8639, 1 / 68.9476})
		End Sub

	End Class
End Namespace
