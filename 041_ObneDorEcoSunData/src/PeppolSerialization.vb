' Converts Peppol BIS 3 invoice and credit note objects to and from UBL XML, either as text or as
' files. The public methods run the .NET XmlSerializer on the document's runtime type. When
' reading, Serializacia_DajTypDokladu first checks the root element to choose between the invoice
' and the credit note type. A separate reflection walker is entered through the Friend Shared
' Serializacia_ZapisXml and Serializacia_NacitajXml. It writes and reads elements from the
' XmlElement, XmlAttribute and XmlText attributes in a fixed UBL order, renames invoice elements
' for credit notes and splits same-named elements between properties by their content. When
' writing, Serializacia_MaXmlHodnotu decides which values are empty and left out.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' The instance methods log through Log and report failures through logAThrowEx. Every reflection
''' helper is Shared and keeps no state between calls.
''' </summary>
Friend NotInheritable Class PeppolSerialization
    Inherits PeppolBase

    ''' <summary>
    ''' Passes both parameter objects straight to PeppolBase; this class declares no fields of its
    ''' own.
    ''' </summary>
    Friend Sub New(pParametre As Peppol.PeppolParams, pVolitelnePolia As Peppol.PeppolParamsExportVolitelnePolia)
        MyBase.New(pParametre, pVolitelnePolia)
    End Sub

    ''' <summary>
    ''' Builds an XmlSerializer for FA's runtime type, so members declared on the invoice or credit
    ''' note subclass are included, and returns the XML as a string. The unprefixed default
    ''' namespace follows FA.JeCreditNote, and cac and cbc get fixed prefixes. For example, a credit
    ''' note yields a root in the credit note namespace with cac: and cbc: children.
    ''' </summary>
    Public Function Serializuj(FA As Peppol.PeppolBis3Document) As String
        Log($"Serializuj(): FA={FA?.P001_BT1_ID}")
        ' The missing-document case is reported before the Try, so its message is not replaced by
        ' the generic serialization error below.
        If FA Is Nothing Then
            Dim msg As String = "Serializácia Peppol XML zlyhala - žiadna FA"
            logAThrowEx(msg)
        End If

        ' Any failure inside, including the serializer rejecting the type, is logged in full via
        ' ex.ToString but reported only with ex.Message.
        Try
            'vytvorenie instancie XmlSerializer
            Dim serializer As New XmlSerializer(FA.GetType())

            'nastavenie zápisu XML
            Dim writerSettings As New XmlWriterSettings With {
                .Encoding = New UTF8Encoding(False),
                .Indent = True,
                .OmitXmlDeclaration = False
            }

            ' Passing an explicit namespace set means the serializer uses these declarations
            ' instead of its default xsi and xsd ones.
            Dim xmlns As New XmlSerializerNamespaces()
            ' JeCreditNote picks which of the two document namespaces becomes the default,
            ' unprefixed namespace of the root.
            xmlns.Add("", If(FA.JeCreditNote, PeppolXmlNamespaceCreditNote, PeppolXmlNamespaceInvoice))
            xmlns.Add("cac", PeppolXmlNamespaceCac)
            xmlns.Add("cbc", PeppolXmlNamespaceCbc)

            'serializácia
            Using stream As New MemoryStream()
                ' The writer has its own Using, so it is flushed and closed before stream.ToArray
                ' below; reading the bytes earlier could miss buffered output. CloseOutput is
                ' false by default, so the MemoryStream stays usable. The encoding has no byte
                ' order mark, so the decoded string starts with the XML declaration rather than an
                ' invisible U+FEFF.
                Using writer As XmlWriter = XmlWriter.Create(stream, writerSettings)
                    serializer.Serialize(writer, FA, xmlns)
                End Using

                'prevod na string
                Dim xmlObsah As String = Encoding.UTF8.GetString(stream.ToArray())
                Log($"Serializuj(): OK, FA={FA.P001_BT1_ID}, počet znakov={xmlObsah.Length}")
                ' The whole document is written to the log on every successful call, so log volume
                ' grows with document size.
                Log("Serializované XML: " & vbCrLf & xmlObsah & vbCrLf)

                'vrátenie výsledku
                Return xmlObsah
            End Using

        Catch ex As Exception
            Log($"Serializuj(): Error, FA={FA.P001_BT1_ID} - " & ex.ToString())
            Dim msg As String = "Serializácia Peppol XML zlyhala - Error: " & ex.Message
            logAThrowEx(msg)
            ' This is reached only if logAThrowEx returns without throwing; the caller then gets
            ' Nothing instead of XML.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Checks the target path, serializes through the string overload and writes the text as UTF-8
    ''' without a byte order mark. The file bytes are therefore exactly the UTF-8 form of the string
    ''' that overload returns.
    ''' </summary>
    Public Sub Serializuj(FA As Peppol.PeppolBis3Document, cestaANazovSuboru As String)
        Log($"Serializuj(subor): FA={FA?.P001_BT1_ID}, súbor={cestaANazovSuboru}")
        If FA Is Nothing Then
            Dim msg As String = "Serializácia Peppol XML nebola úspešná - žiadna FA"
            logAThrowEx(msg)
        End If

        If cestaANazovSuboru.IsEmpty() Then
            Dim msg As String = "Serializácia Peppol XML nebola úspešná - cesta súboru nie je vyplnená"
            logAThrowEx(msg)
        End If

        ' This call is outside the Try, so serialization errors are reported once by the string
        ' overload and not wrapped again as file errors. Only write problems, such as a missing
        ' folder or denied access, reach the Catch below.
        Dim xmlObsah As String = Serializuj(FA)

        Try
            ' WriteAllText creates the file, or replaces an existing file at the same path.
            File.WriteAllText(cestaANazovSuboru, xmlObsah, New UTF8Encoding(False))
            Log($"Serializuj(subor): OK, FA={FA.P001_BT1_ID}, súbor={cestaANazovSuboru}")
            Log("Serializované XML: " & vbCrLf & xmlObsah & vbCrLf)
        Catch ex As Exception
            Log($"Serializuj(subor): Error, FA={FA.P001_BT1_ID}, súbor={cestaANazovSuboru} - " & ex.ToString())
            Dim msg As String = "Serializácia Peppol XML nebola úspešná - error: " & ex.Message
            logAThrowEx(msg)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a document from XML text. The root element decides the concrete type, and the result
    ''' is returned typed as the common base PeppolBis3Document. For example, text whose root is
    ''' CreditNote in the credit note namespace yields a PeppolBis3CreditNote instance.
    ''' </summary>
    Public Function Deserializuj(xmlObsah As String) As Peppol.PeppolBis3Document
        ' If(xmlObsah, String.Empty) stops the length log from failing on Nothing before the
        ' emptiness check runs.
        Log($"Deserializuj(): počet znakov={If(xmlObsah, String.Empty).Length}")
        If xmlObsah.IsEmpty() Then
            Dim msg As String = "Deserializácia Peppol XML zlyhala - XML nie je vyplnené"
            logAThrowEx(msg)
        End If

        ' An unsupported root, malformed XML and a failed cast all land in the same Catch and are
        ' reported with the exception's message.
        Try
            'deserializácia
            Dim serializer As New XmlSerializer(Serializacia_DajTypDokladu(xmlObsah))
            ' A fresh StringReader is needed because Serializacia_DajTypDokladu used up its own
            ' reader over the same text.
            Using reader As New StringReader(xmlObsah)
                Dim fa As Peppol.PeppolBis3Document = DirectCast(serializer.Deserialize(reader), Peppol.PeppolBis3Document)
                Log($"Deserializuj(): OK, FA={fa?.P001_BT1_ID}")
                Return fa
            End Using

        Catch ex As Exception
            Log("Deserializuj(): Error - " & ex.ToString())
            Dim msg As String = "Deserializácia Peppol XML zlyhala - error: " & ex.Message
            logAThrowEx(msg)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Works like Deserializuj but takes a file path. The path is checked for emptiness and
    ''' existence before anything is opened.
    ''' </summary>
    Public Function DeserializujZoSuboru(cestaANazovSuboru As String) As Peppol.PeppolBis3Document
        Log("DeserializujZoSuboru(): súbor=" & cestaANazovSuboru)
        If cestaANazovSuboru.IsEmpty() Then
            Dim msg As String = "Deserializácia Peppol XML nebola úspešná - cesta súboru nie je vyplnená"
            logAThrowEx(msg)
        End If

        If Not File.Exists(cestaANazovSuboru) Then
            Dim msg As String = "Deserializácia Peppol XML nebola úspešná - súbor neexistuje: " & cestaANazovSuboru
            logAThrowEx(msg)
        End If

        Try
            'vytvorenie instancie XmlSerializer
            Dim xmlObsahSuboru As String = File.ReadAllText(cestaANazovSuboru)
            Dim serializer As New XmlSerializer(Serializacia_DajTypDokladu(xmlObsahSuboru))

            'deserializácia
            Using stream As New FileStream(cestaANazovSuboru, FileMode.Open, FileAccess.Read, FileShare.Read)
                ' The FileShare.Read stream above lets other readers open the file at the same
                ' time but blocks writers until the Using ends.
                Dim fa As Peppol.PeppolBis3Document = DirectCast(serializer.Deserialize(stream), Peppol.PeppolBis3Document)
                Log($"DeserializujZoSuboru(): OK, FA={fa?.P001_BT1_ID}, súbor={cestaANazovSuboru}")
                Return fa
            End Using

        Catch ex As Exception
            Log($"DeserializujZoSuboru(): Error, súbor={cestaANazovSuboru} - " & ex.ToString())
            Dim msg As String = "Deserializácia Peppol XML nebola úspešná - error: " & ex.Message
            logAThrowEx(msg)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Picks the model type from the root element alone, matching both its local name and its
    ''' namespace URI. Invoice in the invoice namespace gives PeppolBis3Invoice, and CreditNote in
    ''' the credit note namespace gives PeppolBis3CreditNote. Any other combination, such as Invoice
    ''' in the credit note namespace, throws XmlException.
    ''' </summary>
    Private Shared Function Serializacia_DajTypDokladu(xmlObsah As String) As Type
        Using reader As New StringReader(xmlObsah)
            ' DTD processing is prohibited and no resolver is set, so any document with a DOCTYPE
            ' fails here with XmlException and no external resource is fetched.
            Dim xmlSettings As New XmlReaderSettings With {
                .DtdProcessing = DtdProcessing.Prohibit,
                .XmlResolver = Nothing
            }

            Using citac As XmlReader = XmlReader.Create(reader, xmlSettings)
                ' MoveToContent skips the declaration, comments, processing instructions and
                ' whitespace and stops on the root element; nothing beyond that element is read.
                citac.MoveToContent()

                If citac.LocalName = "Invoice" AndAlso citac.NamespaceURI = PeppolXmlNamespaceInvoice Then
                    Return GetType(Peppol.PeppolBis3Invoice)
                ElseIf citac.LocalName = "CreditNote" AndAlso citac.NamespaceURI = PeppolXmlNamespaceCreditNote Then
                    Return GetType(Peppol.PeppolBis3CreditNote)
                Else
                    ' The doubled braces are literal braces, so the message shows the root as
                    ' {namespace}LocalName and names both parts that failed to match.
                    Throw New XmlException(String.Format("Nepodporovaný koreň Peppol XML {{{0}}}{1}.", citac.NamespaceURI, citac.LocalName))
                End If
            End Using
        End Using
    End Function

    '
    '    ------------------------------------------------------------------------------------
    '        serializácia UBL XML objektového modelu Peppol BIS 3.0 pomocou Reflection
    '    ------------------------------------------------------------------------------------
    '


    Private Shared Sub Serializacia_ZapisXmlProperties(writer As XmlWriter, model As Object)
        ' Writes every serializable public property of model as a child element in UBL order,
        ' recursing into complex values through Serializacia_ZapisXmlElement. Order starts as
        ' MetadataToken order, which follows declaration order within a type. It is then replaced
        ' by the document table, a component table or explicit XmlElement Order values, in that
        ' priority. Ties fall back to MetadataToken, so unlisted properties keep their declared
        ' sequence after the ranked ones.
        If writer Is Nothing OrElse model Is Nothing Then Return

        Dim props = model.GetType().GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim propsPoradie = New List(Of Reflection.PropertyInfo)(props.OrderBy(Function(x) x.MetadataToken))
        ' Used only for the explicit Order test below. XmlElementAttribute.Order defaults to -1,
        ' so that branch applies only when every element property sets Order to zero or more.
        Dim propsXmlElement = propsPoradie.Where(Function(x) x.GetCustomAttributes(GetType(XmlElementAttribute), True).Any()).ToList()

        'zoradenie - konkrétne typy
        If TypeOf model Is Peppol.PeppolBis3Document Then
            'Invoice / CreditNote - zoradenie elementov dokladu podľa UBL
            propsPoradie = propsPoradie.OrderBy(Function(x) Serializacia_DajUblDokladPoradie(model, x)).ThenBy(Function(x) x.MetadataToken).ToList()
        ElseIf Serializacia_MaUblKomponentPoradie(model.GetType()) Then
            'Komponent - zoradenie elementov v rámci daného komponentu (Party, Address, ... InvoiceLine, ...)
            propsPoradie = propsPoradie.OrderBy(Function(x) Serializacia_DajUblKomponentPoradie(model.GetType(), x)).ThenBy(Function(x) x.MetadataToken).ToList()
        ElseIf propsXmlElement.Count > 0 AndAlso propsXmlElement.All(Function(x) x.GetCustomAttributes(GetType(XmlElementAttribute), True).Cast(Of XmlElementAttribute)().First().Order >= 0) Then
            'serializácia s Order parametrom použitým vo XmlElementAttribute
            propsPoradie = propsPoradie.OrderBy(Function(x)
                                                    Dim atr = x.GetCustomAttributes(GetType(XmlElementAttribute), True).Cast(Of XmlElementAttribute)().FirstOrDefault()
                                                    ' Properties without XmlElement sort last with
                                                    ' Integer.MaxValue; the loop below skips them
                                                    ' anyway.
                                                    Return If(atr Is Nothing, Integer.MaxValue, atr.Order)
                                                End Function).ThenBy(Function(x) x.MetadataToken).ToList()
        End If

        'zápis jednotlivých elementov, atribútov a textu
        For Each prop In propsPoradie
            'preskočí sa indexované property
            If prop.GetIndexParameters().Length > 0 Then Continue For

            'preskočí sa XmlIgnore property
            If prop.GetCustomAttributes(GetType(XmlIgnoreAttribute), True).Any() Then Continue For

            'preskočí sa XmlNamespaceDeclarations property (xmlns deklarácie)
            If prop.GetCustomAttributes(GetType(XmlNamespaceDeclarationsAttribute), True).Any() Then Continue For

            ' The DueDate test uses the attribute's own ElementName, not the resolved name, so a
            ' credit note's DueDate property is left out whatever rename rules apply.
            Dim xmlElementAtr = prop.GetCustomAttributes(GetType(XmlElementAttribute), True).OfType(Of XmlElementAttribute)().FirstOrDefault()
            If xmlElementAtr Is Nothing Then
                'preskočí sa, ak nemá XmlElementAttribute
                Continue For
            ElseIf TypeOf model Is Peppol.PeppolBis3CreditNote AndAlso xmlElementAtr.ElementName = "DueDate" Then
                'preskočí sa, ak je DueDate v CreditNote dokladoch
                Continue For
            End If

            'získanie hodnoty
            Dim hodnota = prop.GetValue(model, Nothing)
            ' Empty values are skipped before anything is written. Nothing, blank strings, empty
            ' lists and objects with nothing to write produce no element at all, for example an
            ' address whose strings are all blank.
            If Not Serializacia_MaXmlHodnotu(hodnota) Then
                'preskočí sa, ak hodnota je prázdna (atribút, element, text)
                Continue For
            End If

            'zapíše sa element
            Dim elementName As String = Serializacia_DajNazovElementu(model, prop, xmlElementAtr)
            Dim xmlNamespace As String = If(xmlElementAtr.Namespace, String.Empty)

            ' Strings are enumerable as characters, so they are excluded here. Any other
            ' enumerable becomes one element per item, all with the same name. For example, three
            ' lines give three line elements in list order.
            If TypeOf hodnota Is Collections.IEnumerable AndAlso Not TypeOf hodnota Is String Then
                'jedna property má viac elementov toho istého mena (daná property je IEnumerable)
                For Each polozka In DirectCast(hodnota, Collections.IEnumerable)
                    ' Credit note lines must be the PeppolCreditNoteLine subclass, because only
                    ' that type gets InvoicedQuantity renamed to CreditedQuantity in
                    ' Serializacia_DajNazovElementu. A plain invoice line in the list stops the
                    ' whole write with InvalidOperationException. Null items pass this check and
                    ' are skipped as empty below.
                    If TypeOf model Is Peppol.PeppolBis3CreditNote AndAlso elementName = "CreditNoteLine" AndAlso
                        polozka IsNot Nothing AndAlso TryCast(polozka, Peppol.PeppolBis3CreditNote.PeppolCreditNoteLine) Is Nothing Then
                        Throw New InvalidOperationException("Riadok dobropisu má nesprávny vnútorný typ, preto nie je možné zapísať dobropisové množstvo.")
                    End If

                    ' Items are checked one by one, so blank items are dropped while their
                    ' siblings are still written.
                    If Serializacia_MaXmlHodnotu(polozka) Then
                        Serializacia_ZapisXmlElement(writer, elementName, xmlNamespace, polozka)
                    End If
                Next
            Else
                'property je jeden element
                Serializacia_ZapisXmlElement(writer, elementName, xmlNamespace, hodnota)
            End If
        Next
    End Sub


    ' poradie elementov pre Invoice / CreditNote doklady
    Private Shared Function Serializacia_DajUblDokladPoradie(model As Object, prop As Reflection.PropertyInfo) As Integer
        ' Ranks a top-level document property by its resolved element name, so the credit note
        ' renames apply before the lookup. Unknown or attribute-less properties get
        ' Integer.MaxValue and go after all ranked ones.
        Dim xmlElementAtr As XmlElementAttribute = prop.GetCustomAttributes(GetType(XmlElementAttribute), True).OfType(Of XmlElementAttribute)().FirstOrDefault()
        If xmlElementAtr Is Nothing Then Return Integer.MaxValue
        Dim elementName = Serializacia_DajNazovElementu(model, prop, xmlElementAtr)

        ' The credit note table has no DueDate or ProjectReference rank and places TaxPointDate
        ' before the type code. In a credit note the ProjectReference property resolves to
        ' AdditionalDocumentReference and shares rank 18 with it; MetadataToken then decides
        ' between them.
        If TypeOf model Is Peppol.PeppolBis3CreditNote Then
            Select Case elementName
                Case "CustomizationID" : Return 1
                Case "ProfileID" : Return 2
                Case "ID" : Return 3
                Case "IssueDate" : Return 4
                Case "TaxPointDate" : Return 5
                Case "CreditNoteTypeCode" : Return 6
                Case "Note" : Return 7
                Case "DocumentCurrencyCode" : Return 8
                Case "TaxCurrencyCode" : Return 9
                Case "AccountingCost" : Return 10
                Case "BuyerReference" : Return 11
                Case "InvoicePeriod" : Return 12
                Case "OrderReference" : Return 13
                Case "BillingReference" : Return 14
                Case "DespatchDocumentReference" : Return 15
                Case "ReceiptDocumentReference" : Return 16
                Case "ContractDocumentReference" : Return 17
                Case "AdditionalDocumentReference" : Return 18
                Case "OriginatorDocumentReference" : Return 19
                Case "AccountingSupplierParty" : Return 20
                Case "AccountingCustomerParty" : Return 21
                Case "PayeeParty" : Return 22
                Case "TaxRepresentativeParty" : Return 23
                Case "Delivery" : Return 24
                Case "PaymentMeans" : Return 25
                Case "PaymentTerms" : Return 26
                Case "AllowanceCharge" : Return 27
                Case "TaxTotal" : Return 28
                Case "LegalMonetaryTotal" : Return 29
                Case "CreditNoteLine" : Return 30
                Case Else : Return Integer.MaxValue
            End Select
        Else
            ' The invoice table also ranks CreditNoteTypeCode and CreditNoteLine, at the same
            ' positions as InvoiceTypeCode and InvoiceLine.
            Select Case elementName
                Case "CustomizationID" : Return 1
                Case "ProfileID" : Return 2
                Case "ID" : Return 3
                Case "IssueDate" : Return 4
                Case "DueDate" : Return 5
                Case "InvoiceTypeCode" : Return 6
                Case "CreditNoteTypeCode" : Return 6
                Case "Note" : Return 7
                Case "TaxPointDate" : Return 8
                Case "DocumentCurrencyCode" : Return 9
                Case "TaxCurrencyCode" : Return 10
                Case "AccountingCost" : Return 11
                Case "BuyerReference" : Return 12
                Case "InvoicePeriod" : Return 13
                Case "OrderReference" : Return 14
                Case "BillingReference" : Return 15
                Case "DespatchDocumentReference" : Return 16
                Case "ReceiptDocumentReference" : Return 17
                Case "OriginatorDocumentReference" : Return 18
                Case "ContractDocumentReference" : Return 19
                Case "AdditionalDocumentReference" : Return 20
                Case "ProjectReference" : Return 21
                Case "AccountingSupplierParty" : Return 22
                Case "AccountingCustomerParty" : Return 23
                Case "PayeeParty" : Return 24
                Case "TaxRepresentativeParty" : Return 25
                Case "Delivery" : Return 26
                Case "PaymentMeans" : Return 27
                Case "PaymentTerms" : Return 28
                Case "AllowanceCharge" : Return 29
                Case "TaxTotal" : Return 30
                Case "LegalMonetaryTotal" : Return 31
                Case "InvoiceLine" : Return 32
                Case "CreditNoteLine" : Return 32
                Case Else : Return Integer.MaxValue
            End Select
        End If
    End Function

    ' získanie názvu elementu z property a XmlElementAttribute
    Private Shared Function Serializacia_DajNazovElementu(model As Object, prop As Reflection.PropertyInfo, xmlElementAtr As XmlElementAttribute) As String
        ' A blank ElementName falls back to the property name. The renames touch only credit
        ' notes: on the document, InvoiceTypeCode, ProjectReference and InvoiceLine become
        ' CreditNoteTypeCode, AdditionalDocumentReference and CreditNoteLine; on a credit note
        ' line, InvoicedQuantity becomes CreditedQuantity. Both the writer and the reader call
        ' this, so the same names hold in both directions.
        Dim elementName As String = If(String.IsNullOrWhiteSpace(xmlElementAtr.ElementName), prop.Name, xmlElementAtr.ElementName)

        ' názvy elementov pre dobropis
        If TypeOf model Is Peppol.PeppolBis3CreditNote Then
            If elementName = "InvoiceTypeCode" Then Return "CreditNoteTypeCode"
            If elementName = "ProjectReference" Then Return "AdditionalDocumentReference"
            If elementName = "InvoiceLine" Then Return "CreditNoteLine"
        ElseIf TypeOf model Is Peppol.PeppolBis3CreditNote.PeppolCreditNoteLine Then
            If elementName = "InvoicedQuantity" Then Return "CreditedQuantity"
        End If

        Return elementName
    End Function


    ' vráti True, ak typ má vlastné poradie elementov definované v Serializacia_DajUblKomponentPoradie
    Private Shared Function Serializacia_MaUblKomponentPoradie(typ As Type) As Boolean
        ' Matches by the type's short Name only, so any class with one of these names gets
        ' component ordering, wherever it is nested. This list and the cases in
        ' Serializacia_DajUblKomponentPoradie must stay in step. A type listed here but missing
        ' there would rank every property Integer.MaxValue and stay in declaration order.
        Select Case typ.Name
            Case "PeppolAccountingSupplierPartyParty", "PeppolAccountingCustomerPartyParty", "PeppolPayeeParty", "PeppolTaxRepresentativeParty", "PeppolDeliveryDeliveryParty",
                 "PeppolAccountingSupplierPartyPartyPostalAddress", "PeppolAccountingCustomerPartyPartyPostalAddress", "PeppolTaxRepresentativePartyPostalAddress", "PeppolDeliveryDeliveryLocationAddress",
                 "PeppolDelivery", "PeppolPaymentMeans", "PeppolAllowanceCharge", "PeppolChargeAllowanceCharge", "PeppolAllowanceChargeTaxCategory", "PeppolChargeAllowanceChargeTaxCategory",
                 "PeppolLegalMonetaryTotal", "PeppolTaxTotalTaxSubtotalTaxCategory", "PeppolInvoiceLine", "PeppolCreditNoteLine", "PeppolInvoiceLineAllowanceCharge", "PeppolInvoiceLineChargeAllowanceCharge",
                 "PeppolInvoiceLinePrice", "PeppolInvoiceLinePriceAllowanceCharge", "PeppolInvoiceLineItem", "PeppolInvoiceLineItemClassifiedTaxCategory"
                Return True
        End Select

        Return False
    End Function


    'vráti poradie property v rámci daného objektu, ktorý reprezentuje samostatný UBL komponent (Party, Address, Line, ...)
    Private Shared Function Serializacia_DajUblKomponentPoradie(typ As Type, prop As Reflection.PropertyInfo) As Integer
        ' Ranks by the raw ElementName, not the resolved name, so a credit note line's
        ' InvoicedQuantity still gets rank 3 before it is written as CreditedQuantity. A property
        ' that relies on the property-name fallback has no ElementName, matches no case and sorts
        ' last.
        Dim xmlElementAtr As XmlElementAttribute = prop.GetCustomAttributes(GetType(XmlElementAttribute), True).OfType(Of XmlElementAttribute)().FirstOrDefault()
        If xmlElementAtr Is Nothing Then Return Integer.MaxValue
        Dim elementName As String = xmlElementAtr.ElementName

        Select Case typ.Name
            ' Shared by all five party types. For example, a party holding EndpointID, PartyName
            ' and Contact writes them as ranks 1, 3 and 7, whatever their declared order.
            Case "PeppolAccountingSupplierPartyParty", "PeppolAccountingCustomerPartyParty", "PeppolPayeeParty", "PeppolTaxRepresentativeParty", "PeppolDeliveryDeliveryParty"
                'party
                Select Case elementName
                    Case "EndpointID" : Return 1
                    Case "PartyIdentification" : Return 2
                    Case "PartyName" : Return 3
                    Case "PostalAddress" : Return 4
                    Case "PartyTaxScheme" : Return 5
                    Case "PartyLegalEntity" : Return 6
                    Case "Contact" : Return 7
                    Case Else : Return Integer.MaxValue
                End Select
            Case "PeppolAccountingSupplierPartyPartyPostalAddress", "PeppolAccountingCustomerPartyPartyPostalAddress", "PeppolTaxRepresentativePartyPostalAddress", "PeppolDeliveryDeliveryLocationAddress"
                'adresa
                Select Case elementName
                    Case "StreetName" : Return 1
                    Case "AdditionalStreetName" : Return 2
                    Case "CityName" : Return 3
                    Case "PostalZone" : Return 4
                    Case "CountrySubentity" : Return 5
                    Case "AddressLine" : Return 6
                    Case "Country" : Return 7
                    Case Else : Return Integer.MaxValue
                End Select
            Case "PeppolDelivery"
                Select Case elementName
                    Case "ActualDeliveryDate" : Return 1
                    Case "DeliveryLocation" : Return 2
                    Case "DeliveryParty" : Return 3
                    Case Else : Return Integer.MaxValue
                End Select
            Case "PeppolPaymentMeans"
                Select Case elementName
                    Case "PaymentMeansCode" : Return 1
                    Case "PaymentDueDate" : Return 2
                    Case "PaymentID" : Return 3
                    Case "CardAccount" : Return 4
                    Case "PayeeFinancialAccount" : Return 5
                    Case "PaymentMandate" : Return 6
                    Case Else : Return Integer.MaxValue
                End Select
            ' One table serves document-level, line-level and price-level allowance and charge
            ' types alike.
            Case "PeppolAllowanceCharge", "PeppolChargeAllowanceCharge", "PeppolInvoiceLineAllowanceCharge", "PeppolInvoiceLineChargeAllowanceCharge", "PeppolInvoiceLinePriceAllowanceCharge"
                Select Case elementName
                    Case "ChargeIndicator" : Return 1
                    Case "AllowanceChargeReasonCode" : Return 2
                    Case "AllowanceChargeReason" : Return 3
                    Case "MultiplierFactorNumeric" : Return 4
                    Case "Amount" : Return 5
                    Case "BaseAmount" : Return 6
                    Case "TaxCategory" : Return 7
                    Case Else : Return Integer.MaxValue
                End Select
            ' All four tax category types share one order: the ID first, then the percentage and
            ' exemption data, and TaxScheme last.
            Case "PeppolAllowanceChargeTaxCategory", "PeppolChargeAllowanceChargeTaxCategory", "PeppolTaxTotalTaxSubtotalTaxCategory", "PeppolInvoiceLineItemClassifiedTaxCategory"
                Select Case elementName
                    Case "ID" : Return 1
                    Case "Percent" : Return 2
                    Case "TaxExemptionReasonCode" : Return 3
                    Case "TaxExemptionReason" : Return 4
                    Case "TaxScheme" : Return 5
                    Case Else : Return Integer.MaxValue
                End Select
            Case "PeppolLegalMonetaryTotal"
                Select Case elementName
                    Case "LineExtensionAmount" : Return 1
                    Case "TaxExclusiveAmount" : Return 2
                    Case "TaxInclusiveAmount" : Return 3
                    Case "AllowanceTotalAmount" : Return 4
                    Case "ChargeTotalAmount" : Return 5
                    Case "PrepaidAmount" : Return 6
                    Case "PayableRoundingAmount" : Return 7
                    Case "PayableAmount" : Return 8
                    Case Else : Return Integer.MaxValue
                End Select
            ' Invoice lines and credit note lines share this table; the quantity is looked up
            ' under its invoice name in both.
            Case "PeppolInvoiceLine", "PeppolCreditNoteLine"
                Select Case elementName
                    Case "ID" : Return 1
                    Case "Note" : Return 2
                    Case "InvoicedQuantity" : Return 3
                    Case "LineExtensionAmount" : Return 4
                    Case "AccountingCost" : Return 5
                    Case "InvoicePeriod" : Return 6
                    Case "OrderLineReference" : Return 7
                    Case "DocumentReference" : Return 8
                    Case "AllowanceCharge" : Return 9
                    Case "Item" : Return 10
                    Case "Price" : Return 11
                    Case Else : Return Integer.MaxValue
                End Select
            Case "PeppolInvoiceLinePrice"
                Select Case elementName
                    Case "PriceAmount" : Return 1
                    Case "BaseQuantity" : Return 2
                    Case "AllowanceCharge" : Return 3
                    Case Else : Return Integer.MaxValue
                End Select
            Case "PeppolInvoiceLineItem"
                Select Case elementName
                    Case "Description" : Return 1
                    Case "Name" : Return 2
                    Case "BuyersItemIdentification" : Return 3
                    Case "SellersItemIdentification" : Return 4
                    Case "StandardItemIdentification" : Return 5
                    Case "OriginCountry" : Return 6
                    Case "CommodityClassification" : Return 7
                    Case "ClassifiedTaxCategory" : Return 8
                    Case "AdditionalItemProperty" : Return 9
                    Case Else : Return Integer.MaxValue
                End Select
            Case Else
                Return Integer.MaxValue
        End Select
    End Function

    ''' <summary>
    ''' Writes one element, with its prefix taken from the namespace. Strings, primitives, Decimal
    ''' and Date become text in invariant culture, so 1234.5D is written as 1234.5 on any machine
    ''' locale. Any other value is written as attributes first, then its XmlText property, then
    ''' child elements through a recursive call to Serializacia_ZapisXmlProperties. Attributes must
    ''' come first because XmlWriter rejects attributes once content has been written.
    ''' </summary>
    Private Shared Sub Serializacia_ZapisXmlElement(writer As XmlWriter, nazovElementu As String, xmlNamespace As String, hodnota As Object)
        'definícia zápisu XmlElement
        Dim prefix As String

        'kontrola, či element neobsahuje žiadnu hodnotu
        If Not Serializacia_MaXmlHodnotu(hodnota) Then Exit Sub

        'prefix elementu
        prefix = Serializacia_DajXmlPrefix(xmlNamespace)

        'začiatok, zápis, koniec
        writer.WriteStartElement(prefix, nazovElementu, xmlNamespace)
        If TypeOf hodnota Is String OrElse hodnota.GetType().IsPrimitive OrElse TypeOf hodnota Is Decimal OrElse
           TypeOf hodnota Is Date Then
            'zápis jednoduchého elementu: string, primitívy, decimal a date - použité Convert.ToString
            writer.WriteString(Convert.ToString(hodnota, CultureInfo.InvariantCulture))
        Else
            'zápis komplexného elementu (obsahuje podelementy, atribúty, ...)

            'atribúty elementu
            Serializacia_ZapisXmlAtributy(writer, hodnota)

            'text elementu - nájdenie property, ktorá má danú textovú hodnotu
            Dim xmlTextProp = hodnota.GetType().GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).OrderBy(Function(x) x.MetadataToken).FirstOrDefault(Function(x) x.GetCustomAttributes(GetType(XmlTextAttribute), True).Any())
            ' Only the first property marked XmlText, in declaration order, is used, and its text
            ' comes before any child elements of the same object.
            If xmlTextProp IsNot Nothing Then
                'zápis text elementu, ak je vyplnený
                Dim textHodnota As Object = xmlTextProp.GetValue(hodnota, Nothing)
                If Serializacia_MaXmlHodnotu(textHodnota) Then writer.WriteString(Convert.ToString(textHodnota, CultureInfo.InvariantCulture))
            End If

            'rekurzívny prechod pre podelementy a zápis hodnôt
            Serializacia_ZapisXmlProperties(writer, hodnota)
        End If

        'uzatvorenie elementu
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Writes each XmlAttribute-marked property that has a value as an attribute on the element
    ''' just started. The attribute name falls back to the property name when AttributeName is
    ''' blank.
    ''' </summary>
    Private Shared Sub Serializacia_ZapisXmlAtributy(writer As XmlWriter, model As Object)
        'nájdenie property, čo je atribút elementu (XmlAttributeAttribute - napr. schemeID, listID, ...)
        For Each prop In model.GetType().GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).OrderBy(Function(x) x.MetadataToken)
            'preskočí sa indexované property
            If prop.GetIndexParameters().Length > 0 Then Continue For

            'kontrola, či property je XmlAttributeAttribute
            Dim xmlAttr = prop.GetCustomAttributes(GetType(XmlAttributeAttribute), True).OfType(Of XmlAttributeAttribute)().FirstOrDefault()
            If xmlAttr Is Nothing Then Continue For

            'získanie hodnoty
            Dim hodnota = prop.GetValue(model, Nothing)
            If Not Serializacia_MaXmlHodnotu(hodnota) Then Continue For

            'zapíše sa atribút
            Dim attrName As String = If(String.IsNullOrWhiteSpace(xmlAttr.AttributeName), prop.Name, xmlAttr.AttributeName)
            Dim xmlNamespace As String = If(xmlAttr.Namespace, String.Empty)
            Dim prefix As String = Serializacia_DajXmlPrefix(xmlNamespace)
            ' Attributes without a namespace use the unqualified overload. Namespaced ones get cac
            ' or cbc as their prefix, or an empty prefix for any other namespace.
            If String.IsNullOrWhiteSpace(xmlNamespace) Then
                writer.WriteAttributeString(attrName, Convert.ToString(hodnota, CultureInfo.InvariantCulture))
            Else
                writer.WriteAttributeString(prefix, attrName, xmlNamespace, Convert.ToString(hodnota, CultureInfo.InvariantCulture))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Maps the two component namespaces to the prefixes declared by Serializacia_ZapisXml.
    ''' Everything else, including the document namespace, gets an empty prefix.
    ''' </summary>
    Private Shared Function Serializacia_DajXmlPrefix(xmlNamespace As String) As String
        If xmlNamespace = PeppolXmlNamespaceCac Then
            Return "cac"
        ElseIf xmlNamespace = PeppolXmlNamespaceCbc Then
            Return "cbc"
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Fills the writable properties of model from the direct children of element. For each
    ''' property it collects every child whose local name and namespace URI equal the resolved
    ''' element name and the attribute's namespace, and which Serializacia_PatriElementDoProperty
    ''' accepts. A list property receives all matches, any other property only the first. Properties
    ''' with no matching child keep whatever value they already had.
    ''' </summary>
    Private Shared Sub Serializacia_NacitajXmlProperties(model As Object, element As XmlElement)
        If model Is Nothing OrElse element Is Nothing Then Return

        'nájdenie property, ktoré reprezentujú XML elementy
        For Each prop In model.GetType().GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).OrderBy(Function(x) x.MetadataToken)
            'preskočí sa indexované property
            If prop.GetIndexParameters().Length > 0 Then Continue For

            'kontrola, či property sa dá zapisovať
            If Not prop.CanWrite Then Continue For

            'preskočí sa XmlIgnore property
            If prop.GetCustomAttributes(GetType(XmlIgnoreAttribute), True).Any() Then Continue For

            'preskočí sa XmlNamespaceDeclarations property (xmlns deklarácie)
            If prop.GetCustomAttributes(GetType(XmlNamespaceDeclarationsAttribute), True).Any() Then Continue For

            'kontrola, či property je XmlElementAttribute
            Dim xmlElementAtr = prop.GetCustomAttributes(GetType(XmlElementAttribute), True).OfType(Of XmlElementAttribute)().FirstOrDefault()
            If xmlElementAtr Is Nothing Then
                'preskočí sa, ak nemá XmlElementAttribute
                Continue For
            ElseIf TypeOf model Is Peppol.PeppolBis3CreditNote AndAlso xmlElementAtr.ElementName = "DueDate" Then
                'preskočí sa, ak je DueDate v CreditNote dokladoch
                Continue For
            End If

            'definícia načítania XmlElement
            Dim elementName As String = Serializacia_DajNazovElementu(model, prop, xmlElementAtr)
            ' A missing Namespace becomes the empty string, so such a property matches only
            ' children that are in no namespace.
            Dim xmlNamespace As String = If(xmlElementAtr.Namespace, String.Empty)

            ' nájdenie všetkých zhodných elementov - použité xmlNamespace
            Dim zhodneElementy As New List(Of XmlElement)
            ' Only direct children are inspected, not deeper descendants; text and comment nodes
            ' are ignored.
            For Each node As XmlNode In element.ChildNodes
                If TypeOf node Is XmlElement Then
                    Dim childElement = CType(node, XmlElement)
                    If childElement.LocalName = elementName AndAlso childElement.NamespaceURI = xmlNamespace AndAlso Serializacia_PatriElementDoProperty(model, prop, childElement) Then zhodneElementy.Add(childElement)
                End If
            Next

            'ak nie sú žiadne zhodné elementy, preskočí sa
            If zhodneElementy.Count = 0 Then Continue For

            'načítanie jedného alebo viacerých elementov
            If GetType(Collections.IEnumerable).IsAssignableFrom(prop.PropertyType) AndAlso prop.PropertyType IsNot GetType(String) Then
                'property je kolekcia
                If prop.PropertyType.IsGenericType Then
                    'nájdenie typu pre generický List(Of T)
                    Dim typPolozky = prop.PropertyType.GetGenericArguments()(0)

                    'oprava pre CreditNoteLine, kedy ako listType je použitý typ PeppolBis3Document.PeppolInvoiceLine. PeppolBis3CreditNote.PeppolCreditNoteLine je tu definovaný ako dedená trieda
                    If TypeOf model Is Peppol.PeppolBis3CreditNote AndAlso elementName = "CreditNoteLine" Then typPolozky = GetType(Peppol.PeppolBis3CreditNote.PeppolCreditNoteLine)

                    ' The list is a new instance of the property's own type, so that type needs a
                    ' parameterless constructor and must implement IList. It replaces any list the
                    ' property held. Items are added in document order, so line order in the XML
                    ' is kept.
                    Dim kolekcia = CType(Activator.CreateInstance(prop.PropertyType), Collections.IList)
                    For Each childElement In zhodneElementy
                        kolekcia.Add(Serializacia_NacitajXmlHodnotu(typPolozky, childElement))
                    Next
                    prop.SetValue(model, kolekcia, Nothing)
                End If
            Else
                'načíta sa jeden element
                prop.SetValue(model, Serializacia_NacitajXmlHodnotu(prop.PropertyType, zhodneElementy.First()), Nothing)
            End If
        Next
    End Sub

    ' dodatočná kontrola, či element patrí do property: napr. AllowanceCharge pre doklad a riadok
    Private Shared Function Serializacia_PatriElementDoProperty(model As Object, prop As Reflection.PropertyInfo, element As XmlElement) As Boolean
        ' Decides which of several properties with the same element name owns a child, by looking
        ' inside the child. The result is True when the property's name agrees with the case the
        ' content shows. Elements not covered here return True, so the name and namespace match
        ' alone decide.
        If element.LocalName = "AllowanceCharge" Then
            ' GetElementsByTagName searches all descendants and takes the first ChargeIndicator in
            ' document order. If it is missing or is not true or false, TryParse leaves zaVal
            ' False and the element counts as an allowance.
            Dim za As XmlElement = element.GetElementsByTagName("ChargeIndicator", PeppolXmlNamespaceCbc).OfType(Of XmlElement).FirstOrDefault()
            Dim zaVal As Boolean
            If za IsNot Nothing Then Boolean.TryParse(za.InnerText, zaVal)

            ' On the document, ChargeIndicator true goes to P136_BG21_AllowanceCharge and false to
            ' every other AllowanceCharge property; on a line, P198_BG28_AllowanceCharge takes
            ' that role. With true, P136 gives (True = True) = True and any other property gives
            ' (False = True) = False. Other models, such as a price, fall through to the later
            ' checks.
            If TypeOf model Is Peppol.PeppolBis3Document Then Return (prop.Name = "P136_BG21_AllowanceCharge") = zaVal
            If TypeOf model Is Peppol.PeppolBis3Document.PeppolInvoiceLine Then Return (prop.Name = "P198_BG28_AllowanceCharge") = zaVal
        End If

        ' In a credit note, an AdditionalDocumentReference whose DocumentTypeCode is exactly 50
        ' goes to P010_BT11_ProjectReference and all others go to the remaining properties. This
        ' reverses the write-side rename of ProjectReference.
        If element.LocalName = "AdditionalDocumentReference" AndAlso TypeOf model Is Peppol.PeppolBis3CreditNote Then
            Dim proj As XmlElement = element.GetElementsByTagName("DocumentTypeCode", PeppolXmlNamespaceCbc).OfType(Of XmlElement).FirstOrDefault()
            Dim daProj As Boolean = proj IsNot Nothing AndAlso proj.InnerText = "50"
            Return (prop.Name = "P010_BT11_ProjectReference") = daProj
        End If

        ' A TaxTotal containing any TaxSubtotal, at any depth, belongs to P158_BT110_TaxTotal; one
        ' without goes to the other TaxTotal property. For example, two TaxTotal elements where
        ' only the first has subtotals are split one to each property.
        If element.LocalName = "TaxTotal" AndAlso TypeOf model Is Peppol.PeppolBis3Document Then
            Dim daTaxSubtotal As Boolean = element.GetElementsByTagName("TaxSubtotal", PeppolXmlNamespaceCac).Count > 0
            Return (prop.Name = "P158_BT110_TaxTotal") = daTaxSubtotal
        End If
        ' For the supplier party and the payee party, a PartyIdentification whose first ID has
        ' schemeID SEPA goes to P126_BT90_PartyIdentification; others go to the remaining
        ' PartyIdentification properties.
        If element.LocalName = "PartyIdentification" AndAlso (TypeOf model Is Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty OrElse TypeOf model Is Peppol.PeppolBis3Document.PeppolPayeeParty) Then
            Dim idElement As XmlElement = element.GetElementsByTagName("ID", PeppolXmlNamespaceCbc).OfType(Of XmlElement).FirstOrDefault()
            Dim daSepa As Boolean = idElement IsNot Nothing AndAlso idElement.GetAttribute("schemeID") = "SEPA"
            Return (prop.Name = "P126_BT90_PartyIdentification") = daSepa
        End If
        If element.LocalName = "PartyTaxScheme" AndAlso TypeOf model Is Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty Then
            ' The XmlNode indexer returns the first direct child with that local name and
            ' namespace, or Nothing. Only the supplier party splits PartyTaxScheme this way: a
            ' TaxScheme ID equal to PeppolTaxSchemeIDVat goes to the property named
            ' PartyTaxScheme, any other value to the other properties.
            Dim taxSchemeElement As XmlElement = element("TaxScheme", PeppolXmlNamespaceCac)
            Dim taxSchemeIdElement As XmlElement = If(taxSchemeElement Is Nothing, Nothing, taxSchemeElement("ID", PeppolXmlNamespaceCbc))
            Dim daVat As Boolean = taxSchemeIdElement IsNot Nothing AndAlso taxSchemeIdElement.InnerText = PeppolTaxSchemeIDVat
            Return (prop.Name = "PartyTaxScheme") = daVat
        End If

        Return True
    End Function

    ''' <summary>
    ''' Turns one element into a value of typ. String takes InnerText as it is; Integer, Decimal and
    ''' Date are parsed in invariant culture and throw on text that does not parse. Any other type
    ''' is created with its parameterless constructor and filled from attributes and XmlText, then
    ''' recursively from child elements via Serializacia_NacitajXmlProperties.
    ''' </summary>
    Private Shared Function Serializacia_NacitajXmlHodnotu(typ As Type, element As XmlElement) As Object
        'načítanie základných a komplexných hodnôt
        If typ Is GetType(String) Then
            Return element.InnerText
        ElseIf typ Is GetType(Integer) Then
            Return Integer.Parse(element.InnerText, CultureInfo.InvariantCulture)
        ElseIf typ Is GetType(Decimal) Then
            Return Decimal.Parse(element.InnerText, CultureInfo.InvariantCulture)
        ElseIf typ Is GetType(Date) Then
            Return Date.Parse(element.InnerText, CultureInfo.InvariantCulture)
        Else
            Dim model As Object = Activator.CreateInstance(typ)
            For Each prop In typ.GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).OrderBy(Function(x) x.MetadataToken)
                'preskočí sa indexované property
                If prop.GetIndexParameters().Length > 0 Then Continue For

                'kontrola, či property sa dá zapisovať
                If Not prop.CanWrite Then Continue For

                'kontrola, či property je XmlAttributeAttribute
                Dim xmlAttr = prop.GetCustomAttributes(GetType(XmlAttributeAttribute), True).OfType(Of XmlAttributeAttribute)().FirstOrDefault()
                If xmlAttr IsNot Nothing Then

                    Dim name = If(String.IsNullOrWhiteSpace(xmlAttr.AttributeName), prop.Name, xmlAttr.AttributeName)
                    Dim xmlNamespace As String = If(xmlAttr.Namespace, String.Empty)

                    'načítanie atribútov
                    If String.IsNullOrWhiteSpace(xmlNamespace) Then
                        ' A missing attribute leaves the property at its default value.
                        ' Convert.ChangeType works in invariant culture, so "2.50" becomes the
                        ' Decimal 2.5 on any locale.
                        If element.HasAttribute(name) Then prop.SetValue(model, Convert.ChangeType(element.GetAttribute(name), prop.PropertyType, CultureInfo.InvariantCulture), Nothing)
                    Else
                        If element.HasAttribute(name, xmlNamespace) Then prop.SetValue(model, Convert.ChangeType(element.GetAttribute(name, xmlNamespace), prop.PropertyType, CultureInfo.InvariantCulture), Nothing)
                    End If

                    'načítanie vnútorného textu
                ElseIf prop.GetCustomAttributes(GetType(XmlTextAttribute), True).Any() Then
                    ' The whole InnerText, including the text of any child elements, becomes the
                    ' text value.
                    prop.SetValue(model, Convert.ChangeType(element.InnerText, prop.PropertyType, CultureInfo.InvariantCulture), Nothing)
                End If
            Next

            'načítanie child elementov (napr. party, totals, amounts)
            Serializacia_NacitajXmlProperties(model, element)
            Return model

        End If
    End Function


    '
    '    ------------------------------------------------------------------------------------
    '        serializácia UBL XML objektového modelu Peppol BIS 3.0 pomocou Reflection
    '    ------------------------------------------------------------------------------------
    '

    ''' <summary>
    ''' Rekurzívne zapíše properties do Xml Writer
    ''' </summary>
    ''' <param name="writer">XML Writer do ktorého sa obsah zapisuje</param>
    ''' <param name="model">Aktualne zapisaný model</param>
    Friend Shared Sub Serializacia_ZapisXml(writer As XmlWriter, model As Object)
        'doplní definíciu mien namespacov, ktorá sa vloží ako prvé atribúty root elementu
        If writer Is Nothing OrElse model Is Nothing Then Return
        ' Must run while the current start tag is still open, before any child is written, because
        ' these are attributes. Declaring cbc and cac once here lets every nested prefixed element
        ' reuse them instead of repeating the declarations.
        writer.WriteAttributeString("xmlns", "cbc", Nothing, PeppolXmlNamespaceCbc)
        writer.WriteAttributeString("xmlns", "cac", Nothing, PeppolXmlNamespaceCac)

        Serializacia_ZapisXmlProperties(writer, model)
    End Sub


    ''' <summary>
    ''' Napĺňa properties z XML
    ''' </summary>
    ''' <param name="reader">XML Reader z ktorého vstupuje tok dát</param>
    ''' <param name="model">Aktualny objekt, ktorý je čítaný</param>
    Friend Shared Sub Serializacia_NacitajXml(reader As XmlReader, model As Object)
        'načítanie koreňového uzla
        If reader Is Nothing OrElse model Is Nothing Then Return
        ' ReadNode builds a node tree from the reader's current node and its whole subtree. The
        ' reader should be on the root element, because the result is cast to XmlElement and any
        ' other node type fails that cast. A Nothing result, as at end of input, leaves the model
        ' untouched.
        Dim xmlDoc As New XmlDocument()
        Dim obsahDocumentu As XmlNode = xmlDoc.ReadNode(reader)
        'načítanie properties pre začiatočný node - Root
        If obsahDocumentu Is Nothing Then Return
        Serializacia_NacitajXmlProperties(model, CType(obsahDocumentu, XmlElement))
    End Sub

    ' kontroluje, či hodnota obsahuje nejaký údaj pre zápis pre jednoduché aj komplexné typy
    Friend Shared Function Serializacia_MaXmlHodnotu(hodnota As Object) As Boolean
        ' Tells whether a value would produce any output. Nothing and blank strings do not. Any
        ' primitive, Decimal or Date does, so 0 and False are still written. A collection counts
        ' if any item counts. Any other object counts if at least one property marked as element,
        ' attribute or text has such a value, checked recursively. For example, an amount object
        ' whose attribute and text are both blank is empty and is not written.
        If hodnota Is Nothing Then Return False

        If TypeOf hodnota Is String Then Return Not String.IsNullOrWhiteSpace(CStr(hodnota))

        Dim typ = hodnota.GetType()
        If typ.IsPrimitive OrElse TypeOf hodnota Is Decimal OrElse TypeOf hodnota Is Date Then Return True
        ' Checked after strings, because a String is also IEnumerable.
        If TypeOf hodnota Is Collections.IEnumerable Then
            For Each item In DirectCast(hodnota, Collections.IEnumerable)
                If Serializacia_MaXmlHodnotu(item) Then Return True
            Next
            Return False
        End If

        For Each prop In typ.GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).OrderBy(Function(x) x.MetadataToken)
            'preskočí sa indexované property
            If prop.GetIndexParameters().Length > 0 Then Continue For

            'preskočí sa property ignorované pri serializácii
            If prop.GetCustomAttributes(GetType(XmlIgnoreAttribute), True).Any() Then Continue For

            'preskočí sa XmlNamespaceDeclarations property (xmlns deklarácie)
            If prop.GetCustomAttributes(GetType(XmlNamespaceDeclarationsAttribute), True).Any() Then Continue For

            ' A property marked only with XmlAttribute or XmlText counts too, so an element whose
            ' only content is an attribute or text is still written.
            Dim jeElement As Boolean = prop.GetCustomAttributes(GetType(XmlElementAttribute), True).Any()
            Dim jeAtribut As Boolean = prop.GetCustomAttributes(GetType(XmlAttributeAttribute), True).Any()
            Dim jeText As Boolean = prop.GetCustomAttributes(GetType(XmlTextAttribute), True).Any()
            'preskočí sa, ak property nie je žiaden z Xml* attribútov
            If Not jeElement AndAlso Not jeAtribut AndAlso Not jeText Then Continue For

            Dim val = prop.GetValue(hodnota, Nothing)
            If Serializacia_MaXmlHodnotu(val) Then Return True
        Next
        Return False
    End Function

End Class
