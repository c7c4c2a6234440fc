Imports System.ComponentModel.DataAnnotations
Imports System.Xml.Serialization

Partial Public Class Peppol
    Inherits PeppolBase

#Region "Peppol - Elektronická fakturácia"

    Partial Public MustInherit Class PeppolBis3Document
        Implements IXmlSerializable

#Region "PeppolAccountingCustomerParty"

        Partial Public Class PeppolAccountingCustomerParty
            Partial Public Class PeppolAccountingCustomerPartyParty

#Region "PeppolAccountingCustomerPartyPartyContact"

                ''' <summary>
                ''' PeppolAccountingCustomerPartyPartyContact
                ''' </summary>
                ''' <remarks>
                ''' BG-9 INFORMÁCIE O KONTAKTOCH KUPUJÚCEHO
                ''' BT-56 Meno kontaktu, BT-57 Telefón, BT-58 E-mailová adresa
                ''' </remarks>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingCustomerPartyPartyContact
                    ''' <summary>
                    ''' XmlIgnore keeps this property out of the serialized Contact element, and it
                    ''' carries no validation attribute. Whatever is assigned here never appears in
                    ''' the UBL output. The BG-8, BG-10 and BG-11 classes hold the same kind of
                    ''' ignored property under their own group numbers.
                    ''' </summary>
                    <XmlIgnore()>
                    Public Property P072_BG09_totoJeLenInfoZeP072JeLenGroupANevyplnaSa() As String

                    ''' <summary>
                    ''' BT-56 Meno kontaktu kupujúceho
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    ''' <remarks></remarks>
                    <XmlElement("Name", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P073_BT56_Name() As String

                    ''' <summary>
                    ''' BT-57 Telefón
                    ''' Telefónne číslo pre obchodný kontakt kupujúceho.
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    ''' <remarks></remarks>
                    <XmlElement("Telephone", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P074_BT57_Telephone() As String

                    ''' <summary>
                    ''' BT-58 E-mailová adresa
                    ''' E-mailová adresa pre obchodný kontakt kupujúceho.
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    ''' <remarks></remarks>
                    <XmlElement("ElectronicMail", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P075_BT58_ElectronicMail() As String


                    ''' <summary>
                    ''' konštruktor
                    ''' </summary>
                    ''' <remarks></remarks>
                    Public Sub New()
                    End Sub


                End Class

#End Region 'PeppolAccountingCustomerPartyPartyContact

#Region "PeppolAccountingCustomerPartyPartyPostalAddress"

                ''' <summary>
                ''' Podtrieda PeppolAccountingCustomerPartyPartyPostalAddress
                ''' </summary>
                ''' <remarks>
                ''' BG-8 POŠTOVÁ ADRESA KUPUJÚCEHO
                ''' Táto Obchodná skupina obsahuje adresu kupujúceho.
                ''' </remarks>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolAccountingCustomerPartyPartyPostalAddress

#Region "Addres Line"

                    ''' <summary>
                    ''' PeppolAccountingCustomerPartyPartyPostalAddressAddressLine
                    ''' </summary>
                    ''' <remarks>
                    ''' BT-163 Adresný riadok 3
                    ''' </remarks>
                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolAccountingCustomerPartyPartyPostalAddressAddressLine

                        ''' <summary>
                        ''' BT-163 is written as cbc:Line inside the cac:AddressLine wrapper, and
                        ''' neither level carries a Required attribute. If the postal address has no
                        ''' AddressLine object, nothing is written. If the wrapper exists but this
                        ''' property is Nothing, XmlSerializer omits the null string element and
                        ''' still writes an empty cac:AddressLine element.
                        ''' </summary>
                        <XmlElement("Line", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                        Public Property P067_BT163_Line() As String

                        ''' <summary>
                        ''' konštruktor pre PeppolAccountingCustomerPartyPartyPostalAddressAddressLine
                        ''' </summary>
                        ''' <remarks></remarks>
                        Public Sub New()
                        End Sub

                    End Class

#End Region 'AddressLine

#Region "PeppolAccountingCustomerPartyPartyPostalAddressCountry"

                    ''' <summary>
                    ''' Podtrieda PeppolAccountingCustomerPartyPartyPostalAddressCountry
                    ''' </summary>
                    ''' <remarks>
                    ''' BT-55 Kód krajiny
                    ''' Dvojznakový kód krajiny kupujúceho podľa zoznamu ISO-3166-1.
                    ''' </remarks>
                    <XmlType(AnonymousType:=True)>
                    Public Class PeppolAccountingCustomerPartyPartyPostalAddressCountry

                        ''' <summary>
                        ''' BT-55 Kód krajiny
                        ''' Dvojznakový kód krajiny kupujúceho podľa zoznamu ISO-3166-1.
                        ''' </summary>
                        ''' <value></value>
                        ''' <returns></returns>
                        ''' <remarks></remarks>
                        <XmlElement("IdentificationCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                        <Required(ErrorMessage:="Údaj Kód krajiny kupujúceho (BT55) musí byť vyplnený")>
                        <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolKodKrajiny")>
                        Public Property P071_BT55_IdentificationCode() As String

                    End Class

#End Region 'PeppolAccountingCustomerPartyPartyPostalAddressCountry

                    ''' <summary>
                    ''' BG-8: Poštová adresa kupujúceho
                    ''' </summary>
                    <XmlIgnore()>
                    Public Property P064_BG08_totoJeLenInfoZeP064JeLenGroupANevyplnaSa() As String

                    ''' <summary>
                    ''' BT-50: Adresa kupujúceho - riadok 1
                    ''' </summary>
                    <XmlElement("StreetName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    <Required(ErrorMessage:="Údaj Adresa kupujúceho riadok 1 (BT50) musí byť vyplnený")>
                    Public Property P065_BT50_StreetName() As String

                    ''' <summary>
                    ''' BT-51: Adresa kupujúceho - riadok 2
                    ''' </summary>
                    <XmlElement("AdditionalStreetName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P066_BT51_AdditionalStreetName() As String

                    ''' <summary>
                    ''' BT-163: Adresný riadok 3
                    ''' </summary>
                    <XmlElement("AddressLine", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                    Public Property AddressLine As PeppolAccountingCustomerPartyPartyPostalAddressAddressLine

                    ''' <summary>
                    ''' BT-52 Mesto
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    <XmlElement("CityName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    <Required(ErrorMessage:="Údaj Mesto kupujúceho (BT52) musí byť vyplnený")>
                    Public Property P068_BT52_CityName() As String

                    ''' <summary>
                    ''' BT-53 PSČ
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    <XmlElement("PostalZone", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    <Required(ErrorMessage:="Údaj PSČ kupujúceho (BT53) musí byť vyplnený")>
                    Public Property P069_BT53_PostalZone() As String

                    ''' <summary>
                    ''' BT-54 Oblasť
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    <XmlElement("CountrySubentity", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P070_BT54_CountrySubentity() As String

                    ''' <summary>
                    ''' BG-14: Krajina kupujúceho
                    ''' </summary>
                    <XmlElement("Country", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                    Public Property Country() As PeppolAccountingCustomerPartyPartyPostalAddressCountry

                    ''' <summary>
                    ''' konštruktor pre PeppolAccountingCustomerPartyPartyPostalAddress
                    ''' </summary>
                    ''' <remarks></remarks>
                    Public Sub New()
                    End Sub

                End Class

#End Region 'PeppolAccountingCustomerPartyPartyPostalAddress

            End Class

        End Class

#End Region 'PeppolAccountingCustomerParty

#Region "PeppolPayeeParty"

        ''' <summary>
        ''' Podtrieda PeppolPayeeParty
        ''' </summary>
        ''' <remarks>
        ''' BG-10 PRÍJEMCA PLATBY
        ''' BT-59 Meno príjemcu platby, BT-60 Identifikátor príjemcu platby, BT-61 Identifikátor právnickej osoby príjemcu platby
        ''' </remarks>
        <XmlType(AnonymousType:=True)>
        Public Class PeppolPayeeParty

#Region "PeppolPayeePartyPartyLegalEntity"

            '''	<summary>
            ''' Peppol PayeeParty PartyLegalEntity
            ''' </summary>
            ''' <remarks>
            ''' BT-61 Identifikátor právnickej osoby príjemcu platby
            ''' </remarks>
            <XmlType(AnonymousType:=True)>
            Public Class PeppolPayeePartyPartyLegalEntity

#Region "PeppolPayeePartyPartyLegalEntityCompanyIDValue"

                ''' <summary>
                ''' Peppol PayeeParty PartyLegalEntity CompanyID s atribútom schemeID
                ''' </summary>
                ''' <remarks></remarks>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolPayeePartyPartyLegalEntityCompanyIDValue

                    '''	<summary>
                    ''' BT-61:  XML-element "PeppolPayeeParty/PartyLegalEntity/CompanyID"
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    ''' <remarks></remarks>
                    <XmlText()>
                    Public Property P080_BT61_CompanyID() As String

                    ''' <summary>
                    ''' Peppol BT-61:  XML-attribute "PeppolPayeeParty/PartyLegalEntity/CompanyID/@schemeID"
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    ''' <remarks></remarks>
                    <XmlAttribute(AttributeName:="schemeID")>
                    Public Property P081_BT61_schemeID() As String


                    '''	<summary>
                    ''' PeppolPayeePartyPartyLegalEntityCompanyIDValue
                    ''' </summary>
                    ''' <remarks></remarks>
                    Public Sub New()
                    End Sub

                End Class

#End Region 'PeppolPayeePartyPartyLegalEntityCompanyIDValue

                ''' <summary>
                ''' BT-61 Identifikátor právnickej osoby príjemcu platby
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                <XmlElement("CompanyID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property CompanyID() As PeppolPayeePartyPartyLegalEntityCompanyIDValue

                ''' <summary>
                ''' konštruktor pre PeppolPayeePartyPartyLegalEntity
                ''' </summary>
                ''' <remarks></remarks>
                Public Sub New()
                End Sub

            End Class

#End Region 'PeppolPayeePartyPartyLegalEntity

#Region "PeppolPayeePartyPartyIdentification"

            ''' <summary>
            ''' Peppol PayeeParty PartyIdentification
            ''' </summary>
            ''' <remarks>
            ''' </remarks>
            <XmlType(AnonymousType:=True)>
            Public Class PeppolPayeePartyPartyIdentification

#Region "PeppolPayeePartyPartyIdentificationIDValue"

                ''' <summary>
                ''' Peppol PayeeParty PartyIdentification ID s atribútom schemeID
                ''' </summary>
                ''' <remarks></remarks>
                <XmlType(AnonymousType:=True)>
                Public Class PeppolPayeePartyPartyIdentificationIDValue

                    ''' <summary>
                    ''' BT-60 Identifikátor príjemcu platby: XML-element "PeppolPayeeParty/PartyIdentification/ID"
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    ''' <remarks></remarks>
                    <XmlText()>
                    Public Property P078_BT60_ID() As String

                    ''' <summary>
                    ''' BT-60 XML-attribute "PeppolPayeeParty/PartyIdentification/ID/@schemeID"
                    ''' </summary>
                    ''' <value></value>
                    ''' <returns></returns>
                    ''' <remarks></remarks>
                    <XmlAttribute(AttributeName:="schemeID")>
                    Public Property P079_BT60_schemeID() As String

                    ''' <summary>
                    ''' konštruktor pre PeppolPayeePartyPartyIdentificationIDValue
                    ''' </summary>
                    ''' <remarks></remarks>
                    Public Sub New()
                    End Sub

                End Class

#End Region 'PeppolPayeePartyPartyIdentificationIDValue

                ''' <summary>
                ''' BT-60 Identifikátor príjemcu platby
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property ID() As PeppolPayeePartyPartyIdentificationIDValue

                ''' <summary>
                ''' konštruktor pre PeppolPayeePartyPartyIdentification
                ''' </summary>
                ''' <remarks></remarks>
                Public Sub New()

                End Sub

            End Class

#End Region 'PeppolPayeePartyPartyIdentification

#Region "PeppolPayeePartyBankAssignedPartyIdentification"

            ''' <summary>
            ''' Peppol PayeeParty PartyIdentification pridelená bankou
            ''' </summary>
            ''' <remarks>
            ''' BT-90 Identifikátor veriteľa (SEPA)
            ''' </remarks>
            <XmlType(AnonymousType:=True)>
            Public Class PeppolPayeePartyBankAssignedPartyIdentification

                ''' <summary>
                ''' P126_BT90_ID
                ''' BT-90 Identifikátor veriteľa
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                <XmlIgnore>
                Public Property P126_BT90_ID() As String
                    Get
                        ' The null-conditional operator returns Nothing when no identifier object
                        ' exists instead of throwing. Callers cannot tell an absent BT-90 apart
                        ' from an ID whose Value was set to Nothing. This property is marked
                        ' XmlIgnore and only reads and writes through ID, so only the ID property
                        ' reaches the XML.
                        Return ID?.Value
                    End Get
                    Set(value As String)
                        ' Setting this property is the only place where ID gets created. While ID
                        ' is Nothing, a null, empty or blank value leaves it Nothing, so the
                        ' serializer writes no cbc:ID element. Once ID exists, every value goes to
                        ' ID.Value, including Nothing or blank. This setter never sets ID back to
                        ' Nothing, so clearing BT-90 through this property keeps the ID object and
                        ' only changes its Value.
                        If Me.ID Is Nothing Then

                            ' IsNullOrWhiteSpace treats Nothing, "" and "   " the same way.
                            ' Assigning any of them while ID is Nothing leaves the object graph
                            ' unchanged, and the getter then still returns Nothing.
                            If String.IsNullOrWhiteSpace(value) Then
                                ' Returning here skips both the creation and the assignment, so a
                                ' blank value never creates an ID object that would only hold an
                                ' empty value.
                                Return
                            End If

                            ' A new identifier is created only when ID is Nothing and the value is
                            ' not blank. After this, ID is no longer Nothing, so later blank
                            ' assignments reach the assignment below instead of returning early.
                            Me.ID = New PeppolSepaIdentifier
                        End If

                        ' The value is stored exactly as passed, with no trimming. This line runs
                        ' both for a freshly created ID and for one that already existed, for
                        ' example one filled by deserialization. An existing ID therefore has its
                        ' Value overwritten, and no new object is created.
                        Me.ID.Value = value

                    End Set
                End Property

                ''' <summary>
                ''' BT-90 ID
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property ID() As PeppolSepaIdentifier

                ''' <summary>
                ''' konštruktor pre PeppolPayeePartyBankAssignedPartyIdentification
                ''' </summary>
                ''' <remarks></remarks>
                Public Sub New()

                End Sub

            End Class

#End Region 'PeppolPayeePartyBankAssignedPartyIdentification

#Region "PeppolPayeePartyPartyName"

            ''' <summary>
            ''' Podtrieda PeppolPayeePartyPartyName
            ''' </summary>
            ''' <remarks>
            ''' BT-59 Meno príjemcu platby
            ''' </remarks>
            <XmlType(AnonymousType:=True)>
            Public Class PeppolPayeePartyPartyName

                ''' <summary>
                ''' BT-59 Meno/názov príjemcu platby (payee)
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                <XmlElement("Name", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                <Required(ErrorMessage:="Údaj Meno/názov príjemcu platby (BT59) musí byť vyplnený")>
                Public Property P077_BT59_Name() As String

                ''' <summary>
                ''' konštruktor pre PeppolPayeePartyPartyName
                ''' </summary>
                ''' <remarks></remarks>
                Public Sub New()
                End Sub

            End Class

#End Region 'PeppolPayeePartyPartyName

            ''' <summary>
            ''' BG-10 PRÍJEMCA PLATBY
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            <XmlIgnore()>
            Public Property P076_BG10_totoJeLenInfoZeP076JeLenGroupANevyplnaSa() As String

            ''' <summary>
            ''' BT-59 PeppolPayeeParty/PartyName
            ''' </summary>
            <XmlElement("PartyName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property PartyName() As PeppolPayeePartyPartyName

            ''' <summary>
            ''' BT-60 PeppolPayeeParty/PartyIdentification
            ''' </summary>
            <XmlElement("PartyIdentification", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property PartyIdentification() As PeppolPayeePartyPartyIdentification

            ''' <summary>
            ''' BT-90 PeppolPayeeParty/PartyIdentification
            ''' </summary>
            <XmlElement("PartyIdentification", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property P126_BT90_PartyIdentification() As PeppolPayeePartyBankAssignedPartyIdentification

            ''' <summary>
            ''' BT-61 PeppolPayeeParty/PartyLegalEntity
            ''' </summary>
            <XmlElement("PartyLegalEntity", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property PartyLegalEntity() As PeppolPayeePartyPartyLegalEntity

            ''' <summary>
            ''' konštruktor pre PeppolPayeeParty
            ''' </summary>
            ''' <remarks></remarks>
            Public Sub New()
            End Sub

        End Class

#End Region 'PeppolPayeeParty

#Region "PeppolTaxRepresentativeParty"

        ''' <summary>
        ''' Podtrieda PeppolTaxRepresentativeParty
        ''' </summary>
        ''' <remarks>
        ''' BG-11 DAŇOVÝ ZÁSTUPCA PREDÁVAJÚCEHO
        ''' </remarks>
        <XmlType(AnonymousType:=True)>
        Partial Public Class PeppolTaxRepresentativeParty

            ''' <summary>
            ''' BG-11 DAŇOVÝ ZÁSTUPCA PREDÁVAJÚCEHO
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            <XmlIgnore()>
            Public Property P082_BG11_totoJeLenInfoZeP082JeLenGroupANevyplnaSa() As String

            ''' <summary>
            ''' BG-11 PeppolTaxRepresentativeParty/PartyName/Name
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            <XmlElement("PartyName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property PartyName() As PeppolTaxRepresentativePartyPartyName

            ''' <summary>
            ''' BG-11 PeppolTaxRepresentativeParty/PartyTaxScheme/CompanyID
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            <XmlElement("PartyTaxScheme", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property PartyTaxScheme() As PeppolTaxRepresentativePartyPartyTaxScheme

            ''' <summary>
            ''' BG-11 PeppolTaxRepresentativeParty/PostalAddress
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            <XmlElement("PostalAddress", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property PostalAddress() As PeppolTaxRepresentativePartyPostalAddress

            ''' <summary>
            ''' konštruktor pre PeppolTaxRepresentativeParty
            ''' </summary>
            ''' <remarks></remarks>
            Public Sub New()

            End Sub

#Region "PeppolTaxRepresentativePartyPartyName"

            ''' <summary>
            ''' PeppolTaxRepresentativePartyPartyName
            ''' </summary>
            ''' <remarks>
            ''' BT-62 Meno daňového zástupcu predávajúceho
            ''' </remarks>
            <XmlType(AnonymousType:=True)>
            Public Class PeppolTaxRepresentativePartyPartyName

                ''' <summary>
                ''' BT-62 Meno daňového zástupcu predávajúceho
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                <XmlElement("Name", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                <Required(ErrorMessage:="Údaj Meno/názov daňového zástupcu predávajúceho (BT62) musí byť vyplnený")>
                Public Property P083_BT62_Name() As String

                ''' <summary>
                ''' konštruktor pre PeppolTaxRepresentativePartyPartyName
                ''' </summary>
                ''' <remarks></remarks>
                Public Sub New()
                End Sub

            End Class

#End Region 'PeppolTaxRepresentativePartyPartyName

#Region "PeppolTaxRepresentativePartyPartyTaxScheme"

            ''' <summary>
            ''' PeppolTaxRepresentativePartyPartyTaxScheme Class
            ''' </summary>
            ''' <remarks></remarks>
            <XmlType(AnonymousType:=True)>
            Public Class PeppolTaxRepresentativePartyPartyTaxScheme

                ''' <summary>
                ''' <para>BT-63 Identifikátor daňového zástupcu predávajúceho na účely DPH</para>
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                <XmlElement("CompanyID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                <Required(ErrorMessage:="Údaj Identifikátor daňového zástupcu predávajúceho na účely DPH (BT63) musí byť vyplnený")>
                Public Property P084_BT63_CompanyID() As String

                ''' <summary>
                ''' <para>Daňová schéma</para>
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                <XmlElement("TaxScheme", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property TaxScheme() As PeppolTaxScheme

                ''' <summary>
                ''' konštruktor pre PeppolTaxRepresentativePartyPartyTaxScheme
                ''' </summary>
                ''' <remarks></remarks>
                Public Sub New()
                End Sub

            End Class

#End Region 'PeppolTaxRepresentativePartyPartyTaxScheme

        End Class

#End Region 'PeppolTaxRepresentativeParty

    End Class

#End Region 'Peppol - Elektronická fakturácia

End Class
