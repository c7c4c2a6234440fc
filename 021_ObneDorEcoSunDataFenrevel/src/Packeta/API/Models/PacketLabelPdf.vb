' Label PDF request made of the inherited password and packet id plus the label format and an
' unsigned offset.
Imports System.Xml.Serialization

Namespace Packeta.API.Models
    <XmlRoot("packetLabelPdf")>
    Public Class PacketLabelPdf
        Inherits PacketStatus
        <XmlElement("format")>
        Public Property Format As String
        <XmlElement("offset")>
        Public Property Offset As UInt32
    End Class

End Namespace
