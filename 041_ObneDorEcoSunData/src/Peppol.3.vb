Imports System.ComponentModel.DataAnnotations
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports System.Xml.Serialization

Partial Public Class Peppol
    Inherits PeppolBase

    ''' <summary>
    ''' Monetary amount written as element text with a currencyID attribute. The amount stays a
    ''' string and is not checked as a number here.
    ''' </summary>
    Public Class PeppolAmountValue
        Sub New()
        End Sub

        <Required(ErrorMessage:="Peňažná suma musí mať vyplnenú hodnotu")>
        <XmlText>
        Public Property Value As String

        <Required(ErrorMessage:="Peňažná suma musí mať vyplnený kód meny")>
        <RegularExpression("^[A-Z]{3}$", ErrorMessage:="Kód meny peňažnej sumy musí obsahovať presne 3 veľké písmená")>
        <XmlAttribute("currencyID")>
        Public Property CurrencyID As String
    End Class

    Public Class PeppolSepaIdentifier
        Sub New()
            ' Set by default so a new instance passes the ^SEPA$ rule. Deserialization replaces it
            ' only when the XML has a schemeID attribute.
            SchemeID = "SEPA"
        End Sub

        <Required(ErrorMessage:="BT-90 musí obsahovať bankou pridelený identifikátor")>
        <XmlText>
        Public Property Value As String

        ''' <summary>
        ''' No message is given, so validation shows the default Required message, not a Slovak one.
        ''' </summary>
        <Required>
        <RegularExpression("^SEPA$", ErrorMessage:="BT-90 musí mať schemeID SEPA")>
        <XmlAttribute("schemeID")>
        Public Property SchemeID As String
    End Class

    ''' <summary>
    ''' Seller tax registration under a scheme other than VAT (BT-32). PeppolTaxScheme is the
    ''' counterpart that requires VAT.
    ''' </summary>
    Public Class PeppolSellerTaxRegistration
        Sub New()
        End Sub

        <Required(ErrorMessage:="BT-32 musí obsahovať skutočný identifikátor daňovej registrácie")>
        <XmlElement("CompanyID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
        Public Property P038_BT32_CompanyID As String

        ''' <summary>
        ''' Validator.TryValidateObject does not descend into this object, so the non-VAT rule on
        ''' its ID runs only when the tax scheme is validated on its own.
        ''' </summary>
        <Required>
        <XmlElement("TaxScheme", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property TaxScheme As PeppolNonVatTaxScheme
    End Class

    Public Class PeppolNonVatTaxScheme
        Sub New()
        End Sub

        <Required>
        <RegularExpression("^(?!VAT$).+$", ErrorMessage:="BT-32 vyžaduje inú daňovú schému než VAT")>
        <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
        Public Property ID As String
    End Class

    ''' <summary>
    ''' Tax scheme whose ID must be exactly VAT, matched case-sensitively.
    ''' </summary>
    Public Class PeppolTaxScheme
        Sub New()
        End Sub

        <Required(ErrorMessage:="Schéma dane musí mať vyplnený identifikátor VAT")>
        <RegularExpression("^VAT$", ErrorMessage:="Identifikátor schémy dane musí mať hodnotu VAT")>
        <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
        Public Property ID As String
    End Class


#Region "Peppol Bis3 Hlavička"
    Partial Public MustInherit Class PeppolBis3Document
        Implements System.Xml.Serialization.IXmlSerializable

        ''' <summary>
        ''' Used only for de/serialization. It leaves _params as Nothing and skips the header
        ''' initializer, so an object built this way starts without either.
        ''' </summary>
        <Obsolete("NEPOUŽÍVAŤ - toto existuje len kvôli de/serializácii")>
        Protected Sub New()
            MyBase.New()
            ' Both constructors create the list, so it is never Nothing after construction.
            P109_BG16_PaymentMeansList = New List(Of PeppolPaymentMeans)
        End Sub
        Protected Sub New(aParams As PeppolParams)
            MyBase.New()
            P109_BG16_PaymentMeansList = New List(Of PeppolPaymentMeans)
            Me._params = aParams

            ' Runs last, after the list and _params are set, so the initializer sees both.
            Call NovyObjektInicializujStruktury_Hlavicka(Me)
        End Sub

        ''' <summary>
        ''' Kept out of the XML; it only carries the parameters given to the constructor.
        ''' </summary>
        <XmlIgnore>
        Public Property _params As PeppolParams

        ''' <summary>
        ''' zoznam poznámok alebo upozornení zo špeciálnych situácií z xsl konverzie
        ''' </summary>
        <XmlIgnore>
        Public ReadOnly Property UpozorneniaKonverzie As List(Of String) = New List(Of String)

        ''' <summary>
        ''' Decided by each subclass and never written to the XML.
        ''' </summary>
        <XmlIgnore>
        Public MustOverride ReadOnly Property JeCreditNote As Boolean

#Region "Peppol Bis3 Hlavička individuálne skupinové"
        ''' <summary>
        ''' Číslo eFaktúry:
        '''     Keď Typom dokladu je faktúra, tak Číslo eFaktúry obsahuje číslo e-Faktúry                          <- FA, <- ZA, <- Preddavková FA, <- CFA
        '''     Keď Typom dokladu je Credit Note - Corrective Note, tak Číslo eFaktúry obsahuje číslo Dobropisu    <- DP
        '''     Keď Typom dokladu je DebitNote, tak Číslo eFaktúry obsahuje číslo Oprávki
        ''' </summary>
        <Required(ErrorMessage:="Údaj Číslo eFaktúry (BT1) musí byť vyplnený")>
        <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>
        Public Property P001_BT1_ID As String

        ''' <summary>
        ''' The custom validator is looked up by name on Peppol when validation runs. Renaming that
        ''' method fails at run time, not at compile time.
        ''' </summary>
        <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolDatum")>
        <Required(ErrorMessage:="Údaj Dátum vystavenia eFaktúry (BT2) musí byť vyplnený")>
        <XmlElement("IssueDate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>
        Public Property P002_BT2_IssueDate As String

        ''' <summary>
        ''' Letters and digits only, with no spaces or separators.
        ''' </summary>
        <RegularExpression("^[A-Za-z0-9]+$", ErrorMessage:="Hodnota môže obsahovať iba písmená a čísla.")>
        <Required(ErrorMessage:="Údaj Kód typu eFaktúry (BT3) musí byť vyplnený")>
        <XmlElement("InvoiceTypeCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>
        Public Property P003_BT3_InvoiceTypeCode As String

        <RegularExpression("^[A-Z]{3}$", ErrorMessage:="Kód meny - Hodnota musí obsahovať presne 3 veľké písmená.")>
        <Required(ErrorMessage:="Údaj Kód meny (BT5) musí byť vyplnený")>
        <XmlElement("DocumentCurrencyCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=4)>
        Public Property P004_BT5_DocumentCurrencyCode As String


        ''' <summary>
        ''' Sadzba DPH sumy a menu pre účtovanie a Sadzba DPH sumy a menu pre daň:
        '''     Vyplniť keď je < BT5 DocumentCurrencyCode > iná než EUR a < IssuerText > je 15% alebo 5%
        ''' </summary>
        <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolSumuAMenuPreUctoADph")>
        <XmlElement("TaxCurrencyCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=5)>
        Public Property P005_BT6_TaxCurrencyCode As String


        ''' <summary>
        ''' Dátum dodania a uskutočnenia úhrady:
        '''     Keď Idenitifátor ( PaymentMethodCode UNCL4461 ) dodania platby nie je vyplnený. ( P116_BT83_InformacieOPlatbePoznamka04 )
        '''     Pre používateľa je tento údaj viditeľný až po vyplnení kódu ( PaymentMethodCode UNCL4461 ) dodania platby
        ''' </summary>
        <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia")>
        <XmlElement("TaxPointDate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=6)>
        Public Property P006_BT7_TaxPointDate As String


        ''' <summary>
        ''' Kód typu sumy Dátum dodania a uskutočnenia úhrady (DUZPP):
        '''     Keď Idenitifátor ( PaymentMethodCode UNCL4461 ) dodania platby nie je vyplnený. ( P116_BT83_InformacieOPlatbePoznamka04 )
        '''     Pre používateľa je tento údaj viditeľný až po vyplnení kódu ( PaymentMethodCode UNCL4461 ) dodania platby
        ''' </summary>
        <XmlIgnore>
        <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia")>
        Public Property P007_BT8_DescriptionCode() As String
            Get
                Return Me.P098_BG14_InvoicePeriod?.P007_BT8_DescriptionCode
            End Get
            Set(value As String)
                ' Setting any value, Nothing included, creates the invoice period, so an empty
                ' InvoicePeriod can end up serialized. The getter uses ?. and returns Nothing
                ' without creating it.
                If Me.P098_BG14_InvoicePeriod Is Nothing Then Me.P098_BG14_InvoicePeriod = New PeppolInvoicePeriod
                Me.P098_BG14_InvoicePeriod.P007_BT8_DescriptionCode = value
            End Set
        End Property

        ''' <summary>
        ''' Dátum splatnosti:
        '''     Keď Idenitifátor ( PaymentMethodCode UNCL4461 ) dodania platby nie je 30[Kartová platba] a nie je vyplnený. ( P116_BT83_InformacieOPlatbePoznamka04 )
        '''     Pre používateľa v závislosti od kódu ( PaymentMethodCode UNCL4461 ) dodania platby
        ''' </summary>
        <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolDatum")>
        <XmlElement("DueDate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=8)>
        Public Property P008_BT9_DueDate As String

        ''' <summary>
        ''' Referencia kupujúceho:
        '''     Keď Typom dokladu je faktúra, tak Číslo eFaktúry obsahuje číslo e-Faktúry. (Neponúka sa)
        ''' </summary>
        <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia")>
        <XmlElement("BuyerReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=9)>
        Public Property P009_BT10_BuyerReference As String

        ''' <summary>
        ''' Referencia projektu (Číslo projektu):
        '''     Keď Typom dokladu je faktúra, tak Číslo eFaktúry obsahuje číslo e-Faktúry. (Neponúka sa)
        ''' </summary>
        <XmlElement("ProjectReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P010_BT11_ProjectReference As PeppolProjectReference

        ''' <summary>
        ''' Referencia na zmluvu (Číslo Zmluvy):
        '''     Keď Typom dokladu je faktúra, tak Číslo eFaktúry obsahuje číslo e-Faktúry. (Neponúka sa)
        '''     Keď Typom dokladu je Dobropis, tak Referencia na zmluvu (Číslo Dobropisu) obsahuje číslo Dobropisu. (Neponúka sa)
        '''     Keď Typom dokladu je Debetná oprávka, tak Referencia na zmluvu (Číslo Debetnej oprávky) obsahuje číslo Debetnej Oprávky. (Neponúka sa)
        ''' </summary>
        <XmlElement("ContractDocumentReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P011_BT12_ContractDocumentReference As PeppolContractDocumentReference

        ''' <summary>
        ''' Referencia na objednávku:
        '''     Keď Typom dokladu je faktúra, tak Číslo eFaktúry obsahuje číslo e-Faktúry. (Neponúka sa)
        '''     Keď Typom dokladu je Credit Note - Corrective Note, tak Číslo eFaktúry obsahuje číslo Dobropisu. (Neponúka sa)
        '''     Keď Typom dokladu je DebitNote, tak Číslo eFaktúry obsahuje číslo DebitNote. (Neponúka sa)
        ''' </summary>
        <XmlElement("OrderReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P012_BT13_OrderReference As PeppolOrderReferenceID

        ''' <summary>
        ''' Obchodné číslo objednávky:
        '''     Keď Typom dokladu je faktúra, tak Číslo eFaktúry obsahuje číslo e-Faktúry. (Neponúka sa)
        '''     Keď Typom dokladu je Credit Note - Corrective Note, tak Číslo eFaktúry obsahuje číslo Dobropisu. (Neponúka sa)
        '''     Keď Typom dokladu je DebitNote, tak Číslo eFaktúry obsahuje číslo DebitNote. (Neponúka sa)
        ''' !Zmena dáta je to isté čo referencia objednávky Je to potvrdené že sú to tie isté dáta!
        ''' Budem mat problem ak z dajakeho dovodu to zoslo iba z xml bez SalesOrderReference je to preto lebo je to iba pozostatok z softu.
        ''' Software berie z B2B do objednávok tento údaj na predvyplnenie.
        ''' </summary>
        <XmlIgnore>
        Public Property P013_BT14_OrderReference As PeppolOrderReferenceSalesOrderID
            Get
                ' Even the getter creates an empty order reference when none exists, so merely
                ' reading BT-14 makes an OrderReference element appear in the serialized output.
                ' BT-14 is not serialized on its own; its value travels only inside
                ' P012_BT13_OrderReference.
                If Me.P012_BT13_OrderReference Is Nothing Then Me.P012_BT13_OrderReference = New PeppolOrderReferenceID
                Return Me.P012_BT13_OrderReference.SalesOrderReference
            End Get
            Set(value As PeppolOrderReferenceSalesOrderID)
                If Me.P012_BT13_OrderReference Is Nothing Then Me.P012_BT13_OrderReference = New PeppolOrderReferenceID
                Me.P012_BT13_OrderReference.SalesOrderReference = value
            End Set
        End Property

        ''' <summary>
        ''' Referencia na doklad o prijatí:
        '''     Keď Typom dokladu je faktúra, tak Číslo eFaktúry obsahuje číslo e-Faktúry. (Neponúka sa)
        ''' </summary>
        <XmlElement("ReceiptDocumentReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P014_BT15_ReceiptDocumentReference As PeppolReceiptDocumentReference

        ''' <summary>
        ''' Referencia na odosielací doklad:
        '''     Keď Typom dokladu je faktúra, tak Číslo eFaktúry obsahuje číslo e-Faktúry. (Neponúka sa)
        ''' </summary>
        <XmlElement("DespatchDocumentReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
        Public Property P015_BT16_DespatchDocumentReference As PeppolDespatchDocumentReference
#End Region

#Region "Peppol Bis3 Hlavička individuálne"

#End Region
    End Class
#End Region
End Class
