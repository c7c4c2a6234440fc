' Writes the 2019 annual settlement report (Hlásenie RZD) as XML text through the shared lXml
' writer. It reads the own organization and its tax office from the unit of work's application
' settings, and the totals and form fields from the TlacakHlasenieRZD passed in. The header comes
' first: report kind, period, taxpayer as a natural or legal person, preparer and representative.
' Then the body sections cast1 to cast3 are filled from a totals array and two form editors.
' Sections cast4 and cast5 page through queried records two per page, handing each column to the
' NaplnStlpecRZD helpers, which write into the element left open for them. The method closes one
' more element than it opens, so the caller must already have an enclosing element open in lXml.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam


#Region "Hlásenie RZD 2019"
    ''' <summary>
    ''' in_Class is Optional but must be a TlacakHlasenieRZD, because it is cast and read on the
    ''' first lines: Nothing fails with a null reference and another type fails the cast.
    ''' charakterDavky selects the report kind written to druhHlasenia.
    ''' </summary>
    Private Sub ReplaceHlasenieRZD2019Text(ByVal charakterDavky As Integer, Optional ByVal in_Class As Object = Nothing)
        Dim lDanovyUrad As tDanovyUrad = Nothing
        Dim lOrganizacia As tOrganizacia
        Dim lBusinessOsoba As tOsoba
        Dim lPokladnica As String = String.Empty
        Dim lPripojenieNaRegisterTransakcii As String = String.Empty

        ' The report year drives every query below: the settlement date lookup and both the cast4
        ' and cast5 record filters.
        Dim RocZuctovania As Integer = CType(in_Class, TlacakHlasenieRZD).RokHlasenia

        lOrganizacia = CType(Me.uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        ' Without an own organization, or without its tax office, the method returns before
        ' writing anything to lXml, so no header or body appears.
        If lOrganizacia Is Nothing Then Return

        lDanovyUrad = lOrganizacia.DanovyUrad
        If lDanovyUrad Is Nothing Then Return

        ' hlavicka stays open through the representative block; the two EndElement calls after
        ' dedicZastupca close that block and then hlavicka.
        lXml.StartElementText("hlavicka")
        lXml.ElementHodnotaText("dic", lOrganizacia.DIC, True)


        lXml.StartElementText("druhHlasenia")
        ' Exactly one of the three flags is 1: kind 1 sets rh, kind 2 sets oh, and any other
        ' value, such as 0 or 3, falls through to dh.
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
        lXml.ElementHodnotaText("rok", RocZuctovania.ToString, True)
        ' The corrective date is converted with CDate. The default Date value (midnight of year 1)
        ' means no date was chosen and gives an empty datumDDP. Any other date is written as
        ' day.month.year, e.g. 5 March 2020 becomes 05.03.2020.
        If CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue) <> #12:00:00 AM# Then
            lXml.ElementHodnotaText("datumDDP", CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue).ToString("dd.MM.yyyy"), False)
        Else
            lXml.ElementHodnotaText("datumDDP", String.Empty, True)
        End If
        lXml.EndElement()

        Dim PravneFormy As tPravnaForma
        ' The legal form is read again through the same settings path with null-conditional
        ' access, so PravneFormy is Nothing when no organization or form is set; only the
        ' legal-person branch uses it.
        Dim pr As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia
        PravneFormy = pr?.PravnaForma

        ' The natural-person layout applies only when PravnySubjekt has a value and equals
        ' Fyzický. Every other case, including an unset PravnySubjekt, takes the legal-person
        ' branch. Both branches write fo and po, leaving the one that does not apply empty.
        If (Fw.Data.DataSpolFun.MaHodnotu(lOrganizacia.PravnySubjekt)) AndAlso (DirectCast(lOrganizacia.PravnySubjekt, EnumPravnySubjekt) = EnumPravnySubjekt.Fyzický) Then
            lXml.StartElementText("fo")
            lXml.ElementHodnotaText("priezvisko", lOrganizacia.FyzickaOsoba?.Priezvisko, True)
            lXml.ElementHodnotaText("meno", lOrganizacia.FyzickaOsoba?.Meno, True)
            ' Titles are written only when FyzickaOsoba exists; a missing title object still
            ' writes an empty element rather than omitting it.
            If lOrganizacia.FyzickaOsoba IsNot Nothing Then
                If (lOrganizacia.FyzickaOsoba?.Titul IsNot Nothing) Then
                    lXml.ElementHodnotaText("titul", lOrganizacia.FyzickaOsoba?.Titul?.Titul, True)
                Else
                    lXml.ElementHodnotaText("titul", String.Empty, True)
                End If

                If lOrganizacia.FyzickaOsoba?.TitulZa IsNot Nothing Then
                    lXml.ElementHodnotaText("titulZa", lOrganizacia.FyzickaOsoba?.TitulZa?.TitulZa, True)
                Else
                    lXml.ElementHodnotaText("titulZa", String.Empty, True)
                End If
            End If

            lXml.EndElement()

            lXml.StartElementText("sidlo")
            If lOrganizacia?.FyzickaOsoba.PostovaAdresa Is Nothing = False Then
                lXml.ElementHodnotaText("ulica", lOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica, True)
                lXml.ElementHodnotaText("cislo", lOrganizacia.FyzickaOsoba.PostovaAdresa.Supisne, True)
                If Not String.IsNullOrEmpty(lOrganizacia.FyzickaOsoba.PostovaAdresa.PSC) Then
                    ' Spaces are stripped from the postal code, so "123 45" is written as "12345".
                    lXml.ElementHodnotaText("psc", lOrganizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                Else
                    lXml.ElementHodnotaText("psc", String.Empty, True)
                End If
                lXml.ElementHodnotaText("obec", lOrganizacia.FyzickaOsoba.PostovaAdresa.Mesto, True)
                If lOrganizacia.FyzickaOsoba.PostovaAdresa.Stat Is Nothing = False Then
                    lXml.ElementHodnotaText("stat", lOrganizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)
                Else
                    ' With no country set, "Slovensko" is written as the default; these default
                    ' literals pass False as the last argument, while data values pass True.
                    lXml.ElementHodnotaText("stat", "Slovensko", False)
                End If

                If Not lOrganizacia.FyzickaOsoba.Telefon Is Nothing Then
                    lXml.ElementHodnotaText("tel", lOrganizacia.FyzickaOsoba.Telefon.Cislo, True)
                Else
                    lXml.ElementHodnotaText("tel", String.Empty, True)
                End If

                If Not lOrganizacia.FyzickaOsoba.Mail Is Nothing Then
                    lXml.ElementHodnotaText("email", lOrganizacia.FyzickaOsoba.Mail.Cislo, True)
                Else
                    lXml.ElementHodnotaText("email", String.Empty, True)
                End If
            Else
                ' With no postal address the address fields are written empty, with the default
                ' country.
                lXml.ElementHodnotaText("ulica", String.Empty, True)
                lXml.ElementHodnotaText("cislo", String.Empty, True)
                lXml.ElementHodnotaText("psc", String.Empty, True)
                lXml.ElementHodnotaText("stat", "Slovensko", False)

                lXml.ElementHodnotaText("tel", String.Empty, True)

                lXml.ElementHodnotaText("email", String.Empty, True)
            End If
            lXml.EndElement()

            ' For a natural person the legal-entity block is still emitted, with an empty name and
            ' legal form.
            lXml.StartElementText("po")
            lXml.ElementHodnotaText("obchodneMeno", String.Empty, True)
            lXml.ElementHodnotaText("pravnaForma", String.Empty, True)
            lXml.EndElement()
        Else
            ' In the legal-person branch the natural-person block is emitted empty, and the
            ' organization's name and legal form code fill po.
            lXml.StartElementText("fo")
            lXml.ElementHodnotaText("priezvisko", String.Empty, True)
            lXml.ElementHodnotaText("meno", String.Empty, True)
            lXml.ElementHodnotaText("titul", String.Empty, True)
            lXml.ElementHodnotaText("titulZa", String.Empty, True)
            lXml.EndElement()

            lXml.StartElementText("po")
            lXml.ElementHodnotaText("obchodneMeno", lOrganizacia.Nazov, True)

            If Not IsNothing(PravneFormy) Then
                lXml.ElementHodnotaText("pravnaForma", PravneFormy.PravnaFormaKod, True)
            Else
                lXml.ElementHodnotaText("pravnaForma", String.Empty, True)
            End If
            lXml.EndElement()

            ' Here tel and email are written after the address in every case, still inside sidlo,
            ' and the telephone uses CisloNormal where the natural-person branch uses Cislo.
            lXml.StartElementText("sidlo")
            If lOrganizacia.PostovaAdresa IsNot Nothing Then
                lXml.ElementHodnotaText("ulica", lOrganizacia.PostovaAdresa?.Ulica, True)
                lXml.ElementHodnotaText("cislo", lOrganizacia.PostovaAdresa?.Supisne, True)
                lXml.ElementHodnotaText("psc", lOrganizacia.PostovaAdresa?.PSC.Replace(" ", String.Empty), True)
                lXml.ElementHodnotaText("obec", lOrganizacia.PostovaAdresa?.Mesto, True)
                If Not lOrganizacia.PostovaAdresa.Stat Is Nothing Then
                    lXml.ElementHodnotaText("stat", lOrganizacia.PostovaAdresa.Stat.Stat, True)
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

            If lOrganizacia.Telefon IsNot Nothing Then
                lXml.ElementHodnotaText("tel", lOrganizacia.Telefon.CisloNormal, True)
            Else
                lXml.ElementHodnotaText("tel", String.Empty, True)
            End If

            If lOrganizacia.Mail IsNot Nothing Then
                lXml.ElementHodnotaText("email", lOrganizacia.Mail.Cislo, True)
            Else
                lXml.ElementHodnotaText("email", String.Empty, True)
            End If
            lXml.EndElement()
        End If

        ' Takes the latest DatumVykonaniaRZD among the year's tPamRocneZD records. When there are
        ' none, Evaluate yields Nothing and CDate turns it into the default Date of year 1.
        Dim MaxZamestnanec As Date = CDate(uow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse($"Max({NameOf(tPamRocneZD.DatumVykonaniaRZD)})"), CriteriaOperator.Parse($"{NameOf(tPamRocneZD.Rok)}=?", RocZuctovania)))

        ' A date before the report year, including that year-1 default, falls back to today. For
        ' example, for 2019 a latest date of 14.03.2020 is written as is, while having no records
        ' gives today's date.
        If (MaxZamestnanec.Year < RocZuctovania) Then
            lXml.ElementHodnotaText("datumZuctovania", Today.ToString("dd.MM.yyyy"), True)
        Else
            lXml.ElementHodnotaText("datumZuctovania", MaxZamestnanec.ToString("dd.MM.yyyy"), True)
        End If

        ' The preparer block is omitted entirely when no PAM user is set; kto joins the first name
        ' and surname with one space.
        If (PouzivatelPam IsNot Nothing) Then
            lXml.StartElementText("vypracoval")
            lXml.ElementHodnotaText("kto", String.Format("{0} {1}", PouzivatelPam.Meno, PouzivatelPam.Priezvisko), True)
            lXml.ElementHodnotaText("dna", Today.ToString("dd.MM.yyyy"), True)

            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon, True)
            Else
                lXml.ElementHodnotaText("tel", String.Empty, True)
            End If

            lXml.EndElement()
        End If


        Dim hodnotyOttalFRS(25) As Decimal

        ' The array variable now points to the form's lTabulka, which must hold at least 26
        ' values. Indexes 0-11 are rows r00-r11 and 12-17 are rows rA-rF. Indexes 18 and 19 are
        ' the cast4 page and employee counts, and 20 and 21 are the same for cast5. Indexes 22 and
        ' 23 are the 33a sum and count, and 24 and 25 the recreation sum and count.
        hodnotyOttalFRS = CType(in_Class, TlacakHlasenieRZD).lTabulka
        lXml.ElementHodnotaText("pocetZamBonus33a", hodnotyOttalFRS(23).ToString, True)
        ' Amounts use a pattern with no group separator and two decimals, and any comma becomes a
        ' dot. Under a decimal-comma culture 1234.5 is therefore written as 1234.50, not 1234,50.
        lXml.ElementHodnotaText("suma33a", hodnotyOttalFRS(22).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("pocetZamRekreacia", hodnotyOttalFRS(25).ToString, True)
        lXml.ElementHodnotaText("sumaRekreacia", hodnotyOttalFRS(24).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("pocetStranC4", hodnotyOttalFRS(18).ToString, True)
        lXml.ElementHodnotaText("pocetStranC5", hodnotyOttalFRS(20).ToString, True)
        lXml.ElementHodnotaText("pocetZamC4", hodnotyOttalFRS(19).ToString, True)
        lXml.ElementHodnotaText("pocetZamC5", hodnotyOttalFRS(21).ToString, True)
        lXml.ElementHodnotaText("datumVyhlasenia", Today.ToString("dd.MM.yyyy"), True)

        ' The representative block is filled from the tax office's responsible person.
        lBusinessOsoba = lDanovyUrad.ZodpovednaOsoba

        lXml.StartElementText("dedicZastupca")
        If lBusinessOsoba IsNot Nothing Then

            lXml.ElementHodnotaText("priezvisko", lBusinessOsoba.Priezvisko, True)
            lXml.ElementHodnotaText("meno", lBusinessOsoba.Meno, True)
            lXml.ElementHodnotaText("titul", lBusinessOsoba.Titul?.Titul, True)
            lXml.ElementHodnotaText("titulZa", lBusinessOsoba.TitulZa?.TitulZa, True)
            If Not String.IsNullOrEmpty(lBusinessOsoba.RodneCislo) Then
                lXml.ElementHodnotaText("rodneCislo", lBusinessOsoba.RodneCislo.Trim, True)
            Else
                lXml.ElementHodnotaText("rodneCislo", String.Empty, True)
            End If


            If lBusinessOsoba.PostovaAdresa IsNot Nothing Then
                lXml.ElementHodnotaText("ulica", lBusinessOsoba.PostovaAdresa.Ulica, True)
                lXml.ElementHodnotaText("cislo", lBusinessOsoba.PostovaAdresa.Supisne, True)
                lXml.ElementHodnotaText("psc", lBusinessOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                lXml.ElementHodnotaText("obec", lBusinessOsoba.PostovaAdresa.Mesto, True)
                If lBusinessOsoba.PostovaAdresa.Stat IsNot Nothing Then
                    lXml.ElementHodnotaText("stat", lBusinessOsoba.PostovaAdresa.Stat.Stat, True)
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

            If lBusinessOsoba.Telefon IsNot Nothing Then
                lXml.ElementHodnotaText("tel", lBusinessOsoba.Telefon.CisloNormal, False)
            Else
                lXml.ElementHodnotaText("tel", String.Empty, True)
            End If

            If lBusinessOsoba.Mail IsNot Nothing Then
                lXml.ElementHodnotaText("email", lBusinessOsoba.Mail.Cislo, False)
            Else
                lXml.ElementHodnotaText("email", String.Empty, True)
            End If

        Else
            ' Without a responsible person every field is written empty, including stat, which
            ' gets no "Slovensko" default here.
            lXml.ElementHodnotaText("priezvisko", String.Empty, True)
            lXml.ElementHodnotaText("meno", String.Empty, True)
            lXml.ElementHodnotaText("titul", String.Empty, True)
            lXml.ElementHodnotaText("titulZa", String.Empty, True)
            lXml.ElementHodnotaText("rodneCislo", String.Empty, True)
            lXml.ElementHodnotaText("ulica", String.Empty, True)
            lXml.ElementHodnotaText("cislo", String.Empty, True)
            lXml.ElementHodnotaText("psc", String.Empty, True)
            lXml.ElementHodnotaText("obec", String.Empty, True)
            lXml.ElementHodnotaText("stat", String.Empty, True)
            lXml.ElementHodnotaText("tel", String.Empty, True)
            lXml.ElementHodnotaText("email", String.Empty, True)
        End If

        lXml.EndElement()
        lXml.EndElement()
        ' The body telo follows hlavicka as its sibling and stays open until the end of the
        ' method.
        lXml.StartElementText("telo")
        lXml.StartElementText("cast1")

        lXml.ElementHodnotaText("r00", hodnotyOttalFRS(0).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r01", hodnotyOttalFRS(1).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r02", hodnotyOttalFRS(2).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r03", hodnotyOttalFRS(3).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r04", hodnotyOttalFRS(4).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r05", hodnotyOttalFRS(5).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r06", hodnotyOttalFRS(6).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r07", hodnotyOttalFRS(7).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r08", hodnotyOttalFRS(8).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r09", hodnotyOttalFRS(9).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r10", hodnotyOttalFRS(10).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r11", hodnotyOttalFRS(11).ToString("#############0.00").Replace(",", "."), True)

        lXml.EndElement()
        lXml.StartElementText("cast2")


        ' Rows r12 and r13 come from two calculator editors on the form rather than from lTabulka;
        ' their EditValue must convert to Decimal.
        Dim SumaDuchodovrozhod As Decimal = CType(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok12.EditValue, Decimal)
        Dim SumaDuchodovrozdroz As Decimal = CType(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok13.EditValue, Decimal)
        lXml.ElementHodnotaText("r12", SumaDuchodovrozhod.ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("r13", SumaDuchodovrozdroz.ToString("#############0.00").Replace(",", "."), True)

        lXml.EndElement()
        lXml.StartElementText("cast3")
        ' Rows rA to rF take indexes 12 to 17 of the same totals array, with the same amount
        ' formatting.
        lXml.ElementHodnotaText("rA", hodnotyOttalFRS(12).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("rB", hodnotyOttalFRS(13).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("rC", hodnotyOttalFRS(14).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("rD", hodnotyOttalFRS(15).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("rE", hodnotyOttalFRS(16).ToString("#############0.00").Replace(",", "."), True)
        lXml.ElementHodnotaText("rF", hodnotyOttalFRS(17).ToString("#############0.00").Replace(",", "."), True)
        lXml.EndElement()


        Dim sp As New SortProperty("RocneZD.Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
        ' cast4 lists income records for the report year whose annual settlement has VykonatRZD
        ' False and that have MojaOrganizacia True, sorted by the employee's surname.
        Dim lZamestnanci As New ObneDor.Fw.Data.XPCollectionSun(Of tPamRocneZDPrijmy)(uow, CriteriaOperator.Parse($"{NameOf(tPamRocneZDPrijmy.RocneZD)}.{NameOf(tPamRocneZD.VykonatRZD)}=? And {NameOf(tPamRocneZDPrijmy.MojaOrganizacia)}=? And {NameOf(tPamRocneZDPrijmy.Rok)}=?", False, True, RocZuctovania), {sp})
        Dim iCounter As Integer = 0
        Dim iStranaAktualna As Integer = 0
        Dim iStranaCelkovo As Integer
        ' Records are laid out two per page. An even counter opens cast4 with its strana header
        ' and fills column 1. An odd counter fills column 2, closes cast4 and advances the
        ' zero-based page index, which the header shows plus one. For example, 5 records give
        ' celkovo 3: pages 1 and 2 are full, and page 3 has record 5 in column 1.
        If (lZamestnanci.Count > 0) Then
            iStranaCelkovo = CType(Math.Ceiling(lZamestnanci.Count / 2), Integer)
            For Each lZamestnanec In lZamestnanci
                If (iCounter Mod 2 = 0) Then
                    lXml.StartElementText("cast4")
                    lXml.StartElementText("strana")
                    lXml.ElementHodnotaText("aktualna", (iStranaAktualna + 1).ToString, True)
                    lXml.ElementHodnotaText("celkovo", iStranaCelkovo, True)
                    lXml.EndElement()
                    ' The column helpers receive the zero-based page index and write into the
                    ' cast4 element that is still open.
                    NaplnStlpecRZDCast4Text2018(lZamestnanec, "1", iStranaAktualna)
                Else
                    NaplnStlpecRZDCast4Text2018(lZamestnanec, "2", iStranaAktualna)
                    lXml.EndElement()
                    iStranaAktualna = iStranaAktualna + 1
                End If
                iCounter = iCounter + 1
            Next

            ' An odd count leaves the last cast4 open with only column 1 filled, so an empty
            ' column 2 is written before closing it.
            If lZamestnanci.Count Mod 2 <> 0 Then
                NaplnStlpecRZDCast4Text2018Prazdny("2", iStranaAktualna)
                lXml.EndElement()
            End If
        Else
            ' With no records a single page is still written, with celkovo 1 and both columns
            ' empty.
            If iStranaCelkovo = 0 Then
                iStranaCelkovo = 1
            End If
            lXml.StartElementText("cast4")
            lXml.StartElementText("strana")
            lXml.ElementHodnotaText("aktualna", (iStranaAktualna + 1).ToString, True)
            lXml.ElementHodnotaText("celkovo", iStranaCelkovo, True)
            lXml.EndElement()
            NaplnStlpecRZDCast4Text2018Prazdny("1", iStranaAktualna)
            NaplnStlpecRZDCast4Text2018Prazdny("2", iStranaAktualna)
            lXml.EndElement()
        End If


        Dim spPamRocneZD As New SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
        ' cast5 pages through the settlement records themselves where VykonatRZD is True for the
        ' year, with no organization filter, sorted by surname and laid out like cast4 under
        ' c5-prefixed header names.
        Dim lZoznamPriznanie As New ObneDor.Fw.Data.XPCollectionSun(Of tPamRocneZD)(uow, CriteriaOperator.Parse("VykonatRZD = ? And Rok = ?", True, RocZuctovania), {spPamRocneZD})

        Dim iCounter5 As Integer = 0
        Dim iStranaAktualna5 As Integer = 0
        Dim iStranaCelkovo5 As Integer

        If (lZoznamPriznanie.Count > 0) Then
            iStranaCelkovo5 = CType(Math.Ceiling(lZoznamPriznanie.Count / 2), Integer)
            For Each ZoznamPriznanie In lZoznamPriznanie
                If (iCounter5 Mod 2 = 0) Then
                    lXml.StartElementText("cast5")
                    lXml.StartElementText("c5Strana")
                    lXml.ElementHodnotaText("c5aktualna", (iStranaAktualna5 + 1).ToString, True)
                    lXml.ElementHodnotaText("c5celkovo", iStranaCelkovo5, True)
                    lXml.EndElement()
                    NaplnStlpecRZDCast5Text2018(ZoznamPriznanie, "1", iStranaAktualna5)
                Else
                    NaplnStlpecRZDCast5Text2018(ZoznamPriznanie, "2", iStranaAktualna5)
                    lXml.EndElement()
                    iStranaAktualna5 = iStranaAktualna5 + 1
                End If
                iCounter5 = iCounter5 + 1
            Next

            ' As in cast4, an odd count gets an empty column 2 so that the last page is complete
            ' before it is closed.
            If lZoznamPriznanie.Count Mod 2 <> 0 Then
                NaplnStlpecRZDCast5Text2018Prazdny("2", iStranaAktualna5)
                lXml.EndElement()
            End If
        Else
            If iStranaCelkovo5 = 0 Then
                iStranaCelkovo5 = 1
            End If
            lXml.StartElementText("cast5")
            lXml.StartElementText("c5Strana")
            lXml.ElementHodnotaText("c5aktualna", (iStranaAktualna5 + 1).ToString, True)
            lXml.ElementHodnotaText("c5celkovo", iStranaCelkovo5, True)
            lXml.EndElement()
            NaplnStlpecRZDCast5Text2018Prazdny("1", iStranaAktualna5)
            NaplnStlpecRZDCast5Text2018Prazdny("2", iStranaAktualna5)
            lXml.EndElement()
        End If

        ' Closes telo and then the element the caller opened before this method; UzatvorXMLText
        ' then finishes the XML text.
        lXml.EndElement()
        lXml.EndElement()
        lXml.UzatvorXMLText(True)
    End Sub
#End Region

End Class
End Namespace
