' Maps the postal address of the supplier's tax representative, the delivery block, the invoice
' period and part of the payment means onto UBL elements for XmlSerializer. Each class mirrors one
' XML element, and its properties become child elements or attributes. Simple values go to the
' CommonBasicComponents namespace and nested groups to CommonAggregateComponents. DataAnnotations
' attributes attach Required and CustomValidation rules, which run only when a Validator is given
' the object that declares them. Properties marked XmlIgnore carry no data into the XML.
Imports System.ComponentModel.DataAnnotations
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports Newtonsoft.Json.Linq

Imports ObneDor.Fw.Win

Partial Public Class Peppol
    Inherits PeppolBase

    Partial Public MustInherit Class PeppolBis3Document
        Implements IXmlSerializable

        '-------------------------------------------------------------------------------------------------------
        ' <TaxRepresentativeParty/>
        '     Daňový zástupca dodávateľa 
        '-------------------------------------------------------------------------------------------------------
        Partial Public Class PeppolTaxRepresentativeParty

            ''' <summary>
            ''' AnonymousType keeps this class from appearing as a named complex type when a schema
            ''' is generated from these classes. The element name comes from the property that holds
            ''' it.
            ''' </summary>
            <XmlType(AnonymousType:=True)>
            Public Class PeppolTaxRepresentativePartyPostalAddress
                ''' <summary>
                ''' XmlIgnore keeps this property out of the XML entirely, so nothing set here is
                ''' written or read back.
                ''' </summary>
                <XmlIgnore>
                Public Property P085_BG12_totoJeLenInfoZeP085JeLenGroupANevyplnaSa As String

                ''' <summary>
                ''' XmlSerializer writes elements in the order the properties are declared. Moving
                ''' properties in this class changes the sequence of the output elements, which the
                ''' UBL schema checks.
                ''' </summary>
                <XmlElement("StreetName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P086_BT64_StreetName As String

                <XmlElement("AdditionalStreetName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P087_BT65_AdditionalStreetName As String

                ''' <summary>
                ''' A reference property left as Nothing is omitted by XmlSerializer, so the whole
                ''' AddressLine element disappears rather than being written empty.
                ''' </summary>
                <XmlElement("AddressLine", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property AddressLine As PeppolTaxRepresentativePartyPostalAddressAddressLine

                <XmlElement("CityName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P089_BT66_CityName As String

                <XmlElement("PostalZone", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P090_BT67_PostalZone As String

                <XmlElement("CountrySubentity", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P091_BT68_CountrySubentity As String

                ''' <summary>
                ''' Country is an aggregate wrapper, so the code travels as a cac:Country element
                ''' holding a cbc:IdentificationCode child, not as a plain string.
                ''' </summary>
                <XmlElement("Country", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property Country As PeppolTaxRepresentativePartyPostalAddressCountry

                ''' <summary>
                ''' The wrapper holds a single Line, so at most one address line is emitted for this
                ''' party.
                ''' </summary>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolTaxRepresentativePartyPostalAddressAddressLine
                    <XmlElement("Line", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P088_BT164_Line As String
                End Class

                <XmlType(AnonymousType:=True)>
                Public Class PeppolTaxRepresentativePartyPostalAddressCountry
                    ''' <summary>
                    ''' Validator checks Required first and skips the custom rule when it fails. By
                    ''' default, null, empty and whitespace-only strings fail it. The custom rule is
                    ''' the public static method of that name on Peppol. It applies only when this
                    ''' Country instance itself is validated, because Validator does not descend
                    ''' into nested objects on its own.
                    ''' </summary>
                    <Required(ErrorMessage:="Údaj Kód krajiny daňového zástupcu (BT69) musí byť vyplnený")>
                    <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolKodKrajiny")>
                    <XmlElement("IdentificationCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P092_BT69_IdentificationCode As String

                End Class
            End Class

        End Class

        '-------------------------------------------------------------------------------------------------------
        ' <Delivery/>
        '     Informácie o dodaní 
        '-------------------------------------------------------------------------------------------------------
        <XmlType(AnonymousType:=True)>
        Public Class PeppolDelivery

            ''' <summary>
            ''' Excluded from XML. Only the properties below shape the Delivery element.
            ''' </summary>
            <XmlIgnore>
            Public Property P093_BG13_totoJeLenInfoZeP093JeLenGroupANevyplnaSa As String

            ''' <summary>
            ''' DeliveryParty and DeliveryLocation are independent, so either one can be omitted by
            ''' leaving it Nothing.
            ''' </summary>
            <XmlElement("DeliveryParty", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property DeliveryParty As PeppolDeliveryDeliveryParty

            <XmlElement("DeliveryLocation", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property DeliveryLocation As PeppolDeliveryDeliveryLocation

            ''' <summary>
            ''' The date is kept as a string, so XmlSerializer writes it as given. Its format is
            ''' left to the Peppol date rule, not to the type.
            ''' </summary>
            <XmlElement("ActualDeliveryDate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolDatum")>
            Public Property P097_BT72_ActualDeliveryDate As String

            <XmlType(AnonymousType:=True)>
            Public Class PeppolDeliveryDeliveryParty
                ''' <summary>
                ''' The name needs two wrapper levels, because UBL nests it as
                ''' cac:PartyName/cbc:Name.
                ''' </summary>
                <XmlElement("PartyName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property PartyName As PeppolDeliveryDeliveryPartyPartyName

                <XmlType(AnonymousType:=True)>
                Public Class PeppolDeliveryDeliveryPartyPartyName
                    <XmlElement("Name", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P094_BT70_Name As String
                End Class
            End Class

            <XmlType(AnonymousType:=True)>
            Public Class PeppolDeliveryDeliveryLocation

                ''' <summary>
                ''' The ID element needs both a text value and an attribute, so it is modelled as a
                ''' class rather than a plain string.
                ''' </summary>
                <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property ID As PeppolDeliveryDeliveryLocationIDValue

                <XmlElement("Address", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property P101_BG15_Address As PeppolDeliveryDeliveryLocationAddress

                <XmlType(AnonymousType:=True)>
                Public Class PeppolDeliveryDeliveryLocationIDValue
                    ''' <summary>
                    ''' XmlText makes this property the element's text content, which yields an ID
                    ''' element with a schemeID attribute and this value inside it.
                    ''' </summary>
                    <XmlText>
                    Public Property P095_BT71_ID As String

                    ''' <summary>
                    ''' If left as Nothing, the schemeID attribute is omitted and only the text
                    ''' content remains.
                    ''' </summary>
                    <XmlAttribute("schemeID")>
                    Public Property P096_BT71_schemeID As String
                End Class

                <XmlType(AnonymousType:=True)>
                Public Class PeppolDeliveryDeliveryLocationAddress
                    ''' <summary>
                    ''' Excluded from XML, like the other XmlIgnore properties in this file.
                    ''' </summary>
                    <XmlIgnore>
                    Public Property P101_BG15_totoJeLenInfoZeP101JeLenGroupANevyplnaSa As String

                    ''' <summary>
                    ''' Mirrors the tax representative address field for field and in the same
                    ''' order, but as a separate type. A change to the UBL address layout has to be
                    ''' made in both.
                    ''' </summary>
                    <XmlElement("StreetName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P102_BT75_StreetName As String

                    <XmlElement("AdditionalStreetName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P103_BT76_AdditionalStreetName As String

                    ''' <summary>
                    ''' As in the tax representative address, a single wrapped Line is the only
                    ''' place for an extra address line.
                    ''' </summary>
                    <XmlElement("AddressLine", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                    Public Property AddressLine As PeppolDeliveryDeliveryLocationAddressAddressLine

                    <XmlElement("CityName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P105_BT77_CityName As String

                    <XmlElement("PostalZone", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P106_BT78_PostalZone As String

                    <XmlElement("CountrySubentity", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P107_BT79_CountrySubentity As String

                    ''' <summary>
                    ''' Leaving Country as Nothing drops the element. The Required rule below then
                    ''' never runs, because there is no instance to validate.
                    ''' </summary>
                    <XmlElement("Country", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                    Public Property Country As PeppolDeliveryDeliveryLocationAddressCountry

                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolDeliveryDeliveryLocationAddressAddressLine
                        <XmlElement("Line", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                        Public Property P104_BT165_Line As String
                    End Class

                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolDeliveryDeliveryLocationAddressCountry
                        ''' <summary>
                        ''' This is the same pair of checks as for the tax representative country:
                        ''' Required first, then the shared Peppol country rule.
                        ''' </summary>
                        <Required(ErrorMessage:="Údaj Kód krajiny určenia dodávky (BT80) musí byť vyplnený")>
                        <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolKodKrajiny")>
                        <XmlElement("IdentificationCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                        Public Property P108_BT80_IdentificationCode As String
                    End Class
                End Class
            End Class
        End Class

        '-------------------------------------------------------------------------------------------------------
        ' <InvoicePeriod/>
        '     Fakturačné obdobie
        '-------------------------------------------------------------------------------------------------------
        <XmlType(AnonymousType:=True)>
        Public Class PeppolInvoicePeriod
            ''' <summary>
            ''' Excluded from XML. The invoice period contributes only the three elements below.
            ''' </summary>
            <XmlIgnore>
            Public Property P098_BG14_totoJeLenInfoZeP098JeLenGroupANevyplnaSa As String

            ''' <summary>
            ''' StartDate and EndDate are validated separately by the same date rule. Nothing in
            ''' this class compares the two.
            ''' </summary>
            <XmlElement("StartDate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolDatum")>
            Public Property P099_BT73_StartDate As String

            <XmlElement("EndDate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolDatum")>
            Public Property P100_BT74_EndDate As String

            ''' <summary>
            ''' Declared after the dates, so DescriptionCode is serialized last within
            ''' InvoicePeriod.
            ''' </summary>
            <XmlElement("DescriptionCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P007_BT8_DescriptionCode As String
        End Class

        '-------------------------------------------------------------------------------------------------------
        ' <PaymentMeans/>
        '     Kód spôsobu platby
        '-------------------------------------------------------------------------------------------------------
        <XmlType(AnonymousType:=True)>
        Partial Public Class PeppolPaymentMeans

            ''' <summary>
            ''' Excluded from XML. This partial part of PeppolPaymentMeans adds no serialized
            ''' content of its own.
            ''' </summary>
            <XmlIgnore>
            Public Property P109_BG16_totoJeLenInfoZeP109JeLenGroupANevyplnaSa As String

        End Class
    End Class

End Class
