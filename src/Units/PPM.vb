Namespace Units
	''' <summary>
	''' Parts per million, the one unit of the volume mixing ratio.
	''' </summary>
	Public Class PPM : Inherits UnitBase

		Public Sub New()
			MyBase.New({"ppm"}, {1})
		End Sub

	End Class
End Namespace
