' PripravTlac of an edit window: as uPanelGrid.PripravTlac, the hook in which a window readies a report of the given name
' before it is printed or only loaded (lenReport); edit windows of 014 (EditVycisleniePravo) override it. The base has nothing to ready.
Partial Public Class _frmEditDetail

    Public Overridable Sub PripravTlac(ByRef reportName As String, ByVal lenReport As Boolean, Optional ByVal lenOzna As Boolean = False)
    End Sub

    ''' <summary>
    ''' The last step of New(EDP), before the form's own constructor goes on: a form readies what it needs from the
    ''' parameters here (014 EditUlohaN takes its scheduler from EDP.PomocnyObjekt, and its constructor then reads the
    ''' calendar mode; EditUloha, 020 and 035 forms override it too). The base has nothing to ready.
    ''' </summary>
    Public Overridable Sub InitPred()
    End Sub

End Class
