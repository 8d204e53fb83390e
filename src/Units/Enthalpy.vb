Namespace Units
	''' <summary>
	''' Specific enthalpy in kJ/kg, English BTU/lb (2.326 kJ/kg).
	''' </summary>
	Public Class Enthalpy : Inherits UnitBase

		Public Sub New()
			MyBase.New({"kJ/kg", "BTU/lb"}, {1, 1 / 2.326})
		End Sub

	End Class
End Namespace
