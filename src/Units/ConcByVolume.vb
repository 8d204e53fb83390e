Namespace Units
	''' <summary>
	''' Mass per volume in g/m3, English grains (0.06479891 g) per cubic foot (0.0283168466 m3).
	''' </summary>
	Public Class ConcByVolume : Inherits UnitBase

		Public Sub New()
			MyBase.New({"g/m3", "gr/ft3"}, {1, 0.0283168466 / 0.06479891})
		End Sub

	End Class
End Namespace
