' Stores a received electronic invoice through XPO, links it to the approval workflow and fills
' its header fields from attached XML. When a new record is saved with incomplete header data,
' OnSaving takes the first attachment that looks like XML by extension or file name. It parses
' that attachment with DajXmlUdaje and copies the non-empty results onto the object through
' PouziXmlUdaje. Parsing accepts an Invoice or CreditNote root and walks only direct child
' elements matched by local name, so element namespaces are ignored. The approval members expose
' the workflow steps linked by Oid and a guard that throws when approval is required but missing.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports System.ComponentModel
Imports System.IO
Imports System.Xml
Imports System.Globalization


<VXOznac(VXOznacAttribute.TypOznacovaniaVX.poslednaZmena)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("eFaktúra prijatá", "eFaktúry prijaté")>
Public Class tEfakturaPrijata
    Inherits tEfakturaOdoslanaPrijata
    Implements iSchvalovanie


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


#Region "Hlavicka objektu"

    <DXDisplayName(GetType(tEfakturaPrijata), "EcoSunDataRes", "DatumPrijatia", "Dátum prijatia")>
    Public Property DatumPrijatia() As DateTime

    <DXDisplayName(GetType(tEfakturaPrijata), "EcoSunDataRes", "Stav", "Stav")>
    Public Property Stav() As eFakturaStavPrijatia


    <DXDisplayName(GetType(tEfakturaPrijata), "EcoSunDataRes", "Schvalenie", "Schválenie")>
    <Indexed()>
    <ShowInGrid(InGrid.admin)>
    Public Property StavSchvalenia() As eWfsStavZaznamu Implements iSchvalovanie.StavSchvalenia


#Region "ISchvalovanie"

    Public ReadOnly Property Agenda As eWfsAgenda Implements iSchvalovanie.Agenda
        Get
            ' Fixed agenda, so every instance of this class is routed to the same workflow agenda.
            Return eWfsAgenda.eFaktúryDošlé
        End Get
    End Property


    Public ReadOnly Property SchvalovanieKroky As XPCollectionSun(Of tWfsKrok)
        Get
            ' An unsaved object has no Oid yet, so there are no steps to look for and Nothing is
            ' returned instead of an empty collection.
            If Oid = Guid.Empty Then Return Nothing
            Return New XPCollectionSun(Of tWfsKrok)(Session, CriteriaOperator.Parse("Wfs.OidZdroj = ?", Oid)) With {.NoSecurity = True}
        End Get
    End Property

    Public Sub OverSchvaleniePreImport()
        ' The check applies only when approval is switched on in the global settings; with it
        ' switched off, any state passes.
        If Uow.AplikaciaDataEcoSun.Nastavenia.Global.ProModulySchvalovanie AndAlso StavSchvalenia <> eWfsStavZaznamu.Schválené Then
            Throw New InvalidOperationException($"Prijatá eFaktúra {CisloDokladu} nie je schválená. Pred importom do došlých faktúr musí byť schválená.")
        End If

    End Sub

#End Region


#End Region


#Region "Extrahované údaje z eFaktúry"

    <DXDisplayName(GetType(tEfakturaPrijata), "EcoSunDataRes", "NazovOrganizacie", "Organizácia")>
    <Size(250)>
    Public Property NazovOrganizacie() As String

    <DXDisplayName(GetType(tEfakturaPrijata), "EcoSunDataRes", "DICOrganizacie", "DIČ organizácie")>
    <Size(50)>
    Public Property DICOrganizacie() As String

    <DXDisplayName(GetType(tEfakturaPrijata), "EcoSunDataRes", "DatumDanovehoPlnenia", "Dátum daňového plnenia")>
    Public Property DatumDanovehoPlnenia() As DateTime

    <DXDisplayName(GetType(tEfakturaPrijata), "EcoSunDataRes", "CelkovaSumaSDPH", "Celková suma s DPH")>
    Public Property CelkovaSumaSDPH() As Decimal

    ''' <summary>
    ''' OnSaving compares this value with CisloDokladu; a document number equal to DocumentId counts
    ''' as not yet filled and triggers reading the XML attachment.
    ''' </summary>
    <DXDisplayName(GetType(tEfakturaPrijata), "EcoSunDataRes", "DocumentId", "Document Id")>
    <Size(500)>
    Public Property DocumentId() As String

#End Region


#Region "well-known prílohy a udalosti"

    <Aggregated, Association("eFaPrijate-Udalosti", GetType(tEfakturaUdalost))>
    Public ReadOnly Property Udalosti As XPCollectionSun
        Get
            Return CType(GetCollection("Udalosti"), XPCollectionSun)
        End Get
    End Property

    <Aggregated, Association("eFaPrijate-Prilohy", GetType(tPrilohaRocna))>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tEfakturaPrijata), "EcoSunDataRes", "PoslednaPriloha", "Posledná príloha")>
    Public ReadOnly Property PoslednaPriloha As tPrilohaRocna
        Get
            ' With Prilohy being Nothing, the null-conditional comparison yields Nothing, which
            ' the If treats as false, so the property returns Nothing.
            If Prilohy?.Count > 0 Then
                ' Newest attachment by creation log time; with equal times, the first one in
                ' collection order wins.
                Return Prilohy.Cast(Of tPrilohaRocna).OrderByDescending(Function(x) x.LogDatumVytvorenia).First
            End If

            Return Nothing
        End Get
    End Property

#End Region


    Protected Overrides Sub OnSaving()
        ' Only new records are filled. The attachment is read when the type is 0, the number is
        ' blank or equal to DocumentId, the name or tax ID is blank, the tax date is MinValue, or
        ' the total is 0. For example, a new record with every field set but CelkovaSumaSDPH = 0
        ' is still filled from the XML.
        If NovyZaznam AndAlso (Not (TypDokladu <> 0 AndAlso Not String.IsNullOrWhiteSpace(CisloDokladu) AndAlso Not String.Equals(CisloDokladu, DocumentId, StringComparison.Ordinal) AndAlso Not String.IsNullOrWhiteSpace(NazovOrganizacie) AndAlso Not String.IsNullOrWhiteSpace(DICOrganizacie) AndAlso DatumDanovehoPlnenia <> DateTime.MinValue) OrElse CelkovaSumaSDPH = 0D) Then NaplnUdajeZXmlPrilohy()

        MyBase.OnSaving()
    End Sub


    Public Sub NaplnUdajeZXml(xmlObsah As String)
        PouziXmlUdaje(DajXmlUdaje(xmlObsah))
    End Sub

    Public Shared Function DajXmlUdaje(xmlObsah As String) As XmlUdaje
        ' Blank input gives an empty XmlUdaje, so PouziXmlUdaje leaves every field unchanged.
        If String.IsNullOrWhiteSpace(xmlObsah) Then Return New XmlUdaje()

        Try
            Using reader = New StringReader(xmlObsah)
                Return DajXmlUdaje(CObj(reader))
            End Using
        Catch ex As XmlException
            Return New XmlUdaje()
        End Try
    End Function

    Public Shared Function DajXmlUdaje(xmlData() As Byte) As XmlUdaje
        If xmlData Is Nothing OrElse xmlData.Length = 0 Then Return New XmlUdaje()

        Try
            ' Read-only view over the caller's bytes, disposed as soon as parsing finishes.
            Using stream = New MemoryStream(xmlData, False)
                Return DajXmlUdaje(CObj(stream))
            End Using
        Catch ex As XmlException
            Return New XmlUdaje()
        End Try
    End Function

    Private Sub NaplnUdajeZXmlPrilohy()
        Try
            ' Only the first attachment recognised as XML is used; the loop stops even if that
            ' attachment yields no usable data.
            For Each tmpPriloha In Prilohy.Cast(Of tPrilohaRocna)
                ' Pripona is accepted with or without a leading dot and in any case, so ".XML" and
                ' "xml" both match.
                Dim tmpPripona = If(tmpPriloha.Pripona, String.Empty).Trim.TrimStart("."c)
                Dim jeXmlPodlaPriponypotrebuje = String.Equals(tmpPripona, "xml", StringComparison.OrdinalIgnoreCase)
                Dim jeXmlPodlaNazvuSuboru = String.Equals(IO.Path.GetExtension(If(tmpPriloha.NazovSuboru, String.Empty)), ".xml", StringComparison.OrdinalIgnoreCase)
                If jeXmlPodlaPriponypotrebuje OrElse jeXmlPodlaNazvuSuboru Then
                    PouziXmlUdaje(DajXmlUdaje(tmpPriloha.Data))
                    Exit For
                End If
            Next

        Catch
        End Try
    End Sub

    Private Sub PouziXmlUdaje(udaje As XmlUdaje)
        If udaje Is Nothing Then Return

        ' Each field is overwritten only when the XML supplied a value, so data already entered is
        ' kept wherever the XML is silent.
        If udaje.TypDokladu <> 0 Then TypDokladu = udaje.TypDokladu
        If Not String.IsNullOrWhiteSpace(udaje.CisloDokladu) Then CisloDokladu = udaje.CisloDokladu
        If Not String.IsNullOrWhiteSpace(udaje.NazovOrganizacie) Then NazovOrganizacie = udaje.NazovOrganizacie
        If Not String.IsNullOrWhiteSpace(udaje.DICOrganizacie) Then DICOrganizacie = udaje.DICOrganizacie
        ' A date the XML lacked or could not parse arrives as DateTime.MinValue, which equals
        ' Nothing here, so it is not copied.
        If udaje.DatumDanovehoPlnenia <> Nothing Then DatumDanovehoPlnenia = udaje.DatumDanovehoPlnenia
        If udaje.CelkovaSumaSDPH IsNot Nothing Then CelkovaSumaSDPH = udaje.CelkovaSumaSDPH.Value
    End Sub

    Private Shared Function DajXmlUdaje(vstup As Object) As XmlUdaje
        ' XmlResolver is Nothing on both the document and the reader, so no external resources are
        ' fetched while loading.
        Dim doc As New XmlDocument() With {
            .PreserveWhitespace = True,
            .XmlResolver = Nothing
        }
        Dim readerSettings As New XmlReaderSettings() With {
            .DtdProcessing = DtdProcessing.Prohibit,
            .XmlResolver = Nothing
        }

        ' The public overloads pass either a TextReader or a Stream as Object, and this line picks
        ' the matching XmlReader.Create overload.
        Using reader = If(TypeOf vstup Is TextReader, XmlReader.Create(CType(vstup, TextReader), readerSettings), XmlReader.Create(CType(vstup, Stream), readerSettings))
            doc.Load(reader)
        End Using

        Dim root = doc.DocumentElement
        ' Any other root element returns an empty result with all defaults: type 0, Nothing
        ' strings, MinValue dates and a Nothing total.
        If root Is Nothing OrElse (
            Not String.Equals(root.LocalName, "Invoice", StringComparison.Ordinal) AndAlso
            Not String.Equals(root.LocalName, "CreditNote", StringComparison.Ordinal)) Then
            Return New XmlUdaje()
        End If

        Dim supplier = DajVnorenyElement(root, "AccountingSupplierParty", "Party")
        ' The legal registration name is preferred; the trading name under PartyName is used only
        ' when it is missing or blank.
        Dim nazov = DajVnorenyText(supplier, "PartyLegalEntity", "RegistrationName")
        If String.IsNullOrWhiteSpace(nazov) Then
            nazov = DajVnorenyText(supplier, "PartyName", "Name")
        End If

        Return New XmlUdaje With {
            .TypDokladu = DajTypDokladu(root),
            .CisloDokladu = DajPriamyText(root, "ID"),
            .NazovOrganizacie = nazov,
            .DICOrganizacie = DajDICOrganizacie(supplier),
            .DatumVystavenia = DajDatum(root, "IssueDate"),
            .DatumSplatnosti = DajDatum(root, "DueDate"),
            .DatumDanovehoPlnenia = DajDatumDanovehoPlnenia(root),
            .CelkovaSumaSDPH = DajCelkovuSumuSDPH(root)
            }
    End Function

    Private Shared Function DajTypDokladu(root As XmlElement) As eEfakturaTypDokladu
        ' A CreditNote root wins regardless of any type code.
        If String.Equals(root.LocalName, "CreditNote", StringComparison.Ordinal) Then Return eEfakturaTypDokladu.Dobropis

        ' A missing code gives Nothing, which matches neither case, so the type becomes Neurceny.
        Select Case DajPriamyText(root, "InvoiceTypeCode")
            Case "380" : Return eEfakturaTypDokladu.Faktura
            Case "388" : Return eEfakturaTypDokladu.Preddavok
            Case Else : Return eEfakturaTypDokladu.Neurceny
        End Select
    End Function

    Private Shared Function DajDatum(root As XmlElement, nazov As String) As DateTime
        Dim vysledok As DateTime

        ' Only the exact yyyy-MM-dd form is accepted; a value with a time part or another order
        ' fails and the result is Nothing, which is MinValue.
        If DateTime.TryParseExact(
          DajPriamyText(root, nazov),
          "yyyy-MM-dd",
          CultureInfo.InvariantCulture,
          DateTimeStyles.None,
          vysledok) Then
            Return vysledok.Date
        End If

        Return Nothing
    End Function

    Private Shared Function DajDatumDanovehoPlnenia(root As XmlElement) As DateTime
        ' Candidates in priority order: explicit tax point date, then actual delivery date, then
        ' issue date.
        Dim datumy = {
        DajPriamyText(root, "TaxPointDate"),
        DajVnorenyText(root, "Delivery", "ActualDeliveryDate"),
        DajPriamyText(root, "IssueDate")
        }

        ' The first candidate that parses wins; for example, with TaxPointDate absent and
        ' ActualDeliveryDate valid, the delivery date is returned and IssueDate is not looked at.
        For Each datumText In datumy
            Dim vysledok As DateTime

            If DateTime.TryParseExact(datumText, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, vysledok) Then
                Return vysledok.Date
            End If
        Next

        Return Nothing
    End Function

    Private Shared Function DajCelkovuSumuSDPH(root As XmlElement) As Decimal?
        Dim vysledok As Decimal
        Dim suma = DajVnorenyText(root, "LegalMonetaryTotal", "TaxInclusiveAmount")

        ' Only a leading sign and a decimal point are allowed, so "1234.50" parses to 1234.50
        ' while "1,234.50" fails and the total stays Nothing.
        If Decimal.TryParse(suma, NumberStyles.AllowDecimalPoint Or NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, vysledok) Then
            Return vysledok
        End If

        Return Nothing
    End Function

    Private Shared Function DajDICOrganizacie(party As XmlElement) As String
        If party Is Nothing Then Return Nothing

        ' First pass: CompanyID under PartyLegalEntity, then ID under PartyIdentification, taking
        ' the first one whose schemeID is 0245 after trimming and ignoring case.
        For Each cestaElementu In {"PartyLegalEntity", "PartyIdentification"}
            For Each prvok In DajPriameElementy(party, cestaElementu)
                Dim identifikator = DajPriamyElement(prvok, If(cestaElementu = "PartyLegalEntity", "CompanyID", "ID"))
                ' GetAttribute returns an empty string for a missing attribute, so Trim never runs
                ' on Nothing here.
                If identifikator IsNot Nothing AndAlso String.Equals(identifikator.GetAttribute("schemeID").Trim, "0245", StringComparison.OrdinalIgnoreCase) Then
                    Return identifikator.InnerText.Trim
                End If
            Next
        Next

        ' Second pass: the party's endpoint identifier, under the same scheme rule.
        Dim endpoint = DajPriamyElement(party, "EndpointID")
        If endpoint IsNot Nothing AndAlso String.Equals(endpoint.GetAttribute("schemeID").Trim, "0245", StringComparison.OrdinalIgnoreCase) Then
            Return endpoint.InnerText.Trim
        End If

        For Each danovySubjekt In DajPriameElementy(party, "PartyTaxScheme")
            Dim taxSchemeId = DajVnorenyText(danovySubjekt, "TaxScheme", "ID")

            ' Last pass: the CompanyID of a tax scheme that is present and not VAT; the VAT entry
            ' is skipped.
            If Not String.IsNullOrWhiteSpace(taxSchemeId) AndAlso Not String.Equals(taxSchemeId, "VAT", StringComparison.OrdinalIgnoreCase) Then
                Dim companyId = DajPriamyText(danovySubjekt, "CompanyID")
                If Not String.IsNullOrWhiteSpace(companyId) Then
                    Return companyId
                End If
            End If
        Next

        Return Nothing
    End Function

    Private Shared Function DajVnorenyText(rodic As XmlNode, ParamArray cesta() As String) As String
        Dim prvok = DajVnorenyElement(rodic, cesta)
        Return If(prvok Is Nothing, Nothing, prvok.InnerText.Trim)
    End Function

    ''' <summary>
    ''' Each name steps one level down through direct children only; a missing level ends the walk
    ''' with Nothing, and an empty path returns the starting node if it is an element.
    ''' </summary>
    Private Shared Function DajVnorenyElement(rodic As XmlNode, ParamArray cesta() As String) As XmlElement
        Dim aktualny As XmlNode = rodic

        For Each nazov In cesta
            aktualny = DajPriamyElement(aktualny, nazov)
            If aktualny Is Nothing Then
                Return Nothing
            End If
        Next

        Return TryCast(aktualny, XmlElement)
    End Function

    Private Shared Function DajPriamyText(rodic As XmlNode, nazov As String) As String
        Dim prvok = DajPriamyElement(rodic, nazov)
        Return If(prvok Is Nothing, Nothing, prvok.InnerText.Trim)
    End Function

    Private Shared Function DajPriamyElement(rodic As XmlNode, nazov As String) As XmlElement
        Return DajPriameElementy(rodic, nazov).FirstOrDefault()
    End Function

    Private Shared Function DajPriameElementy(rodic As XmlNode, nazov As String) As IEnumerable(Of XmlElement)
        If rodic Is Nothing Then
            Return Enumerable.Empty(Of XmlElement)()
        End If

        ' Matching is by local name and case-sensitive, and only element children count, so text
        ' nodes kept by PreserveWhitespace are skipped.
        Return rodic.ChildNodes.Cast(Of XmlNode)().Where(Function(x) x.NodeType = XmlNodeType.Element AndAlso String.Equals(x.LocalName, nazov, StringComparison.Ordinal)).Cast(Of XmlElement)()
    End Function

    ''' <summary>
    ''' Carrier for parsed values; the dates use MinValue and the total uses Nothing to mean not
    ''' found.
    ''' </summary>
    Public Class XmlUdaje

        Public Property TypDokladu As eEfakturaTypDokladu
        Public Property CisloDokladu As String
        Public Property NazovOrganizacie As String
        Public Property DICOrganizacie As String
        Public Property DatumVystavenia As DateTime
        Public Property DatumSplatnosti As DateTime
        Public Property DatumDanovehoPlnenia As DateTime
        Public Property CelkovaSumaSDPH As Decimal?
    End Class

#Region "log"

    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"CisloDokladu :  {CisloDokladu.ToString }, Stav: {Stav.ToString }, DatumOdoslania: {DatumPrijatia.ToString("yyyy-MM-dd HH:mm:ss")}"
        End Get
    End Property

#End Region


End Class
