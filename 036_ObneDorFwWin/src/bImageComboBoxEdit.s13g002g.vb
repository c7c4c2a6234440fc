' g002g: the one-name form 002's uPanelGridKarta calls (PremenujItem({eTypVyberu.X}, "text")).
Partial Public Class bImageComboBoxEdit
    ''' <summary>Renames the item of each value listed to the one description given.</summary>
    Public Sub PremenujItem(ByVal zoznamEnum() As [Enum], ByVal Nazov As String)
        If zoznamEnum Is Nothing Then Exit Sub
        PremenujItem(zoznamEnum, Enumerable.Repeat(Nazov, zoznamEnum.Length).ToArray())
    End Sub
End Class
