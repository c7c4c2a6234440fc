' s17g002cl: the one-value form 002's uPanelGridVyrobnyPrikaz calls (PremenujItem(eTypVyberu.X, "text")).
Partial Public Class bImageComboBoxEdit
    ''' <summary>Renames the item of the one value given.</summary>
    Public Sub PremenujItem(ByVal itemEnum As [Enum], ByVal Nazov As String)
        PremenujItem(New [Enum]() {itemEnum}, Nazov)
    End Sub
End Class
