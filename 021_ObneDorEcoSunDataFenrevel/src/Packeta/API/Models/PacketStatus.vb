' Base request carrying the API password and a 64-bit packet id; subclasses reuse these fields
' under their own root names.
Imports System.Xml.Serialization

Namespace Packeta.API.Models
    <XmlRoot("packetStatus")>
    Public Class PacketStatus
        <XmlElement("apiPassword")>
        Public Property ApiPassword As String
        <XmlElement("packetId")>
        Public Property PacketId As UInt64

    End Class
End Namespace
