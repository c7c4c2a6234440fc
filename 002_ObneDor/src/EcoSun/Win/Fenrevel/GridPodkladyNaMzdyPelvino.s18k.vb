' Written for round 18 from the callers (OnGridLoad, which hands the result to uPanelGrid.InitAsParent; the nested
' classes Data and DataUrada; FormPodkladyNaMzdy, whose two date ranges reach the constructor): DajData builds the
' commission-source rows, one per sales invoice (tDokladVE) dated within the documents' range, with its payments
' (tSaldoPol of its Saldo) dated within the payments' range; an invoice with no such payment gives no row
' (Data.Inicializuj needs at least one). Each row is computed by Inicializuj. The rows are held in memory in an
' XPCollection of Data.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Class GridPodkladyNaMzdyPelvino

    Private Function DajData() As XPCollection(Of Data)
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim riadky As New XPCollection(Of Data)(uow, False)

        ' The upper bounds are whole days: everything before the next day counts.
        Dim polozkyPred As Date = If(polozkyDoDatumu < Date.MaxValue.Date, polozkyDoDatumu.AddDays(1), Date.MaxValue)
        Dim uhradyPred As Date = If(uhradyDoDatumu < Date.MaxValue.Date, uhradyDoDatumu.AddDays(1), Date.MaxValue)

        Dim doklady As New XPCollection(Of tDokladVE)(uow, CriteriaOperator.Parse("Datum >= ? And Datum < ?", polozkyOdDatumu, polozkyPred),
                                                       New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        For Each doklad As tDokladVE In doklady
            Dim vsetkyUhrady = doklad.Uhrady
            Dim uhrady As IReadOnlyList(Of DataUrada) = (From u As tSaldoPol In vsetkyUhrady
                                                         Where u.Datum >= uhradyOdDatumu AndAlso u.Datum < uhradyPred
                                                         Order By u.Datum
                                                         Select New DataUrada With {.Datum = u.Datum, .Suma = u.Uhrada}).ToList()
            If uhrady.Count = 0 Then Continue For

            Dim riadok As New Data With {
                .Naklady = doklad.Naklady,
                .Datum = doklad.Datum,
                .DatumVystavenia = doklad.DatumV,
                .DatumSplatnosti = doklad.DatumSplatnosti,
                .DopravaNazov = doklad.Doprava?.Nazov,
                .SposobUhrady = doklad.FormaUhrady,
                .Organizacia = doklad.Organizacia?.Nazov,
                .CisloFA = doklad.CisloFa,
                .Marza = doklad.Marza,
                .TypDokladuKod = doklad.Typ?.Kod,
                .Celkom = doklad.Celkom,
                .Zaklad = doklad.Zaklad,
                .Obchodnik = doklad.Zodpovedny?.CeleMeno,
                .VsetkyUhrady = vsetkyUhrady}
            riadok.Inicializuj(uhrady, uow)
            riadky.Add(riadok)
        Next
        Return riadky
    End Function

End Class
End Namespace
