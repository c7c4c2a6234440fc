' PripravTlac of an edit window: as uPanelGrid.PripravTlac, the hook in which a window readies a report of the given name
' before it is printed or only loaded (lenReport); edit windows of 014 (EditVycisleniePravo) override it. The base has nothing to ready.
Partial Public Class _frmEditDetail

    Public Overridable Sub PripravTlac(ByRef reportName As String, ByVal lenReport As Boolean, Optional ByVal lenOzna As Boolean = False)
    End Sub

End Class
