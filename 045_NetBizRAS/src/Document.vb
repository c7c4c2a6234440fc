''' <summary>
''' Describes a document and opens its content through the VratStream method of the Friend Obrazok
''' object, returning Nothing when Obrazok is unset.
''' </summary>
Public Class Document

    Friend Obrazok As ObneDor.EcoSun.Data.tKatalog.KatalogKartaObrazok

    Public Property FullPath As String
    Public Property DocumentId As Guid
    Public Property Name As String
    Public Property Type As String

    Public Function Open() As IO.Stream
        Return Obrazok?.VratStream()
    End Function

End Class
