' Writes each selected invoice document to its own XML file in the layout this export produces,
' inside the directory given to the constructor. SpustitTXT rejects a missing collection and
' passes the rest to TalterixXmlBezHelpera. That method builds one document's text in a
' StringWriter in a fixed order: file header, sender, document header with partner and delivery
' addressee, then the items. It then saves the text through StrToFileUTF8. Every value element
' goes through PridajVystupRiadok, which replaces markup characters and diacritics before writing,
' so values need no further XML escaping. Option Compare Text makes string comparisons in this
' file case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel
Imports TaxisDrvAPI
Imports ObneDor.EcoSun.Win.Fenrevel
Imports System.IO

Namespace EcoSun.Win.Fenrevel

Public Class ExportToXmlTalterix
    Inherits ExportToXML
    Private tempUserDirectory As String
    Private lPohodaFS As tDokladFS
    Private poradoveCislo As Integer
    Private pocetKodov As Integer
    Private Subor As IO.FileInfo


    Private llake As Integer
    Public Property PolozkyBase As XPCollectionSun
    ''' <summary>
    ''' Output folder; each document's file name is combined with it when the file is saved.
    ''' </summary>
    Private DirMRP As String
    Private lTpoh As String
    ''' <summary>
    ''' The application data goes to the base export; the folder and the tpoh code are only stored
    ''' here.
    ''' </summary>
    Sub New(lAplikaciaData As AplikaciaData, lDirMRP As String, tpoh As String)
        MyBase.New(lAplikaciaData)
        DirMRP = lDirMRP
        lTpoh = tpoh
    End Sub

    ''' <summary>
    ''' Returns False after a user message when no collection is passed. An empty collection runs no
    ''' loop pass and returns True.
    ''' </summary>
    Public Function SpustitTXT(oznacene1 As XPCollectionSun) As Boolean
        If oznacene1 Is Nothing Then
            Info.Oznam("Žiadne doklady do XML pre Talterix.")
            Return False
        End If

        Return TalterixXmlBezHelpera(oznacene1)
    End Function

    ''' <summary>
    ''' Every document must convert to tDokladVE and tDokladFenrevelShop, and to tDokladPE when it is
    ''' FenrevelShopCode100. Otherwise a cast below throws InvalidCastException and ends the whole
    ''' export.
    ''' </summary>
    Private Function TalterixXmlBezHelpera(oznacene1 As XPCollectionSun) As Boolean
        Dim lOK As Boolean = True
        Dim lVystupReport As IO.StringWriter

        Dim lLastDoc As Integer = 0

        Dim lNastavenia As NastaveniaEcoSun = CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia
        Dim lOrganizacia As tOrganizacia = Nothing
        lOrganizacia = lNastavenia.Global.VlastnaOrganizacia



        Dim sort = New SortingCollection
        sort.Add(New SortProperty("CisloFA", DB.SortingDirection.Descending))

        For Each tDokladFSSun As tDokladFS In oznacene1

            lLastDoc += 1
            ' FenrevelShopCode100 documents without a variable symbol get no file and do not change the
            ' result.
            If tDokladFSSun.Tpoh = eTpoh.PE AndAlso CType(CObj(tDokladFSSun), tDokladPE).VS = "" Then Continue For
            ' A fresh writer for each document means each file holds exactly one <Dokument>
            ' element.
            lVystupReport = New IO.StringWriter

            lVystupReport.WriteLine("<Dokument>")

            Dim lSubor As Boolean = True
            lVystupReport.WriteLine(" <Subor>")
            lVystupReport.WriteLine("   <Creator>TalteRix</Creator>")
            lVystupReport.WriteLine("   <Verzia>3.00</Verzia>")
            lVystupReport.WriteLine("   <Format>1</Format>")
            lVystupReport.WriteLine("   <DBVerzia>2017.701.07</DBVerzia>")
            ' The file header carries the export date, not the document date.
            Me.PridajVystupRiadok(lVystupReport, "Datum", Date.Now.ToString("dd.MM.yyyy"))
            lVystupReport.WriteLine(" </Subor>")
            Dim lOdosielatel As Boolean = True
            lVystupReport.WriteLine(" <Odosielatel>")
            lVystupReport.WriteLine("  <Firma>")
            ' Sender data comes from the document's own organization reference, not from the
            ' organization read from the settings above.
            Me.PridajVystupRiadok(lVystupReport, "ICO", tDokladFSSun.VlastnaOrganizacia?.ICO)
            Me.PridajVystupRiadok(lVystupReport, "DIC", tDokladFSSun.VlastnaOrganizacia?.ICDPH)
            Me.PridajVystupRiadok(lVystupReport, "Nazov", tDokladFSSun.VlastnaOrganizacia?.Nazov)
            lVystupReport.WriteLine("   <Adresa>")
            Me.PridajVystupRiadok(lVystupReport, "KodMiestaDodania", "---")
            Me.PridajVystupRiadok(lVystupReport, "RIDMiestaDodania", "0")
            Me.PridajVystupRiadok(lVystupReport, "Ulica", tDokladFSSun.VlastnaOrganizacia?.FakturacnaAdresa?.Ulica)
            ' PSC and Mesto are joined with a space; when the address is missing both parts are
            ' Nothing, so the element holds a single space.
            Me.PridajVystupRiadok(lVystupReport, "Mesto", tDokladFSSun.VlastnaOrganizacia?.FakturacnaAdresa?.PSC + " " + tDokladFSSun.VlastnaOrganizacia?.FakturacnaAdresa?.Mesto)
            Me.PridajVystupRiadok(lVystupReport, "Krajna", tDokladFSSun.VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Stat)
            lVystupReport.WriteLine("   </Adresa>")
            lVystupReport.WriteLine("  </Firma>")
            lVystupReport.WriteLine("  <Dodanie>")
            lVystupReport.WriteLine("   <Adresa>")
            Me.PridajVystupRiadok(lVystupReport, "RIDMiestaDodania", "0")
            Me.PridajVystupRiadok(lVystupReport, "Mesto", tDokladFSSun.VlastnaOrganizacia?.FakturacnaAdresa?.PSC + " " + tDokladFSSun.VlastnaOrganizacia?.FakturacnaAdresa?.Mesto)
            Me.PridajVystupRiadok(lVystupReport, "Krajna", tDokladFSSun.VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Stat)
            lVystupReport.WriteLine("   </Adresa>")
            lVystupReport.WriteLine("  </Dodanie>")
            lVystupReport.WriteLine("  <Kontakt>")
            Me.PridajVystupRiadok(lVystupReport, "Meno", tDokladFSSun.VlastnaOrganizacia?.HlavnaOsoba?.Meno)
            Me.PridajVystupRiadok(lVystupReport, "Priezvisko", tDokladFSSun.VlastnaOrganizacia?.HlavnaOsoba?.Priezvisko)
            Me.PridajVystupRiadok(lVystupReport, "Funkcia", tDokladFSSun.VlastnaOrganizacia?.HlavnaOsoba?.Funkcia)
            lVystupReport.WriteLine("  </Kontakt>")
            lVystupReport.WriteLine(" </Odosielatel>")         'odesielatel
            Dim lHlavicka As Boolean = True
            Dim lTyp As String = "Dodaci list a faktura"
            Dim lID As String = "22"
            ' The document type text and ID attribute are the same for every exported document.
            lVystupReport.WriteLine($" <Hlavicka TYPDOKL=""{lTyp}"" ID=""{lID}"">")
            lVystupReport.WriteLine("  <Partner>")
            Me.PridajVystupRiadok(lVystupReport, "ICO", tDokladFSSun.Organizacia?.ICO)
            Me.PridajVystupRiadok(lVystupReport, "DIC", tDokladFSSun.ICDPH)
            Me.PridajVystupRiadok(lVystupReport, "Nazov", tDokladFSSun.OrganizaciaNazov)
            Me.PridajVystupRiadok(lVystupReport, "Banka", tDokladFSSun.BankovyUcet?.BankUstav.Nazov)
            Me.PridajVystupRiadok(lVystupReport, "Ucet", tDokladFSSun.BankovyUcet?.CeleCisloUctu)
            Me.PridajVystupRiadok(lVystupReport, "KodBanky", tDokladFSSun.BankovyUcet?.KodBanky)
            lVystupReport.WriteLine("   <Adresa>")
            Me.PridajVystupRiadok(lVystupReport, "KodMiestaDodania", "---")
            Me.PridajVystupRiadok(lVystupReport, "RIDMiestaDodania", "0")
            Me.PridajVystupRiadok(lVystupReport, "Ulica", tDokladFSSun.FakturacnaAdresa?.Ulica)
            Me.PridajVystupRiadok(lVystupReport, "Mesto", tDokladFSSun.FakturacnaAdresa?.PSC + " " + tDokladFSSun.FakturacnaAdresa?.Mesto)
            Me.PridajVystupRiadok(lVystupReport, "Krajna", tDokladFSSun.FakturacnaAdresa?.Stat?.Stat)
            lVystupReport.WriteLine("   </Adresa>") 'partner
            lVystupReport.WriteLine("  </Partner>")
            ' The addressee repeats the partner's identity and bank data but takes its address
            ' from the delivery address, with the establishment id as RIDMiestaDodania.
            lVystupReport.WriteLine("  <CielovyAdresat>")
            Me.PridajVystupRiadok(lVystupReport, "ICO", tDokladFSSun.Organizacia?.ICO)
            Me.PridajVystupRiadok(lVystupReport, "DIC", tDokladFSSun.ICDPH)
            Me.PridajVystupRiadok(lVystupReport, "Nazov", tDokladFSSun.OrganizaciaNazov)
            Me.PridajVystupRiadok(lVystupReport, "Banka", tDokladFSSun.BankovyUcet?.BankUstav.Nazov)
            Me.PridajVystupRiadok(lVystupReport, "Ucet", tDokladFSSun.BankovyUcet?.CeleCisloUctu)
            Me.PridajVystupRiadok(lVystupReport, "KodBanky", tDokladFSSun.BankovyUcet?.KodBanky)
            lVystupReport.WriteLine("   <Adresa>")
            Me.PridajVystupRiadok(lVystupReport, "KodMiestaDodania", "---")
            Me.PridajVystupRiadok(lVystupReport, "RIDMiestaDodania", tDokladFSSun.AdresaDorucenia?.Prevadzka?.IdPrevadzky)
            Me.PridajVystupRiadok(lVystupReport, "Ulica", tDokladFSSun.AdresaDorucenia?.Ulica)
            Me.PridajVystupRiadok(lVystupReport, "Mesto", tDokladFSSun.AdresaDorucenia?.PSC + " " + tDokladFSSun.AdresaDorucenia?.Mesto)          ' PSC+Mesto
            Me.PridajVystupRiadok(lVystupReport, "Krajna", tDokladFSSun.AdresaDorucenia?.Stat?.Stat)
            lVystupReport.WriteLine("   </Adresa>")     'cielovada    
            lVystupReport.WriteLine("  </CielovyAdresat>")
            ' In these format strings the dot is a literal character, so dates are always written
            ' as day.month.year, e.g. 05.03.2024.
            Me.PridajVystupRiadok(lVystupReport, "Datum", tDokladFSSun.Datum.ToString("dd.MM.yyyy"))
            Me.PridajVystupRiadok(lVystupReport, "Plnenie", tDokladFSSun.DatumDanPln.ToString("dd.MM.yyyy"))
            Me.PridajVystupRiadok(lVystupReport, "CisloObjednavky", tDokladFSSun.CislaObjednavok)

            ' The conversion goes through Object because tDokladVE is reached only by a runtime
            ' cast from the tDokladFS loop variable.
            Me.PridajVystupRiadok(lVystupReport, "VarSymbol", CType(CObj(tDokladFSSun), tDokladVE).VS)

            Me.PridajVystupRiadok(lVystupReport, "Mena", CType(tDokladFSSun, tDokladFenrevelShop).Mena?.KodMeny.ToString)

            Me.PridajVystupRiadok(lVystupReport, "Kurz", CType(tDokladFSSun, tDokladFenrevelShop).Kurz.ToStringInvariant(3, 3))

            ' Both VAT base and VAT blocks are written with fixed zero amounts, not computed from
            ' the items.
            Dim lCelkomDanZaklad As String = CType("0.000", String)
            lVystupReport.WriteLine($"  <ZakladDPH Celkom=""{lCelkomDanZaklad}"">")

            Me.PridajVystupRiadok(lVystupReport, "ZakladDPH0", "0.000")
            Me.PridajVystupRiadok(lVystupReport, "ZakladDPH1", "0.000")
            Me.PridajVystupRiadok(lVystupReport, "ZakladDPH2", "0.000")
            lVystupReport.WriteLine("  </ZakladDPH>")


            Dim lCelkomDan As String = CType("0.000", String)
            lVystupReport.WriteLine($"  <DPH Celkom=""{lCelkomDan}"">")

            Me.PridajVystupRiadok(lVystupReport, "DPH1", "0.000")
            Me.PridajVystupRiadok(lVystupReport, "DPH2", "0.000")
            lVystupReport.WriteLine("  </DPH>")

            ' Celkom uses ToString() with the current culture, while Kurz and item amounts use
            ' ToStringInvariant.
            Me.PridajVystupRiadok(lVystupReport, "SumaCelkom", tDokladFSSun.Celkom.ToString())
            ' With a currency set, the amount in that currency (CmCelkom) is written; otherwise
            ' the domestic total is repeated.
            Me.PridajVystupRiadok(lVystupReport, "SumaMena", If(CType(tDokladFSSun, tDokladFenrevelShop).Mena IsNot Nothing, CType(tDokladFSSun, tDokladFS).CmCelkom.ToString(), CType(tDokladFSSun, tDokladFS).Celkom.ToString))
            Me.PridajVystupRiadok(lVystupReport, "HalierovyRozdiel", "0.000")
            ' CisloE carries the same variable symbol as VarSymbol.
            Me.PridajVystupRiadok(lVystupReport, "CisloE", CType(CObj(tDokladFSSun), tDokladVE).VS)
            lVystupReport.WriteLine(" </Hlavicka>") 'hlavicka

            Dim lObsah As Boolean = True
            ' POCETPOLOZIEK counts the same item collection that the loop below walks, so the
            ' attribute matches the number of <Polozka> elements.
            Dim lPocet As Integer = CType(tDokladFSSun.Polozky, XPBaseCollection).Count()
            lVystupReport.WriteLine($"<Obsah POCETPOLOZIEK=""{lPocet}"">")    'obsah
            ' Items are written in ascending PoradieRiadku order, compared as decimals. Cast(Of
            ' tPolFS) throws if any item is of another type.
            For Each lPolozka As tPolFS In tDokladFSSun.Polozky.Cast(Of tPolFS)().OrderBy(Function(x) (CDec(x.PoradieRiadku)))

                lVystupReport.WriteLine("  <Polozka>")
                ' The catalog number is used when the stock card has a catalog entry; otherwise
                ' the item's own number is used.
                Me.PridajVystupRiadok(lVystupReport, "IntKod", If(lPolozka.SkladKarta?.Katalog Is Nothing, lPolozka.Cislo, lPolozka.SkladKarta?.Katalog.Cislo))
                ' The name falls back in order: Popis, then Nazov when Popis is empty, then the
                ' catalog name.
                Me.PridajVystupRiadok(lVystupReport, "NazovTovaru", If(Not String.IsNullOrEmpty(CType(lPolozka, tPol)?.Popis), lPolozka.Popis, If(Not String.IsNullOrEmpty(CType(lPolozka, tPol)?.Nazov), lPolozka.Nazov, If(lPolozka IsNot Nothing, lPolozka.SkladKarta?.Katalog?.Nazov, Nothing))))
                Me.PridajVystupRiadok(lVystupReport, "KodTovaru", "0")
                Me.PridajVystupRiadok(lVystupReport, "Pocet", If(lPolozka?.Vydaj.ToStringInvariant(3, 3), ""))
                Me.PridajVystupRiadok(lVystupReport, "Cena", lPolozka.CenaBezDph.ToStringInvariant(3, 3))
                Me.PridajVystupRiadok(lVystupReport, "CenaMena", lPolozka.CmCenaBezDph.ToStringInvariant(3, 3))
                Me.PridajVystupRiadok(lVystupReport, "CenaSklad", "0.0000")
                ' CenaKonecna repeats the same price without VAT as Cena.
                Me.PridajVystupRiadok(lVystupReport, "CenaKonecna", CType(lPolozka, tPol).CenaBezDph.ToStringInvariant(3, 3))
                ' The VAT rate is written as a whole-number percentage, or left empty when the
                ' item has no rate.
                Me.PridajVystupRiadok(lVystupReport, "DPH", If(lPolozka?.DphSadzba?.Percento IsNot Nothing, CType(lPolozka, tPol).DphSadzba.Percento.ToStringInvariant("0"), ""))
                Me.PridajVystupRiadok(lVystupReport, "Objem", If(CType(lPolozka, tPol)?.Objem.ToStringInvariant(3, 3), ""))
                Me.PridajVystupRiadok(lVystupReport, "Hmotnost", If(CType(lPolozka, tPol)?.Hmotnost.ToStringInvariant(3, 3), ""))
                ' The expiry date is always the export date.
                Me.PridajVystupRiadok(lVystupReport, "DatumExpiracie", Date.Now.ToString("dd.MM.yyyy"))
                lVystupReport.WriteLine("   <Sarza>No</Sarza>")          'Sarza  No 
                Me.PridajVystupRiadok(lVystupReport, "CiarovyKod", If(CType(lPolozka, tPol)?.SkladKarta?.Katalog.EAN, ""))
                lVystupReport.WriteLine("  </Polozka>")
            Next

            lVystupReport.WriteLine(" </Obsah>")
            lVystupReport.WriteLine("</Dokument>")

            ' The file name is built from the invoice number, e.g. CisloFa 1234 gives
            ' barisve_1234.xml. A second document with the same number overwrites the first, since
            ' the writer does not append.
            Dim menoSuboru As String = "barisve_" + tDokladFSSun.CisloFa.ToString() + ".xml"
            Subor = New IO.FileInfo(Path.Combine(DirMRP, menoSuboru))
            ' lOK is reassigned for each written file. The returned value is therefore the outcome
            ' of the last file saved, or True when every document was skipped.
            lOK = Me.StrToFileUTF8(lVystupReport.ToString, Subor.FullName, False)
        Next

        Return lOK
    End Function

    ''' <summary>
    ''' Writes the text as UTF-8 and reports success instead of throwing. Any exception while
    ''' opening or writing gives False.
    ''' </summary>
    Public Shared Function StrToFileUTF8(ByVal Text As String, ByVal Subor As String, Optional ByVal PridavatNaKoniecSuboru As Boolean = False) As Boolean
        Dim lFileInfo As New IO.FileInfo(Subor)
        Dim lOK As Boolean
        Dim output As IO.StreamWriter
        lOK = True
        Try
            ' The append flag decides between extending and replacing an existing file.
            ' Encoding.GetEncoding("utf-8") writes a byte-order mark at the start of a new file.
            output = New IO.StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.GetEncoding("utf-8"))
            output.Write(Text)
            output.Close()
        Catch ex As Exception
            lOK = False
        End Try
        Return lOK
    End Function

    ''' <summary>
    ''' Writes one element line, &lt;tag&gt;value&lt;/tag&gt;, prefixed by pPocetTAB tab characters
    ''' (one by default).
    ''' </summary>
    Private Sub PridajVystupRiadok(ByRef pVystup As IO.StringWriter, ByVal pTag As String, ByVal pHodnota As String, Optional ByVal pPocetTAB As Integer = 1)
        pHodnota.IfEmpty(String.Empty)
        ' The ampersand is replaced first, so the " and " text added for it is not touched by
        ' later replacements. For example, "A&B <1>" becomes "A and B  lt 1 gt ".
        pHodnota = pHodnota.Replace("&", " and ").Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ").Replace("""", "-")
        Dim lHodnotaBezDiakritiky As String = ZnakyBezDiakritiky(pHodnota)
        pVystup.WriteLine($"{StrDup(pPocetTAB, vbTab)}<{pTag}>{lHodnotaBezDiakritiky}</{pTag}>")
    End Sub

    ''' <summary>
    ''' Returns the text with accented letters passed through Retazce.ChrTran against the two lists
    ''' below.
    ''' </summary>
    Function ZnakyBezDiakritiky(ByVal lPovodneZnaky As String) As String
        ZnakyBezDiakritiky = String.Empty
        ZnakyBezDiakritiky = lPovodneZnaky
        ' Both lists hold 50 characters and line up by position, e.g. 'č' with 'c' and 'Ř' with
        ' 'R'.
        Dim cNew As String = "áäíéýščťžľúňôŕďĎČĽŽŤŠÚŇóÁÉÍÓŔĹěĚřŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
        Dim cOld As String = "aaieysctzlunordDCLZTSUNoAEIORLeErRUulsESLlesYuoOUs"
        ZnakyBezDiakritiky = Retazce.ChrTran(ZnakyBezDiakritiky, cNew, cOld)
    End Function

End Class
End Namespace
