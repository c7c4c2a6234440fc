Namespace Packeta.API.Models
''' <summary>
''' Informace chybě na validaci
''' </summary>
<System.Xml.Serialization.XmlRoot("errorDetail")>
Public Class ErrorDetailFaultAttributes
    ''' <summary>
    ''' Pole obsahují errory validace
    ''' </summary>
    <System.Xml.Serialization.XmlArray("attributes")>
    Public Property Attributes As fault()
End Class
End Namespace
