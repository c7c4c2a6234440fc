Namespace Packeta.API.Models
''' <summary>
''' Export adres
''' </summary>
<System.Xml.Serialization.XmlRoot("export")>
Public Class BranchesResponse
    ''' <summary>
    ''' Kontejner pro informace o poskytovatelích dopravy
    ''' </summary>
    <System.Xml.Serialization.XmlArray("carriers")>
    Public Property Carriers As carrier()
End Class
End Namespace
