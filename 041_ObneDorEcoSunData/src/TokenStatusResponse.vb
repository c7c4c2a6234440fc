' Holds a token status reply read from JSON, with each property tied by Newtonsoft's JsonProperty
' attribute to a snake_case key. Issue, expiry and refresh times stay as unparsed strings.
Imports System.Text.Json.Serialization
Imports Newtonsoft.Json

Public Class TokenStatusResponse

    <JsonPropertyAttribute(PropertyName:="valid")>
    Public Property Valid As Boolean

    <JsonPropertyAttribute(PropertyName:="token_type")>
    Public Property TokenType As String

    <JsonPropertyAttribute(PropertyName:="client_id")>
    Public Property ClientId As String

    <JsonPropertyAttribute(PropertyName:="issued_at")>
    Public Property IssuedAt As String

    <JsonPropertyAttribute(PropertyName:="expires_at")>
    Public Property ExpiresAt As String

    ''' <summary>
    ''' An Integer, so an absent key leaves it at zero rather than null.
    ''' </summary>
    <JsonPropertyAttribute(PropertyName:="expires_in_seconds")>
    Public Property ExpiresInSeconds As Integer

    ''' <summary>
    ''' Filled from should_refresh; stays false when the key is absent.
    ''' </summary>
    <JsonPropertyAttribute(PropertyName:="should_refresh")>
    Public Property ShouldRefres As Boolean

    <JsonPropertyAttribute(PropertyName:="refresh_recommended_at")>
    Public Property RefreshRecommendedAt As String

End Class
