' Recalculates the wage and employer contributions assigned to each order record of the
' application's current period and year, using that period's payroll results for the same
' employment relation. Payroll headers and payroll items are loaded once. For each order, totals
' are summed for its employment. The order then gets either an hourly rate times its hours or a
' percentage share. The records are committed together, and the grid is refreshed.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Namespace EcoSun.Win.Pam
Public Class uPanelGridPamZakazka
    Inherits uPanelGrid

    Private Sub BarButtonItemPrepocetZakaziak_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocetZakaziak.ItemClick
        Dim vObdobie As Integer = CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie
        Dim vRok As Integer = CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
        Dim aUHrubaMzda As Decimal = 0
        Dim aUOdpracovaneHodiny As Decimal = 0
        Dim vMzdaHodina As Decimal = 0
        Dim vCiastkaM917 As Decimal = 0
        Dim vMzdaUctovana As Decimal = 0
        Dim vOdvodyZamestnavatel As Decimal = 0
        ' Filters on the period and year taken from the application's ROT object, so only the
        ' current month's orders are recalculated; with none, nothing is shown or saved.
        Dim vColl As New XPCollectionSun(Of tPamZakazka)(Uow, CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), vObdobie, vRok))
        If vColl.Count > 0 Then
            Info.Cakaj(True, "Prepočet zákaziek")
            Dim vMzdyVypocet = New XPQuery(Of tPamMzdyVypocet)(Uow)
            Dim vMzdyVypocetPol = New XPQuery(Of tPamMzdyVypocetPolozky)(Uow)
            ' Both payroll sets are materialised once so the per-order sums below run in memory
            ' instead of issuing queries inside the loop.
            Dim qMzdyVypocet As List(Of tPamMzdyVypocet) = vMzdyVypocet.Where(Function(a) a.Mesiac = vObdobie AndAlso a.Rok = vRok).ToList()
            Dim qMzdyVypocetPol As List(Of tPamMzdyVypocetPolozky) = vMzdyVypocetPol.Where(Function(a) a.Mesiac = vObdobie AndAlso a.Rok = vRok).ToList()

            For Each vItem As tPamZakazka In vColl
                aUHrubaMzda = qMzdyVypocet.Where(Function(w) w.PracPomer.Oid = vItem.PracPomer.Oid).Sum(Function(x) x.HrubaMzda)
                ' Item codes are tested with String.Contains against the listed text, so a code is
                ' subtracted when it appears anywhere in that string.
                vMzdaUctovana = aUHrubaMzda - qMzdyVypocetPol.Where(Function(w) w.PracovnyPomer.Oid = vItem.PracPomer.Oid AndAlso "M2000, M2001".Contains(w.MzdovaPolozka.Kod)).Sum(Function(x) x.Ciastka)
                aUOdpracovaneHodiny = qMzdyVypocet.Where(Function(w) w.PracPomer.Oid = vItem.PracPomer.Oid).Sum(Function(x) x.OdpracovaneHodiny)
                ' Divisor for the hourly rate: worked hours plus the amounts of the listed items.
                vCiastkaM917 = aUOdpracovaneHodiny + qMzdyVypocetPol.Where(Function(w) w.PracovnyPomer.Oid = vItem.PracPomer.Oid AndAlso "M917,M918,M3918,M2917,M2_627,M2_637,M2_647,M2_657,M3_127,M3_659,M3_918,M3_919,M3_126,M578_127,M246_127,M056_127,M528_127,M208_127,M752_127,M442_127,M616_127,M791_127".Contains(w.MzdovaPolozka.Kod)).Sum(Function(x) x.Ciastka)
                vOdvodyZamestnavatel = qMzdyVypocet.Where(Function(w) w.PracPomer.Oid = vItem.PracPomer.Oid).Sum(Function(x) x.ZdravotnePoistenieZamestnavatel + x.NpOdvodZamestnavatel + x.SpOdvodZamestnavatel + x.IpOdvodZamestnavatel + x.PvnOdvodZamestnavatel + x.PfpOdvodZamestnavatel + x.RfsOdvodZamestnavatel + x.GpOdvodZamestnavatel + x.UpOdvodZamestnavatel)

                ' With hours, e.g. 1500 accounted wage over a divisor of 150 gives 10 per hour,
                ' and 20 order hours give 200.00. Without hours, the Percent share is used
                ' instead: 25 percent of 1500 gives 375.00. A zero divisor leaves the order's
                ' values unchanged.
                If vItem.PocetHodin <> 0 Then
                    If vCiastkaM917 <> 0 Then
                        vMzdaHodina = vMzdaUctovana / vCiastkaM917
                        vItem.MzdaZakazka = Math.Round((vItem.PocetHodin * vMzdaHodina), 2, MidpointRounding.AwayFromZero)
                        vItem.OdvodyZamestnavatel = Math.Round((vOdvodyZamestnavatel / vCiastkaM917 * vItem.PocetHodin), 2, MidpointRounding.AwayFromZero)
                    End If
                Else
                    vItem.MzdaZakazka = Math.Round(vMzdaUctovana * vItem.Percent / 100, 2, MidpointRounding.AwayFromZero)
                    vItem.OdvodyZamestnavatel = Math.Round(vOdvodyZamestnavatel * vItem.Percent / 100, 2, MidpointRounding.AwayFromZero)
                End If
            Next

            ' All modified orders are saved in a single commit after the loop.
            Uow.CommitChanges()
            Info.Cakaj(False, "Pracujem")
            GridControl.RefreshDataSource()
        End If
    End Sub

End Class
End Namespace
