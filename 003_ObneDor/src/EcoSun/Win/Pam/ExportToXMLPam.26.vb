' Builds, through the shared lXml writer, a text XML document for one year taken from a
' TlacakHlasenieRZD form. The document has a hlavicka header (own organization, its address, the
' tax office's ZodpovednaOsoba, contacts, summary counts) followed by a telo body of table rows
' and two paged record lists. ReplaceHlasenieRZD2022Text drives the whole sequence, reading from
' the form and its lTabulka array, from settings reached through uow, and from XPO queries, and
' every StartElementText must meet its matching EndElement in this fixed order. tPamRocneZDPrijmy
' records go two per cast4 page through NaplnStlpecRZDCast4Text2022, which hands child lists to
' NaplZoznamDetiPreDB2022, and tPamRocneZD records go two per cast5 page through
' NaplnStlpecRZDCast5Text2022, before UzatvorXMLText finishes the text.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam


Partial Public Class ExportToXMLPam

  ''' <summary>
  ''' Emits the complete header and body for the year, so callers get either nothing (early return)
  ''' or the full element sequence ending with UzatvorXMLText.
  ''' </summary>
  Private Sub ReplaceHlasenieRZD2022Text(ByVal charakterDavky As Integer, Optional ByVal in_Class As Object = Nothing)
    Dim lDanovyUrad As tDanovyUrad = Nothing
    Dim lVlastnaOrganizacia As tOrganizacia
    Dim lZodpovednaOsoba As tOsoba
    Dim lJeCisloDDP As String = String.Empty
    Dim lDatumDDP As String = String.Empty

    ' Despite the Optional default, in_Class must be a TlacakHlasenieRZD, because the year, the
    ' correction date, the cast2 inputs and lTabulka are all read from it by casting.
    Dim lRok As Integer = CType(in_Class, TlacakHlasenieRZD).RokHlasenia

    ' Both guards return before any element is written, so a missing own organization or tax
    ' office leaves lXml untouched; the tax office is needed later for dedicZastupca.
    lVlastnaOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
    If lVlastnaOrganizacia Is Nothing Then
      Return
    End If
    lDanovyUrad = lVlastnaOrganizacia.DanovyUrad
    If lDanovyUrad Is Nothing Then
      Return
    End If

    lXml.StartElementText("hlavicka")
    lXml.ElementHodnotaText("dic", lVlastnaOrganizacia.DIC, True)
    lXml.StartElementText("druhHlasenia")
    ' Exactly one of rh, oh and dh is set to 1: a value of 1 selects rh, 2 selects oh, and any
    ' other value, including 0, selects dh.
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
    lXml.ElementHodnotaText("rok", lRok.ToString(), True)
    ' An empty editor converts to the default date, which compares equal to Nothing, so datumDDP
    ' is then written empty; otherwise it is formatted as dd.MM.yyyy, for example 05.03.2023.
    If CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue) <> Nothing Then
      lXml.ElementHodnotaText("datumDDP", CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue).ToString("dd.MM.yyyy"), False)
    Else
      lXml.ElementHodnotaText("datumDDP", String.Empty, True)
    End If
    lXml.EndElement()

    ' Read once here, it supplies the pravnaForma code only in the non-physical branch below.
    Dim lPravnaForma As tPravnaForma = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

    ' Both fo and po are always emitted, and one of them is filled with blanks. A physical person
    ' fills fo from FyzickaOsoba; otherwise po gets Nazov and the legal-form code.
    If DataSpolFun.MaHodnotu(lVlastnaOrganizacia.PravnySubjekt) AndAlso lVlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
      lXml.StartElementText("fo")
      lXml.ElementHodnotaText("priezvisko", lVlastnaOrganizacia.FyzickaOsoba?.Priezvisko, True)
      lXml.ElementHodnotaText("meno", lVlastnaOrganizacia.FyzickaOsoba?.Meno, True)
      ' When FyzickaOsoba is Nothing, priezvisko and meno receive Nothing and the titul and
      ' titulZa elements are not written.
      If lVlastnaOrganizacia.FyzickaOsoba IsNot Nothing Then
        If lVlastnaOrganizacia.FyzickaOsoba?.Titul IsNot Nothing Then
          lXml.ElementHodnotaText("titul", lVlastnaOrganizacia.FyzickaOsoba?.Titul?.Titul, True)
        Else
          lXml.ElementHodnotaText("titul", String.Empty, True)
        End If
        If lVlastnaOrganizacia.FyzickaOsoba?.TitulZa IsNot Nothing Then
          lXml.ElementHodnotaText("titulZa", lVlastnaOrganizacia.FyzickaOsoba?.TitulZa?.TitulZa, True)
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
      lXml.ElementHodnotaText("obchodneMeno", lVlastnaOrganizacia.Nazov, True)
      If Not IsNothing(lPravnaForma) Then
        lXml.ElementHodnotaText("pravnaForma", lPravnaForma.PravnaFormaKod, True)
      Else
        lXml.ElementHodnotaText("pravnaForma", String.Empty, True)
      End If
      lXml.EndElement()
    End If

    ' Address source follows the same physical/legal test as above: FyzickaOsoba.PostovaAdresa for
    ' a physical person, the organization's PostovaAdresa otherwise. A missing address writes
    ' blanks with stat set to Slovensko.
    lXml.StartElementText("sidlo")
    If DataSpolFun.MaHodnotu(lVlastnaOrganizacia.PravnySubjekt) AndAlso lVlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
      If lVlastnaOrganizacia?.FyzickaOsoba?.PostovaAdresa IsNot Nothing Then
        lXml.ElementHodnotaText("ulica", lVlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica, True)
        lXml.ElementHodnotaText("cislo", lVlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Supisne, True)
        If Not String.IsNullOrEmpty(lVlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC) Then
          ' Spaces are stripped from the postal code, so "811 01" becomes "81101".
          lXml.ElementHodnotaText("psc", lVlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
        Else
          lXml.ElementHodnotaText("psc", String.Empty, True)
        End If
        lXml.ElementHodnotaText("obec", lVlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Mesto, True)
        If lVlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then
          lXml.ElementHodnotaText("stat", lVlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)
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
      If lVlastnaOrganizacia.PostovaAdresa IsNot Nothing Then
        lXml.ElementHodnotaText("ulica", lVlastnaOrganizacia.PostovaAdresa?.Ulica, True)
        lXml.ElementHodnotaText("cislo", lVlastnaOrganizacia.PostovaAdresa?.Supisne, True)
        ' The If(..., String.Empty) coalesce keeps Replace from running on Nothing when PSC is
        ' unset.
        lXml.ElementHodnotaText("psc", If(lVlastnaOrganizacia.PostovaAdresa?.PSC, String.Empty).Replace(" ", String.Empty), True)
        lXml.ElementHodnotaText("obec", lVlastnaOrganizacia.PostovaAdresa?.Mesto, True)
        If lVlastnaOrganizacia.PostovaAdresa.Stat IsNot Nothing Then
          lXml.ElementHodnotaText("stat", lVlastnaOrganizacia.PostovaAdresa.Stat.Stat, True)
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

    ' dedicZastupca is filled from the person attached to the tax office, not from the
    ' organization itself. Its dic and nested obchodneMeno/pravnaForma are always written empty.
    lZodpovednaOsoba = lDanovyUrad.ZodpovednaOsoba
    lXml.StartElementText("dedicZastupca")
    If lZodpovednaOsoba IsNot Nothing Then
      lXml.ElementHodnotaText("priezvisko", lZodpovednaOsoba.Priezvisko, True)
      lXml.ElementHodnotaText("meno", lZodpovednaOsoba.Meno, True)
      lXml.ElementHodnotaText("titul", lZodpovednaOsoba.Titul?.Titul, True)
      lXml.ElementHodnotaText("titulZa", lZodpovednaOsoba.TitulZa?.TitulZa, True)
      If Not String.IsNullOrEmpty(lZodpovednaOsoba.RodneCislo) Then
        lXml.ElementHodnotaText("rodneCislo", lZodpovednaOsoba.RodneCislo.Trim(), True)
      Else
        lXml.ElementHodnotaText("rodneCislo", String.Empty, True)
      End If
      ' A default DatumNarodenia is treated as unset and yields an empty element instead of
      ' 01.01.0001.
      If lZodpovednaOsoba.DatumNarodenia <> Nothing Then
        lXml.ElementHodnotaText("datumNarodenia", lZodpovednaOsoba.DatumNarodenia.ToString("dd.MM.yyyy"), True)
      Else
        lXml.ElementHodnotaText("datumNarodenia", String.Empty, True)
      End If
      lXml.ElementHodnotaText("dic", String.Empty, True)
      lXml.StartElementText("obchodneMeno")
      lXml.ElementHodnotaText("obchodneMeno", String.Empty, True)
      lXml.ElementHodnotaText("pravnaForma", String.Empty, True)
      lXml.EndElement()

      If lZodpovednaOsoba.PostovaAdresa IsNot Nothing Then
        lXml.ElementHodnotaText("ulica", lZodpovednaOsoba.PostovaAdresa.Ulica, True)
        lXml.ElementHodnotaText("cislo", lZodpovednaOsoba.PostovaAdresa.Supisne, True)
        lXml.ElementHodnotaText("psc", If(lZodpovednaOsoba.PostovaAdresa.PSC, String.Empty).Replace(" ", String.Empty), True)
        lXml.ElementHodnotaText("obec", lZodpovednaOsoba.PostovaAdresa.Mesto, True)
        If lZodpovednaOsoba.PostovaAdresa.Stat IsNot Nothing Then
          lXml.ElementHodnotaText("stat", lZodpovednaOsoba.PostovaAdresa.Stat.Stat, True)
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
      ' Without a ZodpovednaOsoba every child is still emitted so the element layout stays fixed.
      ' Unlike the filled branches, stat here is empty rather than Slovensko.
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
      lXml.ElementHodnotaText("stat", String.Empty, True)
    End If

    ' Closes dedicZastupca; the hlavicka opened at the top stays open until after datumVyhlasenia.
    lXml.EndElement()

    ' A physical person takes phone and e-mail from FyzickaOsoba (phone via Cislo), an
    ' organization from its own Telefon (via CisloNormal) and Mail.
    If DataSpolFun.MaHodnotu(lVlastnaOrganizacia.PravnySubjekt) AndAlso lVlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
      If lVlastnaOrganizacia.FyzickaOsoba.Telefon IsNot Nothing Then
        lXml.ElementHodnotaText("tel", lVlastnaOrganizacia.FyzickaOsoba.Telefon.Cislo, True)
      Else
        lXml.ElementHodnotaText("tel", String.Empty, True)
      End If
      If lVlastnaOrganizacia.FyzickaOsoba.Mail IsNot Nothing Then
        lXml.ElementHodnotaText("email", lVlastnaOrganizacia.FyzickaOsoba.Mail.Cislo, True)
      Else
        lXml.ElementHodnotaText("email", String.Empty, True)
      End If
    Else
      If lVlastnaOrganizacia.Telefon IsNot Nothing Then
        lXml.ElementHodnotaText("tel", lVlastnaOrganizacia.Telefon.CisloNormal, True)
      Else
        lXml.ElementHodnotaText("tel", String.Empty, True)
      End If
      If lVlastnaOrganizacia.Mail IsNot Nothing Then
        lXml.ElementHodnotaText("email", lVlastnaOrganizacia.Mail.Cislo, True)
      Else
        lXml.ElementHodnotaText("email", String.Empty, True)
      End If
    End If

    ' Queries the latest DatumVykonaniaRZD among tPamRocneZD rows whose Rok equals the report
    ' year. The String.Format calls only assemble the texts "Max(DatumVykonaniaRZD)" and "Rok=?",
    ' and lRok fills the parameter.
    Dim lDatumZuctovania As DateTime = CDate(CType(uow, Session).Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse(String.Format("Max({0})", "DatumVykonaniaRZD"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), lRok)))

    ' A default date, year 1, satisfies both conditions for any real report year and is written as
    ' an empty element. Every other date, from any year, is written as dd.MM.yyyy.
    If lDatumZuctovania.Year <> lRok AndAlso lDatumZuctovania = Nothing Then
      lXml.ElementHodnotaText("datumZuctovania", String.Empty, True)
    Else
      lXml.ElementHodnotaText("datumZuctovania", lDatumZuctovania.ToString("dd.MM.yyyy"), True)
    End If

    ' osobitneZaznamy is always written with the fixed flag 0 and an empty zaznam.
    lXml.StartElementText("osobitneZaznamy")
    lXml.ElementHodnotaText("uvadzam", "0", True)
    lXml.ElementHodnotaText("zaznam", String.Empty, True)
    lXml.EndElement()

    ' The whole vypracoval block is omitted when no PouzivatelPam is set. Otherwise kto joins
    ' first name and surname with one space, and dna is today's date.
    If PouzivatelPam IsNot Nothing Then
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

    ' The 26-slot allocation is replaced by the form's array on the next line. Slots 18 to 25 feed
    ' the header counts and sums, 0 to 11 feed cast1, and 12 to 17 feed cast3.
    Dim lTabulka(25) As Decimal

    lTabulka = CType(in_Class, TlacakHlasenieRZD).lTabulka
    ' The page and count slots are written with plain ToString, unlike the money slots, which use
    ' the two-decimal format.
    lXml.ElementHodnotaText("pocetStranC4", lTabulka(18).ToString(), True)
    lXml.ElementHodnotaText("pocetStranC5", lTabulka(20).ToString(), True)
    lXml.ElementHodnotaText("pocetZamC4", lTabulka(19).ToString(), True)
    lXml.ElementHodnotaText("pocetZamC5", lTabulka(21).ToString(), True)
    lXml.ElementHodnotaText("pocetZamBonus33a", lTabulka(23).ToString(), True)
    ' The format has no grouping separator and always gives two decimals, so the only comma can be
    ' the culture's decimal separator. Replacing it gives, for example, 1234.5 → "1234,50" →
    ' "1234.50".
    lXml.ElementHodnotaText("suma33a", lTabulka(22).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("pocetZamRekreacia", lTabulka(25).ToString(), True)
    lXml.ElementHodnotaText("sumaRekreacia", lTabulka(24).ToString("#############0.00").Replace(",", "."), True)

    ' datumVyhlasenia is always today's date, and the following EndElement closes hlavicka before
    ' telo starts.
    lXml.ElementHodnotaText("datumVyhlasenia", Today.ToString("dd.MM.yyyy"), True)
    lXml.EndElement()
    lXml.StartElementText("telo")
    lXml.StartElementText("cast1")
    lXml.ElementHodnotaText("r00", lTabulka(0).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r01", lTabulka(1).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r02", lTabulka(2).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r03", lTabulka(3).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r04", lTabulka(4).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r05", lTabulka(5).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r06", lTabulka(6).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r07", lTabulka(7).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r08", lTabulka(8).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r09", lTabulka(9).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r10", lTabulka(10).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r11", lTabulka(11).ToString("#############0.00").Replace(",", "."), True)
    lXml.EndElement()

    lXml.StartElementText("cast2")
    ' cast2 rows r12 and r13 come straight from two form editors rather than from lTabulka.
    Dim lHlaseniaRiadok12ResultValue As Decimal = CType(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok12.EditValue, Decimal)
    Dim lHlaseniaRiadok13ResultValue As Decimal = CType(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok13.EditValue, Decimal)
    lXml.ElementHodnotaText("r12", lHlaseniaRiadok12ResultValue.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r13", lHlaseniaRiadok13ResultValue.ToString("#############0.00").Replace(",", "."), True)
    lXml.EndElement()

    lXml.StartElementText("cast3")
    lXml.ElementHodnotaText("rA", lTabulka(12).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("rB", lTabulka(13).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("rC", lTabulka(14).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("rD", lTabulka(15).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("rE", lTabulka(16).ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("rF", lTabulka(17).ToString("#############0.00").Replace(",", "."), True)
    lXml.EndElement()

    ' Records with RocneZD.VykonatRZD = False, MojaOrganizacia = True and the report year are
    ' sorted by the employee's surname, so page order follows surname order.
    Dim lSortProperty As New SortProperty("RocneZD.Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
    Dim xpcoll As New XPCollectionSun(Of tPamRocneZDPrijmy)(uow, CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "RocneZD", "VykonatRZD", "MojaOrganizacia", "Rok"), False, True, lRok), lSortProperty)

    Dim i As Integer = 0
    Dim k As Integer = 0
    If xpcoll.Count > 0 Then
      ' Two records fit on one page, so the total is rounded up, for example 5 records →
      ' Ceiling(2.5) = 3 pages.
      Dim strany As Integer = Math.Ceiling(xpcoll.Count / 2)

      For Each lPrijemRZD As tPamRocneZDPrijmy In xpcoll
        ' Even positions open a cast4 with its strana numbering and write column 1, and odd
        ' positions write column 2, close the cast4 and advance the page counter. Records 0 and 1
        ' land on page 1, 2 and 3 on page 2, and 4 on page 3.
        If i Mod 2 = 0 Then
          lXml.StartElementText("cast4")
          lXml.StartElementText("strana")
          lXml.ElementHodnotaText("aktualna", (k + 1).ToString(), True)
          lXml.ElementHodnotaText("celkovo", strany, True)
          lXml.EndElement()
          NaplnStlpecRZDCast4Text2022(lPrijemRZD, "1", k)
        Else
          NaplnStlpecRZDCast4Text2022(lPrijemRZD, "2", k)
          lXml.EndElement()
          k += 1
        End If
        i += 1
      Next

    End If

    ' cast5 lists tPamRocneZD rows with VykonatRZD = True for the year, sorted by surname, in the
    ' same two-per-page scheme as cast4, using c5Strana numbering.
    Dim lSortProperty1 As New SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
    Dim xpcoll1 As New XPCollectionSun(Of tPamRocneZD)(uow, CriteriaOperator.Parse("VykonatRZD = ? And Rok = ?", True, lRok), lSortProperty1)

    Dim j As Integer = 0
    Dim l As Integer = 0

    If xpcoll1.Count > 0 Then
      Dim strany As Integer = Math.Ceiling(xpcoll1.Count / 2)
      For Each lZadostAInfo As tPamRocneZD In xpcoll1
        If j Mod 2 = 0 Then
          lXml.StartElementText("cast5")
          lXml.StartElementText("c5Strana")
          lXml.ElementHodnotaText("c5aktualna", (l + 1).ToString(), True)
          lXml.ElementHodnotaText("c5celkovo", strany, True)
          lXml.EndElement()
          NaplnStlpecRZDCast5Text2022(lZadostAInfo, "1", l)
        Else
          NaplnStlpecRZDCast5Text2022(lZadostAInfo, "2", l)
          lXml.EndElement()
          l += 1
        End If
        j += 1
      Next
    End If

    ' Once every cast4 and cast5 page is closed, these two calls close telo and then the element
    ' enclosing hlavicka, before UzatvorXMLText completes the text.
    lXml.EndElement()
    lXml.EndElement()
    lXml.UzatvorXMLText(True)
  End Sub

  ''' <summary>
  ''' Writes one stlpec1 or stlpec2 element for a single tPamRocneZDPrijmy record inside the cast4
  ''' page that the caller has opened.
  ''' </summary>
  Private Sub NaplnStlpecRZDCast4Text2022(ByVal lPrijemRZD As tPamRocneZDPrijmy, ByVal lCisloStlpca As String, ByVal lPoradieStrany As Integer)

    lXml.StartElementText("stlpec" & lCisloStlpca)
    ' RodneCislo and DICznec are trimmed before output, while names are written as stored.
    lXml.ElementHodnotaText("rodneCislo", lPrijemRZD.RocneZD.Zamestnanec.RodneCislo.Trim(), True)
    lXml.ElementHodnotaText("ic", lPrijemRZD.RocneZD.Zamestnanec.DICznec.Trim(), True)
    lXml.ElementHodnotaText("priezvisko", lPrijemRZD.RocneZD.Zamestnanec.Priezvisko, True)
    lXml.ElementHodnotaText("meno", lPrijemRZD.RocneZD.Zamestnanec.Meno, True)

    If lPrijemRZD.RocneZD.Zamestnanec.PostovaAdresa IsNot Nothing Then
      lXml.ElementHodnotaText("ulica", lPrijemRZD.RocneZD.Zamestnanec.PostovaAdresa.Ulica, True)
      ' The house number here is taken from Orientacne, whereas the header addresses use Supisne.
      lXml.ElementHodnotaText("cislo", lPrijemRZD.RocneZD.Zamestnanec.PostovaAdresa.Orientacne, True)
      If String.IsNullOrEmpty(lPrijemRZD.RocneZD.Zamestnanec.PostovaAdresa.PSC) Then
        lXml.ElementHodnotaText("psc", String.Empty, True)
      Else
        lXml.ElementHodnotaText("psc", lPrijemRZD.RocneZD.Zamestnanec.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
      End If
      lXml.ElementHodnotaText("obec", lPrijemRZD.RocneZD.Zamestnanec.PostovaAdresa.Mesto, True)
      ' Without a Stat the fixed literals Slovensko and "703" are written, both with the False
      ' flag like the other fixed defaults.
      If lPrijemRZD.RocneZD.Zamestnanec.PostovaAdresa.Stat IsNot Nothing Then
        lXml.ElementHodnotaText("stat", lPrijemRZD.RocneZD.Zamestnanec.PostovaAdresa.Stat.Stat, True)
        lXml.ElementHodnotaText("kodStatu", lPrijemRZD.RocneZD.Zamestnanec.PostovaAdresa.Stat.StatKod, True)
      Else
        lXml.ElementHodnotaText("stat", "Slovensko", False)
        lXml.ElementHodnotaText("kodStatu", "703", False)
      End If
    Else
      lXml.ElementHodnotaText("ulica", String.Empty, True)
      lXml.ElementHodnotaText("cislo", String.Empty, True)
      lXml.ElementHodnotaText("psc", String.Empty, True)
      lXml.ElementHodnotaText("obec", String.Empty, True)
      lXml.ElementHodnotaText("stat", "Slovensko", False)
      lXml.ElementHodnotaText("kodStatu", "703", False)
    End If

    ' The amount uses the same two-decimal, dot-separated format as the header sums.
    lXml.ElementHodnotaText("r3", lPrijemRZD.Prijem.ToString("#############0.00").Replace(",", "."), True)
    lXml.StartElementText("r4")
    Dim mesiaceZaktualnyZamestnanec() As Char

    ' The array is overwritten by ToCharArray on the next line, so only the characters of
    ' MesiaceZuctovania matter. The string needs at least one character because index 0 is read
    ' below.
    ReDim Preserve mesiaceZaktualnyZamestnanec(lPrijemRZD.MesiaceZuctovania.Length)
    mesiaceZaktualnyZamestnanec = lPrijemRZD.MesiaceZuctovania.ToCharArray()

    Dim i As Integer = 0
    ' The first character acts as a switch. When it is "1", box00 gets "1" and every later box
    ' gets "0". Otherwise each box copies the character at its own position, so "0110" gives
    ' box00=0, box01=1, box02=1, box03=0.
    Dim bool As Char = mesiaceZaktualnyZamestnanec(0)
    For Each m As Char In mesiaceZaktualnyZamestnanec
      If bool = "1"c Then
        If i = 0 Then
          lXml.ElementHodnotaText("box0" & i, "1", True)
        Else
          ' Box names are padded to two digits: positions 0 to 9 give box00 to box09, and 10
          ' upward give box10 and so on.
          If i > 9 Then
            lXml.ElementHodnotaText("box" & i, "0", True)
          Else
            lXml.ElementHodnotaText("box0" & i, "0", True)
          End If
        End If

      Else
        If i > 9 Then
          lXml.ElementHodnotaText("box" & i, m.ToString(), True)
        Else
          lXml.ElementHodnotaText("box0" & i, m.ToString(), True)
        End If
      End If
      i += 1
    Next
    lXml.EndElement()

    lXml.ElementHodnotaText("r5a", lPrijemRZD.Socialne.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r5b", lPrijemRZD.Zdravotne.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r6", lPrijemRZD.PreddavokDan.ToString("#############0.00").Replace(",", "."), True)
    lXml.ElementHodnotaText("r7suma", lPrijemRZD.DanovyBonus.ToString("#############0.00").Replace(",", "."), True)
    ' r7deti is "0" when there is no bonus; any nonzero bonus, even negative, reports the
    ' DetiNaBonus count.
    If lPrijemRZD.DanovyBonus = 0 Then
      lXml.ElementHodnotaText("r7deti", "0", True)
    Else
      lXml.ElementHodnotaText("r7deti", lPrijemRZD.DetiNaBonus.Count, True)
    End If

    If lPrijemRZD.UplatnujeNCZD = True Then
      lXml.ElementHodnotaText("r8ano", "1", False)
    Else
      lXml.ElementHodnotaText("r8ano", "0", False)
    End If

    ' The child list is written only for a positive bonus with at least one child, so a negative
    ' bonus reports a count at r7deti but lists nobody.
    If lPrijemRZD.DanovyBonus > 0 Then
      If lPrijemRZD.DetiNaBonus.Count > 0 Then
        NaplZoznamDetiPreDB2022(lPrijemRZD.DetiNaBonus)
      End If
    End If
    ' Closes the stlpec element; the caller closes the surrounding cast4 after the second column.
    lXml.EndElement()
  End Sub

End Class
End Namespace
