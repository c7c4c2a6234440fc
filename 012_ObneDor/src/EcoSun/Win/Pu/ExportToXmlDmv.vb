' Builds a vehicle tax return export as an XML text file from a tDmvVykaz object, and lets the
' user open the file or its folder. SpustitGenerovanie takes the inherited sourceObject, stores it
' in lOssVykaz and calls GenerujOssXml. GenerujOssXml writes the header, the body totals and one
' column per detail row into a StringWriter through PridajVystupRiadok, pairing rows two to a
' strana3 page. Returns for year 2025 use DmvXmlRiadok2025 and DmvXmlRiadokPrazdny2025; other
' years use the older row layouts. GenerujOssXml then resolves the target path, writes the text
' and stores the path in targetXMLName and VyslednaCielovaCesta, which OtvorXml and FinalXml read,
' so those two only work after generation has run.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
''' <summary>
''' sourceObject, uow, VyslednaCielovaCesta and targetXMLName are used here without being declared
''' in this class; GenerujOssXml assigns the last two.
''' </summary>
Public Class ExportToXmlDmv
    Inherits ExportToXML
    Private tempUserDirectory As String
    ''' <summary>
    ''' Holds the return being exported. SpustitGenerovanie assigns it from sourceObject, and
    ''' GenerujOssXml and its row helpers read it, so it must be set before the Friend GenerujOssXml
    ''' is called directly.
    ''' </summary>
    Public lOssVykaz As ObneDor.EcoSun.Data.tDmvVykaz
    Private pocet2StranCelkovo As Integer
    Private SVpolozky As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tDmvVykazDetail)
    Private suhrn2 As List(Of OssSumar)


    ''' <summary>
    ''' Passes the application data straight to the ExportToXML constructor; no state of this class
    ''' is set here.
    ''' </summary>
    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Pokusí sa spustit generovanie XML, len ak je objekt zadaný, inak skončí
    ''' </summary>
    ''' <returns></returns>
    Public Function SpustitGenerovanie() As Boolean
        ' With no source object, nothing is generated or written and the caller gets False.
        If Me.sourceObject Is Nothing Then Return False
        ' CType requires the source object to be a tDmvVykaz; any other type raises
        ' InvalidCastException here instead of returning False.
        Me.lOssVykaz = CType(Me.sourceObject, ObneDor.EcoSun.Data.tDmvVykaz)

        Dim RefreshDatum As String = String.Empty
        Dim GenerujXml As String = String.Empty

        If lOssVykaz.Rok = 2025 Then
            GenerujXml = "DmvVykaz2025"
        Else
            GenerujXml = "DmvVykaz2021"
        End If

        ' Generation writes the file itself. True is returned whenever a source object was
        ' present, even if the write inside GenerujOssXml failed, because that method catches
        ' write errors.
        GenerujOssXml()

        'vrati uspech
        Return True
    End Function

    ''' <summary>
    ''' Splits a phone number into a prefix and its last eight characters. For example, "0905123456"
    ''' (10 chars) gives "09" and "05123456". A number of exactly eight or fewer characters comes
    ''' back as an empty prefix plus the whole number. telCislo must not be Nothing, since its
    ''' Length is read.
    ''' </summary>
    Public Function DajRozdeleneCislo(telCislo As String) As String()
        ' Dim splitTel(1) makes a two-element array (indexes 0 and 1); the values set first are
        ' already the result for a short number.
        Dim splitTel(1) As String
        splitTel(0) = String.Empty
        splitTel(1) = telCislo

        If telCislo.Length > 8 Then
            splitTel(0) = telCislo.Substring(0, telCislo.Length - 8)
            splitTel(1) = telCislo.Substring(telCislo.Length - 8)
        End If
        Return splitTel
    End Function

    ''' <summary>
    ''' Hlavný trik na vygenerovanie XML súboru.
    ''' </summary>
    Friend Sub GenerujOssXml()
        ' Builds the whole document as plain text, with tabs for indentation and one element per
        ' line, so the order of calls here is the order of elements in the file.
        Dim pVystup As IO.StringWriter
        Dim NodeID As String = ""
        ' The application data must be an AplikaciaDataEcosun or this CType throws. The own
        ' organisation's tax office is read from its global settings and later supplies the
        ' fallback save folder.
        Dim lNastavenia As ObneDor.EcoSun.Data.NastaveniaEcoSun = CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia
        Dim lDanURad As ObneDor.EcoSun.Data.tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lVlastnaOrganizacia As tOrganizacia = lNastavenia.Global.VlastnaOrganizacia
        Dim lICDPH As String = lVlastnaOrganizacia.ICDPH
        Dim lUcetIban As String = lVlastnaOrganizacia.HlavnyUcet?.IBAN

        pVystup = New IO.StringWriter()
        ' The declared UTF-8 encoding matches Encoding.UTF8, which is used when the text is
        ' written to disk.
        pVystup.WriteLine("<?xml version=""1.0"" encoding=""UTF-8"" ?>")
        pVystup.WriteLine("<dokument>")
        pVystup.WriteLine(String.Format("{0}<hlavicka>", vbTab))

        ' Each of fo, po and zahranicna is "1" only when FyzickaPravnicka equals its own member,
        ' so a matching value sets that flag and a value matching none of the three leaves all of
        ' them "0".
        PridajVystupRiadok(pVystup, "fo", If(lOssVykaz.FyzickaPravnicka = eDmvFyzickaPravnicka.FyzickáOsoba, "1", "0"), 2)
        PridajVystupRiadok(pVystup, "po", If(lOssVykaz.FyzickaPravnicka = eDmvFyzickaPravnicka.PrávnickáOsoba, "1", "0"), 2)
        PridajVystupRiadok(pVystup, "zahranicna", If(lOssVykaz.FyzickaPravnicka = eDmvFyzickaPravnicka.ZahraničnáOsobaNemáIČDPH, "1", "0"), 2)
        PridajVystupRiadok(pVystup, "dic", lOssVykaz.DicRodneCislo, 2)
        ' For a Date, <> Nothing compares with the default Date value, so an unset birth date
        ' gives an empty element. Set dates are written as two-digit day, two-digit month and
        ' four-digit year, separated by points.
        PridajVystupRiadok(pVystup, "datumNarodenia", If(lOssVykaz.DatumNarodenia <> Nothing, lOssVykaz.DatumNarodenia.ToString("dd.MM.yyyy"), ""), 2)

        pVystup.WriteLine(String.Format("{0}{1}<typDP>", vbTab, vbTab))
        ' The three typDP flags follow the same one-of pattern on DruhPriznania.
        PridajVystupRiadok(pVystup, "rdp", If(lOssVykaz.DruhPriznania = eDmvDruhPriznania.Daňové_priznanie, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "odp", If(lOssVykaz.DruhPriznania = eDmvDruhPriznania.Opravné_daňové_priznanie, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "ddp", If(lOssVykaz.DruhPriznania = eDmvDruhPriznania.Dodatočné_daňové_priznanie, "1", "0"), 3)
        pVystup.WriteLine(String.Format("{0}{1}</typDP>", vbTab, vbTab))
        pVystup.WriteLine(String.Format("{0}{1}<zdanovacieObdobie>", vbTab, vbTab))
        ' Unlike datumDDP below, od and do have no unset check, so a default Date is printed in
        ' dd.MM.yyyy form rather than left empty.
        PridajVystupRiadok(pVystup, "od", lOssVykaz.ObdobieOd.ToString("dd.MM.yyyy"), 3)
        PridajVystupRiadok(pVystup, "do", lOssVykaz.ObdobieDo.ToString("dd.MM.yyyy"), 3)
        PridajVystupRiadok(pVystup, "datumDDP", If(lOssVykaz.DodatocneDP <> Nothing, lOssVykaz.DodatocneDP.ToString("dd.MM.yyyy"), ""), 3)
        pVystup.WriteLine(String.Format("{0}{1}</zdanovacieObdobie>", vbTab, vbTab))

        pVystup.WriteLine(String.Format("{0}{1}<ObdobiePar9>", vbTab, vbTab))
        ' ObdobiePar9 has six flags, ods1 and ods3 to ods7, and each is "1" only when Paragraf9
        ' equals that member.
        PridajVystupRiadok(pVystup, "ods1", If(lOssVykaz.Paragraf9 = eDmvParagraf9.Odstavec1, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "ods3", If(lOssVykaz.Paragraf9 = eDmvParagraf9.Odstavec3, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "ods4", If(lOssVykaz.Paragraf9 = eDmvParagraf9.Odstavec4, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "ods5", If(lOssVykaz.Paragraf9 = eDmvParagraf9.Odstavec5, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "ods6", If(lOssVykaz.Paragraf9 = eDmvParagraf9.Odstavec6, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "ods7", If(lOssVykaz.Paragraf9 = eDmvParagraf9.Odstavec7, "1", "0"), 3)
        pVystup.WriteLine(String.Format("{0}{1}</ObdobiePar9>", vbTab, vbTab))

        ' Natural-person name parts go straight into the header; the legal-entity name follows
        ' inside poObchodneMeno as a single riadok element.
        PridajVystupRiadok(pVystup, "foPriezvisko", lOssVykaz.FoPriezvisko, 2)
        PridajVystupRiadok(pVystup, "foMeno", lOssVykaz.FoMeno, 2)
        PridajVystupRiadok(pVystup, "foTitul", lOssVykaz.FoTitulPred, 2)
        PridajVystupRiadok(pVystup, "foTitulZa", lOssVykaz.FoTitulZa, 2)
        PridajVystupRiadok(pVystup, "foObchodneMeno", lOssVykaz.FoNazov, 2)

        pVystup.WriteLine(String.Format("{0}{1}<poObchodneMeno>", vbTab, vbTab))
        PridajVystupRiadok(pVystup, "riadok", lOssVykaz.PoObchMeno, 3)
        pVystup.WriteLine(String.Format("{0}{1}</poObchodneMeno>", vbTab, vbTab))

        pVystup.WriteLine(String.Format("{0}{1}<sidlo>", vbTab, vbTab))
        PridajVystupRiadok(pVystup, "ulica", lOssVykaz.PoUlica, 3)
        PridajVystupRiadok(pVystup, "cislo", lOssVykaz.PoSupisneCislo, 3)
        ' The postal code is written empty when IsEmpty reports it empty; otherwise it is passed
        ' through ChrTran with a space and an empty string. The branch address and the
        ' representative's address get the same treatment.
        PridajVystupRiadok(pVystup, "psc", If(lOssVykaz.PoPSC.IsEmpty, "", lOssVykaz.PoPSC.ChrTran(" ", "")), 3)
        PridajVystupRiadok(pVystup, "obec", lOssVykaz.PoObec, 3)
        PridajVystupRiadok(pVystup, "stat", lOssVykaz.PoStat, 3)
        PridajVystupRiadok(pVystup, "telefon", lOssVykaz.PoTelefon, 3)
        PridajVystupRiadok(pVystup, "emailFax", lOssVykaz.PoEmail, 3)
        pVystup.WriteLine(String.Format("{0}{1}</sidlo>", vbTab, vbTab))

        ' adresaOrganizacnejZlozky has no stat element, unlike sidlo and the representative's
        ' adresa.
        pVystup.WriteLine(String.Format("{0}{1}<adresaOrganizacnejZlozky>", vbTab, vbTab))
        PridajVystupRiadok(pVystup, "ulica", lOssVykaz.ZoUlica, 3)
        PridajVystupRiadok(pVystup, "cislo", lOssVykaz.ZoSupisneCislo, 3)
        PridajVystupRiadok(pVystup, "psc", If(lOssVykaz.ZoPSC.IsEmpty, "", lOssVykaz.ZoPSC.ChrTran(" ", "")), 3)
        PridajVystupRiadok(pVystup, "obec", lOssVykaz.ZoObec, 3)
        PridajVystupRiadok(pVystup, "telefon", lOssVykaz.ZoTelefon, 3)
        PridajVystupRiadok(pVystup, "emailFax", lOssVykaz.ZoEmail, 3)
        pVystup.WriteLine(String.Format("{0}{1}</adresaOrganizacnejZlozky>", vbTab, vbTab))

        pVystup.WriteLine(String.Format("{0}{1}<typZastupcu>", vbTab, vbTab))
        ' typZastupcu flags follow the one-of pattern on PodavajucaOsoba.
        PridajVystupRiadok(pVystup, "typZastupca", If(lOssVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Zástupca, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "dedic", If(lOssVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Dedič, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "spravcaVkonkurznomKonani", If(lOssVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Správca_v_konkurznom_konaní, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "likvidator", If(lOssVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Likvidátor, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "statutarnyZastupcaPO", If(lOssVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Štatutárny_zástupca, "1", "0"), 3)
        PridajVystupRiadok(pVystup, "pravnyNastupca", If(lOssVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Právny_nástupca, "1", "0"), 3)
        pVystup.WriteLine(String.Format("{0}{1}</typZastupcu>", vbTab, vbTab))

        pVystup.WriteLine(String.Format("{0}{1}<zastupca>", vbTab, vbTab))
        PridajVystupRiadok(pVystup, "priezvisko", lOssVykaz.OsPriezvisko, 3)
        PridajVystupRiadok(pVystup, "meno", lOssVykaz.OsMeno, 3)
        PridajVystupRiadok(pVystup, "titul", lOssVykaz.OsTitulPred, 3)
        PridajVystupRiadok(pVystup, "titulZa", lOssVykaz.OsTitulZa, 3)
        ' rc is the two birth-number parts joined with nothing between them.
        PridajVystupRiadok(pVystup, "rc", lOssVykaz.OsRodneCisloPred & lOssVykaz.OsRodneCisloZa, 3)
        PridajVystupRiadok(pVystup, "datumNarodenia", If(lOssVykaz.OsDatumNarodenia <> Nothing, lOssVykaz.OsDatumNarodenia.ToString("dd.MM.yyyy"), ""), 3)
        PridajVystupRiadok(pVystup, "dic", lOssVykaz.OsDIC, 3)
        PridajVystupRiadok(pVystup, "obchodneMeno", lOssVykaz.OsNazov, 3)
        ' The representative's address nests one level deeper, so its elements use four tabs.
        pVystup.WriteLine(String.Format("{0}{1}{2}<adresa>", vbTab, vbTab, vbTab))
        PridajVystupRiadok(pVystup, "ulica", lOssVykaz.OsUlica, 4)
        PridajVystupRiadok(pVystup, "cislo", lOssVykaz.OsSupisneCislo, 4)
        PridajVystupRiadok(pVystup, "psc", If(lOssVykaz.OsPSC.IsEmpty, "", lOssVykaz.OsPSC.ChrTran(" ", "")), 4)
        PridajVystupRiadok(pVystup, "obec", lOssVykaz.OsObec, 4)
        PridajVystupRiadok(pVystup, "stat", lOssVykaz.OsStat, 4)
        PridajVystupRiadok(pVystup, "telefon", lOssVykaz.OsTelefon, 4)
        PridajVystupRiadok(pVystup, "emailFax", lOssVykaz.OsEmail, 4)
        pVystup.WriteLine(String.Format("{0}{1}{2}</adresa>", vbTab, vbTab, vbTab))
        pVystup.WriteLine(String.Format("{0}{1}</zastupca>", vbTab, vbTab))

        'telo
        pVystup.WriteLine(String.Format("{0}</hlavicka>", vbTab))
        ' After the header closes, telo holds the totals r35 to r45, the refund block, the
        ' declaration date and then the strana3 pages.
        pVystup.WriteLine(String.Format("{0}<telo>", vbTab))

        ' Amounts use ToString("0.00"), which writes the current culture's decimal separator, and
        ' the result is then passed through ChrTran with "," and ".". r35 is a whole-number count
        ' formatted with "0".
        PridajVystupRiadok(pVystup, "r35", lOssVykaz.CelkovyPocetVozidiel.ToString("0").ChrTran(",", "."), 2)
        PridajVystupRiadok(pVystup, "r36", lOssVykaz.CelkovaDanZaVozidla.ToString("0.00").ChrTran(",", "."), 2)
        PridajVystupRiadok(pVystup, "r37", lOssVykaz.ZaplatenePreddavky.ToString("0.00").ChrTran(",", "."), 2)
        PridajVystupRiadok(pVystup, "r38", lOssVykaz.DanNaUhradu.ToString("0.00").ChrTran(",", "."), 2)
        ' r39 and r40 are left empty when the value is zero, instead of writing 0.00.
        PridajVystupRiadok(pVystup, "r39", If(lOssVykaz.DanovyPreplatok <> 0, lOssVykaz.DanovyPreplatok.ToString("0.00").ChrTran(",", "."), ""), 2)
        PridajVystupRiadok(pVystup, "r40", If(lOssVykaz.PredpokladanaDan <> 0, lOssVykaz.PredpokladanaDan.ToString("0.00").ChrTran(",", "."), ""), 2)
        ' For numbers, <> Nothing means <> 0, so r41 to r45 are also empty at zero. r42 and r45
        ' are formatted with two decimals.
        PridajVystupRiadok(pVystup, "r41", If(lOssVykaz.PocetStran3oddielu <> Nothing, lOssVykaz.PocetStran3oddielu.ToString("0").ChrTran(",", "."), ""), 2)
        PridajVystupRiadok(pVystup, "r42", If(lOssVykaz.CelkovyPocetVozidielDDP <> Nothing, lOssVykaz.CelkovyPocetVozidielDDP.ToString("0.00").ChrTran(",", "."), ""), 2)
        PridajVystupRiadok(pVystup, "r43", If(lOssVykaz.CelkovaDanZaVozidlaDDP <> Nothing, lOssVykaz.CelkovaDanZaVozidlaDDP.ToString("0.00").ChrTran(",", "."), ""), 2)
        PridajVystupRiadok(pVystup, "r44", If(lOssVykaz.DanAleboPreplatokDDPdlaDDP <> Nothing, lOssVykaz.DanAleboPreplatokDDPdlaDDP.ToString("0.00").ChrTran(",", "."), ""), 2)
        PridajVystupRiadok(pVystup, "r45", If(lOssVykaz.PocetStran3oddieluDDP <> Nothing, lOssVykaz.PocetStran3oddieluDDP.ToString("0.00"), ""), 2)

        ' vrateniePreplatku nests sposobPlatby and bankovyUcet at three tabs, with their fields at
        ' four.
        pVystup.WriteLine(String.Format("{0}{1}<vrateniePreplatku>", vbTab, vbTab))
        ' vratit is "1" when ZiadamPreplatok is True. The poukazka and ucet flags below reflect
        ' VrateniePreplatku regardless of it.
        PridajVystupRiadok(pVystup, "vratit", If(lOssVykaz.ZiadamPreplatok, "1", "0"), 3)

        pVystup.WriteLine(String.Format("{0}{1}{2}<sposobPlatby>", vbTab, vbTab, vbTab))
        PridajVystupRiadok(pVystup, "poukazka", If(lOssVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Poukazkou, "1", "0"), 4)
        PridajVystupRiadok(pVystup, "ucet", If(lOssVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Na_ucet, "1", "0"), 4)
        pVystup.WriteLine(String.Format("{0}{1}{2}</sposobPlatby>", vbTab, vbTab, vbTab))

        pVystup.WriteLine(String.Format("{0}{1}{2}<bankovyUcet>", vbTab, vbTab, vbTab))

        ' For 2025, the bankovyUcet block carries only IBAN; other years write cisloUctu and
        ' kodBanky before it. Each value is filled only when a refund is requested and
        ' VrateniePreplatku is Na_ucet; otherwise the element is empty.
        If lOssVykaz.Rok = 2025 Then
            ' And on two Booleans evaluates both sides. With ZiadamPreplatok False, IBAN is
            ' written empty even when BankaIban holds a value.
            PridajVystupRiadok(pVystup, "IBAN", If(lOssVykaz.ZiadamPreplatok And lOssVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Na_ucet, lOssVykaz.BankaIban, ""), 4)
        Else
            PridajVystupRiadok(pVystup, "cisloUctu", If(lOssVykaz.ZiadamPreplatok And lOssVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Na_ucet, lOssVykaz.BankaUcet, ""), 4)
            PridajVystupRiadok(pVystup, "kodBanky", If(lOssVykaz.ZiadamPreplatok And lOssVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Na_ucet, lOssVykaz.BankaKod, ""), 4)
            PridajVystupRiadok(pVystup, "IBAN", If(lOssVykaz.ZiadamPreplatok And lOssVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Na_ucet, lOssVykaz.BankaIban, ""), 4)

        End If

        pVystup.WriteLine(String.Format("{0}{1}{2}</bankovyUcet>", vbTab, vbTab, vbTab))

        ' The refund date element is empty when DatumVrateniePreplatku holds the default Date
        ' value.
        PridajVystupRiadok(pVystup, "datum", If(lOssVykaz.DatumVrateniePreplatku <> Nothing, lOssVykaz.DatumVrateniePreplatku.ToString("dd.MM.yyyy"), ""), 3)
        pVystup.WriteLine(String.Format("{0}{1}</vrateniePreplatku>", vbTab, vbTab))

        ' poznamky is always written empty.
        PridajVystupRiadok(pVystup, "poznamky", "", 2)
        ' When no declaration date is stored, the current local date from DateTime.Now is written
        ' in its place.
        PridajVystupRiadok(pVystup, "datumVyhlasenia", If(lOssVykaz.DatumVyhlasenieOSpravnosti <> Nothing, lOssVykaz.DatumVyhlasenieOSpravnosti.ToString("dd.MM.yyyy"), System.DateTime.Now.ToString("dd.MM.yyyy")), 2)

        Dim StrankyDMV As String
        ' i is written as aktualna and advances only when a page is closed after its second
        ' column, so it numbers pages, not rows.
        Dim i As Integer = 1 'nazov tu je zavadzajuci ale je to i iterator pre 3-tu stranu
        ' cjtStrankyCelkovo counts detail rows from 1 and decides whether the current row opens a
        ' page (odd) or completes one (even).
        Dim cjtStrankyCelkovo As Integer = 1 'aj tuto iterator musim robit

        ' Rows are paired two per strana3: an odd row opens the page and fills stlpec1, and the
        ' next even row fills stlpec2 and closes it. With three rows, row 1 opens page 1, row 2
        ' closes it and i becomes 2, row 3 opens page 2, and the padding step after the loop
        ' closes page 2.
        For Each itemTelaVykazu As tDmvVykazDetail In lOssVykaz.Detaily
            ' The expression is a parity test. For 1: 0.5 - CInt(0.5) = 0.5 - 0 = 0.5. For 2: 1 -
            ' 1 = 0. For 3: 1.5 - CInt(1.5) = 1.5 - 2 = -0.5. CInt rounds halves to even, but the
            ' difference is nonzero for every odd count and zero for every even one; Nothing
            ' compares as 0 here.
            If cjtStrankyCelkovo / 2 - CInt(cjtStrankyCelkovo / 2) <> Nothing Then
                pVystup.WriteLine(String.Format("{0}{1}<strana3>", vbTab, vbTab))
                pVystup.WriteLine(String.Format("{0}{1}{2}<oznacenie>", vbTab, vbTab, vbTab))
                PridajVystupRiadok(pVystup, "aktualna", i.ToString("0"), 4)
                ' celkovo is the stored PocetStran3oddielu, not a count of the pages this loop
                ' produces.
                PridajVystupRiadok(pVystup, "celkovo", lOssVykaz.PocetStran3oddielu.ToString("0"), 4)
                pVystup.WriteLine(String.Format("{0}{1}{2}</oznacenie>", vbTab, vbTab, vbTab))
                pVystup.WriteLine(String.Format("{0}{1}{2}<stlpec1>", vbTab, vbTab, vbTab))

                ' The row layout follows the return year: 2025 uses DmvXmlRiadok2025, and every
                ' other year uses DmvXmlRiadok.
                If lOssVykaz.Rok = 2025 Then
                    DmvXmlRiadok2025(itemTelaVykazu, pVystup)
                Else
                    DmvXmlRiadok(itemTelaVykazu, pVystup)
                End If

                pVystup.WriteLine(String.Format("{0}{1}{2}</stlpec1>", vbTab, vbTab, vbTab))
            Else
                ' Even rows go into stlpec2 of the page opened by the previous odd row.
                pVystup.WriteLine(String.Format("{0}{1}{2}<stlpec2>", vbTab, vbTab, vbTab))
                If lOssVykaz.Rok = 2025 Then
                    DmvXmlRiadok2025(itemTelaVykazu, pVystup)
                Else
                    DmvXmlRiadok(itemTelaVykazu, pVystup)
                End If
                pVystup.WriteLine(String.Format("{0}{1}{2}</stlpec2>", vbTab, vbTab, vbTab))
                ' Only an even row closes strana3, which is why an odd total needs the padding
                ' after the loop.
                pVystup.WriteLine(String.Format("{0}{1}</strana3>", vbTab, vbTab))
                i += 1
            End If
            ' The row counter advances for every row, so consecutive rows alternate between
            ' opening and completing a page.
            cjtStrankyCelkovo += 1
        Next

        ' The padding decision applies the same parity test to CelkovyPocetVozidiel, not to the
        ' number of rows in Detaily, so the two must have the same parity for every opened strana3
        ' to be closed exactly once. When the total is odd, an empty stlpec2 from the matching
        ' Prazdny method completes the last page.
        If lOssVykaz.CelkovyPocetVozidiel / 2 - CInt(lOssVykaz.CelkovyPocetVozidiel / 2) <> Nothing Then
            pVystup.WriteLine(String.Format("{0}{1}{2}<stlpec2>", vbTab, vbTab, vbTab))

            If lOssVykaz.Rok = 2025 Then
                DmvXmlRiadokPrazdny2025(pVystup)
            Else
                DmvXmlRiadokPrazdny(pVystup)
            End If

            pVystup.WriteLine(String.Format("{0}{1}{2}</stlpec2>", vbTab, vbTab, vbTab))
            pVystup.WriteLine(String.Format("{0}{1}</strana3>", vbTab, vbTab))
        End If

        pVystup.WriteLine(String.Format("{0}</telo>", vbTab))

        pVystup.WriteLine("</dokument>")
        ' The target path comes first from the return's own folder, then from the tax office's
        ' folder. The file name is Dmv_ plus the four-digit year of ObdobieDo plus .xml; a period
        ' ending in year Y gives Dmv_Y.xml.
        VyslednaCielovaCesta = lOssVykaz.CestaNaUlozenieDMV
        Dim posledneLohviskoSuboru As String = String.Empty

        ' In VB a Nothing string compares equal to String.Empty, so an unset folder also falls
        ' through to the tax-office branch.
        If VyslednaCielovaCesta <> String.Empty Then
            VyslednaCielovaCesta &= "\Dmv_" & lOssVykaz.ObdobieDo.Year.ToString() & ".xml"
        Else
            If lDanURad Is Nothing Then
                ' With no folder available, the bare name NeexistujeAdresar becomes the path;
                ' because it is relative, the write below targets that name in the process's
                ' current directory.
                VyslednaCielovaCesta = "NeexistujeAdresar"
            Else
                If lDanURad.CestaNaUlozenieDanPrehl <> String.Empty Then
                    ' The tax-office folder gets the same Dmv_ file name as the return's own
                    ' folder would.
                    VyslednaCielovaCesta = lDanURad.CestaNaUlozenieDanPrehl & "\Dmv_" & lOssVykaz.ObdobieDo.Year.ToString() & ".xml"
                Else
                    VyslednaCielovaCesta = "NeexistujeAdresar"
                End If
            End If
        End If
        ' Any exception from the write is caught and dropped, so the method continues and its
        ' caller is not told whether a file exists.
        Try
            ' Passing False overwrites any existing file rather than appending, and Encoding.UTF8
            ' encodes the text.
            My.Computer.FileSystem.WriteAllText(VyslednaCielovaCesta, pVystup.ToString(), False, System.Text.Encoding.UTF8)
        Catch ex As Exception

        End Try
        ' targetXMLName is set whether or not the write succeeded; OtvorXml checks that the file
        ' exists before opening it.
        targetXMLName = VyslednaCielovaCesta
    End Sub


    ''' <summary>
    ''' Writes one vehicle column in the older layout, r01 to r24, each element at four tabs inside
    ''' the stlpec element opened by GenerujOssXml. Element names and order must stay aligned with
    ''' DmvXmlRiadokPrazdny, which fills the padding column with the same tags.
    ''' </summary>
    Private Sub DmvXmlRiadok(ByVal VozDetail As tDmvVykazDetail, ByVal Vystup As IO.StringWriter)
        ' The first-registration date has no unset check, so a default Date is printed formatted
        ' rather than left empty.
        PridajVystupRiadok(Vystup, "r01", VozDetail.Vozidlo.VozidloDatumPrvaEvidencia.ToString("dd.MM.yyyy"), 4)
        PridajVystupRiadok(Vystup, "r02vzniku", If(VozDetail.DatumVznikuDanovejPovinnosti <> Nothing, VozDetail.DatumVznikuDanovejPovinnosti.ToString("dd.MM.yyyy"), ""), 4)
        PridajVystupRiadok(Vystup, "r02zaniku", If(VozDetail.DatumZanikuDanovejPovinnosti <> Nothing, VozDetail.DatumZanikuDanovejPovinnosti.ToString("dd.MM.yyyy"), ""), 4)

        ' Each listed category is written under its own name; any other value falls back to M1.
        Select Case VozDetail.Vozidlo.DmvKategoria
            Case eDmvKategoria.L : PridajVystupRiadok(Vystup, "r03", "L", 4)
            Case eDmvKategoria.L1e : PridajVystupRiadok(Vystup, "r03", "L1e", 4)
            Case eDmvKategoria.L2e : PridajVystupRiadok(Vystup, "r03", "L2e", 4)
            Case eDmvKategoria.L3e : PridajVystupRiadok(Vystup, "r03", "L3e", 4)
            Case eDmvKategoria.L4e : PridajVystupRiadok(Vystup, "r03", "L4e", 4)
            Case eDmvKategoria.L5e : PridajVystupRiadok(Vystup, "r03", "L5e", 4)
            Case eDmvKategoria.L6e : PridajVystupRiadok(Vystup, "r03", "L6e", 4)
            Case eDmvKategoria.L7e : PridajVystupRiadok(Vystup, "r03", "L7e", 4)
            Case eDmvKategoria.M1 : PridajVystupRiadok(Vystup, "r03", "M1", 4)
            Case eDmvKategoria.M2 : PridajVystupRiadok(Vystup, "r03", "M2", 4)
            Case eDmvKategoria.M3 : PridajVystupRiadok(Vystup, "r03", "M3", 4)
            Case eDmvKategoria.N1 : PridajVystupRiadok(Vystup, "r03", "N1", 4)
            Case eDmvKategoria.N2 : PridajVystupRiadok(Vystup, "r03", "N2", 4)
            Case eDmvKategoria.N3 : PridajVystupRiadok(Vystup, "r03", "N3", 4)
            Case eDmvKategoria.O1 : PridajVystupRiadok(Vystup, "r03", "O1", 4)
            Case eDmvKategoria.O2 : PridajVystupRiadok(Vystup, "r03", "O2", 4)
            Case eDmvKategoria.O3 : PridajVystupRiadok(Vystup, "r03", "O3", 4)
            Case eDmvKategoria.O4 : PridajVystupRiadok(Vystup, "r03", "O4", 4)
            Case Else : PridajVystupRiadok(Vystup, "r03", "M1", 4)
        End Select

        ' r04tahac and r04naves are independent flags, so both can be "1" at once.
        PridajVystupRiadok(Vystup, "r04tahac", If(VozDetail.Vozidlo.VozidloTahac, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r04naves", If(VozDetail.Vozidlo.VozidloNaves, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r05", VozDetail.Vozidlo.VozidloSpz, 4)

        ' Engine rows depend on drive and category. Electric vehicles get only r07 power.
        ' Otherwise, M1 and the L family get r06 volume with one decimal, and every other category
        ' gets r07 power, r08 weight and r09 axle count. Rows a branch does not use are still
        ' written empty, so the column always carries r06 to r09.
        If VozDetail.Vozidlo.VozidloElektrickyPohon Then
            PridajVystupRiadok(Vystup, "r06", "", 4)
            ' Zero engine power is written as an empty element.
            PridajVystupRiadok(Vystup, "r07", If(VozDetail.Vozidlo.VozidloVykonMotora <> 0, VozDetail.Vozidlo.VozidloVykonMotora.ToString("0.00").ChrTran(",", "."), ""), 4)
            PridajVystupRiadok(Vystup, "r08", "", 4)
            PridajVystupRiadok(Vystup, "r09", "", 4)
        Else
            If VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.M1 Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L1e Or
                VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L2e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L3e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L4e Or
                VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L5e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L6e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L7e Then
                PridajVystupRiadok(Vystup, "r06", VozDetail.Vozidlo.VozidloObjemMotora.ToString("0.0").ChrTran(",", "."), 4)
                PridajVystupRiadok(Vystup, "r07", "", 4)
                PridajVystupRiadok(Vystup, "r08", "", 4)
                PridajVystupRiadok(Vystup, "r09", "", 4)
            Else
                PridajVystupRiadok(Vystup, "r06", "", 4)
                PridajVystupRiadok(Vystup, "r07", If(VozDetail.Vozidlo.VozidloVykonMotora <> 0, VozDetail.Vozidlo.VozidloVykonMotora.ToString("0.00").ChrTran(",", "."), ""), 4)
                ' Weight is formatted with two decimals and any comma replaced by a point; for
                ' example, 3500 under a comma culture becomes "3500,00" and then "3500.00".
                PridajVystupRiadok(Vystup, "r08", VozDetail.Vozidlo.VozidloHmotnost.ToString("0.00").Replace(",", "."), 4)
                PridajVystupRiadok(Vystup, "r09", VozDetail.Vozidlo.VozidloPocetNaprav.ToString("0"), 4)
            End If
        End If

        ' Letters a to e map DmvDanovnikPar3; an unlisted value is written as a.
        Select Case VozDetail.Vozidlo.DmvDanovnikPar3
            Case eDmvParagraf3dan.A : PridajVystupRiadok(Vystup, "r10pism", "a", 4)
            Case eDmvParagraf3dan.B : PridajVystupRiadok(Vystup, "r10pism", "b", 4)
            Case eDmvParagraf3dan.C : PridajVystupRiadok(Vystup, "r10pism", "c", 4)
            Case eDmvParagraf3dan.D : PridajVystupRiadok(Vystup, "r10pism", "d", 4)
            Case eDmvParagraf3dan.E : PridajVystupRiadok(Vystup, "r10pism", "e", 4)
            Case Else : PridajVystupRiadok(Vystup, "r10pism", "a", 4)
        End Select

        ' Žiadny and any unlisted value both give an empty r11pism; only B, C and D produce a
        ' letter.
        Select Case VozDetail.Vozidlo.DmvOslobodeniePar4
            Case eDmvParagraf4oslob.Žiadny : PridajVystupRiadok(Vystup, "r11pism", "", 4) 'nie je oslobodeny
            Case eDmvParagraf4oslob.B : PridajVystupRiadok(Vystup, "r11pism", "b", 4)
            Case eDmvParagraf4oslob.C : PridajVystupRiadok(Vystup, "r11pism", "c", 4)
            Case eDmvParagraf4oslob.D : PridajVystupRiadok(Vystup, "r11pism", "d", 4)
            Case Else : PridajVystupRiadok(Vystup, "r11pism", "", 4)
        End Select
        PridajVystupRiadok(Vystup, "r11oslobodene", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "1", "0"), 4)

        ' A missing RocnaSadzbaDane gives an empty r12; otherwise the base rate is written as a
        ' whole number using "0" formatting.
        If VozDetail.RocnaSadzbaDane IsNot Nothing Then PridajVystupRiadok(Vystup, "r12", VozDetail.RocnaSadzbaDane.SadzbaZakladna.ToString("0"), 4) Else PridajVystupRiadok(Vystup, "r12", "", 4)
        ' Each r13 flag is "1" only when the corresponding PercentoPreKategoriu value equals that
        ' member. Names with 1_ read PercentoPreKategoriu1, and names with 2_ read
        ' PercentoPreKategoriu2.
        PridajVystupRiadok(Vystup, "r13znizenieSadzba1_25", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieSadzba1_20", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieSadzba1_15", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15, "1", "0"), 4) 'asi predcasne
        PridajVystupRiadok(Vystup, "r13znizenieSadzba2_25", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieSadzba2_20", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieSadzba2_15", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15, "1", "0"), 4) 'asi predcasne
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_50", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_40", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_30", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_20", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_10", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_50", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_40", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_30", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_20", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_10", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10, "1", "0"), 4)
        ' The O-category 60 flag reads only PercentoPreKategoriu1.
        PridajVystupRiadok(Vystup, "r13znizenieOsadzba_60", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.O4_zníženie60, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13zvysenieSadzba1_10", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13zvysenieSadzba1_20", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13zvysenieSadzba2_10", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r13zvysenieSadzba2_20", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20, "1", "0"), 4)
        ' The s1 and s2 amount rows (r14, r16, r18 and r20) take the ...1 and ...2 properties of
        ' the detail. They are written even when zero, as 0.00.
        PridajVystupRiadok(Vystup, "r14s1", VozDetail.RocnaSadzaUpravenaPercentom1.ToString("0.00").ChrTran(",", "."), 4)
        PridajVystupRiadok(Vystup, "r14s2", VozDetail.RocnaSadzaUpravenaPercentom2.ToString("0.00").ChrTran(",", "."), 4)

        PridajVystupRiadok(Vystup, "r15hybrid", If(VozDetail.Vozidlo.VozidloHybridnyPohon, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r15plyn", If(VozDetail.Vozidlo.VozidloPlynovyPohon, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r15vodik", If(VozDetail.Vozidlo.VozidloVodikovyPohon, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r16s1", VozDetail.RocnaSadzaUpravenaPohon1.ToString("0.00").ChrTran(",", "."), 4)
        PridajVystupRiadok(Vystup, "r16s2", VozDetail.RocnaSadzaUpravenaPohon2.ToString("0.00").ChrTran(",", "."), 4)
        PridajVystupRiadok(Vystup, "r17", If(VozDetail.Vozidlo.DmvKombinovanaDoprava, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r18s1", VozDetail.RocnaSadzaKombinovanaDoprava1.ToString("0.00").ChrTran(",", "."), 4)
        PridajVystupRiadok(Vystup, "r18s2", VozDetail.RocnaSadzaKombinovanaDoprava2.ToString("0.00").ChrTran(",", "."), 4)
        ' Month counts are always written; day counts are empty when zero.
        PridajVystupRiadok(Vystup, "r19aPocMesS1", VozDetail.PouzitieVozidlaMesiace1.ToString("0"), 4)
        PridajVystupRiadok(Vystup, "r19aPocMesS2", VozDetail.PouzitieVozidlaMesiace2.ToString("0"), 4)
        PridajVystupRiadok(Vystup, "r19bPocDniS1", If(VozDetail.PouzitieVozidlaDni1 <> Nothing, VozDetail.PouzitieVozidlaDni1.ToString("0"), ""), 4)
        PridajVystupRiadok(Vystup, "r19bPocDniS2", If(VozDetail.PouzitieVozidlaDni2 <> Nothing, VozDetail.PouzitieVozidlaDni2.ToString("0"), ""), 4)
        PridajVystupRiadok(Vystup, "r20s1", VozDetail.PomernaCastDane1.ToString("0.00").ChrTran(",", "."), 4)
        PridajVystupRiadok(Vystup, "r20s2", VozDetail.PomernaCastDane2.ToString("0.00").ChrTran(",", "."), 4)
        ' r21 writes VyslednaDanZaVozidlo unconditionally; r22 to r24 carry the
        ' supplementary-return amounts, each empty when zero.
        PridajVystupRiadok(Vystup, "r21", VozDetail.VyslednaDanZaVozidlo.ToString("0.00").ChrTran(",", "."), 4)
        PridajVystupRiadok(Vystup, "r22", If(VozDetail.DodatocneDPdanPredosla <> 0, VozDetail.DodatocneDPdanPredosla.ToString("0.00").ChrTran(",", "."), ""), 4)
        PridajVystupRiadok(Vystup, "r23", If(VozDetail.DodatocneDPdanDodatocna <> 0, VozDetail.DodatocneDPdanDodatocna.ToString("0.00").ChrTran(",", "."), ""), 4)
        PridajVystupRiadok(Vystup, "r24", If(VozDetail.DodatocneDPdanNaUhradu <> 0, VozDetail.DodatocneDPdanNaUhradu.ToString("0.00").ChrTran(",", "."), ""), 4)
    End Sub

    ''' <summary>
    ''' Writes one vehicle column in the 2025 layout, r01 to r25. Its tag names differ from
    ''' DmvXmlRiadok (for example r03Kategoria, r06-EVC and r13sadzba), and names and order must
    ''' stay aligned with DmvXmlRiadokPrazdny2025.
    ''' </summary>
    Private Sub DmvXmlRiadok2025(ByVal VozDetail As tDmvVykazDetail, ByVal Vystup As IO.StringWriter)
        PridajVystupRiadok(Vystup, "r01", VozDetail.Vozidlo.VozidloDatumPrvaEvidencia.ToString("dd.MM.yyyy"), 4)
        PridajVystupRiadok(Vystup, "r02vzniku", If(VozDetail.DatumVznikuDanovejPovinnosti <> Nothing, VozDetail.DatumVznikuDanovejPovinnosti.ToString("dd.MM.yyyy"), ""), 4)
        PridajVystupRiadok(Vystup, "r02zaniku", If(VozDetail.DatumZanikuDanovejPovinnosti <> Nothing, VozDetail.DatumZanikuDanovejPovinnosti.ToString("dd.MM.yyyy"), ""), 4)

        Select Case VozDetail.Vozidlo.DmvKategoria
            Case eDmvKategoria.L : PridajVystupRiadok(Vystup, "r03Kategoria", "L", 4)
            Case eDmvKategoria.L1e : PridajVystupRiadok(Vystup, "r03Kategoria", "L1e", 4)
            Case eDmvKategoria.L2e : PridajVystupRiadok(Vystup, "r03Kategoria", "L2e", 4)
            Case eDmvKategoria.L3e : PridajVystupRiadok(Vystup, "r03Kategoria", "L3e", 4)
            Case eDmvKategoria.L4e : PridajVystupRiadok(Vystup, "r03Kategoria", "L4e", 4)
            Case eDmvKategoria.L5e : PridajVystupRiadok(Vystup, "r03Kategoria", "L5e", 4)
            Case eDmvKategoria.L6e : PridajVystupRiadok(Vystup, "r03Kategoria", "L6e", 4)
            Case eDmvKategoria.L7e : PridajVystupRiadok(Vystup, "r03Kategoria", "L7e", 4)
            Case eDmvKategoria.M1 : PridajVystupRiadok(Vystup, "r03Kategoria", "M1", 4)
            Case eDmvKategoria.M2 : PridajVystupRiadok(Vystup, "r03Kategoria", "M2", 4)
            Case eDmvKategoria.M3 : PridajVystupRiadok(Vystup, "r03Kategoria", "M3", 4)
            Case eDmvKategoria.N1 : PridajVystupRiadok(Vystup, "r03Kategoria", "N1", 4)
            Case eDmvKategoria.N2 : PridajVystupRiadok(Vystup, "r03Kategoria", "N2", 4)
            Case eDmvKategoria.N3 : PridajVystupRiadok(Vystup, "r03Kategoria", "N3", 4)
            Case eDmvKategoria.O1 : PridajVystupRiadok(Vystup, "r03Kategoria", "O1", 4)
            Case eDmvKategoria.O2 : PridajVystupRiadok(Vystup, "r03Kategoria", "O2", 4)
            Case eDmvKategoria.O3 : PridajVystupRiadok(Vystup, "r03Kategoria", "O3", 4)
            Case eDmvKategoria.O4 : PridajVystupRiadok(Vystup, "r03Kategoria", "O4", 4)
            ' Unlisted categories again fall back to M1.
            Case Else : PridajVystupRiadok(Vystup, "r03Kategoria", "M1", 4)
        End Select

        ' Body-code and suspension flags are filled only for N3 and M3; for every other category
        ' the four elements are written empty rather than "0".
        If VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.N3 Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.M3 Then
            ' BA or BB sets the first body flag and BC or BD the second; any other body type
            ' leaves both "0".
            PridajVystupRiadok(Vystup, "r04KodDruhuBA-BB", If(VozDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BA Or VozDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BB, "1", "0"), 4)
            PridajVystupRiadok(Vystup, "r04KodDruhuBC-BD", If(VozDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BC Or VozDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BD, "1", "0"), 4)
            PridajVystupRiadok(Vystup, "r05VzduchovePruzenie", If(VozDetail.Vozidlo.TypHnacichNaprav = eDmvTypHnacichNaprav.VzduchovéPruženie, "1", "0"), 4)
            PridajVystupRiadok(Vystup, "r05IneSystemy", If(VozDetail.Vozidlo.TypHnacichNaprav = eDmvTypHnacichNaprav.InýSystémPruženia, "1", "0"), 4)
        Else
            PridajVystupRiadok(Vystup, "r04KodDruhuBA-BB", "", 4)
            PridajVystupRiadok(Vystup, "r04KodDruhuBC-BD", "", 4)
            PridajVystupRiadok(Vystup, "r05VzduchovePruzenie", "", 4)
            PridajVystupRiadok(Vystup, "r05IneSystemy", "", 4)

        End If

        PridajVystupRiadok(Vystup, "r06-EVC", VozDetail.Vozidlo.VozidloSpz, 4)

        ' The branches are tested in order, so an electric vehicle takes this first branch
        ' whatever its category. For example, an electric O2 gets r08 power, not the all-empty
        ' trailer branch.
        If VozDetail.Vozidlo.VozidloElektrickyPohon Then
            PridajVystupRiadok(Vystup, "r07-ObjemValcov", "", 4)
            PridajVystupRiadok(Vystup, "r08-VykonMotora", If(VozDetail.Vozidlo.VozidloVykonMotora <> 0, VozDetail.Vozidlo.VozidloVykonMotora.ToString("0.00").ChrTran(",", "."), ""), 4)
            PridajVystupRiadok(Vystup, "r09Hmotnost", "", 4)
            PridajVystupRiadok(Vystup, "r10PocetNaprav", "", 4)
        ElseIf VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.M1 Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L1e Or
                VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L2e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L3e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L4e Or
                VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L5e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L6e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L7e Then
            PridajVystupRiadok(Vystup, "r07-ObjemValcov", VozDetail.Vozidlo.VozidloObjemMotora.ToString("0.0").ChrTran(",", "."), 4)
            PridajVystupRiadok(Vystup, "r08-VykonMotora", "", 4)
            PridajVystupRiadok(Vystup, "r09Hmotnost", "", 4)
            PridajVystupRiadok(Vystup, "r10PocetNaprav", "", 4)
        ElseIf VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.O1 Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.O2 Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.O3 Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.O4 Then
            PridajVystupRiadok(Vystup, "r07-ObjemValcov", "", 4)
            PridajVystupRiadok(Vystup, "r08-VykonMotora", "", 4)
            PridajVystupRiadok(Vystup, "r09Hmotnost", "", 4)
            PridajVystupRiadok(Vystup, "r10PocetNaprav", "", 4)
        ElseIf VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.N3 And (VozDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BC Or VozDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BD) Then
            PridajVystupRiadok(Vystup, "r07-ObjemValcov", "", 4)
            PridajVystupRiadok(Vystup, "r08-VykonMotora", "", 4)
            PridajVystupRiadok(Vystup, "r09Hmotnost", If(VozDetail.Vozidlo.VozidloHmotnostSupravy = 0, "", VozDetail.Vozidlo.VozidloHmotnostSupravy.ToString("0.00").Replace(",", ".")), 4)
            PridajVystupRiadok(Vystup, "r10PocetNaprav", VozDetail.Vozidlo.VozidloPocetNaprav.ToString("0"), 4)
        Else
            PridajVystupRiadok(Vystup, "r07-ObjemValcov", "", 4)
            PridajVystupRiadok(Vystup, "r08-VykonMotora", "", 4)
            PridajVystupRiadok(Vystup, "r09Hmotnost", VozDetail.Vozidlo.VozidloHmotnost.ToString("0.00").Replace(",", "."), 4)
            PridajVystupRiadok(Vystup, "r10PocetNaprav", VozDetail.Vozidlo.VozidloPocetNaprav.ToString("0"), 4)
        End If

        ' The DmvDanovnikPar3 letter now goes to r11pism and the exemption letter to r12pism, one
        ' row later than in the older layout.
        Select Case VozDetail.Vozidlo.DmvDanovnikPar3
            Case eDmvParagraf3dan.A : PridajVystupRiadok(Vystup, "r11pism", "a", 4)
            Case eDmvParagraf3dan.B : PridajVystupRiadok(Vystup, "r11pism", "b", 4)
            Case eDmvParagraf3dan.C : PridajVystupRiadok(Vystup, "r11pism", "c", 4)
            Case eDmvParagraf3dan.D : PridajVystupRiadok(Vystup, "r11pism", "d", 4)
            Case eDmvParagraf3dan.E : PridajVystupRiadok(Vystup, "r11pism", "e", 4)
            Case Else : PridajVystupRiadok(Vystup, "r11pism", "a", 4)
        End Select

        Select Case VozDetail.Vozidlo.DmvOslobodeniePar4
            Case eDmvParagraf4oslob.Žiadny : PridajVystupRiadok(Vystup, "r12pism", "", 4) 'nie je oslobodeny
            Case eDmvParagraf4oslob.B : PridajVystupRiadok(Vystup, "r12pism", "b", 4)
            Case eDmvParagraf4oslob.C : PridajVystupRiadok(Vystup, "r12pism", "c", 4)
            Case eDmvParagraf4oslob.D : PridajVystupRiadok(Vystup, "r12pism", "d", 4)
            Case Else : PridajVystupRiadok(Vystup, "r12pism", "", 4)
        End Select

        PridajVystupRiadok(Vystup, "r12oslobodene", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "1", "0"), 4)

        ' r13sadzba is empty when RocnaSadzbaDane is missing or the vehicle is exempt for the
        ' whole year; otherwise the base rate is written as a whole number.
        If VozDetail.RocnaSadzbaDane IsNot Nothing Then PridajVystupRiadok(Vystup, "r13sadzba", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.RocnaSadzbaDane.SadzbaZakladna.ToString("0")), 4) Else PridajVystupRiadok(Vystup, "r13sadzba", "", 4)

        ' The 2025 rate-change flags are increases only: SenkePlus50, SenkePlus40, SenkePlus30,
        ' L_M_zvýšenie20 and L_M_zvýšenie10. The _1 names read PercentoPreKategoriu1, and the _2
        ' names read PercentoPreKategoriu2.
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_50", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.SenkePlus50, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_40", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.SenkePlus40, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_30", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.SenkePlus30, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_20", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_10", If(VozDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_50", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.SenkePlus50, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_40", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.SenkePlus40, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_30", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.SenkePlus30, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_20", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_10", If(VozDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10, "1", "0"), 4)
        ' Rows wrapped in If(DmvOslobodeneCelyRok, "", …) are written empty for a vehicle exempt
        ' for the whole year, whatever amount is stored.
        PridajVystupRiadok(Vystup, "r15rocnaSadzba_1", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.RocnaSadzaUpravenaPercentom1.ToString("0.00").ChrTran(",", ".")), 4)
        PridajVystupRiadok(Vystup, "r15rocnaSadzba_2", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.RocnaSadzaUpravenaPercentom2.ToString("0.00").ChrTran(",", ".")), 4)

        ' Fuel-type flags come from the vehicle only for M1, N1 and the L family; every other
        ' category writes "0" for all three.
        If VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.M1 Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.N1 Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L Or
            VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L1e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L2e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L3e Or
            VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L4e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L5e Or VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L6e Or
            VozDetail.Vozidlo.DmvKategoria = eDmvKategoria.L7e Then
            PridajVystupRiadok(Vystup, "r16hybrid", If(VozDetail.Vozidlo.VozidloHybridnyPohon, "1", "0"), 4)
            PridajVystupRiadok(Vystup, "r16plyn", If(VozDetail.Vozidlo.VozidloPlynovyPohon, "1", "0"), 4)
            PridajVystupRiadok(Vystup, "r16vodik", If(VozDetail.Vozidlo.VozidloVodikovyPohon, "1", "0"), 4)
        Else
            PridajVystupRiadok(Vystup, "r16hybrid", "0", 4)
            PridajVystupRiadok(Vystup, "r16plyn", "0", 4)
            PridajVystupRiadok(Vystup, "r16vodik", "0", 4)
        End If

        PridajVystupRiadok(Vystup, "r17sadzba1", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.RocnaSadzaUpravenaPohon1.ToString("0.00").ChrTran(",", ".")), 4)
        PridajVystupRiadok(Vystup, "r17sadzba2", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.RocnaSadzaUpravenaPohon2.ToString("0.00").ChrTran(",", ".")), 4)
        PridajVystupRiadok(Vystup, "r18KombiDoprava", If(VozDetail.Vozidlo.DmvKombinovanaDoprava, "1", "0"), 4)
        PridajVystupRiadok(Vystup, "r19sadzba1", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.RocnaSadzaKombinovanaDoprava1.ToString("0.00").ChrTran(",", ".")), 4)
        PridajVystupRiadok(Vystup, "r19sadzba2", VozDetail.RocnaSadzaKombinovanaDoprava2.ToString("0.00").ChrTran(",", "."), 4)
        PridajVystupRiadok(Vystup, "r20aPocMesS1", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.PouzitieVozidlaMesiace1.ToString("0")), 4)
        PridajVystupRiadok(Vystup, "r20aPocMesS2", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.PouzitieVozidlaMesiace2.ToString("0")), 4)
        ' Day counts are empty both for a whole-year exemption and when the stored count is zero.
        PridajVystupRiadok(Vystup, "r20bPocDniS1", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", If(VozDetail.PouzitieVozidlaDni1 <> Nothing, VozDetail.PouzitieVozidlaDni1.ToString("0"), "")), 4)
        PridajVystupRiadok(Vystup, "r20bPocDniS2", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", If(VozDetail.PouzitieVozidlaDni2 <> Nothing, VozDetail.PouzitieVozidlaDni2.ToString("0"), "")), 4)
        PridajVystupRiadok(Vystup, "r21dan1", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.PomernaCastDane1.ToString("0.00").ChrTran(",", ".")), 4)
        PridajVystupRiadok(Vystup, "r21dan2", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.PomernaCastDane2.ToString("0.00").ChrTran(",", ".")), 4)
        PridajVystupRiadok(Vystup, "r22", If(VozDetail.Vozidlo.DmvOslobodeneCelyRok, "", VozDetail.VyslednaDanZaVozidlo.ToString("0.00").ChrTran(",", ".")), 4)
        ' r23 to r25 carry the supplementary-return amounts and are empty when zero, independent
        ' of the exemption flag.
        PridajVystupRiadok(Vystup, "r23", If(VozDetail.DodatocneDPdanPredosla <> 0, VozDetail.DodatocneDPdanPredosla.ToString("0.00").ChrTran(",", "."), ""), 4)
        PridajVystupRiadok(Vystup, "r24", If(VozDetail.DodatocneDPdanDodatocna <> 0, VozDetail.DodatocneDPdanDodatocna.ToString("0.00").ChrTran(",", "."), ""), 4)
        PridajVystupRiadok(Vystup, "r25", If(VozDetail.DodatocneDPdanNaUhradu <> 0, VozDetail.DodatocneDPdanNaUhradu.ToString("0.00").ChrTran(",", "."), ""), 4)


    End Sub

    ''' <summary>
    ''' Writes an empty older-layout column to pad the last strana3: text rows are empty, flag rows
    ''' are "0", and tags follow the same order as DmvXmlRiadok.
    ''' </summary>
    Private Sub DmvXmlRiadokPrazdny(ByVal Vystup As IO.StringWriter)
        PridajVystupRiadok(Vystup, "r01", "", 4)
        PridajVystupRiadok(Vystup, "r02vzniku", "", 4)
        PridajVystupRiadok(Vystup, "r02zaniku", "", 4)
        PridajVystupRiadok(Vystup, "r03", "", 4)
        PridajVystupRiadok(Vystup, "r04tahac", "0", 4)
        PridajVystupRiadok(Vystup, "r04naves", "0", 4)
        PridajVystupRiadok(Vystup, "r05", "", 4) 'asi predcasne
        PridajVystupRiadok(Vystup, "r06", "", 4)
        PridajVystupRiadok(Vystup, "r07", "", 4)
        PridajVystupRiadok(Vystup, "r08", "", 4)
        PridajVystupRiadok(Vystup, "r09", "", 4)
        PridajVystupRiadok(Vystup, "r10pism", "", 4)
        PridajVystupRiadok(Vystup, "r11pism", "", 4)
        PridajVystupRiadok(Vystup, "r11oslobodene", "0", 4)
        PridajVystupRiadok(Vystup, "r12", "", 4) 'asi predcasne
        PridajVystupRiadok(Vystup, "r13znizenieSadzba1_25", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieSadzba1_20", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieSadzba1_15", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieSadzba2_25", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieSadzba2_20", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieSadzba2_15", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_50", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_40", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_30", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_20", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba1_10", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_50", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_40", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_30", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_20", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieMsadzba2_10", "0", 4)
        PridajVystupRiadok(Vystup, "r13znizenieOsadzba_60", "0", 4)
        PridajVystupRiadok(Vystup, "r13zvysenieSadzba1_10", "0", 4)
        PridajVystupRiadok(Vystup, "r13zvysenieSadzba1_20", "0", 4)
        PridajVystupRiadok(Vystup, "r13zvysenieSadzba2_10", "0", 4)
        PridajVystupRiadok(Vystup, "r13zvysenieSadzba2_20", "0", 4)
        PridajVystupRiadok(Vystup, "r14s1", "", 4)
        PridajVystupRiadok(Vystup, "r14s2", "", 4)
        PridajVystupRiadok(Vystup, "r15hybrid", "0", 4)
        PridajVystupRiadok(Vystup, "r15plyn", "0", 4)
        PridajVystupRiadok(Vystup, "r15vodik", "0", 4)
        PridajVystupRiadok(Vystup, "r16s1", "", 4)
        PridajVystupRiadok(Vystup, "r16s2", "", 4)
        PridajVystupRiadok(Vystup, "r17", "0", 4)
        PridajVystupRiadok(Vystup, "r18s1", "", 4)
        PridajVystupRiadok(Vystup, "r18s2", "", 4)
        PridajVystupRiadok(Vystup, "r19aPocMesS1", "", 4)
        PridajVystupRiadok(Vystup, "r19aPocMesS2", "", 4)
        PridajVystupRiadok(Vystup, "r19bPocDniS1", "", 4)
        PridajVystupRiadok(Vystup, "r19bPocDniS2", "", 4)
        PridajVystupRiadok(Vystup, "r20s1", "", 4)
        PridajVystupRiadok(Vystup, "r20s2", "", 4)
        PridajVystupRiadok(Vystup, "r21", "", 4)
        PridajVystupRiadok(Vystup, "r22", "", 4)
        PridajVystupRiadok(Vystup, "r23", "", 4)
        PridajVystupRiadok(Vystup, "r24", "", 4)
    End Sub

    ''' <summary>
    ''' The 2025 counterpart used to pad the last strana3, writing the same tags in the same order
    ''' as DmvXmlRiadok2025.
    ''' </summary>
    Private Sub DmvXmlRiadokPrazdny2025(ByVal Vystup As IO.StringWriter)
        PridajVystupRiadok(Vystup, "r01", "", 4)
        PridajVystupRiadok(Vystup, "r02vzniku", "", 4)
        PridajVystupRiadok(Vystup, "r02zaniku", "", 4)

        PridajVystupRiadok(Vystup, "r03Kategoria", "", 4)
        PridajVystupRiadok(Vystup, "r04KodDruhuBA-BB", "0", 4)
        PridajVystupRiadok(Vystup, "r04KodDruhuBC-BD", "0", 4)
        PridajVystupRiadok(Vystup, "r05VzduchovePruzenie", "", 4)
        PridajVystupRiadok(Vystup, "r05IneSystemy", "", 4)
        PridajVystupRiadok(Vystup, "r06-EVC", "", 4)

        PridajVystupRiadok(Vystup, "r07-ObjemValcov", "", 4)
        PridajVystupRiadok(Vystup, "r08-VykonMotora", "", 4)
        PridajVystupRiadok(Vystup, "r09Hmotnost", "", 4)
        PridajVystupRiadok(Vystup, "r10PocetNaprav", "", 4)
        PridajVystupRiadok(Vystup, "r11pism", "", 4)
        PridajVystupRiadok(Vystup, "r12pism", "0", 4)
        PridajVystupRiadok(Vystup, "r12oslobodene", "", 4)
        PridajVystupRiadok(Vystup, "r13sadzba", "", 4) 'asi predcasne
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_50", "0", 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_40", "0", 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_30", "0", 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_20", "0", 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby1_10", "0", 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_50", "0", 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_40", "0", 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_30", "0", 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_20", "0", 4)
        PridajVystupRiadok(Vystup, "r14zvysenieSadzby2_10", "0", 4)
        PridajVystupRiadok(Vystup, "r15rocnaSadzba_1", "", 4)
        PridajVystupRiadok(Vystup, "r15rocnaSadzba_2", "", 4)
        PridajVystupRiadok(Vystup, "r16hybrid", "0", 4)
        PridajVystupRiadok(Vystup, "r16plyn", "0", 4)
        PridajVystupRiadok(Vystup, "r16vodik", "0", 4)
        PridajVystupRiadok(Vystup, "r17sadzba1", "", 4)
        PridajVystupRiadok(Vystup, "r17sadzba2", "", 4)
        PridajVystupRiadok(Vystup, "r18KombiDoprava", "0", 4)
        PridajVystupRiadok(Vystup, "r19sadzba1", "", 4)
        PridajVystupRiadok(Vystup, "r19sadzba2", "", 4)
        PridajVystupRiadok(Vystup, "r20aPocMesS1", "", 4)
        PridajVystupRiadok(Vystup, "r20aPocMesS2", "", 4)
        PridajVystupRiadok(Vystup, "r20bPocDniS1", "", 4)
        PridajVystupRiadok(Vystup, "r20bPocDniS2", "", 4)
        PridajVystupRiadok(Vystup, "r21dan1", "", 4)
        PridajVystupRiadok(Vystup, "r21dan2", "", 4)
        PridajVystupRiadok(Vystup, "r22", "", 4)
        PridajVystupRiadok(Vystup, "r23", "", 4)
        PridajVystupRiadok(Vystup, "r24", "", 4)
        PridajVystupRiadok(Vystup, "r25", "", 4)
    End Sub


    ''' <summary>
    ''' Opens the file written by the last GenerujOssXml run, using the stored targetXMLName.
    ''' </summary>
    Public Sub OtvorXml()
        Me.OtvorXml(Me.targetXMLName)
    End Sub

    ''' <summary>
    ''' Otvorí vytvorený XML súbor v predvolenej aplikácii
    ''' </summary>
    Private Sub OtvorXml(ByVal lTargetXMLPathName As String)
        ' Nothing happens when the file does not exist, for example after a failed write.
        ' Otherwise the user is shown the path, and the shell opens the file with the application
        ' associated with .xml, which UseShellExecute = True makes possible.
        If My.Computer.FileSystem.FileExists(lTargetXMLPathName) Then
            Fw.Win.Info.Oznam("Bol vytvorený XML súbor " & lTargetXMLPathName & "'")

            Dim prc As New Process()
            prc.StartInfo.UseShellExecute = True
            prc.StartInfo.FileName = lTargetXMLPathName
            prc.Start()
        End If
    End Sub
    ''' <summary>
    ''' Asks the user through Fw.Win.Info.Yn and, on a yes, opens the folder holding
    ''' VyslednaCielovaCesta in the shell. VyslednaCielovaCesta must already be set by
    ''' GenerujOssXml, since the FileInfo constructor rejects Nothing. For the relative name
    ''' NeexistujeAdresar, DirectoryName resolves to the current directory.
    ''' </summary>
    Public Sub FinalXml()
        If Fw.Win.Info.Yn("Súbor bol uložený ako " + VyslednaCielovaCesta, "Otvoriť umiestnenie súboru?") Then
            Dim File As New IO.FileInfo(VyslednaCielovaCesta)
            Dim prc As New Process()
            prc.StartInfo.UseShellExecute = True
            prc.StartInfo.FileName = File.DirectoryName
            prc.Start()
        End If
    End Sub

    ''' <summary>
    ''' Writes one element line: pPocetTAB tabs from StrDup, then &lt;tag&gt;value&lt;/tag&gt;.
    ''' Instead of entity escaping, the value is rewritten: &amp; becomes " and ", apostrophes are
    ''' removed, &gt; and &lt; become " gt " and " lt ", and # becomes " xxx ". For example,
    ''' "R&amp;D" is written as "R and D", and "it's" as "its". pTag is written as given.
    ''' </summary>
    Private Sub PridajVystupRiadok(ByRef pVystup As IO.StringWriter, pTag As String, pHodnota As String, Optional pPocetTAB As Integer = 3)
        pHodnota.IfEmpty(String.Empty)
        pHodnota = pHodnota.Replace("&", " and ").Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ")
        pVystup.WriteLine(String.Format("{0}<{1}>{2}</{3}>", StrDup(pPocetTAB, vbTab), pTag, pHodnota, pTag))
    End Sub

    ''' <summary>
    ''' Ignores lAke and only runs OssVykazXmlRiadky.
    ''' </summary>
    Friend Sub HlavickaOssXml2014(lAke As Integer)
        OssVykazXmlRiadky()
    End Sub


    Protected Friend Sub OssVykazXmlRiadky()
        Dim rIdx As Integer = 1
        Dim lvsDphEuDod As Integer = 0
        Dim lProgressEu As Integer = 0
        Dim lPoznamka As String
        For Each Itm As OssSumar In suhrn2
            If Itm.HodnotaOSd = 0 Then
            Else
                lPoznamka = Itm.Hodnota.ToString()
                rIdx += 1
                lProgressEu += 1
            End If
        Next
    End Sub

    Private Function GetVsetkyDphPolozky(itemRiadok As tOssVykaz) As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tDph)
        Dim resultPolozkyDph As New ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tDph)(Me.uow, False)

        For Each idoklad As tOssVykazRiadok In itemRiadok.Riadky
        Next

        Return resultPolozkyDph
    End Function
    ''' <summary>
    ''' Holds one entry's values as public fields set directly; OssVykazXmlRiadky reads Hodnota and
    ''' HodnotaOSd from each entry of suhrn2.
    ''' </summary>
    Private Class OssSumar
        Public IdCislo As String, KodStatu As String, Kod As String, PercentoDPH As Decimal, TypDPH As String, Hodnota As Decimal, HodnotaEUz As Decimal, HodnotaEUd As Decimal, HodnotaCMz As Decimal, HodnotaCMd As Decimal, HodnotaOSz As Decimal, HodnotaOSd As Decimal
    End Class
End Class
End Namespace
