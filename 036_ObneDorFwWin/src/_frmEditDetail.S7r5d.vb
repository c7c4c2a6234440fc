' PripravTlac of an edit window: as uPanelGrid.PripravTlac, the hook in which a window readies a report of the given name
' before it is printed or only loaded (lenReport); edit windows of 014 (EditVycisleniePravo) override it. The base has nothing to ready.
Partial Public Class _frmEditDetail

    Public Overridable Sub PripravTlac(ByRef reportName As String, ByVal lenReport As Boolean, Optional ByVal lenOzna As Boolean = False)
    End Sub

    ''' <summary>
    ''' The first hook of the form's Load, before PoInitEditObject: a form readies what its panels need from the
    ''' parameters here (014 EditUlohaN builds its scheduler from EDP.PomocnyObjekt; EditUloha, 020 and 035 forms
    ''' override it too). The base has nothing to ready.
    ''' </summary>
    Public Overridable Sub InitPred()
    End Sub

End Class
