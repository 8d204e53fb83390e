Namespace Units
	''' <summary>
	''' Length in m, English ft (0.3048 m).
	''' </summary>
	Public Class Length : Inherits UnitBase

		Public Sub New()
			MyBase.New({"m", "ft"}, {1, 1 / 0.3048})
		End Sub

	End Class
End Namespace
