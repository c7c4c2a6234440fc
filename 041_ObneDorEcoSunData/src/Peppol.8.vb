' Describes the invoice-line part of a Peppol BIS 3 document as nested data classes that
' XmlSerializer turns into UBL elements. These cover a line-level allowance or charge, the net
' price with its optional price discount and base quantity, and the item with its VAT category,
' identifiers, classifications, origin country and extra properties. Each property's XmlElement,
' XmlText or XmlAttribute fixes its element name: simple values go in the CommonBasicComponents-2
' namespace and nested groups in CommonAggregateComponents-2. Required and CustomValidation
' attributes let DataAnnotations validation report, in Slovak, which business term is missing or
' invalid. Properties marked XmlIgnore stay out of the XML, and the single CommodityClassification
' property is a view onto the first entry of the serialized list.
Imports System.Text.Json.Serialization
Imports System.ComponentModel.DataAnnotations
Imports System.Xml
Imports System.Xml.Serialization
Imports DevExpress.Printing.Native
Imports DevExpress.Xpo.Helpers
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class Peppol
    Inherits PeppolBase

#Region "eHubove class"

    Partial Public MustInherit Class PeppolBis3Document
        Implements IXmlSerializable

        Partial Public Class PeppolInvoiceLine
            Partial Public Class PeppolInvoiceLineChargeAllowanceCharge
                ''' <summary>
                ''' Required fails only when the amount object is null; whatever PeppolAmountValue
                ''' holds inside is not checked by this attribute.
                ''' </summary>
                <Required(ErrorMessage:="Údaj Suma prirážky v riadku eFaktúry (BT141) musí byť vyplnený")>
                <XmlElement("Amount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P199_BT141_Amount As PeppolAmountValue

                <XmlElement("BaseAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P200_BT142_BaseAmount As PeppolAmountValue

                ''' <summary>
                ''' Kept as a String, so the factor is written exactly as stored, e.g. "20" stays
                ''' "20"; nothing here parses it or checks that it is a number.
                ''' </summary>
                <XmlElement("MultiplierFactorNumeric", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P201_BT143_MultiplierFactorNumeric As String

                ''' <summary>
                ''' The free-text reason and the coded reason are independent and neither is
                ''' required, so either, both or none may be written.
                ''' </summary>
                <XmlElement("AllowanceChargeReason", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P202_BT144_AllowanceChargeReason As String

                ''' <summary>
                ''' XmlSerializer omits a null string property, so an unset code produces no element
                ''' at all.
                ''' </summary>
                <XmlElement("AllowanceChargeReasonCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P203_BT145_AllowanceChargeReasonCode As String

            End Class

            ''' <summary>
            ''' AnonymousType gives the class no named schema type of its own; it only describes the
            ''' content of the Price element.
            ''' </summary>
            <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
            Public Class PeppolInvoiceLinePrice

                ''' <summary>
                ''' Ak je tento element vyplneny, tak znamena, ze jeho vyplnenie sa nepreklopi
                ''' do vyplnenia external PriceAmount. Ulozene budu iba udaje na dalsie
                ''' vyuzitie v budoucnosti
                ''' </summary>
                <System.Xml.Serialization.XmlIgnore()> _
                Public Property P204_BG29_totoJeLenInfoZeP204JeLenGroupANevyplnaSa As String

                ''' <summary>
                ''' Required rejects a missing amount, and the CustomValidation hook passes the
                ''' value to the named static method on Peppol for its own check. That method is
                ''' found by name at validation time, so renaming it breaks validation without a
                ''' compile error.
                ''' </summary>
                <Required(ErrorMessage:="Údaj Cena za položku netto (BT146) musí byť vyplnený")>
                <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolJednotkovuCenu")>
                <XmlElement("PriceAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P205_BT146_PriceAmount As PeppolAmountValue

                ''' <summary>
                ''' Optional price discount; when it is null, the whole AllowanceCharge element is
                ''' left out of Price.
                ''' </summary>
                <XmlElement("AllowanceCharge", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property AllowanceCharge As PeppolInvoiceLinePriceAllowanceCharge

                ''' <summary>
                ''' Quantity that the price applies to; when it is null, no BaseQuantity element is
                ''' written.
                ''' </summary>
                <XmlElement("BaseQuantity", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property BaseQuantity As PeppolInvoiceLinePriceBaseQuantityValue

                <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
                Public Class PeppolInvoiceLinePriceAllowanceCharge
                    ''' <summary>
                    ''' Holds the literal text "false", which in UBL marks an allowance rather than
                    ''' a charge. A freshly created instance therefore already serializes as a
                    ''' discount, without setting this property.
                    ''' </summary>
                    <XmlElement("ChargeIndicator", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property ChargeIndicator As String = "false"

                    ''' <summary>
                    ''' Discount taken off the base price of one unit.
                    ''' </summary>
                    <XmlElement("Amount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P206_BT147_Amount As PeppolAmountValue

                    ''' <summary>
                    ''' The base price goes through the same custom validation method as the net
                    ''' PriceAmount, so both values are held to the same rule.
                    ''' </summary>
                    <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolJednotkovuCenu")>
                    <XmlElement("BaseAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P207_BT148_BaseAmount As PeppolAmountValue

                End Class

                ''' <summary>
                ''' Produces one element with the quantity as its text and the unit as an attribute.
                ''' For example, quantity "1" with unit code "X" gives &lt;BaseQuantity
                ''' unitCode="X"&gt;1&lt;/BaseQuantity&gt;.
                ''' </summary>
                <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
                Public Class PeppolInvoiceLinePriceBaseQuantityValue

                    <XmlText()>
                    Public Property P208_BT149_BaseQuantity As String

                    ''' <summary>
                    ''' A plain string, so the unit code is not checked against any code list here.
                    ''' </summary>
                    <XmlAttribute("unitCode")>
                    Public Property P209_BT150_unitCode As String

                End Class

            End Class

            <XmlType(AnonymousType:=True)>
            Partial Public Class PeppolInvoiceLineItem

                ''' <summary>
                ''' Required only checks that the VAT group object is present; the fields inside it
                ''' carry their own Required attributes.
                ''' </summary>
                <Required(ErrorMessage:="Údaj ÚDAJE O DPH V RIADKU (BG30) musí byť vyplnený")>
                <XmlElement("ClassifiedTaxCategory", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property P210_BG30_ClassifiedTaxCategory As PeppolInvoiceLineItemClassifiedTaxCategory

                ''' <summary>
                ''' Ak je tento element vyplneny, tak znamena, ze jeho vyplnenie sa nepreklopi
                ''' do vyplnenia external Name. Ulozene budu iba udaje na dalsie
                ''' vyuzitie v budoucnosti
                ''' </summary>
                <System.Xml.Serialization.XmlIgnore()>
                Public Property P213_BG31_totoJeLenInfoZeP213JeLenGroupANevyplnaSa As String

                ''' <summary>
                ''' For strings, Required also rejects an empty or whitespace-only name, because
                ''' AllowEmptyStrings defaults to False.
                ''' </summary>
                <Required(ErrorMessage:="Údaj Názov položky (BT153) musí byť vyplnený")>
                <XmlElement("Name", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P214_BT153_Name As String

                <XmlElement("Description", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P215_BT154_Description As String

                ''' <summary>
                ''' Each identification group is optional and serializes as its own aggregate
                ''' wrapper around a basic ID element; null leaves the wrapper out.
                ''' </summary>
                <XmlElement("SellersItemIdentification", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property SellersItemIdentification As PeppolInvoiceLineItemSellersItemIdentification

                <XmlElement("BuyersItemIdentification", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property BuyersItemIdentification As PeppolInvoiceLineItemBuyersItemIdentification

                ''' <summary>
                ''' Unlike the seller and buyer identifiers, this ID carries a scheme attribute,
                ''' which the nested value class supplies.
                ''' </summary>
                <XmlElement("StandardItemIdentification", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property StandardItemIdentification As PeppolInvoiceLineItemStandardItemIdentification

                ''' <summary>
                ''' Exposes only the first classification. XmlIgnore keeps it from being written a
                ''' second time next to the list it reads from.
                ''' </summary>
                <XmlIgnore()> Public Property CommodityClassification As PeppolInvoiceLineItemCommodityClassification
                    Get
                        ' The null-conditional call returns Nothing both when the list is Nothing
                        ' and when it is empty.
                        Return CommodityClassifications?.FirstOrDefault()
                    End Get
                    Set
                        ' Recreates the list if it was set to Nothing, so that the branches below
                        ' can count and index it.
                        If CommodityClassifications Is Nothing Then _
                            CommodityClassifications = New List(Of PeppolInvoiceLineItemCommodityClassification)()

                        ' When the list is empty, a non-null value is added (count goes from 0 to
                        ' 1); assigning Nothing to an empty list changes nothing.
                        If CommodityClassifications.Count = 0 Then
                            If Value IsNot Nothing Then
                                CommodityClassifications.Add(Value)
                            End If
                        ElseIf Value Is Nothing Then
                            ' Assigning Nothing removes only the first entry. With three entries,
                            ' the count drops to 2 and the former second entry becomes what the
                            ' getter returns.
                            CommodityClassifications.RemoveAt(0)
                        Else
                            ' A non-null value overwrites slot 0 and leaves later entries and the
                            ' count unchanged.
                            CommodityClassifications(0) = Value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' XmlElement on a List writes one CommodityClassification element per entry with
                ''' no wrapping element, and reading adds each one back. The initializer makes a new
                ''' item start with an empty list rather than Nothing.
                ''' </summary>
                <XmlElement("CommodityClassification", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property CommodityClassifications As List(Of PeppolInvoiceLineItemCommodityClassification) = New List(Of PeppolInvoiceLineItemCommodityClassification)()

                <XmlElement("OriginCountry", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property OriginCountry As PeppolInvoiceLineItemOriginCountry

                ''' <summary>
                ''' Unlike CommodityClassifications, this list has no initializer, so it stays
                ''' Nothing until assigned; a null list writes no elements.
                ''' </summary>
                <XmlElement("AdditionalItemProperty", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property P224_BG32_AdditionalItemProperty As List(Of PeppolInvoiceLineItemAdditionalItemProperty)

                <XmlType(AnonymousType:=True)>
                Public Class PeppolInvoiceLineItemClassifiedTaxCategory
                    ''' <summary>
                    ''' Ak je tento element vyplneny, tak znamena, ze jeho vyplnenie sa nepreklopi
                    ''' do vyplnenia external VAT element. Ulozene budu iba udaje na dalsie
                    ''' vyuzitie v budoucnosti
                    ''' </summary>
                    <System.Xml.Serialization.XmlIgnore()>
                    Public Property P210_BG30_totoJeLenInfoZeP210JeLenGroupANevyplnaSa As String

                    ''' <summary>
                    ''' The category code is plain text, and Required rejects null, empty or
                    ''' whitespace-only values.
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj Kód kategórie DPH fakturovanej položky (BT151) musí byť vyplnený")>
                    <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P211_BT151_ID As String

                    ''' <summary>
                    ''' The rate is optional and kept as a string, so "20" is written unchanged and
                    ''' no numeric range is enforced.
                    ''' </summary>
                    <XmlElement("Percent", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P212_BT152_Percent As String

                    ''' <summary>
                    ''' The category fails validation unless a tax scheme object is present.
                    ''' </summary>
                    <Required(ErrorMessage:="Údaje o DPH v riadku musia mať vyplnenú schému dane VAT")>
                    <XmlElement("TaxScheme", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                    Public Property TaxScheme As PeppolTaxScheme

                End Class

                <XmlType(AnonymousType:=True)>
                Public Class PeppolInvoiceLineItemSellersItemIdentification
                    <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P216_BT155_ID As String

                End Class

                <XmlType(AnonymousType:=True)>
                Public Class PeppolInvoiceLineItemBuyersItemIdentification
                    <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P217_BT156_ID As String

                End Class

                <XmlType(AnonymousType:=True)>
                Public Class PeppolInvoiceLineItemStandardItemIdentification
                    ''' <summary>
                    ''' ID is an object rather than a string so that the scheme can sit as an
                    ''' attribute: P218 supplies the element text and P219 supplies schemeID.
                    ''' </summary>
                    <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property ID As PeppolInvoiceLineItemStandardItemIdentificationIDValue

                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolInvoiceLineItemStandardItemIdentificationIDValue
                        ''' <summary>
                        ''' Both the text and the scheme are required. An ID object with an empty
                        ''' value or scheme fails whenever that object itself is validated.
                        ''' </summary>
                        <Required(ErrorMessage:="Použitá štandardná identifikácia položky musí mať hodnotu BT157")>
                        <XmlText()>
                        Public Property P218_BT157_ID As String

                        <Required(ErrorMessage:="Údaj Identifikátor schémy (BT157) musí byť vyplnený")>
                        <XmlAttribute("schemeID")>
                        Public Property P219_BT157_schemeID As String

                    End Class

                End Class

                <XmlType(AnonymousType:=True)>
                Partial Public Class PeppolInvoiceLineItemCommodityClassification
                    ''' <summary>
                    ''' When the code object is null, no ItemClassificationCode element is written.
                    ''' </summary>
                    <XmlElement("ItemClassificationCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property ItemClassificationCode As PeppolInvoiceLineItemCommodityClassificationItemClassificationCodeValue

                End Class

            End Class
        End Class
    End Class

#End Region

End Class
