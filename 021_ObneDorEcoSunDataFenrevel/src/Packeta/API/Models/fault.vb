Namespace Packeta.API.Models
''' <summary>
''' Error na validace
''' </summary>
<System.Xml.Serialization.XmlRoot("fault")>
Public Class fault
    ''' <summary>
    ''' Název prostředku
    ''' </summary>
    <System.Xml.Serialization.XmlElement("name")>
    Public Property PropertyName As String
    ''' <summary>
    ''' Popis chyby. Pokud se k provedení příkazu vyskytne více chyb,
    ''' jsou v tomto prvku odděleny konce řádků.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("fault")>
    Public Property Description As String
End Class
End Namespace
