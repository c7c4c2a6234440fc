' Builds the text XML of the RZD report for the year held by the TlacakHlasenieRZD object passed
' as in_Class, writing everything through the shared lXml writer in a fixed order: hlavicka, then
' telo with its cast sections, an optional refund request and an optional children list.
' ReplaceHlasenieRZD2023Text takes its data from four places: the own organization and its tax
' office in the unit of work's settings, the totals in the object's lTabulka array and edit
' controls, and two XPO collections. The collection records are paged two per cast4 or cast5
' element, with row content written by NaplnStlpecRZDCast4Text2023 and
' NaplnStlpecRZDCast5Text2023. NaplnBoxMesiace writes the thirteen month boxes for each child.
' Element nesting is kept by pairing StartElementText with EndElement inside each branch, so a new
' branch must close what it opens.
Imports System.Data.OleDb

Imports System.Runtime.InteropServices

Imports System.Drawing.Imaging
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Imports DevExpress.Docs
Imports DevExpress.Spreadsheet
Imports DevExpress.Export
Imports DevExpress.SpreadsheetSource
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToXMLPam

        ''' <summary>
        ''' in_Class must be a TlacakHlasenieRZD, because it is cast directly with DirectCast
        ''' throughout. If the settings have no own organization, or that organization has no tax
        ''' office, the method returns before writing anything.
        ''' </summary>
        Private Sub ReplaceHlasenieRZD2023Text(ByVal charakterDavky As Integer, Optional ByVal in_Class As Object = Nothing)
            Dim danovyUradObject As tDanovyUrad = Nothing
            Dim vlastnaOrganizacia As tOrganizacia
            Dim pouzivatelMeno As String = String.Empty
            Dim pouzivatelTel As String = String.Empty
            Dim datumVkladu As Date
            Dim rokHlasenia As Integer
            Dim zodpovednaOsoba As tOsoba

            rokHlasenia = DirectCast(in_Class, TlacakHlasenieRZD).RokHlasenia
            vlastnaOrganizacia = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If vlastnaOrganizacia Is Nothing Then Exit Sub

            danovyUradObject = vlastnaOrganizacia.DanovyUrad
            If danovyUradObject Is Nothing Then Exit Sub

            ' hlavicka stays open until the EndElement after datumVyhlasenia, so every header
            ' element down to there is its child.
            lXml.StartElementText("hlavicka")
            lxml.ElementHodnotaText("dic", vlastnaOrganizacia.DIC, True)

            lxml.startElementText("druhHlasenia")
            ' Exactly one of rh, oh and dh is "1": a charakterDavky of 1 selects rh, 2 selects oh,
            ' and any other value, including 0, selects dh.
            If charakterDavky = 1 Then
                lxml.ElementHodnotaText("rh", "1", False)
                lxml.ElementHodnotaText("oh", "0", False)
                lxml.ElementHodnotaText("dh", "0", False)
            ElseIf charakterDavky = 2 Then
                lxml.ElementHodnotaText("rh", "0", False)
                lxml.ElementHodnotaText("oh", "1", False)
                lxml.ElementHodnotaText("dh", "0", False)
            Else
                lxml.ElementHodnotaText("rh", "0", False)
                lxml.ElementHodnotaText("oh", "0", False)
                lxml.ElementHodnotaText("dh", "1", False)
            End If
            lxml.EndElement()

            lxml.startElementText("zdanovacieObdobie")

            lXml.ElementHodnotaText("rok", rokHlasenia.ToString, True)
            ' When EditValue is Nothing, CDate gives the default Date, which equals Nothing for a
            ' Date, so an empty corrective date produces an empty datumDDP instead of
            ' "01.01.0001".
            If CDate(DirectCast(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue) <> Nothing Then
                lXml.ElementHodnotaText("datumDDP", CDate(DirectCast(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue).ToString("dd.MM.yyyy"), False)
            Else
                lxml.ElementHodnotaText("datumDDP", String.Empty, True)
            End If


            lXml.EndElement()
            Dim pravnaForma As tPravnaForma
            ' Reads the legal form through the same settings path as vlastnaOrganizacia. The
            ' null-conditional chain returns Nothing instead of throwing when a link is missing.
            pravnaForma = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma
            ' Both fo and po are always written. For a natural person, fo holds the person's data
            ' and po is empty; otherwise fo is empty and po holds the organization name and legal
            ' form code.
            If DataSpolFun.MaHodnotu(vlastnaOrganizacia.PravnySubjekt) AndAlso vlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                lXml.StartElementText("fo")
                lxml.ElementHodnotaText("priezvisko", vlastnaOrganizacia.FyzickaOsoba?.Priezvisko, True)
                lxml.ElementHodnotaText("meno", vlastnaOrganizacia.FyzickaOsoba?.Meno, True)
                ' Without a linked FyzickaOsoba, the titul and titulZa elements are left out of fo
                ' altogether, while priezvisko and meno are still written.
                If vlastnaOrganizacia.FyzickaOsoba IsNot Nothing Then
                    If Not IsNothing(vlastnaOrganizacia.FyzickaOsoba?.Titul) Then
                        lxml.ElementHodnotaText("titul", vlastnaOrganizacia.FyzickaOsoba?.Titul?.Titul, True)
                    Else
                        lxml.ElementHodnotaText("titul", String.Empty, True)
                    End If
                    If Not IsNothing(vlastnaOrganizacia.FyzickaOsoba?.TitulZa) Then
                        lxml.ElementHodnotaText("titulZa", vlastnaOrganizacia.FyzickaOsoba?.TitulZa?.TitulZa, True)
                    Else
                        lxml.ElementHodnotaText("titulZa", String.Empty, True)
                    End If
                End If
                lXml.EndElement()

                lXml.StartElementText("po")
                lxml.ElementHodnotaText("obchodneMeno", String.Empty, True)
                lxml.ElementHodnotaText("pravnaForma", String.Empty, True)
                lXml.EndElement()
            Else
                lXml.StartElementText("fo")
                lxml.ElementHodnotaText("priezvisko", String.Empty, True)
                lxml.ElementHodnotaText("meno", String.Empty, True)
                lxml.ElementHodnotaText("titul", String.Empty, True)
                lxml.ElementHodnotaText("titulZa", String.Empty, True)
                lXml.EndElement()

                lXml.StartElementText("po")
                lxml.ElementHodnotaText("obchodneMeno", vlastnaOrganizacia.Nazov, True)
                If Not IsNothing(pravnaForma) Then
                    lxml.ElementHodnotaText("pravnaForma", pravnaForma.PravnaFormaKod, True)
                Else
                    lxml.ElementHodnotaText("pravnaForma", String.Empty, True)
                End If
                lXml.EndElement()
            End If


            ' The address source depends on the subject type: the natural person's postal address
            ' or the organization's own. A missing address gives empty fields, and stat then falls
            ' back to "Slovensko".
            lXml.StartElementText("sidlo")
            If DataSpolFun.MaHodnotu(vlastnaOrganizacia.PravnySubjekt) AndAlso vlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                If vlastnaOrganizacia?.FyzickaOsoba?.PostovaAdresa IsNot Nothing Then
                    lxml.ElementHodnotaText("ulica", vlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica, True)
                    lxml.ElementHodnotaText("cislo", vlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Supisne, True)
                    If Not String.IsNullOrEmpty(vlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC) Then
                        ' Spaces are stripped from the postal code, so "811 01" is written as
                        ' "81101".
                        lxml.ElementHodnotaText("psc", vlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    Else
                        lxml.ElementHodnotaText("psc", String.Empty, True)
                    End If
                    lxml.ElementHodnotaText("obec", vlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Mesto, True)
                    If vlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then
                        lxml.ElementHodnotaText("stat", vlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)
                    Else
                        lxml.ElementHodnotaText("stat", "Slovensko", False)
                    End If
                Else
                    lxml.ElementHodnotaText("ulica", String.Empty, True)
                    lxml.ElementHodnotaText("cislo", String.Empty, True)
                    lxml.ElementHodnotaText("psc", String.Empty, True)
                    lxml.ElementHodnotaText("obec", String.Empty, True)
                    lxml.ElementHodnotaText("stat", "Slovensko", False)

                End If
            Else
                If vlastnaOrganizacia.PostovaAdresa IsNot Nothing Then
                    lxml.ElementHodnotaText("ulica", vlastnaOrganizacia.PostovaAdresa?.Ulica, True)
                    lxml.ElementHodnotaText("cislo", vlastnaOrganizacia.PostovaAdresa?.Supisne, True)
                    lxml.ElementHodnotaText("psc", vlastnaOrganizacia.PostovaAdresa?.PSC.Replace(" ", String.Empty), True)
                    lxml.ElementHodnotaText("obec", vlastnaOrganizacia.PostovaAdresa?.Mesto, True)
                    If vlastnaOrganizacia.PostovaAdresa.Stat IsNot Nothing Then
                        lxml.ElementHodnotaText("stat", vlastnaOrganizacia.PostovaAdresa.Stat.Stat, True)
                    Else
                        lxml.ElementHodnotaText("stat", "Slovensko", False)
                    End If
                Else
                    lxml.ElementHodnotaText("ulica", String.Empty, True)
                    lxml.ElementHodnotaText("cislo", String.Empty, True)
                    lxml.ElementHodnotaText("psc", String.Empty, True)
                    lxml.ElementHodnotaText("obec", String.Empty, True)
                    lxml.ElementHodnotaText("stat", "Slovensko", False)
                End If
            End If
            lXml.EndElement()

            ' The dedicZastupca block is filled from the tax office's responsible person. Its
            ' nested obchodneMeno element and its dic are always empty here.
            zodpovednaOsoba = danovyUradObject.ZodpovednaOsoba

            lXml.StartElementText("dedicZastupca")
            If zodpovednaOsoba IsNot Nothing Then
                lxml.ElementHodnotaText("priezvisko", zodpovednaOsoba.Priezvisko, True)
                lxml.ElementHodnotaText("meno", zodpovednaOsoba.Meno, True)
                lxml.ElementHodnotaText("titul", zodpovednaOsoba.Titul?.Titul, True)
                lxml.ElementHodnotaText("titulZa", zodpovednaOsoba.TitulZa?.TitulZa, True)
                If Not String.IsNullOrEmpty(DirectCast(zodpovednaOsoba, tOsoba).RodneCislo) Then
                    lxml.ElementHodnotaText("rodneCislo", DirectCast(zodpovednaOsoba, tOsoba).RodneCislo.Trim, True)
                Else
                    lxml.ElementHodnotaText("rodneCislo", String.Empty, True)
                End If
                ' DatumNarodenia is compared with the default Date, so an unset birth date gives
                ' an empty element.
                If DirectCast(zodpovednaOsoba, tOsoba).DatumNarodenia <> Nothing Then
                    lXml.ElementHodnotaText("datumNarodenia", DirectCast(zodpovednaOsoba, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy"), True)
                Else
                    lxml.ElementHodnotaText("datumNarodenia", String.Empty, True)
                End If
                lxml.ElementHodnotaText("dic", String.Empty, True)
                lxml.StartElementText("obchodneMeno")
                lxml.ElementHodnotaText("obchodneMeno", String.Empty, True)
                lxml.ElementHodnotaText("pravnaForma", String.Empty, True)
                lxml.EndElement()
                If DirectCast(zodpovednaOsoba, tOsoba).PostovaAdresa IsNot Nothing Then
                    lxml.ElementHodnotaText("ulica", DirectCast(zodpovednaOsoba, tOsoba).PostovaAdresa.Ulica, True)
                    lxml.ElementHodnotaText("cislo", DirectCast(zodpovednaOsoba, tOsoba).PostovaAdresa.Supisne, True)
                    lxml.ElementHodnotaText("psc", DirectCast(zodpovednaOsoba, tOsoba).PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    lxml.ElementHodnotaText("obec", DirectCast(zodpovednaOsoba, tOsoba).PostovaAdresa.Mesto, True)
                    If DirectCast(zodpovednaOsoba, tOsoba).PostovaAdresa.Stat IsNot Nothing Then
                        lxml.ElementHodnotaText("stat", DirectCast(zodpovednaOsoba, tOsoba).PostovaAdresa.Stat.Stat, True)
                    Else
                        lxml.ElementHodnotaText("stat", "Slovensko", False)
                    End If
                Else
                    lxml.ElementHodnotaText("ulica", String.Empty, True)
                    lxml.ElementHodnotaText("cislo", String.Empty, True)
                    lxml.ElementHodnotaText("psc", String.Empty, True)
                    lxml.ElementHodnotaText("obec", String.Empty, True)
                    lxml.ElementHodnotaText("stat", "Slovensko", False)

                End If
            Else
                lxml.ElementHodnotaText("priezvisko", String.Empty, True)
                lxml.ElementHodnotaText("meno", String.Empty, True)
                lxml.ElementHodnotaText("titul", String.Empty, True)
                lxml.ElementHodnotaText("titulZa", String.Empty, True)
                lxml.ElementHodnotaText("rodneCislo", String.Empty, True)

                lxml.ElementHodnotaText("datumNarodenia", String.Empty, True)
                lxml.ElementHodnotaText("dic", String.Empty, True)
                lxml.StartElementText("obchodneMeno")
                lxml.ElementHodnotaText("obchodneMeno", String.Empty, True)
                lxml.ElementHodnotaText("pravnaForma", String.Empty, True)
                lxml.EndElement()
                lxml.ElementHodnotaText("ulica", String.Empty, True)
                lxml.ElementHodnotaText("cislo", String.Empty, True)
                lxml.ElementHodnotaText("psc", String.Empty, True)
                lxml.ElementHodnotaText("obec", String.Empty, True)
                lxml.ElementHodnotaText("stat", String.Empty, True)
            End If
            lXml.EndElement()

            ' Contact data follows the same subject-type split. The organization branch writes
            ' Telefon.CisloNormal, while the natural person branch writes Telefon.Cislo.
            If DataSpolFun.MaHodnotu(vlastnaOrganizacia.PravnySubjekt) AndAlso vlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                If vlastnaOrganizacia.FyzickaOsoba?.Telefon IsNot Nothing Then
                    lxml.ElementHodnotaText("tel", vlastnaOrganizacia.FyzickaOsoba.Telefon.Cislo, True)
                Else
                    lxml.ElementHodnotaText("tel", String.Empty, True)
                End If

                If vlastnaOrganizacia.FyzickaOsoba?.Mail IsNot Nothing Then
                    lxml.ElementHodnotaText("email", vlastnaOrganizacia.FyzickaOsoba.Mail.Cislo, True)
                Else
                    lxml.ElementHodnotaText("email", String.Empty, True)
                End If
            Else
                If vlastnaOrganizacia.Telefon IsNot Nothing Then
                    lxml.ElementHodnotaText("tel", vlastnaOrganizacia.Telefon.CisloNormal, True)
                Else
                    lxml.ElementHodnotaText("tel", String.Empty, True)
                End If

                If vlastnaOrganizacia.Mail IsNot Nothing Then
                    lxml.ElementHodnotaText("email", vlastnaOrganizacia.Mail.Cislo, True)
                Else
                    lxml.ElementHodnotaText("email", String.Empty, True)
                End If
            End If

            ' Takes the latest DatumVykonaniaRZD among the tPamRocneZD rows whose Rok equals the
            ' report year.
            datumVkladu = CDate(uow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse(String.Format("Max({0})", "DatumVykonaniaRZD")), CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), rokHlasenia)))

            ' The element is empty only if both tests hold. A default Date has year 1, so for any
            ' report year other than 1 a default date gives an empty value, while any real date is
            ' formatted, even one from another year.
            If datumVkladu.Year <> rokHlasenia AndAlso datumVkladu = Nothing Then
                lxml.ElementHodnotaText("datumZuctovania", String.Empty, True)
            Else
                lxml.ElementHodnotaText("datumZuctovania", datumVkladu.ToString("dd.MM.yyyy"), True)
            End If

            ' osobitneZaznamy is written with constant values: uvadzam "0" and an empty zaznam.
            lXml.StartElementText("osobitneZaznamy")
            lxml.ElementHodnotaText("uvadzam", "0", True)
            lxml.ElementHodnotaText("zaznam", String.Empty, True)
            lXml.EndElement()

            ' Údaje o vyhotoviteľovi priznania
            If PouzivatelPam IsNot Nothing Then
                lXml.StartElementText("vypracoval")
                lxml.ElementHodnotaText("kto", String.Format("{0} {1}", PouzivatelPam.Meno, PouzivatelPam.Priezvisko), True)
                lxml.ElementHodnotaText("dna", Today.ToString("dd.MM.yyyy"), True)

                If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                    lxml.ElementHodnotaText("tel", PouzivatelPam.Telefon, True)
                Else
                    lxml.ElementHodnotaText("tel", String.Empty, True)
                End If
                lXml.EndElement()
            End If

            ' The 28-slot array is replaced by the lTabulka reference on the next line, so the
            ' indexes used below depend on how lTabulka is filled. Slots 20 to 27 feed the header
            ' counts and sums, 0 to 11 plus 28 feed cast1, and 14 to 19 feed cast3.
            Dim vsetkyHodnoty(27) As Decimal

            vsetkyHodnoty = DirectCast(in_Class, TlacakHlasenieRZD).lTabulka

            lXml.ElementHodnotaText("pocetStranC4", vsetkyHodnoty(20).ToString, True)
            lXml.ElementHodnotaText("pocetStranC5", vsetkyHodnoty(22).ToString, True)
            lXml.ElementHodnotaText("pocetZamC4", vsetkyHodnoty(21).ToString, True)
            lXml.ElementHodnotaText("pocetZamC5", vsetkyHodnoty(23).ToString, True)
            lXml.ElementHodnotaText("pocetZamBonus33a", vsetkyHodnoty(24).ToString, True)
            ' The custom format has no grouping separator, and the Replace turns a comma decimal
            ' separator into a point. For example, 1234.5 under a comma culture becomes "1234,50"
            ' and is written as "1234.50".
            lXml.ElementHodnotaText("suma33a", vsetkyHodnoty(25).ToString("#############0.00").Replace(",", "."), True)

            lXml.ElementHodnotaText("pocetZamRekreacia", vsetkyHodnoty(26).ToString, True)
            lXml.ElementHodnotaText("sumaRekreacia", vsetkyHodnoty(27).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("datumVyhlasenia", Today.ToString("dd.MM.yyyy"), True)

            ' This closes hlavicka. telo, opened next, has no EndElement of its own in this method
            ' before UzatvorXMLText is called.
            lxml.EndElement()

            lXml.StartElementText("telo")

            lXml.StartElementText("cast1")
            lXml.ElementHodnotaText("r00", vsetkyHodnoty(0).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r01", vsetkyHodnoty(1).ToString("#############0.00").Replace(",", "."), True)
            ' The r01a value comes from index 28, not from the sequence r00 to r11 that maps
            ' straight onto indexes 0 to 11.
            lxml.ElementHodnotaText("r01a", vsetkyHodnoty(28).ToString("#############0.00").Replace(",", "."), True)

            lXml.ElementHodnotaText("r02", vsetkyHodnoty(2).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r03", vsetkyHodnoty(3).ToString("#############0.00").Replace(",", "."), True)
            lxml.ElementHodnotaText("r04", vsetkyHodnoty(4).ToString("#############0.00").Replace(",", "."), True)

            lXml.ElementHodnotaText("r05", vsetkyHodnoty(5).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r06", vsetkyHodnoty(6).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r07", vsetkyHodnoty(7).ToString("#############0.00").Replace(",", "."), True)
            lxml.ElementHodnotaText("r08", vsetkyHodnoty(8).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r09", vsetkyHodnoty(9).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r10", vsetkyHodnoty(10).ToString("#############0.00").Replace(",", "."), True)

            lXml.ElementHodnotaText("r11", vsetkyHodnoty(11).ToString("#############0.00").Replace(",", "."), True)

            lXml.EndElement()
            lXml.StartElementText("cast2")
            Dim dDPVyplat As Decimal
            Dim dVRVyplat As Decimal

            ' Lines r12 and r13 are not taken from lTabulka but from the two calc edits. Their
            ' EditValue must convert to Decimal.
            dDPVyplat = CDec(DirectCast(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok12.EditValue)
            dVRVyplat = CDec(DirectCast(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok13.EditValue)

            lXml.ElementHodnotaText("r12", dDPVyplat.ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("r13", dVRVyplat.ToString("#############0.00").Replace(",", "."), True)

            lXml.EndElement()
            lXml.StartElementText("cast3")

            lXml.ElementHodnotaText("rA", vsetkyHodnoty(14).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("rB", vsetkyHodnoty(15).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("rC", vsetkyHodnoty(16).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("rD", vsetkyHodnoty(17).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("rE", vsetkyHodnoty(18).ToString("#############0.00").Replace(",", "."), True)
            lXml.ElementHodnotaText("rF", vsetkyHodnoty(19).ToString("#############0.00").Replace(",", "."), True)

            lXml.EndElement()

            ' cast4 lists tPamRocneZDPrijmy records of the report year with MojaOrganizacia True
            ' and RocneZD.VykonatRZD False, sorted by employee surname. The parameters False,
            ' True, rokHlasenia fill the three placeholders in order.
            Dim sSort As SortProperty = New SortProperty("RocneZD.Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
            Dim pocetRiadkov As Integer = 0
            Dim n As Integer = 0
            Dim jeJeden As Boolean = True
            Dim celkovyPocetStran As Integer
            Dim dataSource As XPCollectionSun(Of tPamRocneZDPrijmy) = New XPCollectionSun(Of tPamRocneZDPrijmy)(uow, CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "RocneZD", "VykonatRZD", "MojaOrganizacia", "Rok"), False, True, rokHlasenia), sSort)


            If dataSource.Count > 0 Then
                ' Two records share one page, so the page count rounds up. For example, 5 records
                ' give Ceiling(2.5) = 3 pages.
                celkovyPocetStran = CInt(Math.Ceiling(dataSource.Count / 2))
                For Each priznanie As tPamRocneZDPrijmy In dataSource

                    ' An even record counter opens a new cast4 page with its strana numbering and
                    ' fills slot "1". An odd counter fills slot "2", closes the page and advances
                    ' the page index n. With 5 records, records 0, 2 and 4 open pages 1, 2 and 3.
                    If pocetRiadkov Mod 2 = 0 Then
                        lXml.StartElementText("cast4")

                        lXml.StartElementText("strana")
                        lXml.ElementHodnotaText("aktualna", (n + 1).ToString, True)
                        lXml.ElementHodnotaText("celkovo", celkovyPocetStran, True)
                        lXml.EndElement()
                        NaplnStlpecRZDCast4Text2023(priznanie, "1", n, in_Class)
                        jeJeden = False
                    Else
                        NaplnStlpecRZDCast4Text2023(priznanie, "2", n, in_Class)
                        lXml.EndElement()
                        jeJeden = True
                        n += 1
                    End If
                    pocetRiadkov += 1
                Next
                ' jeJeden is False only when the last page got a single record and is still open.
                ' With 5 records, the third cast4 is closed here.
                If jeJeden = False Then
                    lXml.EndElement()
                End If
            End If

            Dim ssSort As SortProperty = New SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
            ' Tlačenie pravej časti 4
            Dim dataSourcePravyStlpec As XPCollectionSun(Of tPamRocneZD) = New XPCollectionSun(Of tPamRocneZD)(uow, CriteriaOperator.Parse("VykonatRZD = ? And Rok = ?", True, rokHlasenia), ssSort)

            Dim pocetRiadkovPRawyStlpec As Integer = 0
            Dim nPravyStlpec As Integer = 0

            If dataSourcePravyStlpec.Count > 0 Then
                Dim celkovyPocetStranPravyStlpec As Integer = CInt(Math.Ceiling(dataSourcePravyStlpec.Count / 2))
                For Each zamestnanec As tPamRocneZD In dataSourcePravyStlpec
                    If pocetRiadkovPRawyStlpec Mod 2 = 0 Then
                        lXml.StartElementText("cast5")

                        lXml.StartElementText("c5Strana")
                        lXml.ElementHodnotaText("c5aktualna", (nPravyStlpec + 1).ToString, True)
                        lXml.ElementHodnotaText("c5celkovo", celkovyPocetStranPravyStlpec, True)
                        lXml.EndElement()
                        NaplnStlpecRZDCast5Text2023(zamestnanec, "1", nPravyStlpec, in_Class)
                        jeJeden = False
                    Else
                        NaplnStlpecRZDCast5Text2023(zamestnanec, "2", nPravyStlpec, in_Class)
                        lXml.EndElement()
                        jeJeden = True
                        nPravyStlpec += 1
                    End If
                    pocetRiadkovPRawyStlpec += 1
                Next
                If jeJeden = False Then
                    lXml.EndElement()
                End If
            End If

            ' The refund request is written only when the checkbox is ticked. A SelectedIndex of 1
            ' selects payment to an account, with spaces removed from the IBAN; any other index
            ' selects a postal order with an empty iban.
            If DirectCast(in_Class, TlacakHlasenieRZD).BCheckEditZiadamVratit.Checked = True Then
                lXml.StartElementText("ziadostVrateniePreplatku")
                lXml.ElementHodnotaText("ziadam", "1", True)

                If CInt(DirectCast(in_Class, TlacakHlasenieRZD).BRadioGroupAkoVratit.SelectedIndex) = 1 Then
                    lXml.ElementHodnotaText("poukazka", "0", True)
                    lXml.ElementHodnotaText("ucet", "1", True)
                    lXml.ElementHodnotaText("iban", IIf(String.IsNullOrEmpty(DirectCast(in_Class, TlacakHlasenieRZD).BTextEditIban.EditValue.ToString), "", DirectCast(in_Class, TlacakHlasenieRZD).BTextEditIban.EditValue).ToString.Replace(" ", ""), True)
                Else
                    lXml.ElementHodnotaText("poukazka", "1", True)
                    lXml.ElementHodnotaText("ucet", "0", True)
                    lXml.ElementHodnotaText("iban", String.Empty, True)
                End If

                ' BDateEditDatum must hold a value convertible to Date. Only the date part is
                ' written, as dd.MM.yyyy.
                lXml.ElementHodnotaText("datum", CDate(DirectCast(in_Class, TlacakHlasenieRZD).BDateEditDatum.EditValue).Date.ToString("dd.MM.yyyy"), True)
                lXml.EndElement()
            End If
            ' detiZoznam is written only for a non-empty list. Entries whose Dieta list is Nothing
            ' are skipped, so they produce no dietaUdaje.
            If DirectCast(in_Class, TlacakHlasenieRZD).DetiHlaseniaNaDu IsNot Nothing AndAlso DirectCast(in_Class, TlacakHlasenieRZD).DetiHlaseniaNaDu.Count > 0 Then
                lXml.StartElementText("detiZoznam")

                For Each detiHalsenieNaDu As PrilohaDetiNaHlaseni In DirectCast(in_Class, TlacakHlasenieRZD).DetiHlaseniaNaDu
                    If detiHalsenieNaDu.Dieta Is Nothing Then Continue For
                    lXml.StartElementText("dietaUdaje")
                    lXml.ElementHodnotaText("zamRodneCislo", detiHalsenieNaDu.RodneCislo, True)
                    lXml.ElementHodnotaText("zamIc", detiHalsenieNaDu.IdentUdaj, True)

                    For Each dieta As DietaPrilohy In detiHalsenieNaDu.Dieta
                        lXml.ElementHodnotaText("dietaRodneCislo", dieta.RodneCislo, True)
                        lXml.ElementHodnotaText("dietaMenoPriezv", dieta.PriezviskoMeno, True)

                        lXml.startElementText("dietaMesiace")

                        ' An empty month string and one starting with "1" both lead to all-zero
                        ' boxes. Any other string has its characters copied box by box.
                        If String.IsNullOrEmpty(dieta.Mesiace) Then
                            Call NaplnBoxMesiace(-1, dieta.Mesiace)
                        Else


                            If dieta.Mesiace.Substring(0, 1) = "1" Then
                                Call NaplnBoxMesiace(1, dieta.Mesiace)
                            Else
                                Call NaplnBoxMesiace(12, dieta.Mesiace)
                            End If

                        End If
                        lXml.EndElement()
                    Next
                    lXml.EndElement()
                Next
                lXml.EndElement()
            End If

            ' Called last, once every section of the document has been written.
            lXml.UzatvorXMLText(True)

        End Sub

        ''' <summary>
        ''' Writes thirteen elements named box00 to box12, with the number padded to two digits, so
        ''' x = 3 gives "box03". For in_Ako -1 and 1, every box is "0".
        ''' </summary>
        Private Sub NaplnBoxMesiace(in_Ako As Integer, ByVal in_Mesiace As String)

            Select Case in_Ako
                Case -1
                    For x As Integer = 0 To 12
                        lXml.ElementHodnotaText("box" & x.ToString.PadLeft(2, "0"), "0", True)
                    Next
                Case 1
                    lXml.ElementHodnotaText("box00", "0", True)
                    For x As Integer = 1 To 12
                        lXml.ElementHodnotaText("box" & x.ToString.PadLeft(2, "0"), "0", True)
                    Next
                Case Else
                    ' Copies character x of in_Mesiace into box x, so the string must have at
                    ' least 13 characters, or Substring throws ArgumentOutOfRangeException.
                    For x As Integer = 0 To 12
                        lXml.ElementHodnotaText("box" & x.ToString.PadLeft(2, "0"), in_Mesiace.Substring(x, 1), True)
                    Next
            End Select
        End Sub

    End Class

End Namespace
