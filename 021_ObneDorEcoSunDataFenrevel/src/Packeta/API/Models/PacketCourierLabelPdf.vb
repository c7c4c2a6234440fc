' Maps a packetCourierLabelPdf XML element, adding courier number and label format to inherited
' PacketStatus fields.
Namespace Packeta.API.Models
<System.Xml.Serialization.XmlRoot("packetCourierLabelPdf")>
Public Class PacketCourierLabelPdf
    Inherits PacketStatus

    ''' <summary>
    ''' XmlSerializer leaves this Nothing when the courierNumber element is absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("courierNumber")>
    Public Property CourierNumber As String

    <System.Xml.Serialization.XmlElement("format")>
    Public Property Format As String

End Class
End Namespace
