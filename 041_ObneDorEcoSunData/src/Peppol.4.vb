' Describes part of a Peppol BIS 3 document as nested classes that XmlSerializer maps to UBL XML:
' the seller's postal address and contact, and the buyer party with its legal entity, trading
' name, identifier, VAT scheme, electronic address, postal address and contact. Simple values go
' to the CommonBasicComponents-2 namespace, and nested groups go to CommonAggregateComponents-2.
' DataAnnotations attributes carry the mandatory-field rules and their Slovak messages. The seller
' country code also goes through the shared CustomValidation_ValidujPeppolKodKrajiny check on
' Peppol. Validator does not recurse into child objects by default, so a nested Required attribute
' only fires when the validating code walks into that child.
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Web
Imports System.Xml.Serialization
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraRichEdit
Imports ObneDor.Fw.Win
Imports DevExpress.ClipboardSource.SpreadsheetML

Partial Public Class Peppol

    Inherits PeppolBase
    Partial Public MustInherit Class PeppolBis3Document
        Implements IXmlSerializable


        Partial Public Class PeppolAccountingSupplierParty

            Partial Public Class PeppolAccountingSupplierPartyParty

                Partial Public Class PeppolAccountingSupplierPartyPartyPostalAddress

                    ''' <summary>
                    ''' XmlIgnore keeps this marker property out of both written and read XML, and
                    ''' no validation attribute touches it, so it never affects the document. In
                    ''' this address, StreetName, CityName and PostalZone are Required. The Country
                    ''' object itself is not Required, so leaving it Nothing passes at this level,
                    ''' and its IdentificationCode rule and country-code check only run if Country
                    ''' is set and validated. XmlSerializer omits Nothing-valued string elements, so
                    ''' an empty AdditionalStreetName or CountrySubentity adds no element.
                    ''' AddressLine wraps its single Line value in an extra cac:AddressLine element.
                    ''' </summary>
                    <XmlIgnore>
                    Public Property P042_BG05_totoJeLenInfoZeP042JeLenGroupANevyplnaSa As String


                    ''' <summary>
                    '''   Údaj Adresa predávajúceho riadok 1 (BT35)
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj Adresa predávajúceho riadok 1 (BT35) musí byť vyplnený")>
                    <XmlElement(ElementName:="StreetName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P043_BT35_StreetName As String

                    ''' <summary>
                    '''   Údaj Adresa predávajúceho riadok 2 (BT36)
                    ''' </summary>
                    <XmlElement(ElementName:="AdditionalStreetName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P044_BT36_AdditionalStreetName As String


                    ''' <summary>
                    '''   - Adresa predávajúceho dodatok, ulica sídla
                    ''' </summary>
                    <XmlElement(ElementName:="AddressLine", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                    Public Property AddressLine As PeppolAccountingSupplierPartyPartyPostalAddressAddressLine

                    ''' <summary>
                    '''   Údaj Mesto predávajúceho (BT37)
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj Mesto predávajúceho (BT37) musí byť vyplnený")>
                    <XmlElement(ElementName:="CityName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P046_BT37_CityName As String


                    ''' <summary>
                    '''   Údaj PSČ predávajúceho (BT38)
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj PSČ predávajúceho (BT38) musí byť vyplnený")>
                    <XmlElement(ElementName:="PostalZone", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P047_BT38_PostalZone As String

                    ''' <summary>
                    '''   Údaj Štátna časť predávajúceho (BT39)
                    ''' </summary>
                    <XmlElement(ElementName:="CountrySubentity", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P048_BT39_CountrySubentity As String

                    ''' <summary>
                    '''   - Krajina predávajúceho (BT40) – štruktúrovaná forma
                    ''' </summary>
                    <XmlElement(ElementName:="Country", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                    Public Property Country As PeppolAccountingSupplierPartyPartyPostalAddressCountry

                    ''' <summary>
                    '''   - Adresa predávajúceho dodatok
                    ''' </summary>
                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolAccountingSupplierPartyPartyPostalAddressAddressLine

                        ''' <summary>
                        '''   - Adresa predávajúceho dodatok, ulica sídla (vo formáte xsd:string)
                        ''' </summary>
                        <XmlElement(ElementName:="Line", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                        Public Property P045_BT162_Line As String

                    End Class


                    ''' <summary>
                    '''   - Krajina predávajúceho (BT40) – štruktúrovaná forma
                    ''' </summary>
                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolAccountingSupplierPartyPartyPostalAddressCountry

                        ''' <summary>
                        '''   Údaj Kód krajiny predávajúceho (BT40)
                        ''' </summary>
                        <Required(ErrorMessage:="Údaj Kód krajiny predávajúceho (BT40) musí byť vyplnený")>
                        <XmlElement(ElementName:="IdentificationCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                        <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolKodKrajiny")>
                        Public Property P049_BT40_IdentificationCode As String

                    End Class

                End Class


                ''' <summary>
                '''   - Kontakt predávajúceho
                ''' </summary>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingSupplierPartyPartyContact

                    ''' <summary>
                    ''' XmlIgnore keeps this marker property out of the XML. None of the seller
                    ''' contact fields is Required, so any subset may be filled. Each field left as
                    ''' Nothing is simply omitted. For example, a contact with only
                    ''' P052_BT42_Telephone set serializes as a cac:Contact holding just
                    ''' cbc:Telephone. The surrounding Contact element is still written whenever
                    ''' this object exists, even if all three fields are Nothing.
                    ''' </summary>
                    <XmlIgnore>
                    Public Property P050_BG06_totoJeLenInfoZeP050JeLenGroupANevyplnaSa As String


                    ''' <summary>
                    '''   - kontaktné meno, ostatní
                    ''' </summary>
                    <XmlElement(ElementName:="Name", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P051_BT41_Name As String


                    ''' <summary>
                    '''   - Údaj Telefón predávajúceho (BT42)
                    ''' </summary>
                    <XmlElement(ElementName:="Telephone", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P052_BT42_Telephone As String


                    ''' <summary>
                    '''   - Údaj E-mail predávajúceho (BT43)
                    ''' </summary>
                    <XmlElement(ElementName:="ElectronicMail", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P053_BT43_ElectronicMail As String

                End Class

            End Class

        End Class


        ''' <summary>
        '''   KUPUJÚCI (BG-7)
        ''' </summary>
        <XmlType(AnonymousType:=True)>
        Partial Public Class PeppolAccountingCustomerParty

            ''' <summary>
            ''' XmlIgnore keeps this marker property out of the XML. Party only marks
            ''' P064_BG08_PostalAddress as Required at its own level. Rules inside PartyLegalEntity
            ''' and EndpointID apply only when those children exist and are validated. The ID,
            ''' CompanyID and EndpointID value classes pair an XmlText property with a schemeID
            ''' XmlAttribute. For example, EndpointID set to value "A" with scheme "B" becomes
            ''' &lt;cbc:EndpointID schemeID="B"&gt;A&lt;/cbc:EndpointID&gt;. Only the EndpointID
            ''' pair is Required on both halves, and a Nothing schemeID elsewhere just drops the
            ''' attribute. AnonymousType stops these nested classes from appearing as named schema
            ''' types.
            ''' </summary>
            <XmlIgnore>
            Public Property P054_BG07_totoJeLenInfoZeP054JeLenGroupANevyplnaSa As String


            ''' <summary>
            '''   KUPUJÚCI (BG-7)
            ''' </summary>
            <XmlElement(ElementName:="Party", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property Party As PeppolAccountingCustomerPartyParty


            ''' <summary>
            '''   KUPUJÚCI (BG-7)
            ''' </summary>
            <XmlType(AnonymousType:=True)>
            Partial Public Class PeppolAccountingCustomerPartyParty

                ''' <summary>
                '''   - Informácie o právnickej osobe kupujúceho.
                ''' </summary>
                <XmlElement(ElementName:="PartyLegalEntity", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property PartyLegalEntity As PeppolAccountingCustomerPartyPartyPartyLegalEntity

                ''' <summary>
                '''   - Obchodné meno kupujúceho (BT-45).
                ''' </summary>
                <XmlElement(ElementName:="PartyName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property PartyName As PeppolAccountingCustomerPartyPartyPartyName

                ''' <summary>
                '''   - Identifikátor kupujúceho (BT-46) na identifikáciu kupujúceho v rámci existujúceho podniku.
                ''' </summary>
                <XmlElement(ElementName:="PartyIdentification", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property PartyIdentification As PeppolAccountingCustomerPartyPartyPartyIdentification

                ''' <summary>
                '''   - Identifikátor kupujúceho pre DPH (BT-48).
                ''' </summary>
                <XmlElement(ElementName:="PartyTaxScheme", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property PartyTaxScheme As PeppolAccountingCustomerPartyPartyPartyTaxScheme

                ''' <summary>
                '''   - Elektronická adresa kupujúceho (BT-49)
                ''' </summary>
                <XmlElement(ElementName:="EndpointID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property EndpointID As PeppolAccountingCustomerPartyPartyEndpointIDValue

                ''' <summary>
                '''   POŠTOVÁ ADRESA KUPUJÚCEHO (BG-8).
                ''' </summary>
                <Required(ErrorMessage:="Údaj POŠTOVÁ ADRESA KUPUJÚCEHO (BG08) musí byť vyplnený")>
                <XmlElement(ElementName:="PostalAddress", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property P064_BG08_PostalAddress As PeppolAccountingCustomerPartyPartyPostalAddress

                ''' <summary>
                '''   KONTAKT NA KUPUJÚCEHO (BG-9). Skupina podmienok pre kontaktné údaje kupujúceho.
                ''' </summary>
                <XmlElement(ElementName:="Contact", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property Contact As PeppolAccountingCustomerPartyPartyContact


                ''' <summary>
                '''   - Informácie o právnickej osobe kupujúceho.
                ''' </summary>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingCustomerPartyPartyPartyLegalEntity

                    ''' <summary>
                    '''   - (BT-44)
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj Meno/názov kupujúceho (BT44) musí byť vyplnený")>
                    <XmlElement(ElementName:="RegistrationName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P055_BT44_RegistrationName As String


                    ''' <summary>
                    '''   - CompanyID
                    ''' </summary>
                    <XmlElement(ElementName:="CompanyID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property CompanyID As PeppolAccountingCustomerPartyPartyPartyLegalEntityCompanyIDValue


                    ''' <summary>
                    '''   - CompanyID
                    ''' </summary>
                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolAccountingCustomerPartyPartyPartyLegalEntityCompanyIDValue

                        ''' <workitem id="2658" when="2025-12-11" />
                        <XmlText>
                        Public Property P059_BT47_CompanyID As String

                        ''' <workitem id="2658" when="2025-12-11" />
                        <XmlAttribute(AttributeName:="schemeID")>
                        Public Property P060_BT47_schemeID As String

                    End Class

                End Class

                ''' <summary>
                '''   - Obchodné meno kupujúceho (BT-45).
                ''' </summary>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingCustomerPartyPartyPartyName

                    ''' <summary>
                    '''   - Name
                    ''' </summary>
                    <XmlElement(ElementName:="Name", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P056_BT45_Name As String

                End Class

                ''' <summary>
                '''   - Identifikátor kupujúceho (BT-46) na identifikáciu kupujúceho v rámci existujúceho podniku.
                ''' </summary>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingCustomerPartyPartyPartyIdentification

                    ''' <summary>
                    '''   - ID (identifikátor štruktúry)
                    ''' </summary>
                    <XmlElement(ElementName:="ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property ID As PeppolAccountingCustomerPartyPartyPartyIdentificationIDValue


                    ''' <summary>
                    '''   - ID (identifikátor kupujúceho v rámci existujúceho podniku (BT-46))
                    ''' </summary>
                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolAccountingCustomerPartyPartyPartyIdentificationIDValue

                        ''' <workitem id="2658" when="2025-12-11" />
                        <XmlText>
                        Public Property P057_BT46_ID As String

                        ''' <workitem id="2658" when="2025-12-11" />
                        <XmlAttribute(AttributeName:="schemeID")>
                        Public Property P058_BT46_schemeID As String

                    End Class

                End Class

                ''' <summary>
                '''   - Identifikátor kupujúceho pre DPH (BT-48).
                ''' </summary>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingCustomerPartyPartyPartyTaxScheme

                    ''' <summary>
                    '''   - DIČ
                    ''' </summary>
                    <XmlElement(ElementName:="CompanyID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P061_BT48_CompanyID As String


                    ''' <summary>
                    '''   - TaxScheme
                    ''' </summary>
                    <XmlElement(ElementName:="TaxScheme", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                    Public Property TaxScheme As PeppolTaxScheme

                End Class

                ''' <summary>
                '''   - Elektronická adresa kupujúceho (BT-49)
                ''' </summary>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingCustomerPartyPartyEndpointIDValue

                    ''' <workitem id="2658" when="2025-12-11" />
                    <Required(ErrorMessage:="Údaj Elektronická adresa kupujúceho (BT49) musí byť vyplnený")>
                    <XmlText>
                    Public Property P062_BT49_EndpointID As String

                    ''' <workitem id="2658" when="2025-12-11" />
                    <Required(ErrorMessage:="Údaj Identifikátor schémy (BT49) musí byť vyplnený")>
                    <XmlAttribute(AttributeName:="schemeID")>
                    Public Property P063_BT49_schemeID As String

                End Class


            End Class

        End Class

    End Class

End Class
