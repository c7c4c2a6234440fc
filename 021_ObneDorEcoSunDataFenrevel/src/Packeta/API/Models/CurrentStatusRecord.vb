' Status record extended with current-state fields: the returning flag and storage deadline are
' kept as raw strings, plus the carrier's id and name.
Imports System.Xml.Serialization

Namespace Packeta.API.Models
    Public Class CurrentStatusRecord
        Inherits StatusRecord
        <XmlElement("isReturning")>
        Public Property IsReturning As String
        <XmlElement("storedUntil")>
        Public Property StoredUntil As String
        <XmlElement("carrierId")>
        Public Property CarrierId As UInt32
        <XmlElement("carrierName")>
        Public Property CarrierName As String
    End Class
End Namespace
