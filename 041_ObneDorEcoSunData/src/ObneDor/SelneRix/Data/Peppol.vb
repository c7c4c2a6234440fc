' Models a Peppol BIS 3 invoice document as an object graph. The abstract nested document class
' holds the header-level business groups and terms as properties tagged with UBL element names,
' namespaces and, for some, an Order value, plus validation attributes on the mandatory parts.
' Because the class implements IXmlSerializable, XmlSerializer hands reading and writing to
' ReadXml and WriteXml. Those hand the reader or writer, together with the instance itself, to
' Serializacia_NacitajXml and Serializacia_ZapisXml. Small nested classes model referenced
' documents and identifiers. Some of them derive values on read, such as a placeholder order ID or
' a first-item view over a list.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema
Imports Microsoft.VisualBasic.CompilerServices
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.XPath


Namespace Global.ObneDor.EcoSun.Data
Partial Public Class Peppol
    Inherits PeppolBase

    Partial Public MustInherit Class PeppolBis3Document
        Implements IXmlSerializable

#Region " PEPPOL OZNACENIE DOKUMENTU (v poradi ako BG/BT je v PEPPOL standarde) "

        ''' <summary>
        ''' Properties follow the BG/BT business-term sequence. The numeric P prefix mirrors that
        ''' sequence and equals the Order value on members that declare one, for example P019 with
        ''' Order 019.
        ''' </summary>
        <XmlElement("OriginatorDocumentReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P016_BT17_OriginatorDocumentReference As PeppolOriginatorDocumentReference

        <XmlElement("AdditionalDocumentReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P017_BT18_AdditionalDocumentReference As PeppolInvoicedObjectDocumentReference

        <XmlElement("AccountingCost", Order:=019, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
        Public Property P019_BT19_AccountingCost As String

        <XmlElement("PaymentTerms", Order:=020, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P020_BT20_PaymentTerms As PeppolPaymentTerms

        ''' <summary>
        ''' XmlIgnore members are left out of attribute-driven XML mapping. They hold values that
        ''' have no UBL element of their own in this class.
        ''' </summary>
        <XmlIgnore()>
        Public Property P021_BG01_PoznamkaKFaktureInfo_XmlIgnore As String

        <XmlIgnore()>
        Public Property P022_BT21_KodSubjektuPoznamkyInfo_XmlIgnore As String

        <XmlElement("Note", Order:=023, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
        Public Property P023_BT22_Note As String

        <XmlIgnore()>
        Public Property P024_BG02_RiadenieProcesovInfo_XmlIgnore As String

        <XmlElement("ProfileID", Order:=025, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
        Public Property P025_BT23_ProfileID As String

        ''' <summary>
        ''' On a string, Required rejects Nothing, an empty string and whitespace, because
        ''' AllowEmptyStrings defaults to False.
        ''' </summary>
        <Required(ErrorMessage:="Údaj Identifikátor špecifikácie (BT24) musí byť vyplnený")>
        <XmlElement("CustomizationID", Order:=026, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
        Public Property P026_BT24_CustomizationID As String

        ''' <summary>
        ''' No Required attribute here, so Nothing and an empty list both pass validation.
        ''' </summary>
        <XmlElement("BillingReference", Order:=027, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P027_BG03_BillingReference As List(Of PeppolBillingReference)

        ''' <summary>
        ''' On a non-string object, Required only checks for Nothing. An instance with every field
        ''' empty still passes.
        ''' </summary>
        <Required(ErrorMessage:="Údaj PREDÁVAJÚCI (BG04) musí byť vyplnený")>
        <XmlElement("AccountingSupplierParty", Order:=030, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P030_BG04_AccountingSupplierParty As PeppolAccountingSupplierParty

        <Required(ErrorMessage:="Údaj KUPUJÚCI (BG07) musí byť vyplnený")>
        <XmlElement("AccountingCustomerParty", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P054_BG07_AccountingCustomerParty As PeppolAccountingCustomerParty

        <XmlElement("PayeeParty", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P076_BG10_PayeeParty As PeppolPayeeParty

        <XmlElement("TaxRepresentativeParty", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P082_BG11_TaxRepresentativeParty As PeppolTaxRepresentativeParty

        <XmlElement("Delivery", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P093_BG13_Delivery As PeppolDelivery

        <XmlElement("InvoicePeriod", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P098_BG14_InvoicePeriod As PeppolInvoicePeriod

        <XmlIgnore()>
        Public Property P109_BG16_PaymentMeans As PeppolPaymentMeans
            Get
                ' Returns Nothing when the list is Nothing or empty; otherwise it returns the
                ' first element.
                Return Me.P109_BG16_PaymentMeansList?.FirstOrDefault
            End Get
            Set(value As PeppolPaymentMeans)
                ' The setter creates the list on demand, so assigning this property always leaves
                ' a non-Nothing list, even when the value is Nothing.
                If Me.P109_BG16_PaymentMeansList Is Nothing Then Me.P109_BG16_PaymentMeansList = New List(Of PeppolPaymentMeans)
                If Me.P109_BG16_PaymentMeansList.Count = 0 Then
                    ' Assigning Nothing to an empty list changes nothing, so no Nothing entry is
                    ' ever added.
                    If value IsNot Nothing Then
                        Me.P109_BG16_PaymentMeansList.Add(value)
                    End If
                Else
                    If value Is Nothing Then
                        ' Removing index 0 shifts the rest forward. For [A, B], setting Nothing
                        ' leaves [B], and the getter then returns B instead of Nothing.
                        Me.P109_BG16_PaymentMeansList.RemoveAt(0)
                    Else
                        ' A non-Nothing value overwrites the first entry in place and keeps any
                        ' later entries.
                        Me.P109_BG16_PaymentMeansList(0) = value
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' The list, not the single-item view above, is what carries the PaymentMeans element name,
        ''' so every entry in it belongs to the document.
        ''' </summary>
        <XmlElement("PaymentMeans", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P109_BG16_PaymentMeansList As List(Of PeppolPaymentMeans)

        <XmlIgnore()>
        Public Property P113_BT83_InformacieOPlatbePoznamka01 As String

        <XmlIgnore()>
        Public Property P114_BT83_InformacieOPlatbePoznamka02 As String

        <XmlIgnore()>
        Public Property P115_BT83_InformacieOPlatbePoznamka03 As String

        <XmlIgnore()>
        Public Property P116_BT83_InformacieOPlatbePoznamka04 As String

        <XmlElement("AllowanceCharge", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P128_BG20_AllowanceCharge As List(Of PeppolAllowanceCharge)

        ''' <summary>
        ''' Uses the same element name and namespace as P128_BG20_AllowanceCharge, so the element
        ''' name alone does not say which of the two lists an AllowanceCharge belongs to.
        ''' </summary>
        <XmlElement("AllowanceCharge", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P136_BG21_AllowanceCharge As List(Of PeppolChargeAllowanceCharge)

        ''' <summary>
        ''' These strings sit under one BT-102 code-list group and are all XmlIgnore, so none maps
        ''' to an element here.
        ''' </summary>
        <XmlIgnore()>
        Public Property P141_BT102_UNCL5305ZakladnaSadzba As String

        <XmlIgnore()>
        Public Property P142_BT102_UNCL5305NulovaSadzba As String

        <XmlIgnore()>
        Public Property P143_BT102_UNCL5305OslobodeneOdDane As String

        <XmlIgnore()>
        Public Property P144_BT102_UNCL5305PrenesenieDanovejPovinnosti As String

        <XmlIgnore()>
        Public Property P145_BT102_UNCL5305DodavkaVSpolocenstve As String

        <XmlIgnore()>
        Public Property P146_BT102_UNCL5305VyvozOslobodenyOdDane As String

        <XmlIgnore()>
        Public Property P147_BT102_UNCL5305MimoPosobnostiDane As String

        <XmlIgnore()>
        Public Property P148_BT102_UNCL5305IGIC As String

        <XmlIgnore()>
        Public Property P149_BT102_UNCL5305IPSI As String

        <Required(ErrorMessage:="Údaj CELKOVÉ SÚČTY ZA DOKLAD (BG22) musí byť vyplnený")>
        <XmlElement("LegalMonetaryTotal", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P153_BG22_LegalMonetaryTotal As PeppolLegalMonetaryTotal

        <XmlElement("TaxTotal", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P158_BT110_TaxTotal As PeppolTaxTotal

        ''' <summary>
        ''' Shares the TaxTotal name and namespace with P158_BT110_TaxTotal. The two properties
        ''' differ only in their types.
        ''' </summary>
        <XmlElement("TaxTotal", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P159_BT111_TaxTotalAccountingCurrency As PeppolTaxTotalAccountingCurrency

        <XmlIgnore()>
        Public Property P168_BT118_UNCL5305Poznamka As String

        ''' <summary>
        ''' Shares the AdditionalDocumentReference name and namespace with the single-object
        ''' P017_BT18 property above.
        ''' </summary>
        <XmlElement("AdditionalDocumentReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P172_BG24_AdditionalDocumentReference As List(Of PeppolAdditionalDocumentReference)

        ''' <summary>
        ''' An empty list still satisfies Required, because the attribute only checks for Nothing on
        ''' non-string values.
        ''' </summary>
        <Required(ErrorMessage:="Údaj RIADOK eFAKTÚRY (BG25) musí byť vyplnený")>
        <XmlElement("InvoiceLine", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P179_BG25_InvoiceLine As List(Of PeppolInvoiceLine)

#End Region


#Region "PEPPOL SPECIFICKA SERIALIZACIA"

        'ZAMERNE SA ROBI 1:1 VSTUP HODNOTA A VYSTUP HODNOTA
        'BEZ CODELISTu
        Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements IXmlSerializable.GetSchema
            ' Returning Nothing is the accepted IXmlSerializable contract when no schema is
            ' supplied through this method.
            Return Nothing
        End Function

        Public Sub ReadXml(reader As XmlReader) Implements IXmlSerializable.ReadXml
            ' Passes Me so the helper fills this existing instance rather than returning a new
            ' one.
            Call Serializacia_NacitajXml(reader, Me)
        End Sub

        Public Sub WriteXml(writer As XmlWriter) Implements IXmlSerializable.WriteXml
            ' Passes Me so the helper writes this instance's current property values.
            Call Serializacia_ZapisXml(writer, Me)
        End Sub

#End Region


        ''' <summary>
        ''' AnonymousType keeps the type from being emitted as a named XML schema type.
        ''' </summary>
        <XmlType(AnonymousType:=True)>
        Public Class PeppolProjectReference

            <XmlElement("ID", Order:=010, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P010_BT11_ID As String

            ''' <summary>
            ''' The pattern is anchored, so only exactly "50" matches. RegularExpressionAttribute
            ''' treats Nothing and an empty string as valid, so an unset code passes.
            ''' </summary>
            <RegularExpression("^50$", ErrorMessage:="BT-11 v UBL CreditNote vyžaduje DocumentTypeCode 50")>
            <XmlElement("DocumentTypeCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property DocumentTypeCode As String

        End Class

        <XmlType(AnonymousType:=True)>
        Public Class PeppolContractDocumentReference

            <XmlElement("ID", Order:=011, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P011_BT12_ID As String

        End Class

        <XmlType(AnonymousType:=True)>
        Public Class PeppolOrderReferenceID

            ''' <summary>
            ''' Backing store for the raw value of P012_BT13_ID. It is kept separate so the getter
            ''' can substitute a placeholder without overwriting what was set.
            ''' </summary>
            Private purchaseOrderID As String

            Public Sub New()
                ' Creating the nested reference here means P013_BT14_SalesOrderID reads Nothing,
                ' not an exception, on a fresh instance.
                Me.SalesOrderReference = New PeppolOrderReferenceSalesOrderID
            End Sub

            <XmlElement("ID", Order:=012, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P012_BT13_ID As String
                Get
                    ' For example, with the stored ID Nothing or "  " and SalesOrderID "SO-1", the
                    ' getter returns "NA". If both are blank, it returns the stored blank value.
                    If String.IsNullOrWhiteSpace(purchaseOrderID) AndAlso Not String.IsNullOrWhiteSpace(Me.P013_BT14_SalesOrderID) Then
                        Return "NA"
                    Else
                        Return purchaseOrderID
                    End If
                End Get
                Set(value As String)
                    ' Stores the value as given, so reading it back can return "NA" even after a
                    ' blank was assigned.
                    purchaseOrderID = value
                End Set
            End Property

            ''' <summary>
            ''' XmlIgnore keeps the nested object out of the mapping. Its only value surfaces
            ''' through P013_BT14_SalesOrderID.
            ''' </summary>
            <XmlIgnore()>
            Public Property SalesOrderReference As PeppolOrderReferenceSalesOrderID

            <XmlElement("SalesOrderID", Order:=013, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P013_BT14_SalesOrderID As String
                Get
                    ' Null-conditional access returns Nothing if SalesOrderReference was set to
                    ' Nothing from outside.
                    Return Me.SalesOrderReference?.P013_BT14_SalesOrderID
                End Get
                Set(value As String)
                    ' Recreates the nested object if it was cleared, so assigning a sales order ID
                    ' never fails.
                    If Me.SalesOrderReference Is Nothing Then Me.SalesOrderReference = New PeppolOrderReferenceSalesOrderID
                    Me.SalesOrderReference.P013_BT14_SalesOrderID = value
                End Set
            End Property

        End Class

        <XmlType(AnonymousType:=True)>
        Public Class PeppolOrderReferenceSalesOrderID

            ''' <summary>
            ''' Holds the actual sales order value that PeppolOrderReferenceID exposes and that its
            ''' P012 getter checks to decide on "NA".
            ''' </summary>
            <XmlElement("SalesOrderID", Order:=013, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P013_BT14_SalesOrderID As String

        End Class

        <XmlType(AnonymousType:=True)>
        Public Class PeppolReceiptDocumentReference

            <XmlElement("ID", Order:=014, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P014_BT15_ID As String

        End Class

        <XmlType(AnonymousType:=True)>
        Public Class PeppolDespatchDocumentReference

            <XmlElement("ID", Order:=015, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P015_BT16_ID As String

        End Class

        <XmlType(AnonymousType:=True)>
        Public Class PeppolOriginatorDocumentReference

            <XmlElement("ID", Order:=016, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P016_BT17_ID As String

        End Class

        <XmlType(AnonymousType:=True)>
        Public Class PeppolInvoicedObjectDocumentReference

            ''' <summary>
            ''' Typed as an identifier object rather than a string, so the ID element can carry both
            ''' text content and a schemeID attribute.
            ''' </summary>
            <XmlElement("ID", Order:=017, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property ID As AdditionalDocumentReferenceIdentifier

            ''' <summary>
            ''' Only exactly "130" matches. Nothing or an empty code passes, as with any
            ''' RegularExpressionAttribute.
            ''' </summary>
            <RegularExpression("^130$", ErrorMessage:="BT-18 vyžaduje DocumentTypeCode 130")>
            <XmlElement("DocumentTypeCode", Order:=018, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property DocumentTypeCode As String

        End Class

        <XmlType(AnonymousType:=True)>
        Public Class AdditionalDocumentReferenceIdentifier

            ''' <summary>
            ''' XmlText puts this value as the text content of the enclosing ID element instead of a
            ''' child element.
            ''' </summary>
            <XmlText()>
            Public Property P017_BT18_ID As String

            ''' <summary>
            ''' Written as the schemeID attribute on the same ID element, next to the text value
            ''' above.
            ''' </summary>
            <XmlAttribute("schemeID")>
            Public Property P018_BT18_schemeID As String

        End Class

        <XmlType(AnonymousType:=True)>
        Partial Public Class PeppolPaymentTerms
        End Class

    End Class

End Class
End Namespace
