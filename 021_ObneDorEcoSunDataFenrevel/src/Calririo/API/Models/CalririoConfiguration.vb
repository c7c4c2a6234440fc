' CalririoConfiguration: written from its callers (CalririoAPIClient.GetListOfConfigurations, CalririoService reads id and
' profiles(id, title) of each courier configuration).
Namespace Calririo.API.Models
    ''' <summary>
    ''' One courier configuration of the Calririo account (GET configurations/couriers) with its profiles.
    ''' </summary>
    Public Class CalririoConfiguration
        Public Property id As String
        Public Property profiles As List(Of CalririoConfigurationProfile)
    End Class
End Namespace
