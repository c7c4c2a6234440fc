Partial Public Class _frmEditDetail

    ''' <summary>
    ''' A form done with (closed and disposed) stops handling the events of the unit of work it edited in: a new record's
    ''' form edits in its list's unit of work, which the list's own buttons commit later (002 uPanelGridVyrobnyPrikaz
    ''' "Vygenerovať UL"), and 002 EditDoklad's BeforeCommitTransaction refuses any commit it did not start.
    ''' </summary>
    Private Sub _frmEditDetail_Disposed_PustiUow(sender As Object, e As EventArgs) Handles Me.Disposed
        EditUnitOfWork = Nothing
    End Sub
End Class
