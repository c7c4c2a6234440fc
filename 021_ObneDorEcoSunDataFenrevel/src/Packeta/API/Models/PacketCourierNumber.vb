' The same password-and-packet-id request as PacketStatus, serialized under the root
' packetCourierNumber.
Imports System.Xml.Serialization

Namespace Packeta.API.Models
    <XmlRoot("packetCourierNumber")>
    Public Class PacketCourierNumber
        Inherits PacketStatus
    End Class
End Namespace
