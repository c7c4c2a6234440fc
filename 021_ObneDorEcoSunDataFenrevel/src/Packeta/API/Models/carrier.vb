Namespace Packeta.API.Models
''' <summary>
''' Informace o Carrier
''' </summary>
<System.Xml.Serialization.XmlRoot("carrier")>
Public Class carrier
    ''' <summary>
    ''' ID carrier
    ''' </summary>
    <System.Xml.Serialization.XmlElement("id")>
    Public Property Id As Integer
    ''' <summary>
    ''' Jméno carrier
    ''' </summary>
    <System.Xml.Serialization.XmlElement("name")>
    Public Property Name As String
    ''' <summary>
    ''' Kód země poskytovatele dopravy
    ''' </summary>
    <System.Xml.Serialization.XmlElement("country")>
    Public Property Country As String
    ''' <summary>
    ''' maximální hmotnost zásilky v kilogramech
    ''' </summary>
    <System.Xml.Serialization.XmlElement("maxWeight")>
    Public Property MaxWeight As Integer
End Class
End Namespace
