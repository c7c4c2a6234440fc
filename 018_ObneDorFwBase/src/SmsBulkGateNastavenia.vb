' Holds the SMS gateway account settings for one data environment as an immutable value. Nacitaj
' builds them from environment variables, Zmen returns a validated copy with edited values, and
' the result can create the sending client or be serialized to JSON. The private constructor
' requires that any account data come with both a positive application ID and a token. Neplatne
' marks configurations that were present but could not be read.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Globalization

Public NotInheritable Class SmsBulkGateNastavenia

  ''' <summary>
  ''' Marks unreadable configuration; it passes the constructor checks because it carries no account
  ''' data, and only Chybne sets it apart from the default.
  ''' </summary>
  Public Shared ReadOnly Neplatne As SmsBulkGateNastavenia = New SmsBulkGateNastavenia(False, 0, Nothing, Nothing, True)

  Private ReadOnly Token As String

  Public ReadOnly Property Povolene As Boolean
  Public ReadOnly Property IdAplikacie As Integer
  Public ReadOnly Property IdProfilu As Integer?
  Public ReadOnly Property Chybne As Boolean
  Public ReadOnly Property MaToken As Boolean
    Get
      Return Not String.IsNullOrWhiteSpace(Me.Token)
    End Get
  End Property

  Public Sub New()
    Me.New(False, 0, Nothing, Nothing)
  End Sub

  Private Sub New(pPovolene As Boolean, pIdAplikacie As Integer, pToken As String, pIdProfilu As Integer?, Optional pChybne As Boolean = False)
    ' Application ID 0 means unset, and a profile ID is either absent or above zero.
    If pIdAplikacie < 0 OrElse (pIdProfilu.HasValue AndAlso pIdProfilu.Value <= 0) Then Throw New ArgumentException("ID aplikácie a profilu musia byť kladné celé čísla.")

    ' Once anything is set (enabled flag, either ID or token), both application ID and token are
    ' required. Enabled with ID 5 and a blank token throws, while all empty and disabled passes.
    If (pPovolene OrElse pIdAplikacie > 0 OrElse pIdProfilu.HasValue OrElse Not String.IsNullOrWhiteSpace(pToken)) AndAlso (pIdAplikacie = 0 OrElse String.IsNullOrWhiteSpace(pToken)) Then
      Throw New ArgumentException("Vyplňte ID aplikácie a token BulkGate alebo vymažte údaje účtu pri vypnutom odosielaní.")
    End If

    Me.Povolene = pPovolene
    Me.IdAplikacie = pIdAplikacie
    Me.Token = pToken
    Me.IdProfilu = pIdProfilu
    Me.Chybne = pChybne
  End Sub

  Public Shared Function Nacitaj(pOidProstredia As System.Guid) As SmsBulkGateNastavenia
    If pOidProstredia = System.Guid.Empty Then Throw New ArgumentException("Nie je vybrané dátové prostredie.", "pOidProstredia")

    ' Variable names embed the GUID as 32 uppercase hex digits without dashes.
    Dim prefix = $"ECOSUN_BULKGATE_{pOidProstredia.ToString("N").ToUpperInvariant}_"
    Dim idAplikacie = System.Environment.GetEnvironmentVariable(prefix & "APPLICATION_ID")
    Dim token = System.Environment.GetEnvironmentVariable(prefix & "APPLICATION_TOKEN")
    Dim idProfilu = System.Environment.GetEnvironmentVariable(prefix & "SENDER_PROFILE_ID")

    ' When no variable is set at all, the result is the disabled default rather than an error.
    If String.IsNullOrWhiteSpace(idAplikacie) AndAlso String.IsNullOrWhiteSpace(token) AndAlso String.IsNullOrWhiteSpace(idProfilu) Then
      Return New SmsBulkGateNastavenia
    End If

    Dim appId As Integer
    ' NumberStyles.None accepts digits only, so "+5", " 5" or "5.0" fail. A bad ID or a missing
    ' token returns Neplatne instead of throwing.
    If Not (Integer.TryParse(idAplikacie, NumberStyles.None, CultureInfo.InvariantCulture, appId) AndAlso (appId > 0)) OrElse String.IsNullOrWhiteSpace(token) Then
      Return SmsBulkGateNastavenia.Neplatne
    End If

    Dim profileId As Integer? = Nothing
    If Not String.IsNullOrWhiteSpace(idProfilu) Then
      Dim value As Integer
      If Not (Integer.TryParse(idProfilu, NumberStyles.None, CultureInfo.InvariantCulture, value) AndAlso (value > 0)) Then
        Return SmsBulkGateNastavenia.Neplatne
      End If
      profileId = value
    End If

    ' Settings read from the environment are always enabled.
    Return New SmsBulkGateNastavenia(True, appId, token, profileId)
  End Function

  Public Function Zmen(pPovolene As Boolean, pIdAplikacie As Integer, pNovyToken As String, pIdProfilu As Integer?) As SmsBulkGateNastavenia
    ' A blank new token keeps the stored one only while the application ID is unchanged. Changing
    ' the ID without a token drops the old one, so the constructor rejects the result unless all
    ' account data is cleared.
    Dim token = If(Not String.IsNullOrWhiteSpace(pNovyToken) OrElse pIdAplikacie <> Me.IdAplikacie, pNovyToken?.Trim, Me.Token)
    Return New SmsBulkGateNastavenia(pPovolene, pIdAplikacie, token, pIdProfilu)
  End Function

  Public Function VytvorKlienta(pAdresarLogu As String) As SmsBulkGate
    Return New SmsBulkGate(Me.IdAplikacie, Me.Token, pAdresarLogu, Me.IdProfilu)
  End Function

  Public Function Serializuj() As String
    Dim json = New JObject
    json.Add("povolene", Me.Povolene)
    json.Add("application_id", Me.IdAplikacie)
    json.Add("application_token", If(Me.Token, String.Empty))
    ' A missing profile is written as JSON null and a missing token as an empty string.
    json.Add("sender_profile_id", If(Me.IdProfilu.HasValue, New JValue(CLng(Me.IdProfilu.Value)), JValue.CreateNull))
    Return json.ToString(Formatting.None)
  End Function

End Class
