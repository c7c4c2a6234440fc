' Builds printable saldo rows. The selected saldo items are fetched, grouped per saldo and
' optionally filtered to open balances. Each group becomes a tTlacakSaldo added to
' prehladDokladovCollection, which is created on first use and reused on later calls. Along the
' way, the Oids of items in groups with a nonzero balance are stored in
' SaldoPolPouzitePreTlacovku, payments can be split into tTlacakSaldoPol child rows, and a heading
' text and the sign of RozdielSum are set from the chosen agendas.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Extensions
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class VypocetTlacakSaldo
    ''' <summary>
    ''' Writes report rows into the shared collection and shows a warning instead when no group
    ''' remains. kDatumu is the cut-off date, and lZoznamHranicText is passed on to the group
    ''' projection.
    ''' </summary>
    Public Sub VypocetSaldo(lZoznamPartnerov As List(Of Guid), lZoznamTypov As List(Of eSaldoAgenda), lZoznamHranicText As String, kDatumu As Date, lOdDo As (OdD As Date, OdA As Date), vCudzejMene As Boolean, Optional odsuhlasenie As Boolean = False, Optional preVybraneUcty As List(Of Object) = Nothing, Optional preVybraneHS As List(Of String) = Nothing, Optional RozpisatUhrady As Boolean = False, Optional Uhradene As Boolean = False, Optional zvoleneTypyDokladov As List(Of String) = Nothing, Optional odstraneniPartneri As Boolean = False)
        Dim lSaldoPolExistujuce = New XPQuery(Of tSaldoPol)(uow)
        Dim prehladDokladov As tTlacakSaldo = Nothing
        Dim ZoznamAgiendText As String = DajZoznamAgiend(lZoznamTypov)
        ' With preselected HS values, the agenda caption lists them, e.g. "… pre HS: A, B".
        If preVybraneHS IsNot Nothing Then ZoznamAgiendText = ZoznamAgiendText & " pre HS: " & String.Join(", ", preVybraneHS)
        ' The collection is created only once, so rows from repeated calls accumulate in it.
        If prehladDokladovCollection Is Nothing Then prehladDokladovCollection = New XPCollectionSunDisplay(uow, GetType(tTlacakSaldo), False)
        Dim SaldoPol As List(Of tSaldoPol), oPartneri As IEnumerable(Of tOrganizacia), lFiltrovaniPartneri As List(Of Guid)
        If odstraneniPartneri Then
            ' Loads organizations whose GCRecord is set, which are the soft-deleted ones, so their
            ' items can be included too.
            oPartneri = New XPCollectionSun(PersistentCriteriaEvaluationBehavior.BeforeTransaction, uow, uow.GetClassInfo(GetType(tOrganizacia)), CriteriaOperator.Parse("not isnull(GCRecord)"), True).Cast(Of tOrganizacia)
            lFiltrovaniPartneri = (From f In oPartneri Select f.Oid).ToList
            ' The caller's partner list is extended in place, not copied.
            If lFiltrovaniPartneri?.Count > 0 Then lZoznamPartnerov.AddRange(lFiltrovaniPartneri)
        End If
        ' An unset Date equals Date's default value, so a missing cut-off falls back to today. The
        ' time part is then dropped for day-based comparisons.
        If kDatumu = Nothing Then kDatumu = Today
        kDatumu = kDatumu.Date.Date
        SaldoPol = DajSaldoPol(kDatumu, lOdDo, lZoznamTypov, zvoleneTypyDokladov, vCudzejMene, preVybraneUcty, preVybraneHS, lZoznamPartnerov)
        ' Keeps the Oids of every item belonging to a saldo whose total Predpis minus total Uhrada
        ' is nonzero. For example, 100 − 100 drops the whole saldo, while 100 − 60 keeps all its
        ' items.
        SaldoPolPouzitePreTlacovku = SaldoPol.GroupBy(Function(x) x.Saldo, Function(x) x, Function(Saldo, a) New With {Saldo, .Group = a}).Where(Function(a) a.Group.Sum(Function(f) f.Predpis) - a.Group.Sum(Function(f) f.Uhrada) <> 0).SelectMany(Function(a) a.Group, Function(a, y) y.Oid).ToList
        ' Sorting before grouping fixes the order of groups and of the items within each group, by
        ' partner name, variable symbol, document type, number and dates.
        Dim ZoskupeneDoklady = (From a In SaldoPol
                                Order By a.Saldo.Organizacia?.Nazov, a.Saldo.VarSymbol, a.DruhDokladu?.Druh, a.CisloDokladu, a.Saldo.Datum, a.Datum
                                Group By a.Saldo Into Group).Select(oSaldoPol(lZoznamHranicText))
        ' Unless paid documents are requested, groups with a zero RozdielSum are removed.
        If Uhradene = False Then ZoskupeneDoklady = ZoskupeneDoklady.Where(Function(a) a.RozdielSum <> 0)
        ' The query is lazy, so Count runs it here and the loop runs it again.
        If ZoskupeneDoklady.Count = 0 Then
            Info.Vystraha("Neexistuje žiadny záznam na zobrazenie !")
            Exit Sub
        End If
        For Each zObjednavka In ZoskupeneDoklady
            ' Predpis and Uhrada are rounded to cents, with halves moving away from zero.
            ' DniPoSplatnosti uses the Rozdiel just assigned: a settled row counts days from due
            ' date to last payment, an open one to kDatumu. For example, due on the 10th with
            ' kDatumu on the 25th gives 15.
            prehladDokladov = New tTlacakSaldo(uow) With {
                .ZoznamAgiendText = ZoznamAgiendText,
                .KDatumu = kDatumu,
                .OrganizaciaNazov = zObjednavka.OrganizaciaNazov,
                .OidOrganizacie = zObjednavka.OrganizaciaOid.ToString(),
                .OrganizaciaAdresa = zObjednavka.OrganizaciaAdresa,
                .Ucet = zObjednavka.Ucet,
                .VarSymbol = zObjednavka.VarSymbol,
                .DruhDokladu = zObjednavka.DruhDokladu,
                .CisloDokladu = zObjednavka.CisloDokladu,
                .Datum = zObjednavka.DatumUctObdobia,
                .DatumSplatnosti = zObjednavka.DatumSplatnosti,
                .DatumPoslednejUhrady = zObjednavka.DatumUhrady,
                .DruhDokladuPoslednaUhrada = zObjednavka.DruhDokladuPoslednaUhrada,
                .FormaUhrady = zObjednavka.formauhrady,
                .Agenda = zObjednavka.Agenda,
                .Predpis = Math.Round(zObjednavka.Predpis, 2, MidpointRounding.AwayFromZero),
                .Uhrada = Math.Round(zObjednavka.Uhrada, 2, MidpointRounding.AwayFromZero),
                .Rozdiel = zObjednavka.Rozdiel,
                .RozdielSum = zObjednavka.RozdielSum,
                .UhradaSum = zObjednavka.UhradaSum,
                .DniPoSplatnosti = If(.Rozdiel = 0, DateDiff(DateInterval.Day, .DatumSplatnosti.Date, .DatumPoslednejUhrady), DateDiff(DateInterval.Day, .DatumSplatnosti.Date, kDatumu)),
                .KodMeny = zObjednavka.KodMeny
            }
            ' Payments are itemized only when there are at least two, and only those dated on or
            ' before kDatumu.
            If RozpisatUhrady AndAlso zObjednavka.Uhrady.Count > 1 Then
                prehladDokladov.RozpisaneUhrady = New List(Of tTlacakSaldoPol)
                zObjednavka.Uhrady.Where(Function(a) a.Datum <= kDatumu).ForEach(Sub(a)
                                                                                     Dim aa As tTlacakSaldoPol
                                                                                     aa = New tTlacakSaldoPol(uow) With {
                                                                                         .Datum = a.Datum,
                                                                                         .Uhrada = a.Castka,
                                                                                         .Saldo = .Saldo,
                                                                                         .DruhDokladu = New tOrPDL(uow) With {
                                                                                             .Druh = zObjednavka.DruhDokladu.Druh
                                                                                         }
                                                                                     }
                                                                                     ' Cash payments get a suffix on their copied
                                                                                     ' document type, so they stand apart in the listing.
                                                                                     If a.formauhrady = eFormaUhrady.Bocash Then aa.DruhDokladu.Druh &= " - Pokladničný doklad"
                                                                                     prehladDokladov.Rozdiel -= a.Castka
                                                                                     prehladDokladov.RozpisaneUhrady.Add(aa)
                                                                                 End Sub)
                ' The row's own difference is cleared once the payments are listed. The latest
                ' listed payment then carries UhradaSum.
                prehladDokladov.Rozdiel = 0
                prehladDokladov.RozpisaneUhrady.OrderBy(Function(x) x.Datum).LastOrDefault.Rozdiel = zObjednavka.UhradaSum
                ' Entries dated before kDatumu get a zero difference. The UhradaSum set above
                ' therefore remains only when the latest payment falls on kDatumu itself.
                prehladDokladov.RozpisaneUhrady.Where(Function(x) x.Datum < kDatumu).ForEach(Sub(x) x.Rozdiel = 0)
            End If
            ' For a balance confirmation, the heading names the own organization and the partner,
            ' as either liabilities or receivables, depending on the row's agenda.
            If odsuhlasenie Then
                Dim VlastnaOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(uow)
                If zObjednavka.Agenda = eSaldoAgenda.FaktúryPrijaté Or zObjednavka.Agenda = eSaldoAgenda.InéZaväzky Then prehladDokladov.TypNorritecText = $"Záväzky {VlastnaOrganizacia.Nazov} voči spoločnosti {prehladDokladov.OrganizaciaNazov}"
                If zObjednavka.Agenda = eSaldoAgenda.FaktúryVystavené Or zObjednavka.Agenda = eSaldoAgenda.InéPohľadávky Then prehladDokladov.TypNorritecText = $"Pohľadávky {VlastnaOrganizacia.Nazov} voči spoločnosti {prehladDokladov.OrganizaciaNazov}"
            Else
                ' Otherwise the heading word is set only when issued and received types are not
                ' mixed.
                If lZoznamTypov.Contains(eSaldoAgenda.FaktúryVystavené) Or lZoznamTypov.Contains(eSaldoAgenda.PredfaktúryVystavené) Then
                    If Not lZoznamTypov.Contains(eSaldoAgenda.FaktúryPrijaté) And Not lZoznamTypov.Contains(eSaldoAgenda.PredfaktúryPrijaté) Then prehladDokladov.TypNorritecText = "vystavených"
                ElseIf lZoznamTypov.Contains(eSaldoAgenda.FaktúryPrijaté) Or lZoznamTypov.Contains(eSaldoAgenda.PredfaktúryPrijaté) Then
                    If Not lZoznamTypov.Contains(eSaldoAgenda.FaktúryVystavené) And Not lZoznamTypov.Contains(eSaldoAgenda.PredfaktúryVystavené) Then prehladDokladov.TypNorritecText = "došlých"
                End If
            End If
            ' When receivable agendas are selected, rows from payable agendas have RozdielSum
            ' negated, e.g. 250 becomes −250, so the two sides net against each other.
            If (lZoznamTypov.Contains(eSaldoAgenda.FaktúryVystavené) Or lZoznamTypov.Contains(eSaldoAgenda.PredfaktúryVystavené) _
                Or lZoznamTypov.Contains(eSaldoAgenda.PreddavkovéFaktúryVystavené) _
                Or lZoznamTypov.Contains(eSaldoAgenda.InéPohľadávky)) AndAlso (zObjednavka.Agenda = eSaldoAgenda.InéZaväzky _
                Or zObjednavka.Agenda = eSaldoAgenda.FaktúryPrijaté Or zObjednavka.Agenda = eSaldoAgenda.PredfaktúryPrijaté _
                Or zObjednavka.Agenda = eSaldoAgenda.PreddavkovéFaktúryPrijaté) Then prehladDokladov.RozdielSum *= -1
            prehladDokladovCollection.Add(prehladDokladov)
        Next
    End Sub

End Class
