''' <summary>
''' Describes a picture with a Priority; Open streams content from the Friend Obrazok object and
''' returns Nothing when Obrazok is unset.
''' </summary>
Public Class Picture

    Friend Obrazok As ObneDor.EcoSun.Data.tKatalog.KatalogKartaObrazok

    Public Property PictureId As Guid
    Public Property FullPath As String
    Public Property Priority As Integer

    Public Function Open() As IO.Stream
        Return Obrazok?.VratStream()
    End Function

End Class
