' XML request body for creating a Packeta packet, made of the API password and the nested
' packetAttributes element.
Imports System.Xml.Serialization

Namespace Packeta.API.Models
    <XmlRoot("createPacket")>
    Public Class CreatePacket
        <XmlElement("apiPassword")>
        Public Property ApiPassword As String
        <XmlElement("packetAttributes")>
        Public Property PacketAttributes As PacketAttributes

    End Class
End Namespace
