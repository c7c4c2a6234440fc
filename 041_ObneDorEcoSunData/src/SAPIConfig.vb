''' <summary>
''' Builds absolute API endpoint URLs from a validated base URL. EndpointsConfig checks the base and
''' derives the auth and document URLs under it. LHostingEndpointsConfig adds registration and
''' sent-documents URLs, and Credential pairs a client id with its secret.
''' </summary>
Public MustInherit Class EndpointsConfig
    Public ReadOnly Property AuthTokenUrl As String
    Public ReadOnly Property AuthTokenStatusUrl As String
    Public ReadOnly Property AuthRenewUrl As String
    Public ReadOnly Property AuthRevokeUrl As String

    Public ReadOnly Property DocumentSendUrl As String
    Public ReadOnly Property DocumentReceiveUrl As String


    ''' <summary>
    ''' Throws ArgumentException before any URL is derived if the base is null or blank, relative,
    ''' not HTTP(S), has no host, or carries a query or fragment.
    ''' </summary>
    Sub New(ByVal baseUrl As String)
        If String.IsNullOrWhiteSpace(baseUrl) Then
            Throw New ArgumentException("Základná URL adresa nesmie byť prázdna.", NameOf(baseUrl))
        End If

        Dim root As Uri = Nothing
        If Not Uri.TryCreate(baseUrl.Trim(), UriKind.Absolute, root) Then
            Throw New ArgumentException("Základná URL adresa nemá platný formát.", NameOf(baseUrl))
        End If

        If root.Scheme <> Uri.UriSchemeHttp AndAlso root.Scheme <> Uri.UriSchemeHttps Then
            Throw New ArgumentException("Základná URL adresa musí používať protokol HTTP alebo HTTPS.", NameOf(baseUrl))
        End If

        If String.IsNullOrWhiteSpace(root.Host) Then
            Throw New ArgumentException("Základná URL adresa neobsahuje platného hostiteľa.", NameOf(baseUrl))
        End If

        If Not String.IsNullOrEmpty(root.Query) OrElse Not String.IsNullOrEmpty(root.Fragment) Then
            Throw New ArgumentException("Základná URL adresa nesmie obsahovať query parametre ani fragment.", NameOf(baseUrl))
        End If

        ' Forces exactly one trailing slash so relative resolution appends. A base path /api/v2
        ' gives /api/v2/auth/token; without the slash the last segment would be replaced, giving
        ' /api/auth/token.
        Dim safeRoot As New Uri(root.AbsoluteUri.TrimEnd("/"c) & "/")

        _AuthTokenUrl = New Uri(safeRoot, "auth/token").AbsoluteUri
        _AuthTokenStatusUrl = New Uri(safeRoot, "auth/token/status").AbsoluteUri
        _AuthRenewUrl = New Uri(safeRoot, "auth/renew").AbsoluteUri
        _AuthRevokeUrl = New Uri(safeRoot, "auth/revoke").AbsoluteUri
        _DocumentSendUrl = New Uri(safeRoot, "document/send").AbsoluteUri
        _DocumentReceiveUrl = New Uri(safeRoot, "document/receive").AbsoluteUri
    End Sub

End Class


Public Class LHostingEndpointsConfig
    Inherits EndpointsConfig
    Public ReadOnly Property SentDocumentUrl As String
    ''' <summary>
    ''' Unlike the other URLs this one is settable, so callers may replace the default built below.
    ''' </summary>
    Public Property AuthRegisterUrl As String


    Sub New(baseUrl As String)
        MyBase.New(baseUrl)
        Dim rootUrl = baseUrl.TrimEnd("/"c)
        Me.AuthRegisterUrl = $"{rootUrl}/auth/register"

        ' The ../ step climbs one segment above the base, so a base path /api/v2 resolves to
        ' /api/v1/sent-documents/.
        Me._SentDocumentUrl = New Uri(New Uri(rootUrl & "/"), "../v1/sent-documents/").AbsoluteUri
    End Sub
End Class

Public Class Credential
    Public ReadOnly Property ClientId As String
    Public ReadOnly Property ClientSecret As String
    Sub New(ByVal pclientId As String, ByVal pclientSecret As String)
        Me.ClientId = pclientId
        Me.ClientSecret = pclientSecret
    End Sub
End Class
