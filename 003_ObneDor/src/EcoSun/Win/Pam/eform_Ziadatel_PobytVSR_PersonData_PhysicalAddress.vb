' Maps a postal address. Country, Region, County and Municipality each wrap a Codelist_type_1
' reference, and Region, County and Municipality also accept free text through NonCodelistData.
' The street name, registration number and building number are plain strings. The postal code sits
' one level down in DeliveryAddress, and the address kind is reached through AddressType, then
' AddressClass, then Codelist_type_5.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress

    <System.Xml.Serialization.XmlElementAttribute("Country")>
    Public Property Country() As eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_Country

    <System.Xml.Serialization.XmlElementAttribute("Region")>
    Public Property Region() As eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_Region

    <System.Xml.Serialization.XmlElementAttribute("County")>
    Public Property County() As eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_County

    <System.Xml.Serialization.XmlElementAttribute("Municipality")>
    Public Property Municipality() As eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_Municipality

    ''' <summary>
    ''' Each plain string is left out of the output when it is Nothing, while an empty string still
    ''' writes an empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("StreetName")>
    Public Property StreetName() As String

    <System.Xml.Serialization.XmlElementAttribute("PropertyRegistrationNumber")>
    Public Property PropertyRegistrationNumber() As String

    <System.Xml.Serialization.XmlElementAttribute("BuildingNumber")>
    Public Property BuildingNumber() As String

    <System.Xml.Serialization.XmlElementAttribute("DeliveryAddress")>
    Public Property DeliveryAddress() As eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_DeliveryAddress

    <System.Xml.Serialization.XmlElementAttribute("AddressType")>
    Public Property AddressType() As eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_AddressType

End Class
End Namespace
