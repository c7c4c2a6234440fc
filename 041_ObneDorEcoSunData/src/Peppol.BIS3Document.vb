' Maps parts of a UBL invoice to XML through nested classes of the abstract BIS3 document: a
' payment terms note, a reference to a preceding invoice by ID and issue date, and the supplier
' party with its legal entity, name, identifications, tax registrations, electronic endpoint,
' postal address and contact. XmlElement names and namespaces place simple values in the
' CommonBasicComponents namespace and nested groups in CommonAggregateComponents. XmlText and
' XmlAttribute split each identifier class into element text plus a schemeID attribute, and
' XmlIgnore keeps helper properties out of the XML. Required and CustomValidation attributes take
' effect only when DataAnnotations validation is run on an object, which is separate from
' serialization. The single PartyIdentification accessor writes through to the first entry of the
' PartyIdentifications list, so both views share one list.
Imports System.ComponentModel.DataAnnotations
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class Peppol
    Inherits PeppolBase

    Partial Public MustInherit Class PeppolBis3Document
        Implements IXmlSerializable

        Partial Public Class PeppolPaymentTerms

            ''' <summary>
            ''' Backing field for the note; the property below reads and writes it with no
            ''' conversion or check.
            ''' </summary>
            Private _P020_BT20_Note As String

            ''' <summary>
            ''' Written as cbc:Note; Order 20 fixes its position among ordered sibling elements.
            ''' </summary>
            <XmlElement(Order:=20, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="Note")>
            Public Property P020_BT20_Note As String
                Get
                    Return _P020_BT20_Note
                End Get
                Set(value As String)
                    _P020_BT20_Note = value
                End Set
            End Property

        End Class

        ''' <summary>
        ''' AnonymousType keeps these classes from appearing as named types in a generated schema;
        ''' only the element names they carry matter.
        ''' </summary>
        <XmlType(AnonymousType:=True)>
        Public Class PeppolBillingReference

            ''' <summary>
            ''' Wraps the preceding invoice's identifier and date under
            ''' cac:InvoiceDocumentReference; when left as Nothing, the element is not written.
            ''' </summary>
            <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="InvoiceDocumentReference", Order:=28)>
            Public Property InvoiceDocumentReference As PeppolBillingReferenceInvoiceDocumentReference

            <XmlType(AnonymousType:=True)>
            Public Class PeppolBillingReferenceInvoiceDocumentReference

                ''' <summary>
                ''' Ignored by the serializer, so a value set here never reaches the XML and is not
                ''' filled when reading.
                ''' </summary>
                <XmlIgnore>
                Public Property P027_BG03_totoJeLenInfoZeP027JeLenGroupANevyplnaSa As String

                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="ID", Order:=28)>
                Public Property P028_BT25_ID As String

                ''' <summary>
                ''' Kept as a string rather than a Date, so the text is written exactly as given;
                ''' its format is checked only when validation calls the shared Peppol method named
                ''' in CustomValidation.
                ''' </summary>
                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="IssueDate", Order:=29)>
                <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolDatum")>
                Public Property P029_BT26_IssueDate As String

            End Class

        End Class

        <XmlType(AnonymousType:=True)>
        Partial Public Class PeppolAccountingSupplierParty

            ''' <summary>
            ''' Excluded from the XML like the other XmlIgnore string helpers; it carries no
            ''' serialized data.
            ''' </summary>
            <XmlIgnore>
            Public Property P030_BG04_totoJeLenInfoZeP030JeLenGroupANevyplnaSa As String

            <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="Party")>
            Public Property Party As PeppolAccountingSupplierPartyParty

            <XmlType(AnonymousType:=True)>
            Partial Public Class PeppolAccountingSupplierPartyParty

                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="PartyLegalEntity")>
                Public Property PartyLegalEntity As PeppolAccountingSupplierPartyPartyPartyLegalEntity

                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="PartyName")>
                Public Property PartyName As PeppolAccountingSupplierPartyPartyPartyName

                ''' <summary>
                ''' Convenience view of the first identification. Reading returns Nothing when the
                ''' list is Nothing or empty. Writing recreates a missing list, appends when the
                ''' list is empty and the value is set, removes the first entry when the value is
                ''' Nothing, and otherwise replaces index 0. Example: with list [A, B], assigning
                ''' Nothing leaves [B], and the getter then returns B, not Nothing.
                ''' </summary>
                <XmlIgnore>
                Public Property PartyIdentification As PeppolAccountingSupplierPartyPartyPartyIdentification
                    Get
                        Return PartyIdentifications?.FirstOrDefault()
                    End Get
                    Set(value As PeppolAccountingSupplierPartyPartyPartyIdentification)
                        ' The list starts initialised, but as a public settable property it can be
                        ' assigned Nothing, hence this guard.
                        If PartyIdentifications Is Nothing Then PartyIdentifications = New List(Of PeppolAccountingSupplierPartyPartyPartyIdentification)
                        ' Assigning Nothing to an empty list does nothing, so no Nothing entry is
                        ' ever added through this setter.
                        If PartyIdentifications.Count = 0 Then
                            If value IsNot Nothing Then
                                PartyIdentifications.Add(value)
                            End If
                        Else
                            If value Is Nothing Then
                                PartyIdentifications.RemoveAt(0)
                            Else
                                PartyIdentifications.Item(0) = value
                            End If
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' This list is the form that is serialized: each entry becomes its own
                ''' cac:PartyIdentification element, so several identifications repeat that element.
                ''' </summary>
                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="PartyIdentification")>
                Public Property PartyIdentifications As List(Of PeppolAccountingSupplierPartyPartyPartyIdentification) = New List(Of PeppolAccountingSupplierPartyPartyPartyIdentification)

                ''' <summary>
                ''' Also mapped to cac:PartyIdentification, but typed as the payee's bank-assigned
                ''' identification instead of the supplier identification class.
                ''' </summary>
                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="PartyIdentification")>
                Public Property P126_BT90_PartyIdentification As PeppolPayeeParty.PeppolPayeePartyBankAssignedPartyIdentification

                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="PartyTaxScheme")>
                Public Property PartyTaxScheme As PeppolAccountingSupplierPartyPartyPartyTaxScheme

                ''' <summary>
                ''' Also named cac:PartyTaxScheme; holds the seller tax registration type rather
                ''' than the tax scheme class declared below.
                ''' </summary>
                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="PartyTaxScheme")>
                Public Property P038_BT32_PartyTaxScheme As PeppolSellerTaxRegistration

                <XmlIgnore>
                Public Property P038_BT32_totoJeLenInfoZeP038VyzeraBytLenGroupANevyplnaSa As String

                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="EndpointID")>
                Public Property EndpointID As PeppolAccountingSupplierPartyPartyEndpointIDValue

                ''' <summary>
                ''' Required only checks that an address object is present;
                ''' Validator.TryValidateObject does not descend into nested objects, so the
                ''' address's own fields need their own validation call.
                ''' </summary>
                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="PostalAddress")>
                <Required(ErrorMessage:="Údaj POŠTOVÁ ADRESA PREDÁVAJÚCEHO (BG05) musí byť vyplnený")>
                Public Property PostalAddress As PeppolAccountingSupplierPartyPartyPostalAddress

                <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="Contact")>
                Public Property Contact As PeppolAccountingSupplierPartyPartyContact

                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingSupplierPartyPartyPartyLegalEntity

                    ''' <summary>
                    ''' Required rejects Nothing and, by default, empty or whitespace-only strings,
                    ''' and reports the given message.
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj Meno/názov predávajúceho (BT27) musí byť vyplnený")>
                    <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="RegistrationName", Order:=31)>
                    Public Property P031_BT27_RegistrationName As String

                    ''' <summary>
                    ''' Whether a value is needed here is decided by the shared Peppol method named
                    ''' in the attribute, which validation calls with the property's value.
                    ''' </summary>
                    <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia")>
                    <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="CompanyID")>
                    Public Property CompanyID As PeppolAccountingSupplierPartyPartyPartyLegalEntityCompanyIDValue

                    <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia")>
                    <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="CompanyLegalForm")>
                    Public Property P039_BT33_CompanyLegalForm As String

                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolAccountingSupplierPartyPartyPartyLegalEntityCompanyIDValue

                        ''' <summary>
                        ''' Becomes the text content of cbc:CompanyID, and the next property becomes
                        ''' its schemeID attribute; for example, value 12345 with scheme S yields
                        ''' &lt;CompanyID schemeID="S"&gt;12345&lt;/CompanyID&gt;.
                        ''' </summary>
                        <XmlText>
                        Public Property P035_BT30_CompanyID As String

                        <XmlAttribute("schemeID")>
                        Public Property P036_BT30_schemeID As String

                    End Class

                End Class

                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingSupplierPartyPartyPartyName

                    <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="Name")>
                    Public Property P032_BT28_Name As String

                End Class

                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingSupplierPartyPartyPartyIdentification

                    <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="ID")>
                    Public Property [ID] As PeppolAccountingSupplierPartyPartyPartyIdentificationIDValue

                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolAccountingSupplierPartyPartyPartyIdentificationIDValue

                        ''' <summary>
                        ''' Same text-plus-schemeID layout as the legal entity CompanyID, written
                        ''' inside cbc:ID.
                        ''' </summary>
                        <XmlText>
                        Public Property P033_BT29_ID As String

                        <XmlAttribute("schemeID")>
                        Public Property P034_BT29_schemeID As String

                    End Class

                End Class

                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingSupplierPartyPartyPartyTaxScheme

                    ''' <summary>
                    ''' Plain element text with no schemeID attribute, unlike the legal entity
                    ''' CompanyID.
                    ''' </summary>
                    <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", ElementName:="CompanyID")>
                    Public Property P037_BT31_CompanyID As String

                    <XmlElement(Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", ElementName:="TaxScheme")>
                    Public Property TaxScheme As PeppolTaxScheme

                End Class

                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingSupplierPartyPartyEndpointIDValue

                    ''' <summary>
                    ''' Both the endpoint text and its schemeID are required, so an endpoint object
                    ''' with only one of them fails validation. A missing EndpointID object is not
                    ''' flagged, because the party's EndpointID property carries no Required
                    ''' attribute.
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj Elektronická adresa predávajúceho (BT34) musí byť vyplnený")>
                    <XmlText>
                    Public Property P040_BT34_EndpointID As String

                    <Required(ErrorMessage:="Údaj Identifikátor schémy (BT34) musí byť vyplnený")>
                    <XmlAttribute("schemeID")>
                    Public Property P041_BT34_schemeID As String

                End Class

                <XmlType(AnonymousType:=True)>
                Partial Public Class PeppolAccountingSupplierPartyPartyPostalAddress

                End Class

            End Class

        End Class

    End Class

End Class
