' Response data read by XmlSerializer: the created packet's 64-bit id and its barcode in two
' string forms.
Imports System.Xml.Serialization

Namespace Packeta.API.Models
    Public Class PacketIdResult
        <XmlElement("id")>
        Public Property Id As UInt64
        <XmlElement("barcode")>
        Public Property Barcode As String
        <XmlElement("barcodeText")>
        Public Property BarcodeText As String
    End Class
End Namespace
