' Recipient, address and money data for a new packet, serialized inside CreatePacket.
' XmlSerializer leaves out string properties that are Nothing. The non-nullable AddressId, Value
' and Weight are always written and are 0 when not set.
Imports System.Xml.Serialization

Namespace Packeta.API.Models
    <XmlRoot("packetAttributes")>
    Public Class PacketAttributes
        <XmlElement("addressId")>
        Public Property AddressId As UInt32
        <XmlElement("number")>
        Public Property Number As String
        <XmlElement("name")>
        Public Property Name As String
        <XmlElement("surname")>
        Public Property Surname As String
        <XmlElement("company")>
        Public Property Company As String
        <XmlElement("email")>
        Public Property Email As String
        <XmlElement("phone")>
        Public Property Phone As String
        <XmlElement("street")>
        Public Property Street As String
        <XmlElement("houseNumber")>
        Public Property HouseNumber As String
        <XmlElement("city")>
        Public Property City As String
        <XmlElement("zip")>
        Public Property Zip As String
        ''' <summary>
        ''' Nullable, so the cash-on-delivery amount can be left unset, unlike Value and Weight.
        ''' </summary>
        <XmlElement("cod")>
        Public Property Cod As Decimal?
        <XmlElement("currency")>
        Public Property Currency As String
        <XmlElement("value")>
        Public Property Value As Decimal
        <XmlElement("weight")>
        Public Property Weight As Decimal
        <XmlElement("eshop")>
        Public Property Eshop As String

    End Class
End Namespace
