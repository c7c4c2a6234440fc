' Lazily creates one shared HttpClient the first time Instance is read and hands that same object
' to every caller.
Imports System.Net
Imports System.Net.Http


''' <summary>
''' Jediná centrálna inštancia HttpClient zdieľaná v celej aplikácii.
''' </summary>
Public NotInheritable Class HttpClientProvider
    Private Shared ReadOnly _lazyClient As New Lazy(Of HttpClient)(Function()
        Dim client = new HttpClient(new HttpClientHandler With {.AllowAutoRedirect = False})
        client.Timeout = TimeSpan.FromSeconds(30)
        ' These ServicePointManager settings are process-wide and are applied only when Instance
        ' is first read, not at startup.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        ServicePointManager.MaxServicePointIdleTime = 60000
        ServicePointManager.DnsRefreshTimeout = 300000
        Return client
    End Function)

    Private Sub New()
    End Sub


    Public Shared ReadOnly Property Instance As HttpClient
        Get
            Return _lazyClient.Value
        End Get
    End Property
End Class
