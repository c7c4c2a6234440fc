' Writes one annual report as XML text through the class's shared writer lXml, reading data
' through the unit of work uow and the current user PouzivatelPam. ReplaceHlasenieRZD2021Text
' first reads the own organization from the application settings. It then writes a header with
' identification, address, the tax office's responsible person, contact data, settlement date and
' summary counts. A body follows, built from the printing form's value table, two of its editors
' and two database queries. The caller must pass the TlacakHlasenieRZD form as in_Class and must
' already have opened the outermost element, because the method closes one more element than it
' opens before it finishes the output. Employee rows are written two per page by the
' NaplnStlpecRZDCast4/5 helpers, which take the page index kept here.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

#Region "Fields"

#End Region

#Region "Metody"


    ''' <summary>
    ''' charakterDavky picks which of the three report-kind flags is set. in_Class is optional in
    ''' the signature but is cast to TlacakHlasenieRZD without a check. It must therefore be that
    ''' form, which supplies the year, the corrective date, the r12/r13 editors and the lTabulka
    ''' value array.
    ''' </summary>
    Private Sub ReplaceHlasenieRZD2021Text(ByVal charakterDavky As Integer, Optional ByVal in_Class As Object = Nothing)

        Dim cMojZam As tPamRocneZDPrijmy

        Dim cOsobaZodpovednyZastupca As tOsoba
        Dim cDanoviUrad As tDanovyUrad = Nothing
        Dim cVlastnaOrg As tOrganizacia
        Dim cVlastnaOrgPrF As tPravnaForma
        Dim pesZdanObd As String = String.Empty
        Dim pesOrganizacia As String = String.Empty
        Dim zaokruhli As String


        ' The custom format gives two decimal places, no group separators and at least one integer
        ' digit, using the current culture's decimal separator. The later Replace calls turn a
        ' comma into a dot, so 1234.5 becomes "1234,50" under a comma culture and is written as
        ' "1234.50".
        zaokruhli = "#############0.00"

        Dim rokHlasenia As Integer = CType(in_Class, TlacakHlasenieRZD).RokHlasenia

        cVlastnaOrg = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia


        ' Without the own organization or its tax office nothing is written at all, not even the
        ' header. The tax office is needed further down to find the responsible person.
        If IsNothing(cVlastnaOrg) OrElse IsNothing(cVlastnaOrg.DanovyUrad) Then
            Exit Sub
        Else
            cDanoviUrad = cVlastnaOrg.DanovyUrad
        End If

        lXml.StartElementText("hlavicka")

        lXml.ElementHodnotaText("dic", cVlastnaOrg?.DIC, True)

        lXml.StartElementText("druhHlasenia")

        ' Exactly one of the three flags is "1": kind 1 sets rh, kind 2 sets oh, and any other
        ' value, including 0 or a negative number, falls through to dh.
        If charakterDavky = 1 Then
            lXml.ElementHodnotaText("rh", "1", False)
            lXml.ElementHodnotaText("oh", "0", False)
            lXml.ElementHodnotaText("dh", "0", False)
        ElseIf charakterDavky = 2 Then
            lXml.ElementHodnotaText("rh", "0", False)
            lXml.ElementHodnotaText("oh", "1", False)
            lXml.ElementHodnotaText("dh", "0", False)
        Else
            lXml.ElementHodnotaText("rh", "0", False)
            lXml.ElementHodnotaText("oh", "0", False)
            lXml.ElementHodnotaText("dh", "1", False)
        End If

        lXml.EndElement()

        lXml.StartElementText("zdanovacieObdobie")


        ' rok is the form's report year, which also filters both queries and the settlement-date
        ' check below.
        lXml.ElementHodnotaText("rok", rokHlasenia.ToString, True)

        ' An empty editor converts to the default date, which compares equal to Nothing, so
        ' datumDDP is written empty. Otherwise it is formatted as day.month.year, so 5 March 2022
        ' becomes 05.03.2022.
        If CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue) <> Nothing Then
            lXml.ElementHodnotaText("datumDDP", CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue).ToString("dd.MM.yyyy"), False)
        Else
            lXml.ElementHodnotaText("datumDDP", String.Empty, True)
        End If

        lXml.EndElement()

        ' The legal form is read through the same settings path as cVlastnaOrg, using
        ' null-conditional steps. A missing link yields Nothing and then an empty pravnaForma in
        ' the po block.
        cVlastnaOrgPrF = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

        ' Both fo and po are always written. For a natural-person organization the person's name
        ' fills fo and po stays blank; otherwise fo is blank and po carries the organization name
        ' and legal form code.
        If DataSpolFun.MaHodnotu(cVlastnaOrg.PravnySubjekt) AndAlso cVlastnaOrg.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            lXml.StartElementText("fo")
            lXml.ElementHodnotaText("priezvisko", cVlastnaOrg.FyzickaOsoba?.Priezvisko, True)
            lXml.ElementHodnotaText("meno", cVlastnaOrg.FyzickaOsoba?.Meno, True)

            ' Title elements appear only when the person record exists. Without it, fo holds just
            ' the surname and first name, both empty.
            If Not IsNothing(cVlastnaOrg.FyzickaOsoba) Then
                If Not IsNothing(cVlastnaOrg.FyzickaOsoba?.Titul) Then
                    lXml.ElementHodnotaText("titul", cVlastnaOrg.FyzickaOsoba?.Titul?.Titul, True)
                Else
                    lXml.ElementHodnotaText("titul", String.Empty, True)
                End If

                If Not IsNothing(cVlastnaOrg.FyzickaOsoba?.TitulZa) Then
                    lXml.ElementHodnotaText("titulZa", cVlastnaOrg.FyzickaOsoba?.TitulZa?.TitulZa, True)
                Else
                    lXml.ElementHodnotaText("titulZa", String.Empty, True)
                End If
            End If

            lXml.EndElement()

            lXml.StartElementText("po")
            lXml.ElementHodnotaText("obchodneMeno", String.Empty, True)
            lXml.ElementHodnotaText("pravnaForma", String.Empty, True)
            lXml.EndElement()
        Else
            lXml.StartElementText("fo")
            lXml.ElementHodnotaText("priezvisko", String.Empty, True)
            lXml.ElementHodnotaText("meno", String.Empty, True)
            lXml.ElementHodnotaText("titul", String.Empty, True)
            lXml.ElementHodnotaText("titulZa", String.Empty, True)
            lXml.EndElement()

            lXml.StartElementText("po")
            lXml.ElementHodnotaText("obchodneMeno", cVlastnaOrg.Nazov, True)
            If Not IsNothing(cVlastnaOrgPrF) Then
                lXml.ElementHodnotaText("pravnaForma", cVlastnaOrgPrF.PravnaFormaKod, True)
            Else
                lXml.ElementHodnotaText("pravnaForma", String.Empty, True)
            End If
            lXml.EndElement()
        End If

        ' The registered address comes from the person's postal address for a natural-person
        ' organization and from the organization's own postal address otherwise. In either case a
        ' missing address writes all five fields blank.
        lXml.StartElementText("sidlo")

        If DataSpolFun.MaHodnotu(cVlastnaOrg.PravnySubjekt) AndAlso cVlastnaOrg.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            If Not IsNothing(cVlastnaOrg?.FyzickaOsoba.PostovaAdresa) Then
                lXml.ElementHodnotaText("ulica", cVlastnaOrg.FyzickaOsoba.PostovaAdresa.Ulica, True)
                lXml.ElementHodnotaText("cislo", cVlastnaOrg.FyzickaOsoba.PostovaAdresa.Supisne, True)
                If Not String.IsNullOrEmpty(cVlastnaOrg.FyzickaOsoba.PostovaAdresa.PSC) Then
                    ' Spaces are stripped from the postal code, so "811 01" is written as "81101".
                    lXml.ElementHodnotaText("psc", cVlastnaOrg.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", Nothing), True)
                Else
                    lXml.ElementHodnotaText("psc", String.Empty, True)
                End If

                lXml.ElementHodnotaText("obec", cVlastnaOrg.FyzickaOsoba.PostovaAdresa.Mesto, True)
                If Not IsNothing(cVlastnaOrg.FyzickaOsoba.PostovaAdresa.Stat) Then
                    lXml.ElementHodnotaText("stat", cVlastnaOrg.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)
                Else
                    ' A missing country defaults to the literal "Slovensko", here and in each
                    ' address branch below that has an address or falls back to blanks.
                    lXml.ElementHodnotaText("stat", "Slovensko", False)
                End If
            Else
                lXml.ElementHodnotaText("ulica", String.Empty, True)
                lXml.ElementHodnotaText("cislo", String.Empty, True)
                lXml.ElementHodnotaText("psc", String.Empty, True)

                lXml.ElementHodnotaText("obec", String.Empty, True)
                lXml.ElementHodnotaText("stat", "Slovensko", False)
            End If
        Else
            If Not IsNothing(cVlastnaOrg.PostovaAdresa) Then
                lXml.ElementHodnotaText("ulica", cVlastnaOrg.PostovaAdresa?.Ulica, True)
                lXml.ElementHodnotaText("cislo", cVlastnaOrg.PostovaAdresa?.Supisne, True)
                lXml.ElementHodnotaText("psc", cVlastnaOrg.PostovaAdresa?.PSC?.Replace(" ", Nothing), True)

                lXml.ElementHodnotaText("obec", cVlastnaOrg.PostovaAdresa?.Mesto, True)

                If Not IsNothing(cVlastnaOrg.PostovaAdresa.Stat) Then
                    lXml.ElementHodnotaText("stat", cVlastnaOrg.PostovaAdresa.Stat.Stat, True)
                Else
                    lXml.ElementHodnotaText("stat", "Slovensko", False)

                End If
            Else
                lXml.ElementHodnotaText("ulica", String.Empty, True)
                lXml.ElementHodnotaText("cislo", String.Empty, True)
                lXml.ElementHodnotaText("psc", String.Empty, True)

                lXml.ElementHodnotaText("obec", String.Empty, True)
                lXml.ElementHodnotaText("stat", "Slovensko", False)
            End If
        End If

        lXml.EndElement()

        'ZAKLADNE UDAJE O OSOBE
        cOsobaZodpovednyZastupca = cDanoviUrad.ZodpovednaOsoba

        ' The responsible person comes from the tax office, not from the organization. The
        ' dedicZastupca block is written with the same fields in the same order whether or not
        ' that person exists.
        lXml.StartElementText("dedicZastupca")


        If Not IsNothing(cOsobaZodpovednyZastupca) Then
            lXml.ElementHodnotaText("priezvisko", cOsobaZodpovednyZastupca.Priezvisko, True)
            lXml.ElementHodnotaText("meno", cOsobaZodpovednyZastupca.Meno, True)
            lXml.ElementHodnotaText("titul", cOsobaZodpovednyZastupca.Titul?.Titul, True)
            lXml.ElementHodnotaText("titulZa", cOsobaZodpovednyZastupca.TitulZa?.TitulZa, True)
            ' The birth number is trimmed of surrounding spaces; null or empty writes an empty
            ' element.
            If Not String.IsNullOrEmpty(cOsobaZodpovednyZastupca.RodneCislo) Then
                lXml.ElementHodnotaText("rodneCislo", cOsobaZodpovednyZastupca.RodneCislo.Trim, True)
            Else
                lXml.ElementHodnotaText("rodneCislo", String.Empty, True)
            End If

            ' An unset birth date is the default date, compares equal to Nothing and is written
            ' empty.
            If cOsobaZodpovednyZastupca.DatumNarodenia <> Nothing Then
                lXml.ElementHodnotaText("datumNarodenia", cOsobaZodpovednyZastupca.DatumNarodenia.ToString("dd.MM.yyyy"), True)
            Else
                lXml.ElementHodnotaText("datumNarodenia", String.Empty, True)
            End If

            lXml.ElementHodnotaText("dic", String.Empty, True)
            ' obchodneMeno is opened as a nested element with its own obchodneMeno and pravnaForma
            ' children, which are always blank for this person.
            lXml.StartElementText("obchodneMeno")
            lXml.ElementHodnotaText("obchodneMeno", String.Empty, True)
            lXml.ElementHodnotaText("pravnaForma", String.Empty, True)
            lXml.EndElement()


            If Not IsNothing(cOsobaZodpovednyZastupca.PostovaAdresa) Then
                lXml.ElementHodnotaText("ulica", cOsobaZodpovednyZastupca.PostovaAdresa.Ulica, True)
                lXml.ElementHodnotaText("cislo", cOsobaZodpovednyZastupca.PostovaAdresa.Supisne, True)
                lXml.ElementHodnotaText("psc", cOsobaZodpovednyZastupca.PostovaAdresa.PSC?.Replace(" ", Nothing), True)

                lXml.ElementHodnotaText("obec", cOsobaZodpovednyZastupca.PostovaAdresa.Mesto, True)

                If Not IsNothing(cOsobaZodpovednyZastupca.PostovaAdresa.Stat) Then
                    lXml.ElementHodnotaText("stat", cOsobaZodpovednyZastupca.PostovaAdresa.Stat.Stat, True)
                Else
                    lXml.ElementHodnotaText("stat", "Slovensko", False)
                End If
            Else
                lXml.ElementHodnotaText("ulica", String.Empty, True)
                lXml.ElementHodnotaText("cislo", String.Empty, True)
                lXml.ElementHodnotaText("psc", String.Empty, True)
                lXml.ElementHodnotaText("obec", String.Empty, True)
                lXml.ElementHodnotaText("stat", "Slovensko", False)
            End If
        Else
            lXml.ElementHodnotaText("priezvisko", String.Empty, True)
            lXml.ElementHodnotaText("meno", String.Empty, True)
            lXml.ElementHodnotaText("titul", String.Empty, True)
            lXml.ElementHodnotaText("titulZa", String.Empty, True)

            lXml.ElementHodnotaText("rodneCislo", String.Empty, True)

            lXml.ElementHodnotaText("datumNarodenia", String.Empty, True)

            lXml.ElementHodnotaText("dic", String.Empty, True)
            lXml.StartElementText("obchodneMeno")
            lXml.ElementHodnotaText("obchodneMeno", String.Empty, True)
            lXml.ElementHodnotaText("pravnaForma", String.Empty, True)
            lXml.EndElement()

            lXml.ElementHodnotaText("ulica", String.Empty, True)
            lXml.ElementHodnotaText("cislo", String.Empty, True)
            lXml.ElementHodnotaText("psc", String.Empty, True)
            lXml.ElementHodnotaText("obec", String.Empty, True)
            ' In this branch without a person the country is written empty, rather than defaulting
            ' to "Slovensko" as the address branches above do.
            lXml.ElementHodnotaText("stat", String.Empty, True)
        End If

        lXml.EndElement()

        ' Phone and e-mail follow the same natural-person split. The phone is the person's Cislo
        ' or the organization's CisloNormal, and the e-mail is Mail.Cislo in both cases; a missing
        ' record writes an empty element.
        If DataSpolFun.MaHodnotu(cVlastnaOrg.PravnySubjekt) AndAlso cVlastnaOrg.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            If Not IsNothing(cVlastnaOrg.FyzickaOsoba.Telefon) Then
                lXml.ElementHodnotaText("tel", cVlastnaOrg.FyzickaOsoba.Telefon.Cislo, True)
            Else
                lXml.ElementHodnotaText("tel", String.Empty, True)
            End If

            If Not IsNothing(cVlastnaOrg.FyzickaOsoba.Mail) Then
                lXml.ElementHodnotaText("email", cVlastnaOrg.FyzickaOsoba.Mail.Cislo, True)
            Else
                lXml.ElementHodnotaText("email", String.Empty, True)
            End If
        Else
            If Not IsNothing(cVlastnaOrg.Telefon) Then
                lXml.ElementHodnotaText("tel", cVlastnaOrg.Telefon.CisloNormal, True)
            Else
                lXml.ElementHodnotaText("tel", String.Empty, True)
            End If

            If Not IsNothing(cVlastnaOrg.Mail) Then
                lXml.ElementHodnotaText("email", cVlastnaOrg.Mail.Cislo, True)
            Else
                lXml.ElementHodnotaText("email", String.Empty, True)
            End If
        End If



        ' The latest DatumVykonaniaRZD among the year's records is evaluated in the database. Any
        ' result dated before the report year makes datumZuctovania fall back to today's date,
        ' including the default date that a missing value converts to.
        Dim lDatumVykonaniaRZD = CDate(uow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse($"Max({NameOf(tPamRocneZD.DatumVykonaniaRZD)})"), CriteriaOperator.Parse($"{NameOf(tPamRocneZD.Rok)}=?", rokHlasenia)))

        If lDatumVykonaniaRZD.Year < rokHlasenia Then
            lXml.ElementHodnotaText("datumZuctovania", Today.ToString("dd.MM.yyyy"), True)
        Else
            lXml.ElementHodnotaText("datumZuctovania", lDatumVykonaniaRZD.ToString("dd.MM.yyyy"), True)
        End If


        ' osobitneZaznamy is always written with uvadzam set to 0 and an empty zaznam.
        lXml.StartElementText("osobitneZaznamy")
        lXml.ElementHodnotaText("uvadzam", "0", True)
        lXml.ElementHodnotaText("zaznam", String.Empty, True)
        lXml.EndElement() 'osobitneZaznamy

        ' vypracoval is left out entirely when there is no current user. Otherwise it holds the
        ' first name, a space and the surname, dated today, with an empty tel when the user has no
        ' phone.
        If Not IsNothing(PouzivatelPam) Then
            lXml.StartElementText("vypracoval")
            lXml.ElementHodnotaText("kto", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko, True)
            lXml.ElementHodnotaText("dna", Today.ToString("dd.MM.yyyy"), True)
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon, True)
            Else
                lXml.ElementHodnotaText("tel", String.Empty, True)

            End If
            lXml.EndElement() 'vypracoval
        End If

        ' The 26-element allocation is replaced by the form's array reference, so that array must
        ' hold indices 0 to 25. Indices 0–11 feed cast1, 12–17 feed cast3 and 18–21 feed the page
        ' and employee counts. Indices 22/23 and 24/25 are two sum/count pairs.
        Dim lTabulka(25) As Decimal
        lTabulka = CType(in_Class, TlacakHlasenieRZD).lTabulka

        ' Page and employee counts use plain ToString, without the amount format or the comma
        ' replacement.
        lXml.ElementHodnotaText("pocetStranC4", lTabulka(18).ToString, True)
        lXml.ElementHodnotaText("pocetStranC5", lTabulka(20).ToString, True)
        lXml.ElementHodnotaText("pocetZamC4", lTabulka(19).ToString, True)
        lXml.ElementHodnotaText("pocetZamC5", lTabulka(21).ToString, True)

        lXml.ElementHodnotaText("pocetZamBonus33a", lTabulka(23).ToString, True)
        lXml.ElementHodnotaText("suma33a", lTabulka(22).ToString(zaokruhli).Replace(",", "."), True)

        lXml.ElementHodnotaText("pocetZamRekreacia", lTabulka(25).ToString, True)
        lXml.ElementHodnotaText("sumaRekreacia", lTabulka(24).ToString(zaokruhli).Replace(",", "."), True)

        ' datumVyhlasenia is always today's date, and the header opened at the start of the method
        ' is closed right after it.
        lXml.ElementHodnotaText("datumVyhlasenia", Today.ToString("dd.MM.yyyy"), True)

        lXml.EndElement()

        lXml.StartElementText("telo")

        lXml.StartElementText("cast1")
        lXml.ElementHodnotaText("r00", lTabulka(0).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r01", lTabulka(1).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r02", lTabulka(2).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r03", lTabulka(3).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r04", lTabulka(4).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r05", lTabulka(5).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r06", lTabulka(6).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r07", lTabulka(7).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r08", lTabulka(8).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r09", lTabulka(9).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r10", lTabulka(10).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r11", lTabulka(11).ToString(zaokruhli).Replace(",", "."), True)
        lXml.EndElement() 'cast1

        lXml.StartElementText("cast2")
        ' r12 and r13 come from the form's two calculator editors, not from lTabulka, and are
        ' formatted like the other amounts.
        Dim dRiadok12 As Decimal = CDec(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok12.EditValue)
        Dim dRiadok13 As Decimal = CDec(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok13.EditValue)
        lXml.ElementHodnotaText("r12", dRiadok12.ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("r13", dRiadok13.ToString(zaokruhli).Replace(",", "."), True)

        lXml.EndElement() 'cast2

        lXml.StartElementText("cast3")
        lXml.ElementHodnotaText("rA", lTabulka(12).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("rB", lTabulka(13).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("rC", lTabulka(14).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("rD", lTabulka(15).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("rE", lTabulka(16).ToString(zaokruhli).Replace(",", "."), True)
        lXml.ElementHodnotaText("rF", lTabulka(17).ToString(zaokruhli).Replace(",", "."), True)

        lXml.EndElement() 'cast3

        Dim pomPriezvSort As New DevExpress.Xpo.SortProperty("RocneZD.Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
        ' Part 4 lists the year's income records of the own organization whose annual record has
        ' VykonatRZD set to False. They are sorted by the employee's surname through the RocneZD
        ' path.
        Dim lCollPamPrijmyZamest As New XPCollectionSun(Of tPamRocneZDPrijmy)(uow, CriteriaOperator.Parse($"{NameOf(tPamRocneZDPrijmy.RocneZD)}.{NameOf(tPamRocneZD.VykonatRZD)}=? And {NameOf(tPamRocneZDPrijmy.MojaOrganizacia)}=? And {NameOf(tPamRocneZDPrijmy.Rok)}=?", False, True, rokHlasenia), New SortProperty() {pomPriezvSort})

        Dim i1 As Integer = 0
        Dim pomer As Integer = 0

        Dim pocetStrC4 As Integer

        ' Two employees share one cast4 page. An even index opens cast4 with its strana header and
        ' fills column "1", and the next odd index fills column "2" and closes the page.
        ' pocetStrC4 is the count halved and rounded up, so 5 records give 3 pages, with indices
        ' 0, 2 and 4 opening pages 1, 2 and 3.
        If lCollPamPrijmyZamest.Count > 0 Then
            pocetStrC4 = CInt(Math.Ceiling(lCollPamPrijmyZamest.Count / 2))

            For Each cMojZam In lCollPamPrijmyZamest

                If (i1 Mod 2) = 0 Then
                    lXml.StartElementText("cast4")
                    lXml.StartElementText("strana")
                    lXml.ElementHodnotaText("aktualna", (pomer + 1).ToString, True)
                    lXml.ElementHodnotaText("celkovo", pocetStrC4, True)
                    lXml.EndElement()
                    ' pomer is the zero-based page index handed to the helper and is the same for
                    ' both columns of a page. It advances only after column 2 closes the page.
                    NaplnStlpecRZDCast4Text2021(cMojZam, "1", pomer)
                Else
                    NaplnStlpecRZDCast4Text2021(cMojZam, "2", pomer)
                    lXml.EndElement() 'Cast4
                    pomer += 1
                End If
                i1 += 1
            Next

            ' With an odd count the last page is still open after the loop, so column 2 is filled
            ' blank and cast4 is closed. In the 5-record example this completes page 3.
            If lCollPamPrijmyZamest.Count Mod 2 <> 0 Then
                NaplnStlpecRZDCast4Text2021Prazdny("2", pomer)
                lXml.EndElement() 'Cast4
            End If

        Else
            ' With no records, one blank page numbered 1 of 1 is written, with both columns empty.
            If pocetStrC4 = 0 Then
                pocetStrC4 = 1
            End If
            lXml.StartElementText("cast4")
            lXml.StartElementText("strana")
            lXml.ElementHodnotaText("aktualna", (pomer + 1).ToString, True)
            lXml.ElementHodnotaText("celkovo", pocetStrC4, True)
            lXml.EndElement()
            NaplnStlpecRZDCast4Text2021Prazdny("1", pomer)
            NaplnStlpecRZDCast4Text2021Prazdny("2", pomer)
            lXml.EndElement() 'Cast4
        End If

        Dim pomPriezvSort2 As New DevExpress.Xpo.SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
        ' Part 5 takes the year's annual records flagged VykonatRZD True, sorted by surname. It
        ' pages them two per page exactly like part 4, with its own counters and c5-prefixed page
        ' elements.
        Dim lCollPamRZD As New XPCollectionSun(Of tPamRocneZD)(uow, CriteriaOperator.Parse("VykonatRZD = ? And Rok = ?", True, rokHlasenia), New SortProperty() {pomPriezvSort2})

        Dim i2 As Integer = 0
        Dim pomer2 As Integer = 0
        Dim pocetStrC5 As Integer

        If lCollPamRZD.Count > 0 Then
            pocetStrC5 = CInt(Math.Ceiling(lCollPamRZD.Count / 2))

            For Each cPamRZD In lCollPamRZD

                If i2 Mod 2 = 0 Then
                    lXml.StartElementText("cast5")
                    lXml.StartElementText("c5Strana")
                    lXml.ElementHodnotaText("c5aktualna", (pomer2 + 1).ToString, True)
                    lXml.ElementHodnotaText("c5celkovo", pocetStrC5, True)
                    lXml.EndElement()
                    NaplnStlpecRZDCast5Text2021(cPamRZD, "1", pomer2)
                Else
                    NaplnStlpecRZDCast5Text2021(cPamRZD, "2", pomer2)
                    lXml.EndElement() 'Cast5
                    pomer2 += 1
                End If

                i2 += 1
            Next

            ' An odd count leaves the last cast5 open, and a blank column 2 completes it.
            If lCollPamRZD.Count Mod 2 <> 0 Then
                NaplnStlpecRZDCast5Text2021Prazdny("2", pomer2)
                lXml.EndElement() 'Cast5
            End If
        Else
            ' No records yield a single blank cast5 page numbered 1 of 1.
            If pocetStrC5 = 0 Then
                pocetStrC5 = 1
            End If
            lXml.StartElementText("cast5")
            lXml.StartElementText("c5Strana")
            lXml.ElementHodnotaText("c5aktualna", (pomer2 + 1).ToString, True)
            lXml.ElementHodnotaText("c5celkovo", pocetStrC5, True)
            lXml.EndElement()
            NaplnStlpecRZDCast5Text2021Prazdny("1", pomer2)
            NaplnStlpecRZDCast5Text2021Prazdny("2", pomer2)
            lXml.EndElement() 'Cast5
        End If

        ' telo is closed first, then the enclosing element the caller opened. After that
        ' UzatvorXMLText finishes the output.
        lXml.EndElement() 'telo
        lXml.EndElement() 'veta
        lXml.UzatvorXMLText(True)

    End Sub

#End Region

End Class
End Namespace
