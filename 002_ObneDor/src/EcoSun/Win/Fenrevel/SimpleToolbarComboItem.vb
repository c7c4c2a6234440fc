' Holds a combo-box item that pairs a display name with a numeric key, and shows only that name as
' its text.
Namespace EcoSun.Win.Fenrevel
Public Class SimpleToolbarComboItem
	Inherits Fw.Win.ToolbarComboItem


	Public Nazov As String = String.Empty

	Public Sub New(lNazov As String, lKey As Integer)
		Me.Nazov = lNazov

		Me.Kluc = lKey
	End Sub

	Public Overrides Function ToString() As String
		Return Nazov
	End Function

End Class
End Namespace
