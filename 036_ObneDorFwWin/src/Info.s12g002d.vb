''' <summary>
''' The short forms 002's document panels call (uPanelGridVe): a result list without a description line, and a row
''' without a note - both pass an empty text on to the full routines.
''' </summary>
Partial Public Class Info
    Public Shared Sub ListInicializacia(Nadpis As String)
        ListInicializacia(Nadpis, "")
    End Sub

    Public Shared Sub ListRiadokPridat(Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType, Text As String)
        ListRiadokPridat(Typ, Text, "")
    End Sub
End Class
