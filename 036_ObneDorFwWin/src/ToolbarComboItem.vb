''' <summary>
''' Combo entry for ToolbarComboHelper, carrying an arbitrary key in Kluc.
''' </summary>
Public Class ToolbarComboItem
    Public Kluc As Object
End Class
