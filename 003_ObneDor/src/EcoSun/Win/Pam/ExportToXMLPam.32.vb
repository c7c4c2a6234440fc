' Fills XML export documents for payroll reporting from the class's shared unit of work `uow` and
' the XML builder `lXml`. Each procedure writes header nodes first, then repeated detail elements,
' and calls `SaveXML` last. An early exit therefore leaves nothing saved. `ReplaceHlasenieRZD`
' builds an annual report from four sources: the own organization, the current user, the tax
' office's responsible person, totals read through the passed form, and two paged employee
' sections. `ReplaceAllNodesDDS` builds a monthly payment statement for one `tDDS` fund from its
' calculation records for the class's current month and year. Employees are grouped into one
' `veta` each, and the procedure sums the employee and employer contributions.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

    ''' <summary>
    ''' Nothing is written unless the own organization and its tax office are both set. Both exits
    ''' happen before any node is filled and before `SaveXML`.
    ''' </summary>
    Private Sub ReplaceHlasenieRZD(charakterDavky As Integer, Optional in_Class As Object = Nothing)
        Dim lDanovyUrad As tDanovyUrad = Nothing
        Dim lMojaOrganizacia As tOrganizacia
        Dim lZodpovednaOsoba As tOsoba
        Dim lPopis As String = String.Empty
        Dim lKontakt As String = String.Empty

        ' Although `in_Class` is optional, it must be a `TlacakHlasenieRZD`. The year is read from
        ' its combo box, and with `Nothing` the member access fails. The same year drives every
        ' later query and the `rok` node.
        Dim lRok As Integer = CType(CType(in_Class, TlacakHlasenieRZD).BComboBoxEditRok.EditValue, Integer)

        lMojaOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        If lMojaOrganizacia Is Nothing Then Exit Sub

        lDanovyUrad = lMojaOrganizacia.DanovyUrad
        If lDanovyUrad Is Nothing Then Exit Sub

        lXml.SetNodeValue("dic", lMojaOrganizacia.DIC)
        lXml.SetNodeValue("danovyUrad", lDanovyUrad.Nazov)

        ' Exactly one of the flags `rh`, `oh` and `dh` is set to "1". A value of 1 selects `rh`, 2
        ' selects `oh`, and any other value, including 0 or 3, selects `dh`.
        If charakterDavky = 1 Then
            lXml.SetNodeValue("rh", "1")
            lXml.SetNodeValue("oh", "0")
            lXml.SetNodeValue("dh", "0")

        ElseIf charakterDavky = 2 Then
            lXml.SetNodeValue("rh", "0")
            lXml.SetNodeValue("oh", "1")
            lXml.SetNodeValue("dh", "0")

        Else
            lXml.SetNodeValue("rh", "0")
            lXml.SetNodeValue("oh", "0")
            lXml.SetNodeValue("dh", "1")
            ' A `Date` compared with `Nothing` is compared with the default date. So `datumDDP` is
            ' written only when a correction date was actually picked in the form.
            If CType(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue, Date) <> Nothing Then
                lXml.SetNodeValue("datumDDP", CType(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue, Date).ToString("dd.MM.yyyy"))
            End If
        End If

        lXml.SetNodeValue("rok", lRok.ToString.ToString) ' Rok musí zodpovedať tomu, za ktorý sa robí vyúčtovanie!

        ' The null-conditional chain yields `Nothing` when the global settings, the own
        ' organization or its legal form is missing. The value is only used in the company branch,
        ' and only when it is not `Nothing`.
        Dim FormaOrganizacie As tPravnaForma = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

        ' A natural person is reported with personal name, titles and address. Every other case,
        ' including an unset `PravnySubjekt`, is reported as a company with trade name, legal form
        ' code, address, phone and email.
        If DataSpolFun.MaHodnotu(lMojaOrganizacia.PravnySubjekt) AndAlso lMojaOrganizacia.PravnySubjekt = enumPravnySubjekt.FyzickaOsoba Then
            lXml.SetNodeValue("priezvisko", lMojaOrganizacia.FyzickaOsoba?.Priezvisko)
            lXml.SetNodeValue("meno", lMojaOrganizacia.FyzickaOsoba?.Meno)
            lXml.SetNodeValue("titul", lMojaOrganizacia.FyzickaOsoba?.Titul?.Titul)
            lXml.SetNodeValue("titulZa", lMojaOrganizacia.FyzickaOsoba?.TitulZa?.TitulZa)

            If lMojaOrganizacia?.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                lXml.SetNodeValue("ulica", lMojaOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica)
                lXml.SetNodeValue("cislo", lMojaOrganizacia.FyzickaOsoba.PostovaAdresa.Supisne)
                ' Spaces are stripped from the postal code, so "123 45" becomes "12345". An empty
                ' code leaves the `psc` node untouched.
                If Not String.IsNullOrEmpty(lMojaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC) Then lXml.SetNodeValue("psc", lMojaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty))
                lXml.SetNodeValue("obec", lMojaOrganizacia.FyzickaOsoba.PostovaAdresa.Mesto)
                ' When no country is linked, the literal "Slovensko" is written as a fallback.
                If lMojaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then
                    lXml.SetNodeValue("stat", lMojaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat)
                Else
                    lXml.SetNodeValue("stat", "Slovensko")
                End If
            End If
        Else ' to znamena, ze ma PravnySubjekt <> FyzickaOsoba, t.j. je to firma prevadzkopvatel je prave organizacia
            lXml.SetNodeValue("obchodneMeno", lMojaOrganizacia.Nazov)
            If Not IsNothing(FormaOrganizacie) Then
                lXml.SetNodeValue("pravnaForma", FormaOrganizacie.PravnaFormaKod)
            End If
            If lMojaOrganizacia.PostovaAdresa IsNot Nothing Then
                lXml.SetNodeValue("ulica", lMojaOrganizacia.PostovaAdresa?.Ulica)
                lXml.SetNodeValue("cislo", lMojaOrganizacia.PostovaAdresa?.Supisne)
                lXml.SetNodeValue("psc", lMojaOrganizacia.PostovaAdresa?.PSC.Replace(" ", String.Empty))
                lXml.SetNodeValue("obec", lMojaOrganizacia.PostovaAdresa?.Mesto)
                If lMojaOrganizacia.PostovaAdresa.Stat IsNot Nothing Then
                    lXml.SetNodeValue("stat", lMojaOrganizacia.PostovaAdresa.Stat.Stat)
                Else
                    lXml.SetNodeValue("stat", "Slovensko")
                End If
            End If
            If lMojaOrganizacia.Telefon IsNot Nothing Then
                lXml.SetNodeValue("tel", lMojaOrganizacia.Telefon.CisloNormal)
            End If
            If lMojaOrganizacia.Mail IsNot Nothing Then
                lXml.SetNodeValue("email", lMojaOrganizacia.Mail.Cislo)
            End If

        End If

        ' The preparer's name, today's date and phone come from the logged-in payroll user.
        ' Without a user, `kto`, `dna` and that phone stay as they are in the template.
        If PouzivatelPam IsNot Nothing Then
            lXml.SetNodeValue("kto", String.Format("{0} {1}", PouzivatelPam.Meno, PouzivatelPam.Priezvisko))
            lXml.SetNodeValue("dna", Today.ToString("dd.MM.yyyy"))
            ' The parent-index variant with index 1 picks a later `tel` node than the one the
            ' organization's phone fills through `SetNodeValue`.
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lXml.SetNodeValueByParentIndex(1, "tel", PouzivatelPam.Telefon)
        End If

        ' This takes the latest `DatumVykonaniaRZD` among the annual settlement records of the
        ' chosen year. When no record matches, the result converts to the default `Date` (year 1).
        Dim mDatumVykonaniaRZD As Date = uow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse($"Max({NameOf(tPamRocneZD.DatumVykonaniaRZD)})"),
                                                        CriteriaOperator.Parse($"{NameOf(tPamRocneZD.Rok)}=?", lRok))

        ' A missing or earlier-year settlement date falls back to today. For example, with no
        ' records the default year 1 is below the chosen year, so today's date is written.
        If mDatumVykonaniaRZD.Year < lRok Then
            lXml.SetNodeValue("datumZuctovania", Today.ToString("dd.MM.yyyy"))
        Else
            lXml.SetNodeValue("datumZuctovania", mDatumVykonaniaRZD.ToString("dd.MM.yyyy"))
        End If

        lXml.SetNodeValue("datumVyhlasenia", Today.ToString("dd.MM.yyyy"))

        ' The array holds 24 decimals (indices 0 to 23) and is filled by the form's
        ' `NacitajDataZMesacnychPrehladov` for the chosen year. Indices 0 to 10 feed `r00` to
        ' `r10`, 11 to 16 feed `rA` to `rF`, and 17 to 20 feed the page and employee counts.
        ' Indices 21 to 23 are not read here.
        Dim _NactiDataVal(23) As Decimal

        With CType(in_Class, TlacakHlasenieRZD)
            .NacitajDataZMesacnychPrehladov(uow, _NactiDataVal, lRok)
        End With

        lXml.SetNodeValue("pocetStranC4", _NactiDataVal(17).ToString)
        lXml.SetNodeValue("pocetStranC5", _NactiDataVal(19).ToString)
        lXml.SetNodeValue("pocetZamC4", _NactiDataVal(18).ToString)
        lXml.SetNodeValue("pocetZamC5", _NactiDataVal(20).ToString)

        ' The responsible person's `tel` uses index 2 and the other nodes use index 1. Earlier
        ' sections already hold same-named nodes, so these indices pick the responsible person's
        ' block.
        lZodpovednaOsoba = lDanovyUrad.ZodpovednaOsoba
        If lZodpovednaOsoba IsNot Nothing Then
            lXml.SetNodeValueByParentIndex(1, "priezvisko", lZodpovednaOsoba.Priezvisko)
            lXml.SetNodeValueByParentIndex(1, "meno", lZodpovednaOsoba.Meno)
            lXml.SetNodeValueByParentIndex(1, "titul", lZodpovednaOsoba.Titul?.Titul)
            lXml.SetNodeValueByParentIndex(1, "titulZa", lZodpovednaOsoba.TitulZa?.TitulZa)

            If Not String.IsNullOrEmpty(lZodpovednaOsoba.RodneCislo) Then lXml.SetNodeValue("rodneCislo", lZodpovednaOsoba.RodneCislo.Trim())
            ' The birth date is written only when it differs from the default `Date`. The birth
            ' number is trimmed before writing.
            If lZodpovednaOsoba.DatumNarodenia <> Nothing Then lXml.SetNodeValue("datumNarodenia", lZodpovednaOsoba.DatumNarodenia.ToString("dd.MM.yyyy"))

            If lZodpovednaOsoba.PostovaAdresa IsNot Nothing Then
                lXml.SetNodeValueByParentIndex(1, "ulica", lZodpovednaOsoba.PostovaAdresa.Ulica)
                lXml.SetNodeValueByParentIndex(1, "cislo", lZodpovednaOsoba.PostovaAdresa.Supisne)
                lXml.SetNodeValueByParentIndex(1, "psc", lZodpovednaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty))
                lXml.SetNodeValueByParentIndex(1, "obec", lZodpovednaOsoba.PostovaAdresa.Mesto)
                If lZodpovednaOsoba.PostovaAdresa.Stat IsNot Nothing Then
                    lXml.SetNodeValueByParentIndex(1, "stat", lZodpovednaOsoba.PostovaAdresa.Stat.Stat)
                Else
                    lXml.SetNodeValueByParentIndex(1, "stat", "Slovensko")
                End If
            End If

            If lZodpovednaOsoba.Telefon IsNot Nothing Then lXml.SetNodeValueByParentIndex(2, "tel", lZodpovednaOsoba.Telefon.CisloNormal)
            If lZodpovednaOsoba.Mail IsNot Nothing Then lXml.SetNodeValueByParentIndex(1, "email", lZodpovednaOsoba.Mail.Cislo)

        End If


        ' The format prints at least one integer digit and exactly two decimals, with no grouping.
        ' For example, 1234.5 gives "1234.50". The `Replace` turns a comma decimal separator from
        ' the current culture into a dot.
        lXml.SetNodeValue("r00", _NactiDataVal(0).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r01", _NactiDataVal(1).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r02", _NactiDataVal(2).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r03", _NactiDataVal(3).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r04", _NactiDataVal(4).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r05", _NactiDataVal(5).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r06", _NactiDataVal(6).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r07", _NactiDataVal(7).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r08", _NactiDataVal(8).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r09", _NactiDataVal(9).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("r10", _NactiDataVal(10).ToString("#############0.00").Replace(",", "."))
        ' When the form's report kind value is 3, `r11` and `r12` are taken from the two calc
        ' edits on the form rather than from the array. Otherwise those nodes are not written.
        If CType(CType(in_Class, TlacakELDP).BEnumGridLookUpEditDruhVykazu.EditValue, Integer) = 3 Then
            Dim _Riadok11 As Decimal = CType(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieRiadok11.EditValue, Decimal)
            Dim _Riadok12 As Decimal = CType(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieRiadok12.EditValue, Decimal)
            lXml.SetNodeValue("r11", _Riadok11.ToString("#############0.00").Replace(",", "."))
            lXml.SetNodeValue("r12", _Riadok12.ToString("#############0.00").Replace(",", "."))
        End If
        lXml.SetNodeValue("rA", _NactiDataVal(11).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("rB", _NactiDataVal(12).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("rC", _NactiDataVal(13).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("rD", _NactiDataVal(14).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("rE", _NactiDataVal(15).ToString("#############0.00").Replace(",", "."))
        lXml.SetNodeValue("rF", _NactiDataVal(16).ToString("#############0.00").Replace(",", "."))

        '-- Medium 5.c
        lXml.SetNodeValue("medium5c", "0")


        ' The sort is by the employee surname reached through the income record's annual
        ' settlement. This gives part 4 an alphabetical order.
        Dim sortProp3_Riadky As New SortProperty("RocneZD.Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)

        ' Part 4 lists income records of the chosen year that belong to the own organization and
        ' whose annual settlement has `VykonatRZD` False.
        Dim xpcPrijmyZRZD As New XPCollectionSun(Of tPamRocneZDPrijmy)(uow,
                                                                            CriteriaOperator.Parse($"{NameOf(tPamRocneZDPrijmy.RocneZD)}.{NameOf(tPamRocneZD.VykonatRZD)} = ? And 
                                                                                                {NameOf(tPamRocneZDPrijmy.VlastnaOrganizacia)} = ? And 
                                                                                                {NameOf(tPamRocneZDPrijmy.Rok)} = ?", False, True, lRok),
                                                                            sortProp3_Riadky)
        Dim lPocetRiadkov3 As Integer = 0
        Dim lPocetStran3 As Integer = 0
        ' Each page holds two records, so the page total is the count divided by two, rounded up.
        ' For example, 5 records make 3 pages. Records 0, 2 and 4 open pages 0, 1 and 2 and fill
        ' column "1". Records 1 and 3 fill column "2" and advance the page counter, so the last
        ' page has only column "1".
        If xpcPrijmyZRZD.Count > 0 Then
            Dim lPocetVsetkychStranvCasti4 As Integer = CInt(Math.Ceiling(xpcPrijmyZRZD.Count / 2))
            For Each lPrijmy In xpcPrijmyZRZD

                ' An even row index opens a new `strana` element under `cast4`. That element gets
                ' a 1-based `aktualna` and the fixed `celkovo` total before column "1" is filled.
                ' The page counter only grows after column "2", so both columns of a page share
                ' one index.
                If lPocetRiadkov3 Mod 2 = 0 Then
                    lXml.AddElementByParentPath("//telo", "cast4", 0)
                    lXml.AddElementByParentPath("//telo/cast4", "strana", lPocetStran3)
                    lXml.SetElementValueByParentPath("//telo/cast4/strana", "strana", lPocetStran3, 0, "aktualna", (lPocetStran3 + 1).ToString())
                    lXml.SetElementValueByParentPath("//telo/cast4/strana", "strana", lPocetStran3, 0, "celkovo", CStr(lPocetVsetkychStranvCasti4))
                    NaplnStlpecRZDCast4(lPrijmy, "1", lPocetStran3)
                Else
                    NaplnStlpecRZDCast4(lPrijmy, "2", lPocetStran3)
                    lPocetStran3 += 1
                End If
                lPocetRiadkov3 += 1
            Next
        End If


        Dim sortProp4_Riadky As New SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)

        ' Part 5 lists the chosen year's annual settlement records whose `VykonatRZD` is True,
        ' sorted by employee surname.
        Dim xpcPrijmyZRZD2 As New XPCollectionSun(Of tPamRocneZD)(uow,
                                                                            CriteriaOperator.Parse("VykonatRZD = ? And Rok = ?", True, lRok),
                                                                            sortProp4_Riadky)
        Dim lPocetRiadkov4 As Integer = 0
        Dim lPocetStran4 As Integer = 0
        ' The pairing works like part 4, but uses `cast5`, `c5strana`, `c5aktualna` and
        ' `c5celkovo` and fills rows through `NaplnStlpecRZDCast5`. For example, 4 records give
        ' `c5celkovo` 2, with both pages complete.
        If xpcPrijmyZRZD2.Count > 0 Then
            Dim lPocetVsetkychStranvCasti5 As Integer = CInt(Math.Ceiling(xpcPrijmyZRZD2.Count / 2))
            For Each lData In xpcPrijmyZRZD2

                If lPocetRiadkov4 Mod 2 = 0 Then
                    lXml.AddElementByParentPath("//telo", "cast5", 0)
                    lXml.AddElementByParentPath("//telo/cast5", "c5strana", lPocetStran4)
                    lXml.SetElementValueByParentPath("//telo/cast5/c5strana", "c5strana", lPocetStran4, 0, "c5aktualna", (lPocetStran4 + 1).ToString())
                    lXml.SetElementValueByParentPath("//telo/cast5/c5strana", "c5strana", lPocetStran4, 0, "c5celkovo", CStr(lPocetVsetkychStranvCasti5))
                    NaplnStlpecRZDCast5(lData, "1", lPocetStran4)
                Else
                    NaplnStlpecRZDCast5(lData, "2", lPocetStran4)
                    lPocetStran4 += 1
                End If
                lPocetRiadkov4 += 1
            Next
        End If

        ' Saving is the last step, so every node above, including the repeated page elements, must
        ' already be in place.
        lXml.SaveXML()

    End Sub

    Private Sub ReplaceAllNodesDDS(lAktualnaPoistovna As tDDS, poradoveCisloPlatby As Integer)
        ' The whole method does nothing when `sourceObject` is `Nothing`, when no fund is passed,
        ' or when no own organization is set. In each of these cases no XML is saved.
        If sourceObject IsNot Nothing Then
            Dim lVlastnaOrganizacia As tOrganizacia
            Dim lCelkovaZCZ As Decimal
            Dim lCelkovaZTZ As Decimal
            Dim lCelkovaSuma As Decimal
            Dim lNastavenia As tNastaveniaPamGlobal
            Dim lKontakt As String
            If lAktualnaPoistovna IsNot Nothing Then
                lVlastnaOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                If lVlastnaOrganizacia Is Nothing Then Exit Sub

                ' When the payroll settings lack the account for statements, the organization's
                ' main account is copied into them. The settings are then reloaded so that the
                ' `cislouctu` check below sees the new account.
                lNastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
                'Ak nemame doplneny ucet do Nastavenia PAM, doplnime ho pred tlacou dokumentov
                If lNastavenia.PamUcetNaVykazy Is Nothing AndAlso lVlastnaOrganizacia.HlavnyUcet IsNot Nothing Then
                    DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(lVlastnaOrganizacia.HlavnyUcet.Oid, uow.AplikaciaData)
                    lNastavenia.Reload()
                End If

                ' The first `vypis` element carries the payment's sequence number and the fund's
                ' identification abbreviation as attributes.
                lXml.SetElementValueByIndexAndAttribute("vypis", 0, "cislo", poradoveCisloPlatby.ToString())
                lXml.SetElementValueByIndexAndAttribute("vypis", 0, "identifikator", lAktualnaPoistovna.DdsIdentifikacnaSkratka)

                lXml.SetNodeValue("kodzamestnavatela", lAktualnaPoistovna.DdsCisloPlatitela)
                If PouzivatelPam IsNot Nothing Then
                    ' The contact is the user's name, with ", " and the phone appended only when a
                    ' phone is set.
                    lKontakt = PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko
                    If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lKontakt &= ", " & PouzivatelPam.Telefon
                    lXml.SetNodeValue("kontakt", lKontakt)
                End If

                lXml.SetNodeValue("ico", lVlastnaOrganizacia.ICO)
                lXml.SetNodeValue("oj", "00")
                lXml.SetNodeValue("vs", lAktualnaPoistovna.VariabilnySymbol)
                lXml.SetNodeValue("ss", lAktualnaPoistovna.SpecifickySymbol)
                lXml.SetNodeValue("nazovorganizacie", lVlastnaOrganizacia.Nazov)
                ' Spaces are removed from both IBANs before they are written. Each account node is
                ' written only when that account exists.
                If lNastavenia.PamUcetNaVykazy IsNot Nothing Then lXml.SetNodeValue("cislouctu", lNastavenia.PamUcetNaVykazy.IBAN.Replace(" ", String.Empty)) '19.7.21
                ' The period is the year followed by the month padded to two digits, so month "7"
                ' becomes "07".
                lXml.SetNodeValue("obdobie", lAktualnyRok & lAktualnyMesiac.PadLeft(2, "0"c))
                If lAktualnaPoistovna.HlavnyUcet IsNot Nothing Then lXml.SetNodeValue("ucetfondu", lAktualnaPoistovna.HlavnyUcet.IBAN.Replace(" ", String.Empty)) '19.7.21

                '----------------- Vety
                Dim sortProp_Osoby As New SortProperty("PamDDS.PamPracovnyPomer.Zamestnanec.RodneCislo", DevExpress.Xpo.DB.SortingDirection.Ascending)
                ' The records are the fund's calculations for the current month and year. They are
                ' sorted by the employee's birth number, so that all records of one employee
                ' arrive next to each other, which the grouping below depends on.
                Dim xpcDDS_Zamestnanci = New XPCollectionSun(Of tPamDDSVypocet)(uow, CriteriaOperator.Parse("PamDDS.PoistovnaDDS = ? And Mesiac = ? And Rok = ?",
                                                                                                             lAktualnaPoistovna,
                                                                                                             lAktualnyMesiac,
                                                                                                                     lAktualnyRok),
                                                                    sortProp_Osoby)
                If xpcDDS_Zamestnanci IsNot Nothing AndAlso xpcDDS_Zamestnanci.Count > 0 Then
                    lXml.SetNodeValue("pocetviet", CStr(xpcDDS_Zamestnanci.Count))
                Else
                    lXml.SetNodeValue("pocetviet", "0")
                End If

                Dim lPoradoveCislo As Integer = 0
                Dim lCisloPrispevku As Integer = 0
                Dim lPredchadzajuciZamestnanec As tPamKmen = Nothing
                ' Walking the sorted records, a new `veta` with its `zamestnanec` and `prispevky`
                ' children is opened only when the birth number differs from the previous
                ' record's. Every record, new employee or not, adds one `prispevok`.
                For Each ddsVypocet In xpcDDS_Zamestnanci

                    If lPredchadzajuciZamestnanec IsNot Nothing AndAlso lPredchadzajuciZamestnanec.RodneCislo = ddsVypocet.PamDDS.PamPracovnyPomer.Zamestnanec.RodneCislo Then
                        ' pokracujeme dalej az narazime na iny Zamestnanec.RodneCislo
                    Else
                        lXml.AddElement("vety", "veta")
                        ' The `veta` number is 1-based, while `lPoradoveCislo` is the 0-based
                        ' element index used to address its children.
                        lXml.SetElementValueByIndexAndAttribute("veta", lPoradoveCislo, "cislo", (lPoradoveCislo + 1).ToString)
                        lXml.AddElementByParentIndex("veta", "zamestnanec", lPoradoveCislo)
                        Dim lCislo As String
                        ' The contract number goes into `cisloZCZ` after `RemoveXtraSpaces`. An
                        ' empty contract number writes an empty `cisloZCZ`, so the element is
                        ' still filled.
                        If ddsVypocet.PamDDS IsNot Nothing AndAlso Not String.IsNullOrEmpty(ddsVypocet.PamDDS.CisloZmluvy) Then '18.5.2021.CisloZmluvy
                            lCislo = ddsVypocet.PamDDS.CisloZmluvy
                            lCislo = Retazce.RemoveXtraSpaces(lCislo)
                            lXml.SetElementValueByParentIndex("zamestnanec", lPoradoveCislo, "cisloZCZ", lCislo)
                        ElseIf ddsVypocet.PamDDS IsNot Nothing AndAlso String.IsNullOrEmpty(ddsVypocet.PamDDS.CisloZmluvy) Then '18.5.2021.CisloZmluvy
                            lXml.SetElementValueByParentIndex("zamestnanec", lPoradoveCislo, "cisloZCZ", String.Empty)
                        End If
                        lXml.SetElementValueByParentIndex("zamestnanec", lPoradoveCislo, "meno", ddsVypocet.PamDDS.PamPracovnyPomer.Zamestnanec.Meno)
                        lXml.SetElementValueByParentIndex("zamestnanec", lPoradoveCislo, "priezvisko", ddsVypocet.PamDDS.PamPracovnyPomer.Zamestnanec.Priezvisko)
                        lXml.SetElementValueByParentIndex("zamestnanec", lPoradoveCislo, "rodnecislo", ddsVypocet.PamDDS.PamPracovnyPomer.Zamestnanec.RodneCislo.Trim)

                        lXml.AddElementByParentIndex("veta", "prispevky", lPoradoveCislo)
                        lPoradoveCislo += 1
                    End If


                    ' The previous employee is remembered after every record, so the next
                    ' iteration can tell whether it continues the same employee's `veta`.
                    lPredchadzajuciZamestnanec = ddsVypocet.PamDDS.PamPracovnyPomer.Zamestnanec

                    ' `lCisloPrispevku` counts contributions across all employees. It is the
                    ' running index of every `prispevok` element, not a per-employee counter.
                    lXml.AddElementByParentIndex("prispevky", "prispevok", lCisloPrispevku)


                    Dim VynimkaPrispevku As String = ddsVypocet.VynimkaPrispevku
                    ' An empty, missing or single-space exception code becomes "N" before it is
                    ' written as the `typprispevku` attribute.
                    If String.IsNullOrEmpty(VynimkaPrispevku) Or VynimkaPrispevku = " " Then
                        VynimkaPrispevku = "N"
                    End If
                    lXml.SetElementValueByIndexAndAttribute("prispevok", lCisloPrispevku, "typprispevku", VynimkaPrispevku)
                    ' `kat3a4` is the text "true" when the contract category is `DDS3` or `DDS4`,
                    ' and "false" for any other category.
                    lXml.SetElementValueByParentIndex("prispevok", lCisloPrispevku, "kat3a4", IIf(ddsVypocet.PamDDS.Kategoria = enumKategoriaDDS.DDS3 Or ddsVypocet.PamDDS.Kategoria = enumKategoriaDDS.DDS4, "true", "false").ToString())
                    lXml.SetElementValueByParentIndex("prispevok", lCisloPrispevku, "prispevokZCZ", ddsVypocet.CiastkaZamestnanec.ToString().Replace(",", "."))
                    ' The employee and employer amounts are summed over all records for the totals
                    ' below. Each amount is written with its decimal comma replaced by a dot.
                    lCelkovaZCZ += ddsVypocet.CiastkaZamestnanec
                    lXml.SetElementValueByParentIndex("prispevok", lCisloPrispevku, "prispevokZTZ", ddsVypocet.CiastkaZamestnavatel.ToString().Replace(",", "."))
                    lCelkovaZTZ += ddsVypocet.CiastkaZamestnavatel
                    lCisloPrispevku += 1
                Next

                lXml.SetNodeValue("celkovasumaZCZ", lCelkovaZCZ.ToString().Replace(",", "."))
                lXml.SetNodeValue("celkovasumaZTZ", lCelkovaZTZ.ToString().Replace(",", "."))

                ' The overall sum is the employee total plus the employer total. For example,
                ' 12.50 plus 30.00 gives 42.50.
                lCelkovaSuma = lCelkovaZCZ + lCelkovaZTZ

                lXml.SetNodeValue("celkovasuma", lCelkovaSuma.ToString().Replace(",", "."))


                ' Saving happens only after all `veta` elements and totals are written. Without
                ' any records, the document still gets `pocetviet` "0" and zero totals.
                lXml.SaveXML()

            End If
        End If
    End Sub

End Class
End Namespace
