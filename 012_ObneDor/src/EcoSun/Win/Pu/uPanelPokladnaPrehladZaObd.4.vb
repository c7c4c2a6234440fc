' Builds a per-period running balance for one Pokladna over the current application year. Document
' lines flagged Zaradeny are loaded and summed by calendar month, and then one row per period is
' written through _dataTableHelper. Each row adds that period's net movement to the shared
' CelkStav total, and also to CelkStav2 in foreign currency. These totals are only added to here,
' so the caller must set their starting values first.
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pu
Partial Public Class uPanelPokladnaPrehladZaObd
    Inherits Fw.Win.uPanelEmpty

    ''' <summary>
    ''' pPokladanaGuid selects the Pokladna by Oid. jeCudziaMena chooses seven-value rows, with
    ''' foreign and home amounts and both balances, or four-value home-currency rows.
    ''' </summary>
    Private Sub NapocitajPUPokladnuPolozkyPosunutu(pPokladanaGuid As Guid, jeCudziaMena As Boolean)
        Dim aktualnyRok = DirectCast(Uow.AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok
        Dim zaciatokRoka = aktualnyRok.RokuZaciatok.Date
        ' Adding a day and filtering with < keeps every time on the last day of the year while
        ' excluding the next year.
        Dim koniecRoka = aktualnyRok.RokuKoniec.Date.AddDays(1)
        ' ToList runs the query and brings only these five values into memory, so the grouping
        ' below works on objects.
        Dim pokPoleDokladSK = New XPQuery(Of Data.tPokladnicnyDokladPol)(Uow).Where(
                                                           Function(doklad) doklad.PokladnaDoklad.Pokladna.Oid = pPokladanaGuid AndAlso
                                                                            doklad.PokladnaDoklad.Zaradeny AndAlso
                                                                            doklad.PokladnaDoklad.Datum >= zaciatokRoka AndAlso
                                                                            doklad.PokladnaDoklad.Datum < koniecRoka).Select(
                                                           Function(doklad) New With {
                                                                                .Datum = doklad.PokladnaDoklad.Datum,
                                                                                .Prijem = doklad.Prijem,
                                                                                .Vydaj = doklad.Vydaj,
                                                                                .PrijemCM = doklad.PrijemCM,
                                                                                .VydajCM = doklad.VydajCM}).ToList
        ' The key is the calendar month, 1 to 12, and period numbers are later matched against it
        ' directly. For example, a document dated in March is reported under period 3.
        Dim pokPoleDokGroup = pokPoleDokladSK.GroupBy(
               Function(doklad) CInt(doklad.Datum.Month),
               Function(doklad) doklad,
               Function(obdobie, dokladi)
                   Return New With {
                                    .Obdobie = obdobie,
                                    .Prijem = dokladi.Sum(Function(doklad) doklad.Prijem),
                                    .Vydaj = dokladi.Sum(Function(doklad) doklad.Vydaj),
                                    .PrijemCM = dokladi.Sum(Function(doklad) doklad.PrijemCM),
                                    .VydajCM = dokladi.Sum(Function(doklad) doklad.VydajCM)}
               End Function)
        Dim pokPoleDok1 = (From pa In pokPoleDokGroup
                           Select New With {
                                            .Obdobie = pa.Obdobie,
                                            .Prijem = pa.Prijem,
                                            .Vydaj = pa.Vydaj,
                                            .PrijemCM = pa.PrijemCM,
                                            .VydajCM = pa.VydajCM}).ToList


        ' Any period numbered above 12 can never match a month group, so it always gets a
        ' zero-movement row.
        For obd As Integer = 1 To aktualnyRok.PocetObdobi
            Dim popisObdobia = aktualnyRok.PopisObdobia(obd)
            Dim pridaneZaznamy As Boolean = False

            ' Each month forms at most one group, so this loop runs once or not at all.
            Dim vRozsahu = pokPoleDok1.Where(Function(p) p.Obdobie = obd)
            For Each pol In vRozsahu
                If obd = pol.Obdobie Then
                    If jeCudziaMena Then

                        '1. AK JE CUDZIA MENA
                        CelkStav += pol.PrijemCM - pol.VydajCM
                        ' CelkStav2 carries the home-currency balance alongside the
                        ' foreign-currency one in CelkStav.
                        CelkStav2 += pol.Prijem - pol.Vydaj
                        _dataTableHelper.AddRow(popisObdobia,
                                                pol.PrijemCM,
                                                pol.VydajCM,
                                                CelkStav,
                                                pol.Prijem,
                                                pol.Vydaj, CelkStav2)
                    Else

                        '2. AK HOMEMENA
                        CelkStav += pol.Prijem - pol.Vydaj
                        _dataTableHelper.AddRow(popisObdobia,
                                                pol.Prijem,
                                                pol.Vydaj,
                                                CelkStav)
                    End If
                    pridaneZaznamy = True
                End If
            Next

            ' A period with no documents still gets a row with zero movement and the balance
            ' carried over unchanged. If only months 1 and 3 have lines, period 2 repeats period
            ' 1's balance.
            If pridaneZaznamy = False Then
                _dataTableHelper.AddRow(popisObdobia,
                                        0, 0, CelkStav)
            End If
        Next
    End Sub
End Class
End Namespace
