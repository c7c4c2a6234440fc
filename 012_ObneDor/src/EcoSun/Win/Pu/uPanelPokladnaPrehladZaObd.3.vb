' Builds the per-period cash summary table: for each accounting period of the application year, it
' adds one row to _dataTableHelper with that period's receipts, expenditures and a running
' balance. One method sums a supplied collection of journal documents by their ObdobieMesiac. The
' other loads the included documents of one cash register dated within the year and groups them by
' calendar month. Both add to the shared fields CelkStav and CelkStav2, so whatever those hold
' before the call acts as the opening balance, and rows come out in period order 1 to PocetObdobi.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Utils
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Fenrevel

Imports DevExpress.Data

Namespace EcoSun.Win.Pu

Partial Public Class uPanelPokladnaPrehladZaObd
    Inherits uPanelEmpty

    '------------------------------------------------------------------------------
    '   zisti sucty za obdobie pre JU
    '------------------------------------------------------------------------------
    Private Sub NapocitajJUPokladnuPosunutu(ByVal xpDokladJU As XPCollection(Of tPenaznyDennikDoklad), ByVal jeCudziaMena As Boolean)
        Dim Rok As AppRok = CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok
        ' The Average of the grouping key just returns the key itself, so obdobie is the period
        ' number shared by every document in the group.
        Dim pom = From dok In xpDokladJU
                  Order By dok.ObdobieMesiac
                  Group By dok.ObdobieMesiac
                  Into obdobie = Average(dok.ObdobieMesiac),
                        prijem = Sum(dok.Prijem),
                        vydaj = Sum(dok.Vydaj),
                        prijemcm = Sum(dok.PrijemCM),
                        vydajcm = Sum(dok.VydajCM)
                  Select obdobie, prijem, vydaj, prijemcm, vydajcm

        ' Each period yields exactly one row, because the grouping leaves at most one group per
        ' period number.
        For i = 1 To Rok.PocetObdobi
            Dim popisObdobia As String = Rok.PopisObdobia(i)
            Dim Najdene As Boolean = False
            For Each pomZaznam In pom.Where(Function(z) i = z.obdobie)
                If jeCudziaMena Then
                    ' In foreign-currency mode CelkStav tracks the currency balance and CelkStav2
                    ' the domestic one; for example CelkStav 100 with PrijemCM 50 and VydajCM 20
                    ' becomes 130.
                    CelkStav += pomZaznam.PrijemCM - pomZaznam.VydajCM
                    CelkStav2 += pomZaznam.Prijem - pomZaznam.Vydaj
                    _dataTableHelper.AddRow(popisObdobia, pomZaznam.PrijemCM, pomZaznam.VydajCM, CelkStav, pomZaznam.Prijem, pomZaznam.Vydaj, CelkStav2)
                Else
                    ' Here only CelkStav moves, and the row carries four values without the
                    ' domestic-currency columns.
                    CelkStav += pomZaznam.Prijem - pomZaznam.Vydaj
                    _dataTableHelper.AddRow(popisObdobia, pomZaznam.Prijem, pomZaznam.Vydaj, CelkStav)
                End If
                Najdene = True
            Next
            If Not Najdene Then
                ' A period with no documents still gets a row with zero movements that repeats the
                ' unchanged balances.
                _dataTableHelper.AddRow(popisObdobia, 0, 0, CelkStav, 0, 0, CelkStav2)
            End If
        Next


    End Sub

    Private Sub NapocitajPUPokladnuPosunutu(ByVal pPokladanaGuid As Guid, jeCudziaMena As Boolean)
        Dim Rok As AppRok = CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok
        Dim obdobieZaciatok As Date = Rok.RokuZaciatok.Date
        ' Adding a day makes the upper bound exclusive, so documents timed during the last day of
        ' the year still pass the Datum < obdobieKoniec test.
        Dim obdobieKoniec As Date = Rok.RokuKoniec.Date.AddDays(1)

        Dim potia = From doklad In New XPQuery(Of tPokladnicnyDoklad)(Uow)
                    Where doklad.Pokladna.Oid = pPokladanaGuid AndAlso doklad.Zaradeny AndAlso doklad.Datum >= obdobieZaciatok AndAlso doklad.Datum < obdobieKoniec

        ' ToList runs the database query once, so the grouping and sums below work in memory on
        ' the loaded documents.
        Dim pom = From doklad In potia.ToList
                  Select doklad.Datum, doklad.Prijem, doklad.Vydaj, doklad.PrijemCM, doklad.VydajCM

        ' Groups by the calendar month of Datum, which the loop below compares with the period
        ' index i.
        Dim suc = (From d In pom
                    Group By ObdobieMesiac = CType(d.Datum.Month, Integer)
                    Into Grouped = Group
                    Select ObdobieMesiac, Grouped).ToList

        Dim pom2 = From k In suc
                   Select obdobie = k.ObdobieMesiac,
                           prijem = k.Grouped.Sum(Function(doklad) doklad.Prijem),
                           vydaj = k.Grouped.Sum(Function(doklad) doklad.Vydaj),
                           prijemCM = k.Grouped.Sum(Function(doklad) doklad.PrijemCM),
                           vydajCM = k.Grouped.Sum(Function(doklad) doklad.VydajCM)

        For i = 1 To Rok.PocetObdobi
            Dim popisObdobia As String = Rok.PopisObdobia(i)
            Dim Najdene As Boolean = False
            For Each zazn In pom2.Where(Function(z) i = z.obdobie)
                If i = zazn.obdobie Then
                    If jeCudziaMena Then
                        ' Same running-balance rule as for journal documents: the currency
                        ' difference goes to CelkStav and the domestic difference to CelkStav2.
                        CelkStav += zazn.PrijemCM - zazn.VydajCM
                        CelkStav2 += zazn.Prijem - zazn.Vydaj
                        _dataTableHelper.AddRow(popisObdobia, zazn.PrijemCM, zazn.VydajCM, CelkStav, zazn.Prijem, zazn.Vydaj, CelkStav2)
                    Else
                        CelkStav += zazn.Prijem - zazn.Vydaj
                        _dataTableHelper.AddRow(popisObdobia, zazn.Prijem, zazn.Vydaj, CelkStav)
                    End If
                    Najdene = True
                End If
            Next
            ' A month without included documents carries the previous balances forward with zero
            ' receipts and expenditures.
            If Not Najdene Then
                _dataTableHelper.AddRow(popisObdobia, 0, 0, CelkStav, 0, 0, CelkStav2)
            End If
        Next

    End Sub

End Class

End Namespace
