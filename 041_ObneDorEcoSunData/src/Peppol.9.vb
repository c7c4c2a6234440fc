' Defines the XML-serializable PEPPOL BIS Billing 3.0 types for an invoice line item's commodity
' classification, origin country and additional properties. It also defines the Invoice and
' CreditNote document roots, both built on PeppolBis3Document. The credit note class maps
' credit-note names onto the invoice-named members of the shared base: type code, due date,
' project reference, lines and quantity. One data model therefore serves both documents. Each root
' gets its element name and namespace from XmlRoot, and the constant JeCreditNote tells shared
' code which variant it holds.
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class Peppol : Inherits PeppolBase

#Region "PEPPOL BIS Billing 3.0 element xsd definicie"

    Partial Public MustInherit Class PeppolBis3Document : Implements IXmlSerializable

        Partial Public Class PeppolInvoiceLine
            Partial Public Class PeppolInvoiceLineItem
                ''' <summary>
                ''' https://docs.peppol.eu/poacc/billing/3.0/syntax/ubl-invoice/cac-InvoiceLine/cac-Item/cac-CommodityClassification/
                ''' </summary>
                Partial Public Class PeppolInvoiceLineItemCommodityClassification
                    ''' <summary>
                    ''' Serialized as element text carrying listID and listVersionID attributes; the
                    ''' element name comes from the property that holds this type in the containing
                    ''' class.
                    ''' </summary>
                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolInvoiceLineItemCommodityClassificationItemClassificationCodeValue

                        ''' <summary>
                        ''' The classification code is the element's text content; Required is
                        ''' checked only by DataAnnotations validation, not by XmlSerializer, so an
                        ''' empty code still serializes.
                        ''' </summary>
                        <System.ComponentModel.DataAnnotations.Required(ErrorMessage:="Použitá klasifikácia položky musí mať hodnotu BT158")>
                        <XmlText()>
                        Public Property P220_BT158_ItemClassificationCode As String

                        ''' <summary>
                        ''' The scheme identifier is written as the listID attribute and, like the
                        ''' code, is enforced only when the object is validated.
                        ''' </summary>
                        <System.ComponentModel.DataAnnotations.Required(ErrorMessage:="Údaj Identifikátor schémy (BT158) musí byť vyplnený")>
                        <XmlAttribute("listID")>
                        Public Property P221_BT158_listID As String

                        ''' <summary>
                        ''' Optional; when the value is Nothing, XmlSerializer omits the
                        ''' listVersionID attribute entirely.
                        ''' </summary>
                        <XmlAttribute("listVersionID")>
                        Public Property P222_BT158_listVersionID As String

                    End Class
                End Class

                ''' <summary>
                ''' ===============================================================================================================================
                ''' https://docs.peppol.eu/poacc/billing/3.0/syntax/ubl-invoice/cac-InvoiceLine/cac-Item/cac-OriginCountry/
                ''' </summary>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolInvoiceLineItemOriginCountry

                    ''' <summary>
                    ''' Written as cbc:IdentificationCode in the CommonBasicComponents namespace,
                    ''' the only child this element produces.
                    ''' </summary>
                    <XmlElement("IdentificationCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P223_BT159_IdentificationCode As String

                    ''' <summary>
                    ''' XmlSerializer needs a public parameterless constructor to create this type
                    ''' while reading XML.
                    ''' </summary>
                    Public Sub New()

                    End Sub
                End Class

                ''' <summary>
                ''' ===============================================================================================================================
                ''' https://docs.peppol.eu/poacc/billing/3.0/syntax/ubl-invoice/cac-InvoiceLine/cac-Item/cac-AdditionalItemProperty/
                ''' </summary>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolInvoiceLineItemAdditionalItemProperty
                    ''' <summary>
                    ''' XmlIgnore keeps this out of the XML, so the property group contributes only
                    ''' the Name and Value elements below.
                    ''' </summary>
                    <XmlIgnore()>
                    Public Property P224_BG32_totoJeLenInfoZeP224JeLenGroupANevyplnaSa As String

                    ''' <summary>
                    ''' Name and Value are both cbc elements, and both must be filled for validation
                    ''' to pass.
                    ''' </summary>
                    <System.ComponentModel.DataAnnotations.Required(ErrorMessage:="Údaj Názov atribútu položky (BT160) musí byť vyplnený")>
                    <XmlElement(ElementName:="Name", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P225_BT160_Name As String

                    <System.ComponentModel.DataAnnotations.Required(ErrorMessage:="Údaj Hodnota atribútu položky (BT161) musí byť vyplnený")>
                    <XmlElement(ElementName:="Value", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P226_BT161_Value As String

                End Class

            End Class
        End Class

    End Class

#End Region

#Region "==[[[    PEPPOL BIS Billing 3.0     ]]]=="

    ''' <summary>
    ''' Zero is the default, so an unset field of this enum type reads as Neexportovat.
    ''' </summary>
    Public Enum ePeppolExportInformacnychPoloziek
        Neexportovat = 0
        NulovaPolozka = 1
        PoznamkaHlavicky = 2
    End Enum

    ''' <summary>
    ''' The root becomes Invoice in the Invoice-2 namespace, while the credit note below uses
    ''' CreditNote in CreditNote-2.
    ''' </summary>
    <XmlRoot("Invoice", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:Invoice-2")>
    Public Class PeppolBis3Invoice : Inherits PeppolBis3Document

#Region "základné 6 informácií = povinné údaje v hlavičke dokladu"

        ''' <summary>
        ''' Marked Obsolete so any call outside deserialization produces a compiler warning, while
        ''' XmlSerializer can still construct the object.
        ''' </summary>
        <Obsolete("NEPOUŽÍVAŤ - toto existuje len kvôli de/serializácii")>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Normal construction path: the parameters are passed to the base document.
        ''' </summary>
        Public Sub New(aParams As PeppolParams)
            MyBase.New(aParams)
        End Sub

#End Region

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML, since it is fixed by the class and not by the
        ''' data.
        ''' </summary>
        <XmlIgnore>
        Public Overrides ReadOnly Property JeCreditNote As Boolean
            Get
                ' A constant False lets shared base code take the invoice branch.
                Return False
            End Get
        End Property

    End Class

    <XmlRoot("CreditNote", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CreditNote-2")>
    Public Class PeppolBis3CreditNote : Inherits PeppolBis3Document

#Region "základné 6 informácií = povinné údaje v hlavičke dokladu"
        <Obsolete("NEPOUŽÍVAŤ - toto existuje len kvôli de/serializácii")>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(aParams As PeppolParams)
            MyBase.New(aParams)
        End Sub

#End Region

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML, since it is fixed by the class and not by the
        ''' data.
        ''' </summary>
        <XmlIgnore>
        Public Overrides ReadOnly Property JeCreditNote As Boolean
            Get
                ' A constant True lets shared base code take the credit-note branch.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' An alias over the base type code, so the value is stored and serialized once under the
        ''' base's element; XmlIgnore prevents a duplicate.
        ''' </summary>
        <XmlIgnore()>
        Public Property P003_BT3_CreditNoteTypeCode As String
            Get
                Return P003_BT3_InvoiceTypeCode
            End Get
            Set(value As String)
                P003_BT3_InvoiceTypeCode = value
            End Set
        End Property

        ''' <summary>
        ''' For a credit note, the due date lives inside PaymentMeans. The getter returns Nothing
        ''' when PaymentMeans is absent. The setter creates an empty PeppolPaymentMeans first, so a
        ''' later get returns the value just set.
        ''' </summary>
        <XmlIgnore>
        Public Property P008_BT9_PaymentDueDate As String
            Get
                Return P109_BG16_PaymentMeans?.P008_BT9_PaymentDueDate
            End Get
            Set(value As String)
                If P109_BG16_PaymentMeans Is Nothing Then P109_BG16_PaymentMeans = New PeppolPaymentMeans()
                P109_BG16_PaymentMeans.P008_BT9_PaymentDueDate = value
            End Set
        End Property

        ''' <summary>
        ''' An alias to P010_BT11_ProjectReference; reading or writing either name changes the same
        ''' object.
        ''' </summary>
        <XmlIgnore>
        Public Property P010_BT11_AdditionalDocumentReference As PeppolProjectReference
            Get
                Return P010_BT11_ProjectReference
            End Get
            Set(value As PeppolProjectReference)
                P010_BT11_ProjectReference = value
            End Set
        End Property

        ''' <summary>
        ''' Lazily filters the shared line list, skipping lines not created as PeppolCreditNoteLine.
        ''' OfType throws ArgumentNullException if the list is Nothing.
        ''' </summary>
        <XmlIgnore()>
        Public ReadOnly Property P179_BG25_CreditNoteLine As IEnumerable(Of PeppolCreditNoteLine)
            Get
                Return P179_BG25_InvoiceLine.OfType(Of PeppolCreditNoteLine)
            End Get
        End Property

        ''' <summary>
        ''' ===============================================================================================================================
        ''' https://docs.peppol.eu/poacc/billing/3.0/syntax/ubl-creditnote/cac-CreditNoteLine/
        ''' </summary>
        <XmlType(AnonymousType:=True)>
        Public Class PeppolCreditNoteLine : Inherits PeppolInvoiceLine

#Region "konštruktory rozdelené do dvoch skupín"
            ''' <summary>
            ''' Tento konstruktor je tu kvôli deserializácií = nemal by byť použitý inde !!!
            ''' </summary>
            <Obsolete("NEPOUŽÍVAŤ - toto existuje len kvôli de/serializácii")>
            Public Sub New()
                ' Used by XmlSerializer only, as the Obsolete marker warns other callers.
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Toto je konstruktor používaný v bežnej činnosti
            ''' </summary>
            Public Sub New(doklad As PeppolBis3Document)
                ' The base constructor receives the owning document.
                MyBase.New(doklad)
            End Sub

#End Region

            ''' <summary>
            ''' CreditedQuantity and InvoicedQuantity share one value; XmlIgnore keeps it from being
            ''' serialized twice.
            ''' </summary>
            <XmlIgnore>
            Public Property CreditedQuantity As PeppolInvoiceLineInvoicedQuantityValue
                Get
                    Return InvoicedQuantity
                End Get
                Set(value As PeppolInvoiceLineInvoicedQuantityValue)
                    InvoicedQuantity = value
                End Set
            End Property
        End Class

    End Class

#End Region

    ''' <summary>
    ''' Values after Neurcena number implicitly upward, so PouzityTovar is 3 and
    ''' ZberatelskePredmetyAStarozitnosti is 5.
    ''' </summary>
    Public Enum ePeppolSkPrirazka
        Neurcena = 0 ' žiadna
        NeuplatnujeSa
        CestovneKancelarie
        PouzityTovar
        UmeleckeDiela
        ZberatelskePredmetyAStarozitnosti
    End Enum

    ''' <summary>
    ''' Faktura is 0 and the default; the rest follow implicitly, making OpravnyDoklad25a equal to
    ''' 4.
    ''' </summary>
    Public Enum ePeppolSkDruhDokladu
        Faktura = 0
        OpravnaFaktura
        Zjednodusena74Ods3AB
        Proforma
        OpravnyDoklad25a
    End Enum

    ''' <summary>
    ''' Neurcena is 0 and the default; implicit numbering gives NevznikaPovinnost the value 8.
    ''' </summary>
    Public Enum ePeppolSkLehota
        Neurcena = 0 ' žiadna
        Dodanie
        PrijataPlatba
        TovarDoEu43
        SluzbaDoEu15
        OpravaZakladuDane25
        SuhrnnaFaktura
        Registracia73Ods2
        NevznikaPovinnost
    End Enum

End Class
