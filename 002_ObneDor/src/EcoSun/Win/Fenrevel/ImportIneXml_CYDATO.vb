' Imports order XML files of the biztalk_1 layout from a chosen folder and turns each one into an
' order document with lines in the selected warehouse. The import button first runs Validator,
' then SpustitImportObjednavky walks every top-level *.xml file and hands it to
' SpustitImportObjednavka. That method deserializes the file into the nested Biztalk classes and
' rejects an order number that already exists. It then resolves or creates the organization,
' establishment and billing address through the Vrat helpers, builds the lines and commits. All
' lookups and new objects share the form-level Uow. Option Compare Text makes every = between
' strings in this file case-insensitive, including the name, street and contact matches.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports System.ComponentModel.DataAnnotations
Imports System.Xml.Serialization
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports TaxisDrvAPI
Imports System.IO
Imports System.IO.Compression
Imports System.Text.RegularExpressions
Imports DevExpress.Data.Filtering


Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Import dialog form; InitValues binds its lookups and the nested classes at the bottom define the
''' XML shape that the serializer reads.
''' </summary>
Public Class ImportIneXml_CYDATO
    Inherits ObneDor.Fw.Win.bXtraForm

    Public lXml As XMLHelper
    Dim xmlDoc As XmlDocument
    Dim xmlDoc1 As XmlDocument
    Dim lodkial As String
    Dim lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Shared unit of work for every lookup and every object created during an import; each
    ''' successful file commits it once at the end of SpustitImportObjednavka, so objects from
    ''' earlier files stay in the same session for later ones.
    ''' </summary>
    Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)


    ''' <summary>
    ''' Designer constructor; it skips InitValues, so the warehouse and document-type lookups stay
    ''' unbound.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runtime constructor: stores the caller's origin text and optional import object, binds the
    ''' lookups and takes the main form's icon.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        '' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        '' Pridať akýkoľvek inicializačný kód po InitializeComponent().
        lodkial = odkial
        lObjektImportu = objektImportu
        ' Must run after InitializeComponent, because it binds controls that InitializeComponent
        ' creates.
        InitValues()
        Me.Icon = AplikaciaWin.MainForm.Icon

    End Sub

    ''' <summary>
    ''' Fills the two lookups from a separate local unit of work, so their EditValue objects belong
    ''' to lUow rather than Uow; the import re-reads them from Uow by key for that reason.
    ''' </summary>
    Private Sub InitValues()
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lXpc_TypDokladuBankovy As XPCollectionSun
        Dim lXpc_Sklad As XPCollectionSun

        ' Only document types whose movement type has Kod 400 are offered; the lookup shows Kod
        ' and Nazov and keeps Oid as its value.
        lXpc_TypDokladuBankovy = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 400"))
        Call SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, "Kod", lXpc_TypDokladuBankovy, "Oid", {"Kod", "Nazov"}, Nothing, 0)

        ' All warehouses are offered, with Cislo as the display text that the import later uses to
        ' find the warehouse again.
        lXpc_Sklad = New XPCollectionSun(lUow, GetType(ObneDor.EcoSun.Data.tSklad))
        Call SpolFun.BindXpoLookup(Me.BLookUpEditSklad, "Cislo", lXpc_Sklad, "Oid", {"Cislo", "Nazov"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, showing a message through Zakaz; the text
    ''' "-" counts as no selection in both lookups.
    ''' </summary>
    Private Function Validator() As Boolean
        If IsEmpty(Me.BButtonEditAdresar.Text) Then
            Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False

        End If

        ' A directory that existed when the user typed it can still be missing by now, so
        ' existence is checked at import time.
        If My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text) = False Then
            Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False

        End If
        If IsEmpty(Me.BLookUpEditSklad.Text) Or Me.BLookUpEditSklad.Text = "-" Then
            Zakaz("Súbory nie je možné načítať, nie je zadaný sklad!")
            Return False
        End If

        If IsEmpty(Me.BLookUpEditTypDokladu.Text) Or Me.BLookUpEditTypDokladu.Text = "-" Then
            Zakaz("Súbory nie je možné načítať, nie je zadaný typ dokladu!")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True with a summary in pChyba when at least one file was imported. pChyba is passed
    ''' ByRef to every file, so a later file's message or the summary below overwrites the message
    ''' of an earlier one.
    ''' </summary>
    Private Function SpustitImportObjednavky(Cesta As String, ByRef pChyba As String) As Boolean
        Dim lIsImporting As Boolean = False
        Dim lIsFileExist = False

        Dim directory = New System.IO.DirectoryInfo(Cesta)

        Dim pocet As Integer = 0
        ' Načítajte súbory XML, ktoré sa nachádzajú v adresári
        For Each subor In directory.GetFiles("*.xml", SearchOption.TopDirectoryOnly)
            lIsFileExist = True
            lIsImporting = SpustitImportObjednavka(pChyba, subor)
            If lIsImporting Then
                pocet += 1
            End If

        Next

        ' An empty folder is reported separately from a folder whose files all failed.
        If lIsFileExist = False Then
            pChyba = "Neexistuje žiadny súbor na import"
            Return False
        End If

        ' Picks the Slovak plural form for the count, e.g. 1 gives "Importovaný 1 súbor.", 3 gives
        ' "Importované 3 súbory." and 7 gives "Importovaných 7 súborov." A count of 0 returns
        ' False with the already-exists text, replacing any per-file message.
        Select Case pocet
            Case 0
                pChyba = "Importovaná objednávka alebo objednávky už existujú."
                Return False
            Case 1
                pChyba = "Importovaný 1 súbor."
            Case 2 To 4
                pChyba = "Importované " & pocet.ToString & " súbory."
            Case Else
                pChyba = "Importovaných " & pocet.ToString & " súborov."
        End Select

        Return True

    End Function

    ''' <summary>
    ''' Imports one file. It returns False without creating anything when the document does not
    ''' deserialize or its order number already exists. Otherwise it builds the document and its
    ''' lines in Uow, commits and returns True, even when no line could be matched to a warehouse
    ''' card.
    ''' </summary>
    Private Function SpustitImportObjednavka(ByRef pChyba As String, pSubor As IO.FileInfo) As Boolean

        Dim lDoc As tDokladODPFV
        Dim lPol As tPolOPF
        Dim lKarta As tKarta
        Dim lUlica As String
        Dim lMesto As String
        Dim lPSC As String
        Dim lStat As String

        Dim lUnicode = System.Text.Encoding.UTF8
        ' The serializer is built for the nested Biztalk type, whose XmlRoot requires the root
        ' element biztalk_1.
        Dim xml_deserializer As New Xml.Serialization.XmlSerializer(GetType(Biztalk))
        ' Vytvorte inštanciu triedy Biztalk, deserializovanú z XML súboru
        Dim lObjednavky As Biztalk
        ' The file is opened read-only and closed by the Using blocks before any database work
        ' starts.
        Using lS As System.IO.Stream = New System.IO.FileStream(pSubor.FullName, IO.FileMode.Open, IO.FileAccess.Read)

            Dim lSetting As System.Xml.XmlReaderSettings = New System.Xml.XmlReaderSettings
            lSetting.IgnoreWhitespace = True ' dolezite, z XMLka sa vypusta enter, medzera ...

            Using lRdr As Xml.XmlReader = Xml.XmlReader.Create(lS, lSetting)

                Dim lTest As Object = xml_deserializer.Deserialize(lRdr)
                ' TryCast yields Nothing instead of throwing if the deserialized object is not a
                ' Biztalk, which the next check reports as a format error.
                lObjednavky = TryCast(lTest, Biztalk)
            End Using

        End Using

        If lObjednavky Is Nothing OrElse lObjednavky.Body Is Nothing Then
            pChyba = "Chybný XML formát."
            Return False
        End If

        ' Duplicate check: the header's manifest userdocid is the key stored in VS_OBJ, so
        ' re-importing the same file is refused with the order number in the message.
        lDoc = Uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse("VS_OBJ = ?", lObjednavky.Header.Manifest.Document.UserDocID))

        If lDoc IsNot Nothing Then
            pChyba = $"Objednávka č. {lObjednavky.Header.Manifest.Document.UserDocID} už existuje."
            Return False
        End If

        Dim lHS As tHS = Nothing


        lUlica = "Vzorová 1"
        lMesto = "Vzorové Mesto"
        lPSC = "00000"
        lStat = "SK"

        ' The new document is created in Uow and marked as an order coming from the CYDATO source.
        lDoc = New tDokladODPFV(Uow)
        lDoc.VS_OBJ = lObjednavky.Header.Manifest.Document.UserDocID
        lDoc.OBJ = True
        lDoc.Zdroj = eZdrojOBJD.CYDATO

        lDoc.ICDPH = "SK1234567890"

        ' Dates are parsed with the current culture into the properties ByRef; VB writes the
        ' result back after the call, so a non-empty date that fails to parse leaves
        ' DateTime.MinValue in the field.
        If IsNotEmpty(lObjednavky.Body.XmlDocument.FormHeader.DocumentDate) Then DateTime.TryParse(lObjednavky.Body.XmlDocument.FormHeader.DocumentDate, lDoc.Datum)
        If IsNotEmpty(lObjednavky.Body.XmlDocument.FormHeader.DepartureDate) Then DateTime.TryParse(lObjednavky.Body.XmlDocument.FormHeader.DepartureDate, lDoc.DatumExpedicie)

        ' The selected type belongs to the lookup's own unit of work, so it is found again in Uow
        ' by its Kod before being assigned to the document.
        Dim ltoRBTypDokladu As tDokladTyp = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp)

        lDoc.Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", ltoRBTypDokladu.Kod))

        ' Organization is resolved first because the establishment and billing address lookups
        ' below both search within it.
        lDoc.Organizacia = SpustitImportObjednavkaVratOrganizaciu(lObjednavky)

        ' osetrenie bude ostatne zadavane bez DPH
        If IsEmpty(lDoc.ICDPH) Then
            If lDoc.Organizacia IsNot Nothing Then
                lDoc.ICDPH = lDoc.Organizacia.ICDPH
            End If
        End If

        lDoc.Prevadzka = SpustitImportObjednavkaVratPrevadzku(lObjednavky, lDoc.Organizacia)

        lDoc.FakturacnaAdresa = SpustitImportObjednavkaVratFaktAdresu(lDoc.Organizacia, lUlica, lMesto, lPSC, lStat)

        ' With a known establishment the delivery address is the same object as the billing
        ' address; without one, AdresaDorucenia is left unset.
        If lDoc.Prevadzka IsNot Nothing Then lDoc.AdresaDorucenia = lDoc.FakturacnaAdresa

        ' The warehouse is found in Uow by the number shown in the lookup text, for the same
        ' session reason as the document type.
        Dim lSklad As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo= ? ", Me.BLookUpEditSklad.Text))
        Dim lKod As eDphVypocet

        ' The document's VAT calculation mode is saved here and written back after each line is
        ' attached, so it keeps its value from before the lines were added.
        lKod = lDoc.DphVypocet
        ' Teraz máte inštanciu deserializovanej triedy Biztalk a môžete s ním pracovať.

        For Each lRadLPR As Item In lObjednavky.Body.XmlDocument.LineItems.Items
            ' Card lookup for one XML item, restricted to the selected warehouse and tried in
            ' order: catalogue KatalogoveCislo equal to the article number, then catalogue Cislo
            ' equal to it, then each "/"-separated part with spaces removed, then the warehouse's
            ' card whose catalogue Cislo is ".". An item with none of these is skipped.
            Dim kod As String = lRadLPR.ArticleNumber
            Dim poleTestovanychKodov As New List(Of String)

            Dim casti As String() = kod.Split("/"c)
            lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.KatalogoveCislo = ? And (Sklad.Cislo = ?)", lRadLPR.ArticleNumber, lSklad.Cislo))
            If lKarta Is Nothing Then
                lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? And (Sklad.Cislo = ?)", lRadLPR.ArticleNumber, lSklad.Cislo))
            End If

            If lKarta Is Nothing Then
                ' For example the article number "AB 12/CD34" tries "AB12" and then "CD34",
                ' stopping at the first part that has a card.
                For Each cast As String In casti
                    Dim vajicka2 As String = cast
                    Dim zoskripted As String = vajicka2.Replace(" ", "")

                    lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? And (Sklad.Cislo = ?)", zoskripted, lSklad.Cislo))

                    If lKarta IsNot Nothing Then
                        Exit For
                    End If

                Next
            End If

            If lKarta Is Nothing Then

                lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("(Sklad.Cislo = ?) And (Katalog.Cislo = ?)", lSklad.Cislo, "."))
                ' Continue For skips only this item; the document and the lines already built are
                ' still committed.
                If lKarta Is Nothing Then Continue For

            End If


            ' A non-empty SkupinovaOid marks a catalogue that has a group catalogue, which
            ' triggers the extra length-difference line below.
            Dim lgkod As Guid = lKarta.Katalog.SkupinovaOid

            lPol = New tPolOPF(Uow)
            lPol.SetDokladFenrevel(lDoc)
            lPol.SkladKarta = lKarta

            ' Quantity arrives as text from the XML and is used for both Vydaj and Vydaj_mj.
            lPol.Vydaj = lRadLPR.Quantity.ToDecimal()
            lPol.Vydaj_mj = lRadLPR.Quantity.ToDecimal()
            lDoc.DphVypocet = lKod

            lPol.MJ = lKarta.Katalog.MJ

            ' Line name: the XML specification when present, else the supplier's company_id for
            ' the "." card, otherwise the catalogue name.
            If Not IsEmpty(lRadLPR.Specification) Then
                lPol.Nazov = lRadLPR.Specification
            Else
                If lPol.SkladKarta.Katalog.Cislo = "." Then lPol.Nazov = lObjednavky.Body.XmlDocument.FormHeader.Supplier.CompanyID Else lPol.Nazov = lPol.SkladKarta.Katalog.Nazov
            End If
            ' VAT rate is matched by percentage against the XML text; when no rate matches, this
            ' line keeps DphSadzba as Nothing.
            lPol.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento =?", lRadLPR.VATRate))

            ' Compares the length in metres found in the card's NazovPLU with the one in the XML
            ' specification and, if they differ, adds a second line for the group catalogue's
            ' card.
            If Not IsEmpty(lgkod) Then

                Dim lForNazov As String = lKarta.NazovPLU
                Dim lpol21 As Double = ExtractLengthAsDouble(lForNazov)
                Dim lpol22 As Double = ExtractLengthAsDouble(lRadLPR.Specification)

                ' Ceiling rounds the difference up, e.g. card "2,5 m" and specification "4 m" give
                ' 1.5 and a quantity of 2, while specification "1 m" gives -1.5 and a quantity of
                ' -1; a difference of exactly zero adds no line.
                Dim lrozdiel As Double = lpol22 - lpol21
                Dim lrozdielInteger As Integer = CInt(Math.Ceiling(lrozdiel))

                If lrozdielInteger <> 0 Then

                    lPol = New tPolOPF(Uow)
                    lPol.SetDokladFenrevel(lDoc)
                    ' The extra line uses the card of the group catalogue in the same warehouse as
                    ' the matched card.
                    lPol.SkladKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog = ? AND Sklad = ?", lKarta.Katalog.SkupinovaOid, lKarta.Sklad))
                    lPol.Vydaj = lrozdielInteger
                    lPol.Vydaj_mj = lrozdielInteger
                    lPol.MJ = lKarta.Katalog.MJ
                    ' Inside this block lgkod is non-empty, so with a specification present the
                    ' name comes from the group card's NazovPLU.
                    If Not IsEmpty(lRadLPR.Specification) Then
                        If Not IsEmpty(lgkod) Then
                            lPol.Nazov = lPol.SkladKarta.NazovPLU
                        Else
                            lPol.Nazov = lRadLPR.Specification
                        End If
                    Else
                        If lPol.SkladKarta.Katalog.Cislo = "." Then lPol.Nazov = lObjednavky.Body.XmlDocument.FormHeader.Supplier.CompanyID Else lPol.Nazov = lPol.SkladKarta.Katalog.Nazov
                    End If

                    lPol.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento =?", lRadLPR.VATRate))

                    ' For a non-zero rate a missing VAT rate record is created in Uow with that
                    ' percentage, so the extra line always gets a rate then; a zero rate keeps the
                    ' result of the lookup above.
                    If Not CDbl(lRadLPR.VATRate) = 0 Then
                        lPol.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento =?", lRadLPR.VATRate))
                        If lPol.DphSadzba Is Nothing Then
                            lPol.DphSadzba = New tDphSadzba(Uow)
                            lPol.DphSadzba.Percento = CDec(lRadLPR.VATRate)
                        End If
                    End If

                End If

            End If

        Next
        ' One commit per file saves the document, its lines and any organization, establishment,
        ' address or rate created for it.
        Uow.CommitChanges()

        Return True


    End Function
    ''' <summary>
    ''' Returns the first number followed by "m" in the text, read with a comma as decimal
    ''' separator; empty or null input, or text without such a number, gives 0.
    ''' </summary>
    Private Function ExtractLengthAsDouble(input As String) As Double
        If String.IsNullOrEmpty(input) Then Return 0.0
        ' Pattern: digits, an optional comma with more digits, an optional single whitespace
        ' character, then m or M.
        Dim match As Match = Regex.Match(input, "\d+(,\d+)?\s?m", RegexOptions.IgnoreCase)
        If match.Success Then
            ' For "Lišta 2,5 M" the match "2,5 M" becomes "2,5 m", then "2,5 ", then "2,5", then
            ' "2.5", which parses to 2.5 under the invariant culture.
            Dim lengthStr As String = match.Value.ToLower().Replace("m", "").Trim().Replace(",", ".")
            Return Convert.ToDouble(lengthStr, Globalization.CultureInfo.InvariantCulture)
        Else
            Return 0.0 ' Default value when no length is found
        End If
    End Function

    ''' <summary>
    ''' Resolves the establishment from the delivery place. It returns Nothing without an
    ''' organization or when the delivery place has neither EAN nor name. Otherwise it searches by
    ''' EAN within the organization, then by name, and creates a new establishment when both
    ''' searches fail.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzku(pOrder As Biztalk, pOrganizacia As tOrganizacia) As tPrevadzka

        If pOrganizacia Is Nothing Then Return Nothing

        Dim lPrevadzka As tPrevadzka = Nothing
        Dim OnaEan = pOrder.Body.XmlDocument.FormHeader.DeliveryPlace.PartyEAN
        Dim ONAMeno = pOrder.Body.XmlDocument.FormHeader.DeliveryPlace.PartyName

        If IsEmpty(OnaEan) AndAlso IsEmpty(ONAMeno) Then
            Return Nothing
        End If

        If IsNotEmpty(OnaEan) Then
            lPrevadzka = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("EAN = ? and Organizacia.Oid = ?", OnaEan, pOrganizacia.Oid))
        End If

        If lPrevadzka Is Nothing AndAlso IsNotEmpty(pOrder.Body.XmlDocument.FormHeader.DeliveryPlace.PartyName) Then
            lPrevadzka = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Nazov = ? and Organizacia.Oid = ?", ONAMeno, pOrganizacia.Oid))
        End If

        ' A found establishment gets an empty billing address when it has none; an existing
        ' address gets its back-reference to the establishment when that is missing.
        If lPrevadzka IsNot Nothing Then
            If lPrevadzka.FakturacnaAdresa Is Nothing Then
                Dim lAdresa = New tAdresa(Uow)

                lPrevadzka.FakturacnaAdresa = lAdresa
            Else
                If lPrevadzka.FakturacnaAdresa.Prevadzka Is Nothing Then lPrevadzka.FakturacnaAdresa.Prevadzka = lPrevadzka
            End If
        End If

        If lPrevadzka Is Nothing Then
            ' A new establishment uses the EAN as its IdPrevadzky, which is empty when only the
            ' name was given.
            lPrevadzka = SpustitImportObjednavkaVratPrevadzkuNovu(OnaEan, ONAMeno, pOrganizacia)
        End If

        Return lPrevadzka
    End Function


    ''' <summary>
    ''' Returns the person with this surname on the establishment, creating one and adding it to the
    ''' establishment's persons when none matches; an empty surname returns Nothing.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobu(pPrevadzka As tPrevadzka, pPriezvisko As String) As tOsoba
        Dim lPriezvisko = pPriezvisko

        If IsEmpty(lPriezvisko) Then Return Nothing

        Dim lOsoba As tOsoba = pPrevadzka.Osoby.OfType(Of tOsoba)().Where(Function(oso) oso.Priezvisko = lPriezvisko).FirstOrDefault()

        If lOsoba Is Nothing Then
            lOsoba = SpustitImportObjednavkaVratOsobuNovu(lPriezvisko)
            pPrevadzka.Osoby.Add(lOsoba)
        End If

        Return lOsoba
    End Function
    ''' <summary>
    ''' Same as the establishment variant but over the organization's persons, and with no
    ''' empty-surname check, so an empty surname is looked up and, if absent, created.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobu(pOrganizacia As tOrganizacia, pPriezvisko As String) As tOsoba
        Dim lPriezvisko = pPriezvisko
        Dim lOsoba As tOsoba

        lOsoba = pOrganizacia.Osoby.OfType(Of tOsoba)().Where(Function(oso) oso.Priezvisko = lPriezvisko).FirstOrDefault()

        If lOsoba Is Nothing Then
            lOsoba = SpustitImportObjednavkaVratOsobuNovu(lPriezvisko)
            pOrganizacia.Osoby.Add(lOsoba)
        End If

        Return lOsoba
    End Function

    ''' <summary>
    ''' Creates an unsaved person in Uow holding only the surname; the caller adds it to a
    ''' collection.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobuNovu(pPriezvisko As String) As tOsoba
        Dim loso As tOsoba = New tOsoba(Uow)

        loso.Priezvisko = pPriezvisko

        Return loso

    End Function

    ''' <summary>
    ''' Creates an establishment from a supplier record, using company_id as IdPrevadzky and falling
    ''' back to the party name when company_id is empty.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(pPREVADZKA As SupplierCYDATO, pOrganizacia As tOrganizacia) As tPrevadzka
        Dim lprev As New tPrevadzka(Uow)

        lprev.Organizacia = pOrganizacia
        If IsEmpty(pPREVADZKA.CompanyID) Then
            lprev.IdPrevadzky = pPREVADZKA.PartyName
        Else
            lprev.IdPrevadzky = pPREVADZKA.CompanyID
        End If
        lprev.Nazov = pPREVADZKA.PartyName

        Return lprev
    End Function
    ''' <summary>
    ''' Creates an establishment from delivery-place values; the EAN becomes IdPrevadzky as given,
    ''' even if empty.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(Ean As String, Nazov As String, pOrganizacia As tOrganizacia) As tPrevadzka
        Dim lprev As New tPrevadzka(Uow)

        lprev.Organizacia = pOrganizacia
        lprev.IdPrevadzky = Ean
        lprev.Nazov = Nazov

        Return lprev
    End Function

    ''' <summary>
    ''' Returns the organization's address matching street, city and postcode (case-insensitive
    ''' under Option Compare Text). If none matches, a new address is created and added to the
    ''' organization's Adresy, and it becomes the billing address when the organization has none.
    ''' With all three values empty the current billing address is returned unchanged.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratFaktAdresu(pOrganizacia As tOrganizaciaBase, pUlica As String, pMesto As String, pPSC As String, pStat As String) As tAdresa
        Dim lAdresa As tAdresa
        Dim lUlica = pUlica
        Dim lMesto = pMesto
        Dim lPSC = pPSC

        If IsEmpty(lUlica) And IsEmpty(lMesto) And IsEmpty(lPSC) Then
            Return pOrganizacia.FakturacnaAdresa
        End If

        ' Adresy is read through GetMemberValue because the parameter type is the base class
        ' tOrganizaciaBase.
        lAdresa = CType(pOrganizacia.GetMemberValue("Adresy"), XPCollectionSun).OfType(Of tAdresa)().Where(Function(adr) adr.Ulica = lUlica And adr.Mesto = lMesto And adr.PSC = lPSC).FirstOrDefault()

        If lAdresa Is Nothing Then
            lAdresa = SpustitImportObjednavkaVratAdresuNovu(lUlica, lMesto, lPSC, pStat)
            CType(pOrganizacia.GetMemberValue("Adresy"), XPCollectionSun).Add(lAdresa)
            If pOrganizacia.FakturacnaAdresa Is Nothing Then
                pOrganizacia.FakturacnaAdresa = lAdresa
            End If

        End If

        Return lAdresa
    End Function
    ''' <summary>
    ''' Creates an address in Uow; the state is looked up by its Stat code and stays Nothing if no
    ''' state has that code.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratAdresuNovu(pUlica As String, pMesto As String, pPSC As String, pStat As String) As tAdresa
        Dim ladresa As New tAdresa(Uow)

        ladresa.Ulica = pUlica
        ladresa.Mesto = pMesto
        ladresa.PSC = pPSC
        ladresa.Stat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse("Stat = ?", pStat))

        Return ladresa
    End Function

    ''' <summary>
    ''' Picks the partner's identity source: the delivery place when the XML has one (name and EAN
    ''' only), otherwise the supplier, where the VAT code is "SK" plus company_id, e.g. "12345678"
    ''' gives "SK12345678". Lookups then run by EAN, VAT code, ICO and name, the first hit wins, and
    ''' a new organization is created from the same source when all miss.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciu(pOrder As Biztalk) As tOrganizacia
        Dim lOrganizacia As tOrganizacia = Nothing
        Dim lKodVAT, lICO, lNazov, lAdresa, lMail1, lUlica, lMesto, lPSC, lStat As String
        Dim lOdberatelODBER As Party = pOrder.Body.XmlDocument.FormHeader.DeliveryPlace
        Dim lEANodberatela As String

        If lOdberatelODBER IsNot Nothing Then
            lKodVAT = ""
            lICO = ""
            lNazov = lOdberatelODBER.PartyName
            lAdresa = ""
            lEANodberatela = lOdberatelODBER.PartyEAN
            lMail1 = ""
        Else
            lKodVAT = "SK" & pOrder.Body.XmlDocument.FormHeader.Supplier.CompanyID
            lICO = pOrder.Body.XmlDocument.FormHeader.Supplier.CompanyID
            lNazov = pOrder.Body.XmlDocument.FormHeader.Supplier.PartyName
            lEANodberatela = pOrder.Body.XmlDocument.FormHeader.Supplier.PartyEAN
            lAdresa = ""
            lMail1 = ""
            lUlica = ""
            lMesto = ""
            lPSC = ""
            lStat = ""


        End If



        ' Each lookup runs only for a non-empty value, so an empty EAN or name never matches
        ' records whose field is empty.
        If IsNotEmpty(lEANodberatela) Then

            lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("EAN = ?", lEANodberatela))
        End If


        If lOrganizacia Is Nothing AndAlso IsNotEmpty(lKodVAT) Then
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICDPH = ?", lKodVAT))
        End If

        If lOrganizacia Is Nothing AndAlso IsNotEmpty(lICO) Then
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", lICO))
        End If
        If lOrganizacia Is Nothing AndAlso IsNotEmpty(lNazov) Then
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", lNazov))
        End If

        If lOrganizacia Is Nothing Then
            If lOdberatelODBER IsNot Nothing Then
                lOrganizacia = SpustitImportObjednavkaVratOrganizaciuNovu(lOdberatelODBER)
            Else

                lOrganizacia = SpustitImportObjednavkaVratOrganizaciuNovu(pOrder)
            End If

        End If

        Return lOrganizacia
    End Function

    ''' <summary>
    ''' Contact kinds; each value is compared with TypID of the tTypCisla records.
    ''' </summary>
    Private Enum eTypCisla
        Telefón = 1
        Mobil = 2
        Fax = 3
        Mail = 4
        Skype = 5
        Messenger = 6
        ICQ = 7
        Ine = 8
    End Enum

    ''' <summary>
    ''' Returns the organization's contact with this type and number, creating it and adding it to
    ''' KomunikacnyZoznam when none matches; a contact with no type is never matched.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratKontakt(pOrganizacia As tOrganizaciaBase, pKontakt As String, pTyp As eTypCisla) As tKomunikacneCislo
        Dim lKomCislo As tKomunikacneCislo = Nothing

        For Each lCislo As tKomunikacneCislo In CType(pOrganizacia.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun)
            If lCislo.TypCisla IsNot Nothing AndAlso lCislo.TypCisla.TypID = pTyp AndAlso lCislo.Cislo = pKontakt Then
                lKomCislo = lCislo
                Exit For
            End If
        Next

        If lKomCislo Is Nothing Then
            lKomCislo = SpustitImportObjednavkaVratKontaktNovy(pKontakt, pTyp)
            CType(pOrganizacia.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun).Add(lKomCislo)
        End If

        Return lKomCislo
    End Function

    ''' <summary>
    ''' Creates a contact in Uow whose type is looked up by the enum's TypID; the type stays Nothing
    ''' when no record has that TypID.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratKontaktNovy(pKontakt As String, pTyp As eTypCisla) As tKomunikacneCislo
        Dim lKontakt As New tKomunikacneCislo(Uow)

        lKontakt.Cislo = pKontakt
        lKontakt.TypCisla = Uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID = ?", pTyp))

        Return lKontakt
    End Function
    ''' <summary>
    ''' True when any of the organization's mails equals mail1 after trimming and lower-casing both
    ''' sides; a null organization, an empty mail1 or an entry with no number gives no match.
    ''' </summary>
    Private Function ZhodujeSaMail(vrat As tOrganizacia, mail1 As String) As Boolean
        If vrat Is Nothing Then Return False
        If IsEmpty(mail1) Then Return False

        For Each mails As tKomunikacneCislo In vrat.Maily
            If mails.Cislo?.Trim.ToLower = mail1.Trim.ToLower Then Return True
        Next

        Return False
    End Function

    ''' <summary>
    ''' Creates an organization holding only the delivery place's name and EAN.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciuNovu(pOdberatel As Party) As tOrganizacia
        Dim lOrganizacia As New tOrganizacia(Uow)
        lOrganizacia.Nazov = pOdberatel.PartyName
        lOrganizacia.EAN = pOdberatel.PartyEAN
        Return lOrganizacia
    End Function

    ''' <summary>
    ''' Creates an organization from the supplier: name, ICO from company_id, VAT code "SK" plus
    ''' company_id and DIC from tax_id. When the application's Kaktus flag is set, PravnySubjekt 1
    ''' is changed to 2.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciuNovu(pOdberatel As Biztalk) As tOrganizacia
        Dim lOrganizacia As New tOrganizacia(Uow)
        lOrganizacia.Nazov = pOdberatel.Body.XmlDocument.FormHeader.Supplier.PartyName
        lOrganizacia.ICO = pOdberatel.Body.XmlDocument.FormHeader.Supplier.CompanyID
        lOrganizacia.ICDPH = "SK" & pOdberatel.Body.XmlDocument.FormHeader.Supplier.CompanyID
        lOrganizacia.DIC = pOdberatel.Body.XmlDocument.FormHeader.Supplier.TaxID
        If Uow.AplikaciaData.SpolocneAppData.Kaktus Then
            If lOrganizacia.PravnySubjekt = 1 Then lOrganizacia.PravnySubjekt = 2
        End If

        Return lOrganizacia
    End Function

    ''' <summary>
    ''' Folder picker that starts at the current directory text and writes the chosen path back only
    ''' on OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim fileDialog = New FolderBrowserDialog()
        fileDialog.RootFolder = Environment.SpecialFolder.MyComputer
        fileDialog.ShowNewFolderButton = True
        fileDialog.Description = "Adresár pre import"
        fileDialog.SelectedPath = Me.BButtonEditAdresar.Text

        If fileDialog.ShowDialog = DialogResult.OK Then
            Me.BButtonEditAdresar.Text = fileDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Runs validation and the import; on success it shows the summary through Oznam and closes the
    ''' form, on failure it shows the message through Zakaz and keeps the form open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonImport.Click
        Dim lChyba As String = String.Empty

        If Not Validator() Then
            Exit Sub
        End If

        If SpustitImportObjednavky(Me.BButtonEditAdresar.Text, lChyba) Then
            Oznam(lChyba)
            Call Me.Close()
        Else
            Zakaz(lChyba)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Picks a single .txt file, starting in the import directory or in My Documents, and stores
    ''' only its name in BButtonEditSubor. Opening the stream checks that the file can be read; if
    ''' that throws, a message says the file is open elsewhere.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim openFileDialog = New OpenFileDialog()
        Dim lNazov As String
        Dim ladresar As String


        If Me.BButtonEditAdresar.Text <> "" Then
            ladresar = Me.BButtonEditAdresar.Text
        Else
            ladresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If


        openFileDialog.InitialDirectory = ladresar
        openFileDialog.Filter = "TXT súbor (*.txt)|*.txt"

        openFileDialog.FilterIndex = 1
        openFileDialog.RestoreDirectory = True

        openFileDialog.Multiselect = False

        If openFileDialog.ShowDialog() = DialogResult.OK Then

            Dim uf As IO.FileInfo = Nothing
            Dim file As System.IO.Stream

            Dim pocet As Integer = openFileDialog.FileNames.Length

            If pocet = 1 Then
                Try
                    file = openFileDialog.OpenFile()
                Catch
                    file = Nothing
                End Try
                If file IsNot Nothing Then
                    lNazov = openFileDialog.FileName
                    uf = New IO.FileInfo(lNazov)
                    Me.BButtonEditSubor.Text = uf.Name
                    ' The stream served only to check access, so it is closed immediately.
                    file.Close()
                    file.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same picker as BButtonEditSubor_ButtonClick, writing the chosen file name into
    ''' BButtonEditSuborPol instead.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick

        Dim openFileDialog = New OpenFileDialog()
        Dim lNazov As String
        Dim ladresar As String


        If Me.BButtonEditAdresar.Text <> "" Then
            ladresar = Me.BButtonEditAdresar.Text
        Else
            ladresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If


        openFileDialog.InitialDirectory = ladresar
        openFileDialog.Filter = "TXT súbor (*.txt)|*.txt"

        openFileDialog.FilterIndex = 1
        openFileDialog.RestoreDirectory = True

        openFileDialog.Multiselect = False

        If openFileDialog.ShowDialog() = DialogResult.OK Then

            Dim uf As IO.FileInfo = Nothing
            Dim file As System.IO.Stream

            Dim pocet As Integer = openFileDialog.FileNames.Length

            If pocet = 1 Then
                Try
                    file = openFileDialog.OpenFile()
                Catch
                    file = Nothing
                End Try
                If file IsNot Nothing Then
                    lNazov = openFileDialog.FileName
                    uf = New IO.FileInfo(lNazov)
                    Me.BButtonEditSuborPol.Text = uf.Name
                    file.Close()
                    file.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' Root of the deserialized file; the header carries the order number used for the duplicate
    ''' check and the body carries the order itself.
    ''' </summary>
    <XmlRoot("biztalk_1")>
    Public Class Biztalk
        <XmlElement("header")>
        Public Property Header As Header

        <XmlElement("body")>
        Public Property Body As Body
    End Class

    ''' <summary>
    ''' Header part: delivery routing data and the manifest that holds the document identifiers.
    ''' </summary>
    Public Class Header
        <XmlElement("delivery")>
        Public Property Delivery As Delivery

        <XmlElement("manifest")>
        Public Property Manifest As Manifest
    End Class

    ''' <summary>
    ''' Routing block with the message identifiers and the sender and recipient states.
    ''' </summary>
    Public Class Delivery
        <XmlElement("message")>
        Public Property Message As Message

        <XmlElement("to")>
        Public Property [To] As StateWrapper

        <XmlElement("from")>
        Public Property From As StateWrapper
    End Class

    ''' <summary>
    ''' Message identifiers, read from the elements mesageID and interchange as spelled here.
    ''' </summary>
    Public Class Message
        <XmlElement("mesageID")>
        Public Property MessageID As String

        <XmlElement("interchange")>
        Public Property Interchange As String
    End Class

    ''' <summary>
    ''' Wrapper around the state element used by both the to and the from elements.
    ''' </summary>
    Public Class StateWrapper
        <XmlElement("state")>
        Public Property State As State
    End Class

    ''' <summary>
    ''' State identified by its ediid text.
    ''' </summary>
    Public Class State
        <XmlElement("ediid")>
        Public Property EDIID As String
    End Class

    ''' <summary>
    ''' Manifest holding the single document element.
    ''' </summary>
    Public Class Manifest
        <XmlElement("document")>
        Public Property Document As Document
    End Class

    ''' <summary>
    ''' Document identifiers; UserDocID is stored in the order's VS_OBJ and tested for duplicates.
    ''' </summary>
    Public Class Document
        <XmlElement("name")>
        Public Property Name As String

        <XmlElement("userdocid")>
        Public Property UserDocID As String

        <XmlElement("message_number")>
        Public Property MessageNumber As String
    End Class

    ''' <summary>
    ''' Body holding the xml_document element; a file without it is reported as a format error.
    ''' </summary>
    Public Class Body
        <XmlElement("xml_document")>
        Public Property XmlDocument As XmlDocument
    End Class

    ''' <summary>
    ''' Order content: version attributes, the form header and the line items.
    ''' </summary>
    <XmlRoot("xml_document")>
    Public Class XmlDocument
        <XmlAttribute("subversion_number")>
        Public Property SubversionNumber As String

        <XmlAttribute("version_number")>
        Public Property VersionNumber As String

        <XmlAttribute("type_identifier")>
        Public Property TypeIdentifier As String

        <XmlElement("form_header")>
        Public Property FormHeader As FormHeader

        <XmlElement("line_items")>
        Public Property LineItems As LineItems
    End Class

    ''' <summary>
    ''' Order header; all dates stay text and only document_date and departure_date are parsed
    ''' during import.
    ''' </summary>
    Public Class FormHeader
        <XmlElement("userdocid")>
        Public Property UserDocID As String

        <XmlElement("document_date")>
        Public Property DocumentDate As String

        <XmlElement("document_date_format")>
        Public Property DocumentDateFormat As String

        <XmlElement("delivery_date")>
        Public Property DeliveryDate As String

        <XmlElement("delivery_date_format")>
        Public Property DeliveryDateFormat As String

        <XmlElement("departure_date")>
        Public Property DepartureDate As String

        <XmlElement("departure_date_format")>
        Public Property DepartureDateFormat As String

        <XmlElement("free_text")>
        Public Property FreeText As String

        <XmlElement("registration")>
        Public Property Registration As String

        <XmlElement("buyer")>
        Public Property Buyer As Party

        <XmlElement("delivery_place")>
        Public Property DeliveryPlace As Party

        <XmlElement("invoicee")>
        Public Property Invoicee As Party

        <XmlElement("supplier")>
        Public Property Supplier As SupplierCYDATO
    End Class

    ''' <summary>
    ''' Party as written in the XML; the delivery place's EAN and name drive the organization and
    ''' establishment lookups.
    ''' </summary>
    Public Class Party
        <XmlElement("party_qualifier")>
        Public Property PartyQualifier As String

        <XmlElement("party_ean")>
        Public Property PartyEAN As String

        <XmlElement("party_name_1")>
        Public Property PartyName As String
    End Class
    ''' <summary>
    ''' Supplier party extended with address, company_id and tax_id, which feed the organization
    ''' fallback and the "." card line name.
    ''' </summary>
    Public Class SupplierCYDATO
        Inherits Party

        <XmlElement("street_1")>
        Public Property Street As String

        <XmlElement("place")>
        Public Property Place As String

        <XmlElement("postcode")>
        Public Property Postcode As String

        <XmlElement("company_id")>
        Public Property CompanyID As String

        <XmlElement("tax_id")>
        Public Property TaxID As String
    End Class



    ''' <summary>
    ''' Each item element directly under line_items becomes one entry of Items, because XmlElement
    ''' on a list removes the wrapper element.
    ''' </summary>
    Public Class LineItems
        <XmlElement("item")>
        Public Property Items As List(Of Item)
    End Class

    ''' <summary>
    ''' One order line; every value stays text, and quantity and VAT rate are converted only when
    ''' the import builds the document lines.
    ''' </summary>
    Public Class Item
        <XmlElement("item_number")>
        Public Property ItemNumber As String

        <XmlElement("article_ean")>
        Public Property ArticleEAN As String

        <XmlElement("article_number")>
        Public Property ArticleNumber As String

        <XmlElement("item_type")>
        Public Property ItemType As String

        <XmlElement("consumer_unit_price")>
        Public Property ConsumerUnitPrice As String

        <XmlElement("gross_price")>
        Public Property GrossPrice As String

        <XmlElement("vat_rate")>
        Public Property VATRate As String

        <XmlElement("specification")>
        Public Property Specification As String

        <XmlElement("quantity")>
        Public Property Quantity As String

        <XmlElement("unit")>
        Public Property Unit As String
    End Class

End Class
End Namespace
