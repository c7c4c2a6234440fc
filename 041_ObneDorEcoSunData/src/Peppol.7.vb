' Defines XML-serializable classes for two parts of a Peppol BIS 3 UBL document: an additional
' document reference's attachment (either embedded binary content or an external URI), and an
' invoice line with its quantity, amounts, references, period, allowances and charges.
' XmlSerializer attributes map each property to an element in the UBL CommonBasicComponents
' namespace for simple values or the CommonAggregateComponents namespace for nested groups.
' Attribute-mapped values such as mimeCode, filename, unitCode and schemeID stay in the same
' element as their text. DataAnnotations attributes carry Slovak error messages and point to
' static validator methods on Peppol, so a validation pass over these objects is expected before
' serializing. Each class has a public parameterless constructor because XmlSerializer needs one
' to deserialize.
Imports System.ComponentModel.DataAnnotations
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class Peppol : Inherits PeppolBase

    Partial Public MustInherit Class PeppolBis3Document : Implements IXmlSerializable
        Partial Public Class PeppolAdditionalDocumentReference 'BG-24
            Partial Public Class PeppolAdditionalDocumentReferenceAttachment
                Partial Public Class PeppolAdditionalDocumentReferenceAttachmentEmbeddedDocumentBinaryObjectValue 'BT-125
                    ''' <summary>
                    ''' XmlText makes the base64 payload the element's text content, with mimeCode
                    ''' and filename written as attributes of that same element. Format checking is
                    ''' delegated to Peppol.CustomValidation_ValidujPeppolBase64; Required only
                    ''' rejects null or empty.
                    ''' </summary>
                    <Xml.Serialization.XmlText>
                    <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolBase64")>
                    <Required(ErrorMessage:="Údaj Priložený dokument (BT125) musí byť vyplnený")>
                    Public Property P177_BT125_EmbeddedDocumentBinaryObject As String

                    ''' <summary>
                    ''' RegularExpressionAttribute must match the whole value, so "application/pdf"
                    ''' passes while "pdf" (no slash) or "text/plain; charset=x" (space and
                    ''' semicolon) fail. An empty value is not checked by the pattern, which is why
                    ''' Required sits alongside it.
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj Priložený dokument typu MIME (BT125) musí byť vyplnený")>
                    <RegularExpression("[A-Za-z0-9!#$%&'*+.^_`|~-]+/[A-Za-z0-9!#$%&'*+.^_`|~-]+", ErrorMessage:="MIME prílohy BT-125 musí mať tvar typ/podtyp; povolený číselník overuje Peppol validácia.")>
                    <Xml.Serialization.XmlAttribute("mimeCode")>
                    Public Property P177_BT125_mimeCode As String

                    ''' <summary>
                    ''' Serialized as the filename attribute on the embedded object element, not as
                    ''' a child element.
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj Názov súboru priloženého dokumentu (Filename) (BT125) musí byť vyplnený")>
                    <Xml.Serialization.XmlAttribute("filename")>
                    Public Property P178_BT125_filename As String

                End Class

                ''' <summary>
                ''' AnonymousType keeps XmlSerializer from emitting a named schema type for this
                ''' nested class; the element name comes from the property that holds it in the
                ''' enclosing class.
                ''' </summary>
                <System.Xml.Serialization.XmlType(AnonymousType:=True)> _
                Public Class PeppolAdditionalDocumentReferenceAttachmentExternalReference
                    Sub New()
                    End Sub
                    ''' <summary>
                    ''' The URI is checked by Peppol.CustomValidation_ValidujPeppolUri, and Required
                    ''' rejects a null or empty string before that matters.
                    ''' </summary>
                    <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolUri")> _
                    <Required(ErrorMessage:="Údaj Umiestnenie externého dokumentu (BT124) musí byť vyplnený")> _
                    <Xml.Serialization.XmlElement("URI", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                    Public Property P175_BT124_URI As String
                End Class
            End Class
        End Class
        <System.Xml.Serialization.XmlType(AnonymousType:=True)> _
        Partial Public Class PeppolInvoiceLine 'BG-25
            ''' <summary>
            ''' Exists only so XmlSerializer can create instances while reading; Obsolete makes any
            ''' direct call raise a compiler warning. Unlike the other constructor, it leaves nested
            ''' structures unset, so the deserializer fills only what the XML contains.
            ''' </summary>
            <Obsolete("NEPOUŽÍVAŤ - toto existuje len kvôli de/serializácii")> _
            Sub New()
                'nonsense len kvôli de/serializácii
            End Sub
            ''' <summary>
            ''' Constructor for building a new line in code: it hands the new instance to
            ''' NovyObjektInicializujStruktury_Polozka before any property is set by the caller.
            ''' </summary>
            Sub New(ByVal doklad As PeppolBis3Document)
                NovyObjektInicializujStruktury_Polozka(Me)
            End Sub
            ''' <summary>
            ''' Line identifier; Required only guarantees a non-empty string, not uniqueness across
            ''' lines.
            ''' </summary>
            <Required(ErrorMessage:="Údaj Identifikátor riadku eFaktúry (BT126) musí byť vyplnený")> _
            <Xml.Serialization.XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P180_BT126_ID As String
            <Xml.Serialization.XmlElement("Note", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P181_BT127_Note As String
            <Xml.Serialization.XmlElement("DocumentReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
            Public Property DocumentReference As PeppolInvoiceLineDocumentReference
            <Xml.Serialization.XmlElement("InvoicedQuantity", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property InvoicedQuantity As PeppolInvoiceLineInvoicedQuantityValue
            ''' <summary>
            ''' Required on an object-typed property checks only that the PeppolAmountValue is not
            ''' Nothing; the amount's number format is left to
            ''' CustomValidation_ValidujPeppolSumaDecimal.
            ''' </summary>
            <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolSumaDecimal")> _
            <Required(ErrorMessage:="Údaj Čistá suma v riadku eFaktúry (BT131) musí byť vyplnený")> _
            <Xml.Serialization.XmlElement("LineExtensionAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P186_BT131_LineExtensionAmount As PeppolAmountValue
            <Xml.Serialization.XmlElement("OrderLineReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
            Public Property OrderLineReference As PeppolInvoiceLineOrderLineReference
            <Xml.Serialization.XmlElement("AccountingCost", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P188_BT133_AccountingCost As String
            <Xml.Serialization.XmlElement("InvoicePeriod", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
            Public Property P189_BG26_InvoicePeriod As PeppolInvoiceLineInvoicePeriod
            ''' <summary>
            ''' Both allowance and charge lists serialize under the same AllowanceCharge element
            ''' name and namespace; readers tell them apart by each item's ChargeIndicator, which
            ''' the item constructors set to "false" here and "true" in the BG-28 list.
            ''' </summary>
            <Xml.Serialization.XmlElement("AllowanceCharge", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
            Public Property P192_BG27_AllowanceCharge As List(Of PeppolInvoiceLineAllowanceCharge)
            <Xml.Serialization.XmlElement("AllowanceCharge", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
            Public Property P198_BG28_AllowanceCharge As List(Of PeppolInvoiceLineChargeAllowanceCharge)
            ''' <summary>
            ''' Price and Item are required groups, so a line with either left Nothing fails
            ''' validation.
            ''' </summary>
            <Required(ErrorMessage:="Údaj CENOVÉ ÚDAJE (BG29) musí byť vyplnený")> _
            <Xml.Serialization.XmlElement("Price", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
            Public Property P204_BG29_Price As PeppolInvoiceLinePrice
            <Required(ErrorMessage:="Údaj INFORMÁCIE O POLOŽKÁCH (BG31) musí byť vyplnený")> _
            <Xml.Serialization.XmlElement("Item", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
            Public Property P210_BG31_Item As PeppolInvoiceLineItem

            <System.Xml.Serialization.XmlType(AnonymousType:=True)> _
            Public Class PeppolInvoiceLineDocumentReference
                Sub New()
                End Sub
                <Xml.Serialization.XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property ID As PeppolInvoiceLineDocumentReferenceIDValue
                ''' <summary>
                ''' Only the exact text "130" matches. Since this property has no Required
                ''' attribute, a Nothing value is not checked by the pattern and passes.
                ''' </summary>
                <RegularExpression("^130$", ErrorMessage:="BT-128 vyžaduje DocumentTypeCode 130")> _
                <Xml.Serialization.XmlElement("DocumentTypeCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property DocumentTypeCode As String
                <XmlType(AnonymousType:=True)> _
                Public Class PeppolInvoiceLineDocumentReferenceIDValue
                    Sub New()
                    End Sub
                    ''' <summary>
                    ''' The reference identifier becomes the ID element's text, and schemeID goes on
                    ''' the same element as an attribute.
                    ''' </summary>
                    <Xml.Serialization.XmlText> _
                    Public Property P182_BT128_ID As String
                    <Xml.Serialization.XmlAttribute("schemeID")> _
                    Public Property P183_BT128_schemeID As String
                End Class
            End Class
            <System.Xml.Serialization.XmlType(AnonymousType:=True)> _
            Public Class PeppolInvoiceLineInvoicedQuantityValue 'BT-129
                Sub New()
                End Sub
                ''' <summary>
                ''' The quantity is kept as a string, so two separate validators run on it: one for
                ''' decimal-number form and one named for per-line quantity. Required runs as well,
                ''' which makes an empty quantity fail even if the others accept it.
                ''' </summary>
                <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolDesatinneCislo")> _
                <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolMnozstvoNaPol")> _
                <Required(ErrorMessage:="Údaj Fakturované množstvo (BT129) musí byť vyplnený")> _
                <Xml.Serialization.XmlText> _
                Public Property P184_BT129_InvoicedQuantity As String
                ''' <summary>
                ''' unitCode is written as an attribute of InvoicedQuantity, so the quantity and its
                ''' unit always serialize together in one element.
                ''' </summary>
                <Required(ErrorMessage:="Údaj Kód mernej jednotky fakturovaného množstva (BT130) musí byť vyplnený")> _
                <Xml.Serialization.XmlAttribute("unitCode")> _
                Public Property P185_BT130_unitCode As String
            End Class
            <System.Xml.Serialization.XmlType(AnonymousType:=True)> _
            Public Class PeppolInvoiceLineOrderLineReference
                Sub New()
                End Sub
                <Xml.Serialization.XmlElement("LineID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P187_BT132_LineID As String
            End Class

            <System.Xml.Serialization.XmlType(AnonymousType:=True)> _
            Public Class PeppolInvoiceLineInvoicePeriod 'BG-26
                Sub New()
                End Sub
                ''' <summary>
                ''' XmlIgnore keeps this property out of the XML entirely; setting it changes
                ''' nothing in the output.
                ''' </summary>
                <Xml.Serialization.XmlIgnore>
                Public Property P189_BG26_totoJeLenInfoZeP189JeLenGroupANevyplnaSa As String
                ''' <summary>
                ''' Start and end dates are plain strings with no validation attributes here, so
                ''' their format and order are not checked by this class.
                ''' </summary>
                <Xml.Serialization.XmlElement("StartDate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P190_BT134_StartDate As String
                <Xml.Serialization.XmlElement("EndDate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P191_BT135_EndDate As String
            End Class

            <System.Xml.Serialization.XmlType(AnonymousType:=True)> _
            Public Class PeppolInvoiceLineAllowanceCharge 'BG-27

                ''' <summary>
                ''' Presetting ChargeIndicator to the lowercase xs:boolean literal "false" makes
                ''' every BG-27 entry serialize as an allowance without the caller setting it.
                ''' </summary>
                Sub New()
                    ChargeIndicator = "false"
                End Sub

                <Xml.Serialization.XmlIgnore>
                Public Property P192_BG27_totoJeLenInfoZeP192JeLenGroupANevyplnaSa As String
                <Xml.Serialization.XmlElement("ChargeIndicator", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property ChargeIndicator As String
                ''' <summary>
                ''' Required checks only that an amount object exists, not its value or currency.
                ''' </summary>
                <Required(ErrorMessage:="Údaj Suma zrážky v riadku eFaktúry (BT136) musí byť vyplnený")> _
                <Xml.Serialization.XmlElement("Amount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P193_BT136_Amount As PeppolAmountValue
                <Xml.Serialization.XmlElement("BaseAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P194_BT137_BaseAmount As PeppolAmountValue
                ''' <summary>
                ''' The multiplier is kept as a string with no validator here, so BaseAmount times
                ''' this factor is not compared with Amount in this class.
                ''' </summary>
                <Xml.Serialization.XmlElement("MultiplierFactorNumeric", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P195_BT138_MultiplierFactorNumeric As String
                <Xml.Serialization.XmlElement("AllowanceChargeReason", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P196_BT139_AllowanceChargeReason As String
                <Xml.Serialization.XmlElement("AllowanceChargeReasonCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P197_BT140_AllowanceChargeReasonCode As String
            End Class
            <System.Xml.Serialization.XmlType(AnonymousType:=True)> _
            Partial Public Class PeppolInvoiceLineChargeAllowanceCharge 'BG-28

                ''' <summary>
                ''' Presetting ChargeIndicator to "true" marks every BG-28 entry as a charge, which
                ''' distinguishes it from BG-27 entries that share the AllowanceCharge element name.
                ''' </summary>
                Sub New()
                    ChargeIndicator = "true"
                End Sub

                <Xml.Serialization.XmlIgnore>
                Public Property P198_BG28_totoJeLenInfoZeP198JeLenGroupANevyplnaSa As String
                <Xml.Serialization.XmlElement("ChargeIndicator", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property ChargeIndicator As String
            End Class
        End Class
    End Class
End Class
