Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esc
    ' KopiaSluzobnejCesty, which the trip list's copy command (BarButtonItem4) calls, is in no part of the first
    ' commit: written from its caller and its dialog DialogZadajDatumKopieSC (the trip's date shown, a new one asked).
    Partial Class uPanelGridCesty

        ''' <summary>
        ''' Copies the focused travel order to the date the user gives in DialogZadajDatumKopieSC: its start and end
        ''' move by the same days, the copy takes the next order number (as a new order does) and is saved.
        ''' </summary>
        Public Sub KopiaSluzobnejCesty()
            Dim sc = TryCast(GridView.GetRow(GridView.FocusedRowHandle), tPrikazSC)
            If sc Is Nothing Then Return
            Using dialog As New DialogZadajDatumKopieSC(sc.PrikazZaciatok)
                If dialog.ShowDialog(Me) <> DialogResult.OK Then Return
                Dim posun = dialog.Navrat.Date - sc.PrikazZaciatok.Date
                Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                    Dim kopia = CType(uow.GetObjectByKey(Of tPrikazSC)(sc.Oid).Kopia(), tPrikazSC)
                    kopia.PrikazCislo = CInt(uow.Evaluate(Of tPrikazSC)(CriteriaOperator.Parse("Max(PrikazCislo)"), Nothing)) + 1
                    kopia.PrikazZaciatok = sc.PrikazZaciatok + posun
                    kopia.PrikazKoniec = sc.PrikazKoniec + posun
                    uow.CommitChanges()
                End Using
            End Using
            RefreshGrid()
        End Sub
    End Class
End Namespace
