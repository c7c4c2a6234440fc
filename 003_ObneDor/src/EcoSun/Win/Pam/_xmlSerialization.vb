' Maps one employer section of an electronic form to XML through System.Xml.Serialization, with
' every type placed in the form's schema namespace. The classes nest into one tree: a wrapper
' class per field holds a Codelist, and the Codelist holds a code plus one selected item. An
' employer appears either through the eform_Zamestnavatel_PO tree (corporate name, identifier,
' physical address) or through the eform_Zamestnavatel_FO person name and identifier classes.
' Every member is a plain property, so any property left Nothing is simply left out when
' XmlSerializer writes the document, and is Nothing again after reading it back.
Namespace EcoSun.Win.Pam

    ''' <summary>
    ''' Codelist_type_8 pairs a codelist code with exactly one chosen item, because CodelistItem is
    ''' a single object and not a collection; eform_Zamestnavatel_FormaVztahu is the class that uses
    ''' it here.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class Codelist_type_8

        <System.Xml.Serialization.XmlElementAttribute("CodelistCode")>
        Public Property CodelistCode As String

        <System.Xml.Serialization.XmlElementAttribute("CodelistItem")>
        Public Property CodelistItem As Codelist_type_8_CodelistItem
    End Class

    ''' <summary>
    ''' Only wraps the Codelist element so the XML gets an extra nesting level; leaving Codelist as
    ''' Nothing writes an empty FormaVztahu element.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_FormaVztahu

        <System.Xml.Serialization.XmlElementAttribute("Codelist")>
        Public Property Codelist As Codelist_type_8
    End Class

    ''' <summary>
    ''' The item keeps its code as a string and its display name as LangText, so codes with leading
    ''' zeros or letters pass through unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class Codelist_type_9_CodelistItem

        <System.Xml.Serialization.XmlElementAttribute("ItemCode")>
        Public Property ItemCode As String

        <System.Xml.Serialization.XmlElementAttribute("ItemName")>
        Public Property ItemName As LangText
    End Class

    ''' <summary>
    ''' Same structure as Codelist_type_8, but as a separate type so eform_Zamestnavatel_Typ can be
    ''' changed apart from FormaVztahu.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class Codelist_type_9

        <System.Xml.Serialization.XmlElementAttribute("CodelistCode")>
        Public Property CodelistCode As String

        <System.Xml.Serialization.XmlElementAttribute("CodelistItem")>
        Public Property CodelistItem As Codelist_type_9_CodelistItem
    End Class

    ''' <summary>
    ''' Wraps Codelist_type_9 in the same way FormaVztahu wraps Codelist_type_8.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_Typ

        <System.Xml.Serialization.XmlElementAttribute("Codelist")>
        Public Property Codelist As Codelist_type_9
    End Class

    ''' <summary>
    ''' Holds only the full name as one string, with no split into parts, unlike the person name
    ''' class further down.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_CorporateBody

        <System.Xml.Serialization.XmlElementAttribute("CorporateBodyFullName")>
        Public Property CorporateBodyFullName As String
    End Class

    ''' <summary>
    ''' Uses Codelist_type_3, the same codelist type as the FO identifier type, so changing
    ''' Codelist_type_3 affects both identifier trees.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_ID_IdentifierType

        <System.Xml.Serialization.XmlElementAttribute("Codelist")>
        Public Property Codelist As Codelist_type_3
    End Class

    ''' <summary>
    ''' IdentifierValue is declared before IdentifierType here, while the FO identifier class
    ''' declares them the other way round; the serializer follows declaration order when it writes
    ''' elements, so moving either property changes the element order in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_ID

        <System.Xml.Serialization.XmlElementAttribute("IdentifierValue")>
        Public Property IdentifierValue As String

        <System.Xml.Serialization.XmlElementAttribute("IdentifierType")>
        Public Property IdentifierType As eform_Zamestnavatel_PO_PersonData_ID_IdentifierType
    End Class

    ''' <summary>
    ''' Country accepts only a codelist value, while County and Municipality also accept free text.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_PhysicalAddress_Country

        <System.Xml.Serialization.XmlElementAttribute("Codelist")>
        Public Property Codelist As Codelist_type_1
    End Class

    ''' <summary>
    ''' Codelist and NonCodelistData are independent properties, so the serializer writes whichever
    ''' ones are set, both if both are set; nothing here makes them exclusive.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_PhysicalAddress_County

        <System.Xml.Serialization.XmlElementAttribute("Codelist")>
        Public Property Codelist As Codelist_type_1

        <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")>
        Public Property NonCodelistData As String
    End Class

    ''' <summary>
    ''' Same shape as County: a Codelist_type_1 value, free text, or both.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_PhysicalAddress_Municipality

        <System.Xml.Serialization.XmlElementAttribute("Codelist")>
        Public Property Codelist As Codelist_type_1

        <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")>
        Public Property NonCodelistData As String
    End Class

    ''' <summary>
    ''' Unlike County and Municipality, Region offers only free text and has no codelist property.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_PhysicalAddress_Region

        <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")>
        Public Property NonCodelistData As String
    End Class

    ''' <summary>
    ''' The postal code is a string, so spaces and leading zeros are kept as entered.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_PhysicalAddress_DeliveryAddress

        <System.Xml.Serialization.XmlElementAttribute("PostalCode")>
        Public Property PostalCode As String
    End Class

    ''' <summary>
    ''' The address class is the one field here typed as Codelist_type_5.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_PhysicalAddress_AddressType_AddressClass

        <System.Xml.Serialization.XmlElementAttribute("Codelist")>
        Public Property Codelist As Codelist_type_5
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_PhysicalAddress_AddressType

        <System.Xml.Serialization.XmlElementAttribute("AddressClass")>
        Public Property AddressClass As eform_Zamestnavatel_PO_PersonData_PhysicalAddress_AddressType_AddressClass
    End Class

    ''' <summary>
    ''' Street, property registration number and building number are strings, so values such as a
    ''' number with a letter suffix need no parsing; the nested parts each become child elements
    ''' only when they are not Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData_PhysicalAddress

        <System.Xml.Serialization.XmlElementAttribute("Country")>
        Public Property Country As eform_Zamestnavatel_PO_PersonData_PhysicalAddress_Country

        <System.Xml.Serialization.XmlElementAttribute("County")>
        Public Property County As eform_Zamestnavatel_PO_PersonData_PhysicalAddress_County

        <System.Xml.Serialization.XmlElementAttribute("Municipality")>
        Public Property Municipality As eform_Zamestnavatel_PO_PersonData_PhysicalAddress_Municipality

        <System.Xml.Serialization.XmlElementAttribute("Region")>
        Public Property Region As eform_Zamestnavatel_PO_PersonData_PhysicalAddress_Region

        <System.Xml.Serialization.XmlElementAttribute("StreetName")>
        Public Property StreetName As String

        <System.Xml.Serialization.XmlElementAttribute("PropertyRegistrationNumber")>
        Public Property PropertyRegistrationNumber As String

        <System.Xml.Serialization.XmlElementAttribute("BuildingNumber")>
        Public Property BuildingNumber As String

        <System.Xml.Serialization.XmlElementAttribute("DeliveryAddress")>
        Public Property DeliveryAddress As eform_Zamestnavatel_PO_PersonData_PhysicalAddress_DeliveryAddress

        <System.Xml.Serialization.XmlElementAttribute("AddressType")>
        Public Property AddressType As eform_Zamestnavatel_PO_PersonData_PhysicalAddress_AddressType
    End Class

    ''' <summary>
    ''' Combines the name, identifier and address into one PersonData element; any of the three may
    ''' be Nothing and is then left out.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO_PersonData

        <System.Xml.Serialization.XmlElementAttribute("CorporateBody")>
        Public Property CorporateBody As eform_Zamestnavatel_PO_PersonData_CorporateBody

        <System.Xml.Serialization.XmlElementAttribute("ID")>
        Public Property ID As eform_Zamestnavatel_PO_PersonData_ID

        <System.Xml.Serialization.XmlElementAttribute("PhysicalAddress")>
        Public Property PhysicalAddress As eform_Zamestnavatel_PO_PersonData_PhysicalAddress
    End Class

    ''' <summary>
    ''' Entry point of the PO tree; its only content is PersonData.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_PO

        <System.Xml.Serialization.XmlElementAttribute("PersonData")>
        Public Property PersonData As eform_Zamestnavatel_PO_PersonData
    End Class

    ''' <summary>
    ''' Codelist becomes a child element, while type and position are written as attributes of the
    ''' Affix element because of XmlAttributeAttribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_FO_PersonData_PhysicalPerson_PersonName_Affix

        <System.Xml.Serialization.XmlElementAttribute("Codelist")>
        Public Property Codelist As Codelist_type_1

        ''' <summary>
        ''' The brackets let the keyword Type serve as a property name; the XML attribute name comes
        ''' from the attribute argument.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute("type")>
        Public Property [type] As String

        <System.Xml.Serialization.XmlAttributeAttribute("position")>
        Public Property position As String
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_FO_PersonData_PhysicalPerson_PersonName

        ''' <summary>
        ''' Creating the list here lets callers add affixes at once without a null check, and
        ''' XmlSerializer adds parsed Affix elements to this existing list when it reads.
        ''' </summary>
        Public Sub New()
            Affix = New System.Collections.Generic.List(Of eform_Zamestnavatel_FO_PersonData_PhysicalPerson_PersonName_Affix)()
        End Sub

        ''' <summary>
        ''' XmlElementAttribute on a list writes each entry as its own Affix element with no
        ''' wrapping element; an empty list writes no Affix elements at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Affix")>
        Public Property Affix As System.Collections.Generic.List(Of eform_Zamestnavatel_FO_PersonData_PhysicalPerson_PersonName_Affix)

        <System.Xml.Serialization.XmlElementAttribute("GivenName")>
        Public Property GivenName As String

        <System.Xml.Serialization.XmlElementAttribute("FamilyName")>
        Public Property FamilyName As String
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_FO_PersonData_PhysicalPerson_ID_IdentifierType

        <System.Xml.Serialization.XmlElementAttribute("Codelist")>
        Public Property Codelist As Codelist_type_3
    End Class

    ''' <summary>
    ''' IdentifierType comes before IdentifierValue here, the reverse of the PO identifier class,
    ''' and the serializer writes them in this order.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_FO_PersonData_PhysicalPerson_ID

        <System.Xml.Serialization.XmlElementAttribute("IdentifierType")>
        Public Property IdentifierType As eform_Zamestnavatel_FO_PersonData_PhysicalPerson_ID_IdentifierType

        <System.Xml.Serialization.XmlElementAttribute("IdentifierValue")>
        Public Property IdentifierValue As String
    End Class

End Namespace
