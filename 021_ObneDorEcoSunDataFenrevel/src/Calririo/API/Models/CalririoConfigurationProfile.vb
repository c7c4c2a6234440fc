' CalririoConfigurationProfile: written from its caller (CalririoService reads id and title of each profile of a
' courier configuration).
Namespace Calririo.API.Models
    ''' <summary>
    ''' One profile of a Calririo courier configuration.
    ''' </summary>
    Public Class CalririoConfigurationProfile
        Public Property id As String
        Public Property title As String
    End Class
End Namespace
