' Filters stock cards by the window's checked warehouses, goods groups and card types, and builds
' the one recap header that the margin print takes. DajCriteriaMarza writes that filter for a path
' prefix, so the same choices can be tested on cards ("") or on item lines ("SkladKarta.").
' PripravKolekciuNaTlac first resolves the period or date range, copies the window's choices into
' the header, then fills one kind of rows: margin rows, per-document rows followed by per-code
' summaries, or per-card stock rows. The document and card branches test the criteria on loaded
' objects, after their queries have run.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data

' s17g002pb: the filter of the margin report (TlacakRekapitulacia.4): the window's choices over stock cards, written for a
' path prefix ("" on tKarta, "SkladKarta." on item lines), as the margin views group by [prefix Sklad...] and
' [prefix Katalog.KartaSkupina...]; and the data the print takes (Tlac: MainCollection = PripravKolekciuNaTlac), one recap header
' (tRekapitulaciaHeader) with the rows of the chosen report.
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakRekapitulacia

    ''' <summary>
    ''' Checked warehouses, goods groups ("Bez tovarovej skupiny" = cards with no group) and card types; an empty choice
    ''' filters nothing. Nothing when no choice is made (XPO: no filter).
    ''' </summary>
    Private Function DajCriteriaMarza(prefix As String) As CriteriaOperator
        Dim casti As New List(Of CriteriaOperator)

        ' Warehouses are matched by Oid, and each value is boxed to Object because InOperator
        ' takes an object array.
        Dim sklady = GetCheckedItems(BCheckedComboBoxEditSklad).OfType(Of tSklad)().Select(Function(s) CType(s.Oid, Object)).ToArray
        If sklady.Length > 0 Then casti.Add(New InOperator(prefix & "Sklad.Oid", sklady))

        Dim skupiny = GetCheckedItems(BCheckedComboBoxEditTS).Select(Function(s) CStr(s)).ToList
        If skupiny.Count > 0 Then
            ' Remove returns True when the pseudo-entry was checked and also drops it, so it is
            ' not matched as a real group code. For example, checked {"A", "Bez tovarovej
            ' skupiny"} gives bezSkupiny = True and skupiny = {"A"}.
            Dim bezSkupiny As Boolean = skupiny.Remove("Bez tovarovej skupiny")
            Dim podmienkaSkupin As CriteriaOperator = Nothing
            ' This stays Nothing when only the pseudo-entry was checked.
            If skupiny.Count > 0 Then podmienkaSkupin = New InOperator(prefix & "Katalog.KartaSkupina.Skupina", skupiny.Cast(Of Object).ToArray)
            ' With only the pseudo-entry checked, the first operand is Nothing, and the Or reduces
            ' to the test for a missing group.
            If bezSkupiny Then podmienkaSkupin = CriteriaOperator.Or(podmienkaSkupin, New NullOperator(prefix & "Katalog.KartaSkupina"))
            casti.Add(podmienkaSkupin)
        End If

        ' The checked card types are turned into integers before boxing, so the InOperator
        ' compares them as numbers on Typ.
        Dim typy = GetCheckedItems(BCheckedComboBoxEditTyp).Select(Function(t) CType(CInt(t), Object)).ToArray
        If typy.Length > 0 Then casti.Add(New InOperator(prefix & "Typ", typy))

        Return SpojCriteriaMarza(casti.ToArray)
    End Function

    ''' <summary>
    ''' One recap header with the window's choices and the rows of the report of this print row: the margin report (188)
    ''' from the margin rows (period or dates); the reports per document (183 issues, 185 receipts) one row per document
    ''' with its movement code, then the summaries per code (NaplnSumarVE/VI, NaplnSumarPE/PI); the others one row per
    ''' stock card with its period opening/closing stock, receipts and issues.
    ''' </summary>
    Private Function PripravKolekciuNaTlac(odkial As eGroupNastavenieTlace) As XPCollectionSunDisplay
        Dim hlavicka As New tRekapitulaciaHeader(Uow) With {
            .rekapitulaciaPohyb = New List(Of tRekapitulaciaPohyb), .rekapitulaciaDokladVE = New List(Of tRekapitulaciaDokladVE),
            .rekapitulaciaDokladVI = New List(Of tRekapitulaciaDokladVI), .rekapitulaciaDokladPE = New List(Of tRekapitulaciaDokladPE),
            .rekapitulaciaDokladPI = New List(Of tRekapitulaciaDokladPI), .rekapitulaciaPohybSumarVE = New List(Of tRekapitulaciaPohybSumarVE),
            .rekapitulaciaPohybSumarVI = New List(Of tRekapitulaciaPohybSumarVI), .rekapitulaciaPohybSumarPE = New List(Of tRekapitulaciaPohybSumarPE),
            .rekapitulaciaPohybSumarPI = New List(Of tRekapitulaciaPohybSumarPI)}

        Dim appRok = Uow.AplikaciaData.ROT.AppRok
        ' Dates apply only when both Zaobdobie and the dates checkbox hold; otherwise the period
        ' combo decides.
        Dim zaDatumy As Boolean = Zaobdobie AndAlso BCheckEditDatumy.Checked
        DatumOd = BDateEditOd.DateTime.Date
        Datumdo = BDateEditDo.DateTime.Date
        Dim obdobie As Integer
        If zaDatumy Then
            ' With dates, the period is taken from the end date. The margin branch does not use
            ' it, but the per-card branch reads that month's counters.
            obdobie = appRok.ObdobieZDatumu(Datumdo)
        ElseIf Not Integer.TryParse(CStr(BComboBoxEditObdobie.EditValue), obdobie) Then
            ' An empty or non-numeric combo value falls back to the application's current period.
            obdobie = Uow.AplikaciaData.ROT.Obdobie
        End If
        If Not zaDatumy Then
            ' Without dates, the range is set to the period's bounds, so the document branch
            ' always has a range to query.
            DatumOd = appRok.ZaciatokObdobia(obdobie).Date
            Datumdo = appRok.KoniecObdobia(obdobie).Date
        End If
        ' A period of 3 prints as "03"; a date range prints as "dd.MM.yyyy - dd.MM.yyyy".
        Dim obdobieText As String = If(zaDatumy, DatumOd.ToString("dd.MM.yyyy") & " - " & Datumdo.ToString("dd.MM.yyyy"), obdobie.ToString("00"))

        hlavicka.Obdobie = obdobieText
        hlavicka.Rok = appRok.Rok
        hlavicka.VybraneTypyKariet = GetTypyKarietCollection()
        hlavicka.VybraneTS = GetKartaSkupinaCollection()
        hlavicka.VybraneSklady = GetSkladyCollection()
        hlavicka.VybraneHS = GetHSCollection()
        hlavicka.SumarizovatPoTypoch = BCheckEditSumarizovatPoTypoch.Checked

        If JeReportMarzaPoTovarovychSkupinach() Then
            Dim poSkladoch As Boolean = DajTypZostavyMarza() = eTypZostavyMarzaTovaroveSkupiny.PoSkladochATovarovychSkupinach
            hlavicka.rekapitulaciaPohyb.AddRange(If(zaDatumy, DajRiadkyMarzaZaDatumy(DatumOd, Datumdo, poSkladoch), DajRiadkyMarzaZaObdobie(obdobie, poSkladoch)))

        ElseIf JeReportVydajPoDokladoch() OrElse JeReportPrijemPoDokladoch() Then
            Dim vydaj As Boolean = JeReportVydajPoDokladoch()
            ' rows of an earlier print in this unit of work would be found again by the summaries (InTransaction)
            If vydaj Then VymazVsetkyUdajeZTransakcieUOWPreVydaj(False) Else VymazVsetkyUdajeZTransakcieUOWPrePrijem(False)
            ' Issue reports take external and internal issues (VE, VI); receipt reports take PE
            ' and PI.
            Dim druhy As New List(Of eTpoh)(If(vydaj, {eTpoh.VE, eTpoh.VI}, {eTpoh.PE, eTpoh.PI}))
            ' The upper bound is exclusive at the next midnight, so documents dated on the last
            ' day still count even if their date carries a time.
            Dim koniec As Date = Datumdo.AddDays(1)
            queryPolozky = From p As tPolFS In New XPQuery(Of tPolFS)(Uow)
                           Where p.SkladKarta IsNot Nothing AndAlso p.DokladFS.Datum >= DatumOd AndAlso p.DokladFS.Datum < koniec AndAlso
                                 druhy.Contains(p.DokladFS.Tpoh)
            ' queryPolozky is a field; it is assigned before these two calls so that they work on
            ' this query.
            NastavPodmienkuPodlaTypovPolozky()
            FilterPodlaDokladov(queryPolozky)
            Dim kriterium As CriteriaOperator = DajCriteriaMarza("SkladKarta.")
            ' Every line in the range is loaded first. Then each line is kept only when the
            ' criteria evaluate to exactly True, so a null result drops it. A Nothing criteria
            ' keeps all lines.
            Dim polozky As List(Of tPolFS) = queryPolozky.ToList.Where(Function(p) ReferenceEquals(kriterium, Nothing) OrElse Equals(p.Evaluate(kriterium), True)).ToList
            ' Each document gives one row, and its sums cover only its lines that passed the
            ' filter.
            For Each doklad In polozky.GroupBy(Function(p) p.DokladFS)
                Dim d As tDokladFS = doklad.Key
                ' A document with no type gives an empty code, and its name then starts with a
                ' space.
                Dim kod As String = If(d.Typ?.Kod, String.Empty)
                Dim nazov As String = kod & " " & If(d.Typ?.Nazov, String.Empty)
                Dim vPriemernejCene As Decimal = doklad.Sum(Function(p) DajPriemernuCenuSpolu(p))
                Dim bezDph As Decimal = doklad.Sum(Function(p) p.SpoluBezDPH)
                Select Case d.Tpoh
                    Case eTpoh.VE
                        hlavicka.rekapitulaciaDokladVE.Add(New tRekapitulaciaDokladVE(Uow) With {.Cislo = d.Cislo, .CisloFa = d.CisloFa, .Organizacia = d.Organizacia?.Nazov,
                            .Ico = d.Organizacia?.ICO, .Icdph = d.Organizacia?.ICDPH, .TypPohybuKod = kod, .TypPohybuKodNazov = nazov, .Datum = d.Datum,
                            .TypVydaja = CType(CInt(eTypVydajaInt.Prijem), eTpoh), .Obdobie = obdobieText, .VPriemernejCene = vPriemernejCene,
                            .VPredajnejCene = bezDph, .Trzba = doklad.Sum(Function(p) p.TrzbaBezDPH), .Marza = doklad.Sum(Function(p) p.Marza)})
                    Case eTpoh.VI
                        hlavicka.rekapitulaciaDokladVI.Add(New tRekapitulaciaDokladVI(Uow) With {.Cislo = d.Cislo, .CisloFa = d.CisloFa, .TypPohybuKod = kod,
                            .TypPohybuKodNazov = nazov, .Datum = d.Datum, .TypVydaja = CType(CInt(eTypVydajaInt.Vydaj), eTpoh), .Obdobie = obdobieText,
                            .VPriemernejCene = vPriemernejCene, .VPredajnejCene = bezDph,
                            .Trzba = doklad.Sum(Function(p) p.TrzbaBezDPH), .Marza = doklad.Sum(Function(p) p.Marza)})
                    Case eTpoh.PE
                        hlavicka.rekapitulaciaDokladPE.Add(New tRekapitulaciaDokladPE(Uow) With {.Cislo = d.Cislo, .CisloFa = d.CisloFa, .Organizacia = d.Organizacia?.Nazov,
                            .Ico = d.Organizacia?.ICO, .Icdph = d.Organizacia?.ICDPH, .TypPohybuKod = kod, .TypPohybuKodNazov = nazov, .Datum = d.Datum,
                            .TypPrijmu = eTpoh.PE, .Obdobie = obdobieText, .PrijemBezDph = bezDph, .PrijemNaSklad = vPriemernejCene})
                    Case eTpoh.PI
                        hlavicka.rekapitulaciaDokladPI.Add(New tRekapitulaciaDokladPI(Uow) With {.Cislo = d.Cislo, .CisloFa = d.CisloFa, .Organizacia = d.Organizacia?.Nazov,
                            .TypPohybuKod = kod, .TypPohybuKodNazov = nazov, .Datum = d.Datum, .TypPrijmu = eTpoh.PI, .Obdobie = obdobieText,
                            .PrijemBezDph = bezDph, .PrijemNaSklad = vPriemernejCene})
                End Select
            Next
            ' The summaries are filled only after all document rows are in the header, which they
            ' receive.
            If vydaj Then
                NaplnSumarVE(hlavicka)
                NaplnSumarVI(hlavicka)
            Else
                NaplnSumarPE(hlavicka)
                NaplnSumarPI(hlavicka)
            End If

        Else
            ' The card query is stored in the field before NastavPodmienkuPodlaTypov, which runs
            ' on that field.
            queryKartaStav = New XPQuery(Of tKarta)(Uow)
            NastavPodmienkuPodlaTypov()
            Dim kriterium As CriteriaOperator = DajCriteriaMarza(String.Empty)
            ' These two-digit suffixes select the month's counters on the card, such as PE03 or
            ' Stav03.
            Dim mm As String = obdobie.ToString("00")
            Dim predMM As String = (obdobie - 1).ToString("00")
            For Each karta As tKarta In queryKartaStav.ToList
                ' As in the document branch, a card passes only when the criteria evaluate to True
                ' on the loaded object.
                If Not ReferenceEquals(kriterium, Nothing) AndAlso Not Equals(karta.Evaluate(kriterium), True) Then Continue For
                Dim prijem As Decimal = CDec(karta.GetMemberValue("PE" & mm)) + CDec(karta.GetMemberValue("PI" & mm))
                Dim vydajKarty As Decimal = CDec(karta.GetMemberValue("VE" & mm)) + CDec(karta.GetMemberValue("VI" & mm))
                Dim konStav As Decimal = CDec(karta.GetMemberValue("Stav" & mm))
                ' The opening stock is the previous month's closing stock. For period 1 it is
                ' worked back from the month itself. For example, Stav01 = 10, receipts 5 and
                ' issues 3 give 10 - 5 + 3 = 8.
                Dim pocStav As Decimal = If(obdobie > 1, CDec(karta.GetMemberValue("Stav" & predMM)), konStav - prijem + vydajKarty)
                ' With "non-zero cards" checked, a card is skipped only when its opening stock,
                ' closing stock, receipts and issues are all zero.
                If BCheckEditNenuloveKarty.Checked AndAlso pocStav = 0 AndAlso konStav = 0 AndAlso prijem = 0 AndAlso vydajKarty = 0 Then Continue For
                ' The average price comes from the catalog's counter for the month, and is 0
                ' without a catalog. The issue value is issues times this price.
                Dim priemCena As Decimal = If(karta.Katalog Is Nothing, 0D, CDec(karta.Katalog.GetMemberValue("CenaPriem" & mm)))
                Dim riadok As New tRekapitulaciaPohyb(Uow, karta.Sklad?.Cislo, karta.Sklad?.Nazov, karta.Katalog?.Cislo, karta.Katalog?.Nazov,
                                                      karta.Katalog?.MJ?.Kod, pocStav, konStav, prijem, vydajKarty, priemCena, vydajKarty * priemCena)
                riadok.Obdobie = obdobieText
                riadok.HsCislo = karta.HS?.Cislo
                riadok.CustomsName = karta.HS?.Nazov
                hlavicka.rekapitulaciaPohyb.Add(riadok)
            Next
        End If

        ' The print gets a one-element collection holding just the header, whose lists carry all
        ' the rows.
        Dim kolekcia As New XPCollectionSunDisplay(CType(Uow, Session), GetType(tRekapitulaciaHeader), False)
        kolekcia.Add(hlavicka)
        Return kolekcia
    End Function

End Class
End Namespace
