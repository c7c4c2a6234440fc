' Checks posted documents by comparing journal entries for an account prefix with saldo items of
' one agenda over the selected periods, and writes a text report into a StringBuilder supplied by
' the caller. KontrolaDennikSaldo first builds the period list from the toolbar selection. It then
' totals both sides with single-group aggregate queries and prints the totals and the cross
' differences. Finally it pairs individual records in two passes, journal to saldo and then saldo
' to journal, using Zhoda and a list of already matched Oids so that one record on the other side
' is consumed by at most one match. All queries run through the class's uow.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Printing.Core.Native
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.System.Linq.Dynamic
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Validation
Imports System.Text

Namespace EcoSun.Win.Pu
Partial Public Class uPanelGridDennik
    Inherits ObneDor.Fw.Win.uPanelGrid


    ''' <summary>
    ''' Kontrola zaúčtovaných dokladov - porovnanie denníka so saldom
    ''' </summary>
    Private Sub KontrolaDennikSaldo(ucet As String, lAgenda As eSaldoAgenda, sb As System.Text.StringBuilder)
        ' Fiscal-year settings decide both the default period list and how saldo dates are matched
        ' to periods below.
        Dim rot As AppRok = DirectCast(oAplikaciaData, AplikaciaBase).ROT.AppRok
        Dim obdobia As Integer()

        ' Without the period toolbar helper there is neither a selection nor criteria, so nothing
        ' is written to sb.
        If VyberObdobia Is Nothing Then Return

        ' No explicit selection means every period of the year, period 0 included.
        If DirectCast(VyberObdobia, ToolbarHelper).VybraneKluce Is Nothing Then
            If rot.JeKalendarny Then
                ' Calendar year: periods 0 through 12, where 1 to 12 are months; 0 never equals a
                ' month number in the saldo filter.
                obdobia = New Integer() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12}
            Else

                ' Range(0, PocetObdobi + 1) yields 0..PocetObdobi, e.g. PocetObdobi 12 gives the
                ' 13 values 0 to 12.
                obdobia = Enumerable.Range(0, rot.PocetObdobi + 1).ToArray()
            End If
        Else
            ' Selected keys arrive as an Object array and are converted to Integer one by one with
            ' CInt.
            obdobia = CType(DirectCast(VyberObdobia, ToolbarHelper).VybraneKluce, Object()).ToList().ConvertAll(Function(x) CInt(x)).ToArray()
        End If

        ' Used only in the wait message and report header, e.g. "1, 2, 3".
        Dim sObdobia As String = String.Join(", ", obdobia)

        ' zobrazim cakajuci dialog
        Dim sHlaska As String = $" - účet: {ucet}, obdobie: {sObdobia}"
        Info.Cakaj(True, "Kontrolujem denník voči saldu" & sHlaska)
        sb.AppendLine("Kontrola denníka voči saldu" & sHlaska)
        sb.AppendLine("=========================================================================")
        sb.AppendLine()

        Dim qDennik = From d In New XPQuery(Of tDennik)(uow)

        ' vyberová kritéria
        If DirectCast(VyberObdobia, ToolbarHelper).CriteriaVyber IsNot Nothing Then
            ' The toolbar's criteria operator is translated into a Dynamic LINQ where string and
            ' applies to the journal side only; the saldo queries below filter by date and agenda.
            qDennik = qDennik.Where(CriteriaToWhereClauseHelper.GetDynamicLinqWhere(DirectCast(VyberObdobia, ToolbarHelper).CriteriaVyber))
        End If

        ' položky denníka pre zvolený účet
        qDennik = qDennik.Where(Function(x) x.Ucet.Ucet.StartsWith(ucet))

        Dim qDennikGroup = From d In qDennik
                           Select
                               OrganizaciaOid = d.Organizacia.Oid,
                               OrganizaciaNazov = d.Organizacia.Nazov,
                               OrganizaciaIco = d.Organizacia.ICO,
                               Oid = d.Oid,
                               UcetCislo = d.Ucet.Ucet,
                               MaDat = d.MaDat,
                               Dal = d.Dal,
                               DruhDokladu = d.DruhDokladu.Druh,
                               CisloDokladu = d.CisloDokladu,
                               VS = d.VS,
                               Datum = d.Datum

        ' Grouping on the constant 1 puts every row in one group, so the server returns a single
        ' row holding both totals.
        Dim qDennikSum = (From s In qDennikGroup.GroupBy(Function(x) 1)
                          Select
                              MadatSum = s.Sum(Function(x) x.MaDat),
                              DalSum = s.Sum(Function(x) x.Dal)
                         ).ToList

        ' saldo
        Dim qSaldoPol As IQueryable(Of tSaldoPol)

        If rot.JeKalendarny Then
            ' Takes saldo items from the application year and the selected months of agenda
            ' lAgenda, skipping items whose Predpis and Uhrada are both zero.
            qSaldoPol = (From s In New XPQuery(Of tSaldoPol)(uow)
                         Where s.Datum.Year = CInt(DirectCast(oAplikaciaData, AplikaciaBase).ROT.AppRok.Rok) And obdobia.Contains(s.Datum.Month) And s.Saldo.Agenda = lAgenda And Not (s.Predpis = 0 And s.Uhrada = 0))
        Else
            ' Here a period key is year*100+month, e.g. 202403 for March 2024, compared with the
            ' same value built from the item date; period 0 is dropped first.
            Dim tmp As Integer() = (From x In obdobia Where x > 0 Select x).ToArray
            qSaldoPol = (From s In New XPQuery(Of tSaldoPol)(uow)
                         Where tmp.Contains(s.Datum.Year * 100 + s.Datum.Month) And s.Saldo.Agenda = lAgenda And Not (s.Predpis = 0 And s.Uhrada = 0))
        End If

        Dim qSaldoPolSum = From s In qSaldoPol
                           Select
                               Oid = s.Oid,
                               Predpis = s.Predpis,
                               Uhrada = s.Uhrada,
                               Datum = s.Datum,
                               Typ = s.Typ,
                               Agenda = s.Saldo.Agenda,
                               VarSymbol = s.Saldo.VarSymbol,
                               Druh = s.DruhDokladu.Druh,
                               CisloDokladu = s.CisloDokladu,
                               OrganizaciaNazov = s.Saldo.Organizacia.Nazov,
                               OrganizaciaOid = s.Saldo.Organizacia.Oid

        Dim qSaldoPolSumSum = (From s In qSaldoPolSum.GroupBy(Function(x) 1)
                               Select
                                   PredpisSum = s.Sum(Function(x) x.Predpis),
                                   UhradaSum = s.Sum(Function(x) x.Uhrada)
                              ).ToList

        ' Each aggregate list holds the single group row built above.
        Dim qDennikSum1 = qDennikSum(0)
        Dim qSaldoPolSumSum1 = qSaldoPolSumSum(0)


        ' For Havarijne_poistenie, MD is compared with Predpis and DL with Uhrada; for other
        ' agendas, DL is compared with Predpis and MD with Uhrada. Example for
        ' Havarijne_poistenie: MD 100, DL 40, Predpis 100 and Uhrada 40 give 0, 0 and a journal
        ' difference of 60.
        Dim rozdielDennikPMU As Decimal = If(lAgenda = eSaldoAgenda.Havarijne_poistenie, qDennikSum1.MadatSum - qSaldoPolSumSum1.PredpisSum, qDennikSum1.DalSum - qSaldoPolSumSum1.PredpisSum)
        Dim rozdielDennikPUM As Decimal = If(lAgenda = eSaldoAgenda.Havarijne_poistenie, qDennikSum1.DalSum - qSaldoPolSumSum1.UhradaSum, qDennikSum1.MadatSum - qSaldoPolSumSum1.UhradaSum)
        Dim rozdielDennik As Decimal = If(lAgenda = eSaldoAgenda.Havarijne_poistenie, qDennikSum1.MadatSum - qDennikSum1.DalSum, qDennikSum1.DalSum - qDennikSum1.MadatSum)

        sb.AppendFormat("Denník MD: {0}, DL: {1}, Rozdiel: {2}{3}", qDennikSum1.MadatSum, qDennikSum1.DalSum, rozdielDennik, vbCrLf)
        sb.AppendFormat("Saldo Predpisy: {0}, Úhrady: {1}, Rozdiel: {2}{3}", qSaldoPolSumSum1.PredpisSum, qSaldoPolSumSum1.UhradaSum, qSaldoPolSumSum1.PredpisSum - qSaldoPolSumSum1.UhradaSum, vbCrLf)
        ' Labels follow the same agenda-dependent pairing as the differences.
        If lAgenda = eSaldoAgenda.Havarijne_poistenie Then sb.AppendFormat("Rozdiel Denník-Saldo: MD-P: {0}, DL-U: {1}{2}", rozdielDennikPMU, rozdielDennikPUM, vbCrLf) Else sb.AppendFormat("Rozdiel Denník-Saldo: DL-P: {0}, MD-U: {1}{2}", rozdielDennikPMU, rozdielDennikPUM, vbCrLf)
        sb.AppendLine()

        ' najdem polozky z denníka, ktore nie su v salde
        sb.AppendLine("Denník - nenájdené záznamy v salde:")
        sb.AppendLine("-----------------------------------")
        ' Oids of saldo items already paired, so two equal journal lines cannot both match one
        ' saldo item.
        Dim najdeneOid As New List(Of Guid)

        ' Enumerating the projection runs the journal query; each line then triggers its own saldo
        ' query.
        For Each denniky In qDennikGroup
            ' najprv musim skusit nájsť denník v saldo rovnakej agendy, roku, obdobia, organizácie
            Dim qSaldoObdobiaAgenda = From s In New XPQuery(Of tSaldoPol)(uow)
                                      Where s.Saldo.Organizacia.Oid = denniky.OrganizaciaOid And
                                      s.Saldo.VarSymbol = denniky.VS And
                                      s.Datum.Year = denniky.Datum.Year And
                                      s.Datum.Month = denniky.Datum.Month And
                                      s.Saldo.Agenda = lAgenda

            ' Unlike the totals, this candidate list keeps items with zero Predpis and Uhrada and
            ' is limited by the line's own year and month, not by the selected periods.
            Dim saldo = (From s In qSaldoObdobiaAgenda
                         Select Oid = s.Oid, Predpis = s.Predpis, Uhrada = s.Uhrada, Datum = s.Datum, Typ = s.Typ, Agenda = s.Saldo.Agenda).ToList
            Dim najdene As Boolean = False
            For Each sal In saldo
                If najdeneOid.Contains(sal.Oid) Then Continue For
                ' MaDat is tried first with Predpis then Uhrada as arguments; if that fails, Dal
                ' is tried with the two swapped. The first unused candidate that passes is
                ' consumed and the search stops.
                If Zhoda(denniky.MaDat, sal.Predpis, sal.Uhrada, lAgenda) Then
                    najdeneOid.Add(sal.Oid)
                    najdene = True
                    Exit For
                End If
                If Zhoda(denniky.Dal, sal.Uhrada, sal.Predpis, lAgenda) Then
                    najdeneOid.Add(sal.Oid)
                    najdene = True
                    Exit For
                End If
            Next

            ' Dates use a fixed dd.MM.yyyy pattern with invariant culture, so the output does not
            ' depend on the user's locale.
            If Not najdene Then sb.AppendFormat("{0} {1} VS:{2} {3} {4} MD:{5} DL:{6}{7}", denniky.DruhDokladu, denniky.CisloDokladu, denniky.VS, denniky.Datum.ToString("dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture), denniky.OrganizaciaNazov, denniky.MaDat, denniky.Dal, vbCrLf)
        Next

        sb.AppendLine()
        sb.AppendLine("Saldo - nenájdené záznamy v denníku:")
        sb.AppendLine("------------------------------------")
        ' Separate from najdeneOid: this pass tracks journal Oids, so results of the first pass do
        ' not affect it.
        Dim sNajdeneOid As New List(Of Guid)
        Info.Cakaj(True, "Kontrolujem saldo voči denníku" & sHlaska)

        Dim qSaldoList = (From s In qSaldoPolSum
                          Select s).ToList   ' toto nemoze byt zahrnute v nasledovnom zozname-dany cursor sa nezmeni, ak pouzijem v cykle


        ' Je nutné overiť, či záznam v saldo sa tam naozaj nachádza
        For Each s In qSaldoList
            ' najprv musim skusit nájsť salro zaznam v rovnakej agendy, roku, obdobia, organizácie, VS
            Dim qDennikObdobiaAgendaOid = From d In qDennik
                                          Where d.Organizacia.Oid = s.OrganizaciaOid And
                                          d.VS = s.VarSymbol

            ' Candidates come from qDennik, so the criteria and account prefix still apply, but
            ' they are matched by organization and VS only, with no year or month condition.
            Dim denniky = (From d In qDennikObdobiaAgendaOid
                           Select Oid = d.Oid, MaDat = d.MaDat, Dal = d.Dal, Datum = d.Datum, Druh = d.DruhDokladu.Druh, CisloDokladu = d.CisloDokladu, VS = d.VS).ToList
            Dim nasiel As Boolean = False
            For Each den In denniky
                If sNajdeneOid.Contains(den.Oid) Then Continue For
                ' Same order as in the first pass, with the saldo item's values fixed and the
                ' journal line varying.
                If Zhoda(den.MaDat, s.Predpis, s.Uhrada, lAgenda) Then
                    sNajdeneOid.Add(den.Oid)
                    nasiel = True
                    Exit For
                End If
                If Zhoda(den.Dal, s.Uhrada, s.Predpis, lAgenda) Then
                    sNajdeneOid.Add(den.Oid)
                    nasiel = True
                    Exit For
                End If
            Next
            ' Reports saldo items for which no unused journal line passed Zhoda.
            If Not nasiel Then sb.AppendFormat("{0} {1} VS:{2} {3} {4} P:{5} U:{6}{7}", s.Druh, s.CisloDokladu, s.VarSymbol, s.Datum.ToString("dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture), s.OrganizaciaNazov, s.Predpis, s.Uhrada, vbCrLf)
        Next
    End Sub

End Class
End Namespace
