' Serves as the single entry point for Peppol BIS 3 invoice handling. It builds three helpers and
' forwards serialization, deserialization, validation and conversion calls to them, adding a few
' steps of its own. The constructor gives one PeppolSerialization instance to both the validation
' helper and the export/import helper, so they share one serializer and the same parameter
' objects. Shared members expose validators, structure checks and endpoint lookup without needing
' an instance. For a received e-invoice, the XML attachment is pulled out and re-parsed before it
' is deserialized. Two private routines pre-build the empty object tree of a document header and
' of an invoice line.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.XPath
Imports System.Xml.Schema
Imports ObneDor.Fw.Base

Partial Public Class Peppol
    Inherits PeppolBase

    ''' <summary>
    ''' The single serializer instance. The constructor hands this same object to validaciaPeppol
    ''' and exportImport, so any state it holds is seen by all three helpers.
    ''' </summary>
    Private ReadOnly serializacia As PeppolSerialization
    ''' <summary>
    ''' Both helpers are built from the same parameter objects as the serializer. They are ReadOnly
    ''' and assigned only in the constructor, so they are never replaced during the instance's life.
    ''' </summary>
    Private ReadOnly validaciaPeppol As PeppolValidation
    Private ReadOnly exportImport As PeppolExportImport

    ''' <summary>
    ''' pVolitelnePolia may be omitted, in which case the base constructor receives Nothing for it.
    ''' The helpers read Parametre and ParametreExportVolitelnePolia only after MyBase.New has run.
    ''' </summary>
    Public Sub New(pParametre As Peppol.PeppolParams, Optional pVolitelnePolia As PeppolParamsExportVolitelnePolia = Nothing)
        MyBase.New(pParametre, pVolitelnePolia)
        ' The serializer must be created first because the validation and export/import helpers
        ' take it as a constructor argument. Moving this line below them would pass Nothing into
        ' both helpers.
        serializacia = New PeppolSerialization(Parametre, ParametreExportVolitelnePolia)
        validaciaPeppol = New PeppolValidation(Parametre, ParametreExportVolitelnePolia, serializacia)
        exportImport = New PeppolExportImport(Parametre, ParametreExportVolitelnePolia, serializacia)
        ' Logs the domestic currency code and the three validation switches once for each
        ' constructed instance, which records how this instance was configured.
        Log($"Peppol.New(), domáca mena={Parametre.VlastnaMenaKod}, validácia štruktúry={Parametre.ValidatePeppolStructure}, SK zákona={Parametre.ValidateSkZakon}, EcoSun pravidiel={Parametre.ValidateEcosunPravidla}")
    End Sub

    ''' <summary>
    ''' Returns the XML text that the shared serializer produces for FA.
    ''' </summary>
    Public Overloads Function Serializuj(
        FA As PeppolBis3Document) As String

        ' Nuloval som timing úplne z exportu/validácie, nakoľko Peppol suber momentálne robí bokom bez väzby/vplyvu na existujúci export, validáciu.
        Dim printTiming As Boolean = False

        Return serializacia.Serializuj(FA)

    End Function

    ''' <summary>
    ''' Same serialization as the string overload, except that the target path is passed to the
    ''' serializer instead of text being returned.
    ''' </summary>
    Public Overloads Sub Serializuj(
        FA As PeppolBis3Document,
        cestaANazovSuboru As String)

        Dim printTiming As Boolean = False

        serializacia.Serializuj(FA, cestaANazovSuboru)
    End Sub

    ''' <summary>
    ''' Parses XML text into a PeppolBis3Document with the same serializer object used for output,
    ''' so reading and writing go through one mapping.
    ''' </summary>
    Public Overloads Function Deserializuj(xmlObsah As String) As PeppolBis3Document
        ' Nuloval som timing úplne z exportu/validácie, nakoľko Peppol suber momentálne robí bokom bez väzby/vplyvu na existujúci export, validáciu.
        Dim printTiming As Boolean = False

        Return serializacia.Deserializuj(xmlObsah)
    End Function

    ''' <summary>
    ''' File-based counterpart of Deserializuj. The path is passed through unchanged to the
    ''' serializer.
    ''' </summary>
    Public Overloads Function DeserializujZoSuboru(
        cestaANazovSuboru As String) _
            As PeppolBis3Document

        Dim printTiming As Boolean = False

        Return serializacia.DeserializujZoSuboru(cestaANazovSuboru)

    End Function

    ''' <summary>
    ''' Checks the Peppol object together with the internal document it was built from. The outcome
    ''' comes back as a tuple of a validity flag and an error text, which callers must inspect.
    ''' </summary>
    Public Overloads Function Validacia(
        PeppolObjekt As PeppolBis3Document,
        doklad As tDokladFS) _
            As (PlatnyDokument As Boolean, ChybaValidacia As String)

        Return validaciaPeppol.Validacia(PeppolObjekt, doklad)

    End Function

    ' Validácia voči Schematron obsah/XSLT
    Public Overloads Function ValidaciaPeppolStruktura(
        FA As PeppolBis3Document) _
            As (PlatnyDokument As Boolean, ChybaValidacia As String)

        Return validaciaPeppol.ValidaciaPeppolStruktura(FA)
    End Function

    ''' <summary>
    ''' Shared overload for raw XML text. It can be used without constructing Peppol and therefore
    ''' without any of its parameters.
    ''' </summary>
    Public Shared Overloads Function ValidaciaPeppolStruktura(
        xmlObsah As String) _
            As (platnyDokument As Boolean, chybaText As String)

        Return PeppolValidation.ValidaciaPeppolStruktura(xmlObsah)

    End Function

    ''' <summary>
    ''' Each CustomValidation_ member is Public Shared, takes the value (and in some cases a
    ''' ValidationContext) and returns ValidationResult. That is the shape DataAnnotations'
    ''' CustomValidationAttribute accepts. The members forward to PeppolValidation so the checks
    ''' themselves live in one place.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolBase64(
        hodnota As Object) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolBase64(hodnota)

    End Function
    Public Shared Function CustomValidation_ValidujPeppolUri(
    hodnota As Object) _
        As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolUri(hodnota)

    End Function

    Public Shared Function CustomValidation_ValidujPeppolDatum(
        hodnota As Object) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolDatum(hodnota)

    End Function

    ''' <summary>
    ''' The ValidationContext is passed through, so PeppolValidation can reach the object instance
    ''' being validated and not only this single value.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolSumuAMenuPreUctoADph(
        hodnota As Object,
        validationContext As ValidationContext) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolSumuAMenuPreUctoADph(hodnota, validationContext)

    End Function

    ''' <summary>
    ''' Podmienene vyzadovane polia
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia(
        hodnota As Object,
        validationContext As ValidationContext) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia(hodnota, validationContext)

    End Function

    ''' <summary>
    ''' Like the other context-taking validators, the signature must stay (Object,
    ''' ValidationContext) As ValidationResult for attribute-based validation to find it.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolKodKrajiny(
        hodnota As Object,
        validationContext As ValidationContext) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolKodKrajiny(hodnota, validationContext)
    End Function

    Public Shared Function CustomValidation_ValidujPeppolFormuUhrady(
        hodnota As Object) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolFormuUhrady(hodnota)

    End Function

    Public Shared Function CustomValidation_ValidujPeppolDesatinneCislo(
        hodnota As Object,
        validationContext As ValidationContext) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolDesatinneCislo(hodnota, validationContext)

    End Function

    Public Shared Function CustomValidation_ValidujPeppolSumaDecimal(
        hodnota As Object,
        validationContext As ValidationContext) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolSumaDecimal(hodnota, validationContext)

    End Function

    ''' <summary>
    ''' Validácia jednotkovej ceny v Peppol (účtovné údaje), ohl. Item price (všetky dátové údaje)
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolJednotkovuCenu(
        hodnota As Object,
        validationContext As ValidationContext) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolJednotkovuCenu(hodnota, validationContext)
    End Function

    ''' <summary>
    ''' Validujeme množstvo na položke fin. dokladu (faktúry, pokladničného predaju)
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolMnozstvoNaPol(
        hodnota As Object) _
            As ValidationResult

        Return PeppolValidation.CustomValidation_ValidujPeppolMnozstvoNaPol(hodnota)
    End Function

    ''' <summary>
    ''' Looks up the Peppol scheme and endpoint identifier for an organization and returns them as a
    ''' named tuple. It is shared, so it works without a Peppol instance.
    ''' </summary>
    Public Shared Function DajPeppolEndpoint(org As tOrganizacia, nazov As String) As (PeppolScheme As String, PeppolEndpoint As String)
        Return PeppolExportImport.DajPeppolEndpoint(org, nazov)
    End Function


    ''' <summary>
    ''' Converts received Peppol XML text into an internal tDoklad using the given settings.
    ''' KonvertujVystavenyDoklad reuses this same path with ImportDoVystavenych forced on.
    ''' </summary>
    Public Function KonvertujDoklad(
        xmlObsah As String,
        nastavenie As PeppolPrijatyDokladNastavenie) As tDoklad

        Dim printTiming As Boolean = False

        Return exportImport.KonvertujDoklad(xmlObsah, nastavenie)

    End Function

    ''' <summary>
    ''' Converts XML as an issued document by temporarily turning on ImportDoVystavenych in the
    ''' caller's settings object. The object is left with its original flag on return.
    ''' </summary>
    Public Function KonvertujVystavenyDoklad(
        xmlObsah As String,
        nastavenie As PeppolPrijatyDokladNastavenie) As tDoklad

        ' Checked up front because the flag is read from nastavenie before any conversion starts.
        If nastavenie Is Nothing Then Throw New ArgumentNullException(NameOf(nastavenie))

        ' Remembers the caller's value so it can be put back. For example, a flag of False becomes
        ' True for the conversion and is False again afterwards.
        Dim predchadzajucaHodnota As Boolean = nastavenie.ImportDoVystavenych
        Try
            nastavenie.ImportDoVystavenych = True
            Return KonvertujDoklad(xmlObsah, nastavenie)
        Finally
            nastavenie.ImportDoVystavenych = predchadzajucaHodnota
        End Try

    End Function


    ''' <summary>
    ''' Finds the supplier organization of a received e-invoice. The single XML attachment is
    ''' extracted and deserialized, then passed to DajDodavatela with fresh settings that carry only
    ''' the unit of work.
    ''' </summary>
    Public Function DajDodavatelaPrijatejEfaktury(efaktura As tEfakturaPrijata, uow As UnitOfWorkEcoSun) As tOrganizacia

        ' Exceptions from attachment extraction, XML parsing or deserialization propagate
        ' unchanged to the caller.
        Return exportImport.DajDodavatela(serializacia.Deserializuj(DajXmlObsahPrijatejEfaktury(efaktura)),
                                          New PeppolPrijatyDokladNastavenie() With {.Uow = uow},
                                          Nothing)

    End Function

    ''' <summary>
    ''' Returns the content of the one XML attachment of a received e-invoice as text. It throws
    ''' when the invoice is Nothing, or when the attachment is missing, ambiguous or empty.
    ''' </summary>
    Public Shared Function DajXmlObsahPrijatejEfaktury(
        efaktura As tEfakturaPrijata) _
            As String

        If efaktura Is Nothing Then
            Throw New ArgumentNullException(NameOf(efaktura))
        End If

        ' Cast throws InvalidCastException when any attachment is not a tPrilohaRocna. Because
        ' ToList enumerates the whole sequence, every attachment must be of that type before
        ' filtering can finish.
        Dim xmlPrilohy = efaktura.Prilohy.
                            Cast(Of tPrilohaRocna).
                            Where(Function(priloha)
                                      ' An attachment counts as XML if its extension field equals
                                      ' xml in any letter case after trimming and removing leading
                                      ' dots, or if its file name has the .xml extension. For
                                      ' example, Pripona " .XML" becomes "XML" and matches. With
                                      ' Pripona Nothing and NazovSuboru "a.Xml", GetExtension
                                      ' returns ".Xml" and matches.
                                      Dim pripona As String = If(priloha.Pripona, String.Empty).Trim().TrimStart("."c)
                                      Return String.Equals(pripona, "xml", StringComparison.OrdinalIgnoreCase) OrElse
                                          String.Equals(Path.GetExtension(If(priloha.NazovSuboru, String.Empty)), ".xml", StringComparison.OrdinalIgnoreCase)
                                  End Function).
                            ToList()

        ' Exactly one XML attachment is accepted. Zero or several raise InvalidDataException
        ' before any attachment bytes are read.
        If xmlPrilohy.Count = 0 Then
            Throw New InvalidDataException("Prijatá eFaktúra nemá XML prílohu.")
        End If

        If xmlPrilohy.Count > 1 Then
            Throw New InvalidDataException("Prijatá eFaktúra má viac XML príloh; nie je možné jednoznačne určiť importovaný dokument.")
        End If

        ' Nothing and zero-length data are both rejected here with a clear message. Without this
        ' check, an empty stream would fail later in Load with an XmlException about a missing
        ' root element.
        Dim obsahPrilohy As Byte() = xmlPrilohy(0).Data
        If obsahPrilohy Is Nothing OrElse obsahPrilohy.Length = 0 Then
            Throw New InvalidDataException("XML príloha prijatej eFaktúry je prázdna alebo nedostupná.")
        End If

        ' PreserveWhitespace keeps whitespace nodes, so OuterXml keeps the original spacing
        ' instead of dropping insignificant whitespace. With XmlResolver set to Nothing, no
        ' external resources are fetched while loading.
        Dim xmlDocument As New XmlDocument() With {
            .PreserveWhitespace = True,
            .XmlResolver = Nothing
        }
        ' The reader prohibits DTDs, so any input containing a DOCTYPE throws XmlException instead
        ' of being processed.
        Dim xmlSettings As New XmlReaderSettings() With {
            .DtdProcessing = DtdProcessing.Prohibit,
            .XmlResolver = Nothing
        }

        ' Read-only stream over the attachment bytes. XmlReader detects the text encoding from a
        ' byte-order mark or the XML declaration. The Using blocks dispose the reader before the
        ' stream.
        Using telo As New MemoryStream(obsahPrilohy, writable:=False)
            Using reader As XmlReader = XmlReader.Create(telo, xmlSettings)
                xmlDocument.Load(reader)
            End Using
        End Using

        ' Returns the parsed document re-emitted as a .NET string rather than bytes, so the result
        ' has already been checked as well-formed XML.
        Return xmlDocument.OuterXml

    End Function

    ''' <summary>
    ''' Export direction: builds a PeppolBis3Document from an internal tDokladFS through the
    ''' export/import helper. It has no access modifier, so it is Public like any VB class member
    ''' declared without one.
    ''' </summary>
    Function KonvertujDoklad(FA As tDokladFS) As PeppolBis3Document

        Dim printTiming As Boolean = False

        Return exportImport.KonvertujDoklad(FA)

    End Function

    ''' <summary>
    ''' Private shared bridge that passes an XML reader and a model object to the serializer's read
    ''' routine. Only code inside the Peppol partial class can call it.
    ''' </summary>
    Private Shared Sub Serializacia_NacitajXml(reader As XmlReader, model As Object)
        PeppolSerialization.Serializacia_NacitajXml(reader, model)
    End Sub

    ''' <summary>
    ''' Write counterpart of the bridge above, passing the writer and model through unchanged.
    ''' </summary>
    Private Shared Sub Serializacia_ZapisXml(writer As XmlWriter, model As Object)
        PeppolSerialization.Serializacia_ZapisXml(writer, model)
    End Sub

    ''' <summary>
    ''' Inicializuje stavbu stromovej struktury pre import PEPPOL XML súboru
    ''' </summary>
    ''' <param name="doklad">Importovaná verzia dokladu</param>
    Private Shared Sub NovyObjektInicializujStruktury_Hlavicka(
        doklad As PeppolBis3Document)

        ' Gives every optional header group an empty object. Later code can then assign deep
        ' members, for example Party.PostalAddress.Country under the supplier party, without a
        ' NullReferenceException. Existing values on doklad are overwritten, so this must run on a
        ' new document before it is filled. A Nothing doklad throws on this first assignment.
        doklad.P010_BT11_ProjectReference = New PeppolBis3Document.PeppolProjectReference

        doklad.P011_BT12_ContractDocumentReference = New PeppolBis3Document.PeppolContractDocumentReference
        doklad.P012_BT13_OrderReference = New PeppolBis3Document.PeppolOrderReferenceID
        doklad.P013_BT14_OrderReference = New PeppolBis3Document.PeppolOrderReferenceSalesOrderID

        doklad.P014_BT15_ReceiptDocumentReference = New PeppolBis3Document.PeppolReceiptDocumentReference
        doklad.P015_BT16_DespatchDocumentReference = New PeppolBis3Document.PeppolDespatchDocumentReference
        doklad.P016_BT17_OriginatorDocumentReference = New PeppolBis3Document.PeppolOriginatorDocumentReference
        doklad.P017_BT18_AdditionalDocumentReference = New PeppolBis3Document.PeppolInvoicedObjectDocumentReference
        ' The additional document reference gets its ID object immediately, so the identifier can
        ' be assigned directly.
        doklad.P017_BT18_AdditionalDocumentReference.ID = New PeppolBis3Document.AdditionalDocumentReferenceIdentifier
        doklad.P020_BT20_PaymentTerms = New PeppolBis3Document.PeppolPaymentTerms
        ' The billing reference list starts with one entry whose InvoiceDocumentReference already
        ' exists. After initialization its Count is 1, not 0.
        doklad.P027_BG03_BillingReference = New List(Of PeppolBis3Document.PeppolBillingReference)
        doklad.P027_BG03_BillingReference.Add(New PeppolBis3Document.PeppolBillingReference() With {
        .InvoiceDocumentReference = New PeppolBis3Document.PeppolBillingReference.
                    PeppolBillingReferenceInvoiceDocumentReference()
            })
        ' Each parent is assigned before its children, since every following line dereferences the
        ' object created just above it. Reordering these steps would throw NullReferenceException.
        doklad.P030_BG04_AccountingSupplierParty = New PeppolBis3Document.
        PeppolAccountingSupplierParty

        doklad.P030_BG04_AccountingSupplierParty.Party = New PeppolBis3Document.
        PeppolAccountingSupplierParty.
        PeppolAccountingSupplierPartyParty
        doklad.P030_BG04_AccountingSupplierParty.Party.PartyLegalEntity =
        New PeppolBis3Document.
                PeppolAccountingSupplierParty.
                PeppolAccountingSupplierPartyParty.
                PeppolAccountingSupplierPartyPartyPartyLegalEntity
        doklad.P030_BG04_AccountingSupplierParty.Party.PartyLegalEntity.CompanyID =
        New PeppolBis3Document.PeppolAccountingSupplierParty.
                PeppolAccountingSupplierPartyParty.
                PeppolAccountingSupplierPartyPartyPartyLegalEntity.
                PeppolAccountingSupplierPartyPartyPartyLegalEntityCompanyIDValue
        doklad.P030_BG04_AccountingSupplierParty.Party.PartyName = New PeppolBis3Document.
        PeppolAccountingSupplierParty.
        PeppolAccountingSupplierPartyParty.
        PeppolAccountingSupplierPartyPartyPartyName
        doklad.P030_BG04_AccountingSupplierParty.Party.PartyIdentification =
        New PeppolBis3Document.
        PeppolAccountingSupplierParty.
        PeppolAccountingSupplierPartyParty.
        PeppolAccountingSupplierPartyPartyPartyIdentification
        doklad.P030_BG04_AccountingSupplierParty.Party.PartyIdentification.ID =
        New PeppolBis3Document.
           PeppolAccountingSupplierParty.
           PeppolAccountingSupplierPartyParty.
           PeppolAccountingSupplierPartyPartyPartyIdentification.
           PeppolAccountingSupplierPartyPartyPartyIdentificationIDValue
        doklad.P030_BG04_AccountingSupplierParty.Party.PartyTaxScheme = New PeppolBis3Document.
        PeppolAccountingSupplierParty.
        PeppolAccountingSupplierPartyParty.
        PeppolAccountingSupplierPartyPartyPartyTaxScheme
        doklad.P030_BG04_AccountingSupplierParty.Party.EndpointID = New PeppolBis3Document.
        PeppolAccountingSupplierParty.
        PeppolAccountingSupplierPartyParty.
        PeppolAccountingSupplierPartyPartyEndpointIDValue
        doklad.P030_BG04_AccountingSupplierParty.Party.PostalAddress =
        New PeppolBis3Document.
           PeppolAccountingSupplierParty.
           PeppolAccountingSupplierPartyParty.
           PeppolAccountingSupplierPartyPartyPostalAddress
        doklad.P030_BG04_AccountingSupplierParty.Party.PostalAddress.AddressLine =
        New PeppolBis3Document.
              PeppolAccountingSupplierParty.
              PeppolAccountingSupplierPartyParty.
              PeppolAccountingSupplierPartyPartyPostalAddress.
              PeppolAccountingSupplierPartyPartyPostalAddressAddressLine
        doklad.P030_BG04_AccountingSupplierParty.Party.PostalAddress.Country =
        New PeppolBis3Document.
              PeppolAccountingSupplierParty.
              PeppolAccountingSupplierPartyParty.
              PeppolAccountingSupplierPartyPartyPostalAddress.
              PeppolAccountingSupplierPartyPartyPostalAddressCountry
        doklad.P030_BG04_AccountingSupplierParty.Party.Contact = New PeppolBis3Document.
        PeppolAccountingSupplierParty.
        PeppolAccountingSupplierPartyParty.
        PeppolAccountingSupplierPartyPartyContact

        ' Definujeme prázdne objekty pre hlavičku, ktoré inak ostali bez objektu

        ' podpolia pre AccountingCustomerParty
        doklad.P054_BG07_AccountingCustomerParty = New PeppolBis3Document.
        PeppolAccountingCustomerParty


        ' The customer party mirrors the supplier tree, except that its postal address lives under
        ' P064_BG08_PostalAddress. Code filling the customer address must use that member name.
        doklad.P054_BG07_AccountingCustomerParty.Party = New PeppolBis3Document.
        PeppolAccountingCustomerParty.
        PeppolAccountingCustomerPartyParty
        doklad.P054_BG07_AccountingCustomerParty.Party.PartyLegalEntity =
        New PeppolBis3Document.
                PeppolAccountingCustomerParty.
                PeppolAccountingCustomerPartyParty.
                PeppolAccountingCustomerPartyPartyPartyLegalEntity
        doklad.P054_BG07_AccountingCustomerParty.Party.PartyLegalEntity.CompanyID =
        New PeppolBis3Document.
             PeppolAccountingCustomerParty.
                            PeppolAccountingCustomerPartyParty.
                            PeppolAccountingCustomerPartyPartyPartyLegalEntity.
                            PeppolAccountingCustomerPartyPartyPartyLegalEntityCompanyIDValue
        doklad.P054_BG07_AccountingCustomerParty.Party.PartyName = New PeppolBis3Document.
        PeppolAccountingCustomerParty.
        PeppolAccountingCustomerPartyParty.
        PeppolAccountingCustomerPartyPartyPartyName
        doklad.P054_BG07_AccountingCustomerParty.Party.PartyIdentification =
        New PeppolBis3Document.
             PeppolAccountingCustomerParty.
                            PeppolAccountingCustomerPartyParty.
                            PeppolAccountingCustomerPartyPartyPartyIdentification
        doklad.P054_BG07_AccountingCustomerParty.Party.PartyIdentification.ID =
        New PeppolBis3Document.
                PeppolAccountingCustomerParty.
                            PeppolAccountingCustomerPartyParty.
                            PeppolAccountingCustomerPartyPartyPartyIdentification.
                            PeppolAccountingCustomerPartyPartyPartyIdentificationIDValue
        doklad.P054_BG07_AccountingCustomerParty.Party.PartyTaxScheme = New PeppolBis3Document.
        PeppolAccountingCustomerParty.
        PeppolAccountingCustomerPartyParty.
        PeppolAccountingCustomerPartyPartyPartyTaxScheme
        doklad.P054_BG07_AccountingCustomerParty.Party.EndpointID = New PeppolBis3Document.
        PeppolAccountingCustomerParty.
        PeppolAccountingCustomerPartyParty.
        PeppolAccountingCustomerPartyPartyEndpointIDValue
        doklad.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress =
        New PeppolBis3Document.
        PeppolAccountingCustomerParty.
        PeppolAccountingCustomerPartyParty.
        PeppolAccountingCustomerPartyPartyPostalAddress
        doklad.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.AddressLine =
        New PeppolBis3Document.
        PeppolAccountingCustomerParty.
        PeppolAccountingCustomerPartyParty.
        PeppolAccountingCustomerPartyPartyPostalAddress.
        PeppolAccountingCustomerPartyPartyPostalAddressAddressLine
        doklad.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.Country =
        New PeppolBis3Document.
        PeppolAccountingCustomerParty.
        PeppolAccountingCustomerPartyParty.
        PeppolAccountingCustomerPartyPartyPostalAddress.
        PeppolAccountingCustomerPartyPartyPostalAddressCountry
        doklad.P054_BG07_AccountingCustomerParty.Party.Contact = New PeppolBis3Document.
        PeppolAccountingCustomerParty.
        PeppolAccountingCustomerPartyParty.
        PeppolAccountingCustomerPartyPartyContact

        ' The payee gets both a normal party identification with an ID value and a separate
        ' bank-assigned identification object, plus a legal entity with its company ID.
        doklad.P076_BG10_PayeeParty = New PeppolBis3Document.PeppolPayeeParty


        doklad.P076_BG10_PayeeParty.PartyName = New PeppolBis3Document.PeppolPayeeParty.
                                      PeppolPayeePartyPartyName
        doklad.P076_BG10_PayeeParty.PartyIdentification = New PeppolBis3Document.PeppolPayeeParty.PeppolPayeePartyPartyIdentification
        doklad.P076_BG10_PayeeParty.PartyIdentification.ID = New PeppolBis3Document.PeppolPayeeParty.
                                      PeppolPayeePartyPartyIdentification.
                                      PeppolPayeePartyPartyIdentificationIDValue
        doklad.P076_BG10_PayeeParty.P126_BT90_PartyIdentification = New PeppolBis3Document.PeppolPayeeParty.PeppolPayeePartyBankAssignedPartyIdentification
        doklad.P076_BG10_PayeeParty.PartyLegalEntity = New PeppolBis3Document.PeppolPayeeParty.PeppolPayeePartyPartyLegalEntity

        doklad.P076_BG10_PayeeParty.PartyLegalEntity.CompanyID = New PeppolBis3Document.PeppolPayeeParty.
                                      PeppolPayeePartyPartyLegalEntity.
                                      PeppolPayeePartyPartyLegalEntityCompanyIDValue

        ' The tax representative gets name, tax scheme and postal address. Its address line and
        ' country are created after the address they belong to.
        doklad.P082_BG11_TaxRepresentativeParty = New PeppolBis3Document.PeppolTaxRepresentativeParty
        doklad.P082_BG11_TaxRepresentativeParty.PartyName = New PeppolBis3Document.PeppolTaxRepresentativeParty.
                                              PeppolTaxRepresentativePartyPartyName
        doklad.P082_BG11_TaxRepresentativeParty.PartyTaxScheme = New PeppolBis3Document.PeppolTaxRepresentativeParty.
                                               PeppolTaxRepresentativePartyPartyTaxScheme
        doklad.P082_BG11_TaxRepresentativeParty.PostalAddress = New PeppolBis3Document.PeppolTaxRepresentativeParty.
                                              PeppolTaxRepresentativePartyPostalAddress
        doklad.P082_BG11_TaxRepresentativeParty.PostalAddress.AddressLine = New PeppolBis3Document.PeppolTaxRepresentativeParty.
                                                  PeppolTaxRepresentativePartyPostalAddress.
                                                  PeppolTaxRepresentativePartyPostalAddressAddressLine
        doklad.P082_BG11_TaxRepresentativeParty.PostalAddress.Country = New PeppolBis3Document.PeppolTaxRepresentativeParty.
                                                  PeppolTaxRepresentativePartyPostalAddress.
                                                  PeppolTaxRepresentativePartyPostalAddressCountry
        ' The delivery tree is built top down: party with name, then location with ID, address,
        ' address line and country.
        doklad.P093_BG13_Delivery = New PeppolBis3Document.PeppolDelivery

        doklad.P093_BG13_Delivery.DeliveryParty =
                New PeppolBis3Document.PeppolDelivery.PeppolDeliveryDeliveryParty

        doklad.P093_BG13_Delivery.DeliveryParty.PartyName =
            New PeppolBis3Document.PeppolDelivery.PeppolDeliveryDeliveryParty.
                PeppolDeliveryDeliveryPartyPartyName
        doklad.P093_BG13_Delivery.DeliveryLocation =
        New PeppolBis3Document.PeppolDelivery.PeppolDeliveryDeliveryLocation
        doklad.P093_BG13_Delivery.DeliveryLocation.ID =
        New PeppolBis3Document.PeppolDelivery.
           PeppolDeliveryDeliveryLocation.
           PeppolDeliveryDeliveryLocationIDValue
        doklad.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address =
        New PeppolBis3Document.PeppolDelivery.
              PeppolDeliveryDeliveryLocation.
              PeppolDeliveryDeliveryLocationAddress
        doklad.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.AddressLine =
        New PeppolBis3Document.PeppolDelivery.
                                           PeppolDeliveryDeliveryLocation.
                                           PeppolDeliveryDeliveryLocationAddress.
                                           PeppolDeliveryDeliveryLocationAddressAddressLine
        doklad.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.Country =
        New PeppolBis3Document.PeppolDelivery.
           PeppolDeliveryDeliveryLocation.
           PeppolDeliveryDeliveryLocationAddress.
           PeppolDeliveryDeliveryLocationAddressCountry
        doklad.P098_BG14_InvoicePeriod = New PeppolBis3Document.PeppolInvoicePeriod
        doklad.P109_BG16_PaymentMeans = New PeppolBis3Document.PeppolPaymentMeans
        doklad.P109_BG16_PaymentMeans.PaymentMeansCode = New PeppolBis3Document.PeppolPaymentMeans.
                                           PeppolPaymentMeansPaymentMeansCodeValue
        ' The payee financial account is created together with its branch in one initializer, so
        ' after this routine the branch exists whenever the account does.
        doklad.P109_BG16_PaymentMeans.PayeeFinancialAccountXml = New PeppolBis3Document.
        PeppolPaymentMeans.
                    PeppolPaymentMeansPayeeFinancialAccount() With {
                .FinancialInstitutionBranch =
                New PeppolBis3Document.PeppolPaymentMeans.
                                           PeppolPaymentMeansPayeeFinancialAccount.
                                           PeppolPaymentMeansPayeeFinancialAccountFinancialInstitutionBranch()
            }
        doklad.P109_BG16_PaymentMeans.CardAccount = New PeppolBis3Document.
        PeppolPaymentMeans.
        PeppolPaymentMeansCardAccount
        doklad.P109_BG16_PaymentMeans.PaymentMandate = New PeppolBis3Document.
        PeppolPaymentMeans.
        PeppolPaymentMeansPaymentMandate

        ' PaymentMandate is assigned just above so that its PayerFinancialAccount can be attached
        ' here.
        doklad.P109_BG16_PaymentMeans.PaymentMandate.PayerFinancialAccount =
        New PeppolBis3Document.PeppolPaymentMeans.
                            PeppolPaymentMeansPaymentMandate.
                            PeppolPaymentMeansPaymentMandatePayerFinancialAccount


        ' The allowance, charge, tax subtotal and invoice line collections start empty rather than
        ' Nothing, so callers can Add to them directly. Lines added later are not initialized by
        ' this routine.
        doklad.P128_BG20_AllowanceCharge =
            New List(Of PeppolBis3Document.PeppolAllowanceCharge)
        doklad.P136_BG21_AllowanceCharge =
            New List(Of PeppolBis3Document.PeppolChargeAllowanceCharge)
        doklad.P153_BG22_LegalMonetaryTotal = New PeppolBis3Document.PeppolLegalMonetaryTotal
        doklad.P158_BT110_TaxTotal = New PeppolBis3Document.PeppolTaxTotal
        doklad.P158_BT110_TaxTotal.P164_BG23_TaxSubtotal =
        New List(Of PeppolBis3Document.PeppolTaxTotal.PeppolTaxTotalTaxSubtotal)
        ' The accounting-currency tax total is an object separate from P158_BT110_TaxTotal and
        ' gets no subtotal list here.
        doklad.P159_BT111_TaxTotalAccountingCurrency =
        New PeppolBis3Document.PeppolTaxTotalAccountingCurrency
        doklad.P179_BG25_InvoiceLine = New List(Of PeppolBis3Document.PeppolInvoiceLine)
    End Sub

    ''' <summary>
    ''' Inicializuje stavbu stromovej struktury pre import PEPPOL XML súboru
    ''' </summary>
    ''' <param name="pol">Položka objektu, ktorá obsahuje strukturu</param>
    Private Shared Sub NovyObjektInicializujStruktury_Polozka(
        pol As PeppolBis3Document.PeppolInvoiceLine)

        ' Prepares one invoice line the same way the header routine prepares the document. Nested
        ' objects are created parent first and existing members of pol are overwritten, so it
        ' should run right after the line is constructed.
        pol.DocumentReference =
     New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineDocumentReference

        pol.DocumentReference.ID =
     New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineDocumentReference.PeppolInvoiceLineDocumentReferenceIDValue

        pol.InvoicedQuantity =
     New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineInvoicedQuantityValue

        pol.OrderLineReference =
     New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineOrderLineReference

        pol.P189_BG26_InvoicePeriod =
     New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineInvoicePeriod

        ' The line-level allowance and charge lists start empty, so entries can be added without a
        ' null check.
        pol.P192_BG27_AllowanceCharge =
         New List(Of PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineAllowanceCharge)
        pol.P198_BG28_AllowanceCharge =
         New List(Of PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineChargeAllowanceCharge)
        pol.P204_BG29_Price =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLinePrice
        ' BaseQuantity is created under the price object assigned just above, so these two steps
        ' must keep this order.
        pol.P204_BG29_Price.BaseQuantity =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLinePrice.
                   PeppolInvoiceLinePriceBaseQuantityValue

        pol.P210_BG31_Item =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem
        ' The classified tax category is created before its tax scheme is set on the next
        ' statement, which dereferences it.
        pol.P210_BG31_Item.P210_BG30_ClassifiedTaxCategory =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.
                            PeppolInvoiceLineItemClassifiedTaxCategory

        ' INIŠT, že hodnota pre zložku schéma dane vždy bude naplnená (aj keď sa nenapĺňa zo systému/DB nikdy)
        pol.P210_BG31_Item.P210_BG30_ClassifiedTaxCategory.TaxScheme = New Peppol.PeppolTaxScheme With {
            .ID = PeppolTaxSchemeIDVat
        }
        pol.P210_BG31_Item.SellersItemIdentification =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.
                            PeppolInvoiceLineItemSellersItemIdentification
        pol.P210_BG31_Item.BuyersItemIdentification =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.
                            PeppolInvoiceLineItemBuyersItemIdentification
        pol.P210_BG31_Item.StandardItemIdentification =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.
                            PeppolInvoiceLineItemStandardItemIdentification
        ' The standard identification value and, below, the classification code value are created
        ' right after their parents, for the same ordering reason as in the header.
        pol.P210_BG31_Item.StandardItemIdentification.ID =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.
                            PeppolInvoiceLineItemStandardItemIdentification.
                            PeppolInvoiceLineItemStandardItemIdentificationIDValue
        pol.P210_BG31_Item.CommodityClassification =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.
                            PeppolInvoiceLineItemCommodityClassification
        pol.P210_BG31_Item.CommodityClassification.ItemClassificationCode =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.
                            PeppolInvoiceLineItemCommodityClassification.
                            PeppolInvoiceLineItemCommodityClassificationItemClassificationCodeValue
        pol.P210_BG31_Item.OriginCountry =
            New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.
                            PeppolInvoiceLineItemOriginCountry

        ' The additional item property list starts empty, and property entries are added by the
        ' code that fills the line.
        pol.P210_BG31_Item.P224_BG32_AdditionalItemProperty =
            New List(Of PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.
                             PeppolInvoiceLineItemAdditionalItemProperty)

    End Sub

End Class
