Namespace Units
	''' <summary>
	''' Mass per mass in g/kg, English grains (0.06479891 g) per pound (453.59237 g).
	''' </summary>
	Public Class ConcByWeight : Inherits UnitBase

		Public Sub New()
			MyBase.New({"g/kg", "gr/lb"}, {1, 0.45359237 / 0.06479891})
		End Sub

	End Class
End Namespace
