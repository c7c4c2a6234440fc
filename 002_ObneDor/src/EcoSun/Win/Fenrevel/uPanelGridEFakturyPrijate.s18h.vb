Imports ObneDor.EcoSun.Data

' s18h: written from its callers (the panel's "prepare for import", "will not be imported" and "not authorised" items
' and their P/N/M keys): gives the received e-invoices of the selected (or the focused) rows the chosen acceptance state,
' saves them and reloads the grid.
Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridEFakturyPrijate

    Private Sub ZmenStavPrijatia(pStav As eFakturaStavPrijatia)
        Dim lFaktury As List(Of tEfakturaPrijata) = GetObjectsOfSelectedOrFocusedRows(Of tEfakturaPrijata)()
        If lFaktury Is Nothing OrElse lFaktury.Count = 0 Then Exit Sub
        Using uow As New UnitOfWorkEcoSun(ADE)
            For Each f As tEfakturaPrijata In lFaktury
                Dim lFaktura As tEfakturaPrijata = uow.GetObjectByKey(Of tEfakturaPrijata)(f.Oid)
                If lFaktura IsNot Nothing Then lFaktura.Stav = pStav
            Next
            uow.CommitChanges()
        End Using
        Me.RefreshGrid()
    End Sub

End Class
End Namespace
