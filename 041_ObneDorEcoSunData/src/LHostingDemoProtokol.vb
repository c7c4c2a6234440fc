' Generates, recognises and checks the keys and request data of a demo registration protocol, and
' provides SHA-256 helpers for fingerprints and secret comparison. NovyRegistracnyKluc emits
' exactly the 64 lowercase hex characters that JeRegistracnyKluc accepts, and KlucZUlozenejHodnoty
' extracts such a key from a stored value that carries PrefixKluca. OverPoziadavku validates an
' LHostingDemoPoziadavka and returns the first Slovak error message, or Nothing when the request
' is valid. A request must carry either a new registration key or an existing client ID and secret
' pair, not both.
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json

Public NotInheritable Class LHostingDemoProtokol
    Public Const Verzia As Integer = 3
    Public Const PrefixKluca As String = "obnedor-demo-registration:v2:"
    Public Const TestSapiUrl As String = "https://test-sapisk.datahosting.sk/sapi/"

    ''' <summary>
    ''' Each of the 32 cryptographically random bytes becomes two hex digits with the dashes
    ''' removed, giving a 64-character lowercase string.
    ''' </summary>
    Public Shared Function NovyRegistracnyKluc() As String
        Dim lData(31) As Byte
        Using lRng = RandomNumberGenerator.Create()
            lRng.GetBytes(lData)
        End Using
        Return BitConverter.ToString(lData).Replace("-", String.Empty).ToLowerInvariant()
    End Function

    Public Shared Function JeRegistracnyKluc(value As String) As Boolean
        ' The \A and \z anchors cover the whole string, so a trailing newline fails; uppercase hex
        ' also fails, and null is tested as empty and fails.
        Return Regex.IsMatch(If(value, String.Empty), "\A[0-9a-f]{64}\z")
    End Function

    ''' <summary>
    ''' The prefix match is ordinal and case-sensitive. For example, PrefixKluca followed by 64
    ''' lowercase hex characters returns those 64 characters, while a missing prefix or an invalid
    ''' remainder returns Nothing.
    ''' </summary>
    Public Shared Function KlucZUlozenejHodnoty(value As String) As String
        If value Is Nothing OrElse Not value.StartsWith(PrefixKluca, StringComparison.Ordinal) Then
            Return Nothing
        End If
        Dim key = value.Substring(PrefixKluca.Length)
        Return If(JeRegistracnyKluc(key), key, Nothing)
    End Function

    Public Shared Function Odtlacok(value As String) As String
        Using sha As SHA256 = SHA256.Create()
            ' Null is hashed as an empty string, so null and "" give the same fingerprint.
            Return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(If(value, String.Empty)))).Replace("-", String.Empty).ToLowerInvariant()
        End Using
    End Function

    ''' <summary>
    ''' Both inputs are hashed to 32-byte arrays so the loop always has equal lengths, and the XOR
    ''' differences are ORed over every byte with no early exit; null or empty input returns False,
    ''' even when both sides are empty.
    ''' </summary>
    Public Shared Function RovnakyTajnyUdaj(a As String, b As String) As Boolean
        If String.IsNullOrEmpty(a) OrElse String.IsNullOrEmpty(b) Then Return False
        Using sha As SHA256 = SHA256.Create()
            Dim ha = sha.ComputeHash(Encoding.UTF8.GetBytes(a))
            Dim hb = sha.ComputeHash(Encoding.UTF8.GetBytes(b))
            Dim diff As Integer = 0
            For index = 0 To ha.Length - 1
                diff = diff Or (ha(index) Xor hb(index))
            Next
            Return diff = 0
        End Using
    End Function

    ''' <summary>
    ''' The checks run in a fixed order and the first one that fails decides the message.
    ''' </summary>
    Public Shared Function OverPoziadavku(req As LHostingDemoPoziadavka) As String
        If req Is Nothing Then Return "Chýba registračná požiadavka."
        ' Only an exact match to Verzia passes, so newer versions are rejected too.
        If req.ProtocolVersion <> Verzia Then Return "Registrácia vyžaduje aktualizovanú verziu EcoSunu."
        If Not Regex.IsMatch(If(req.ZakaznikDIC, String.Empty), "\A[0-9]{10}\z") Then Return "DIČ musí obsahovať desať číslic."
        If String.IsNullOrWhiteSpace(req.ZakaznikNazov) OrElse req.ZakaznikNazov.Length > 100 OrElse req.ZakaznikNazov.Any(Function(c) Char.IsControl(c)) Then Return "Vyplňte názov firmy do 100 znakov."
        If String.IsNullOrWhiteSpace(req.ZakaznikFeedbackMail) OrElse req.ZakaznikFeedbackMail.Length > 100 OrElse req.ZakaznikFeedbackMail.Any(Function(c) Char.IsControl(c)) Then Return "Vyplňte platnú kontaktnú e-mailovú adresu do 100 znakov."
        Try
            Dim address = New MailAddress(req.ZakaznikFeedbackMail)
            If Not String.Equals(address.Address, req.ZakaznikFeedbackMail, StringComparison.Ordinal) Then Return "Zadajte jednu e-mailovú adresu bez mena."
        Catch ex As FormatException
            Return "Vyplňte platnú kontaktnú e-mailovú adresu."
        End Try
        ' When a key is present, ID and secret must be empty; otherwise both must be non-blank and
        ' at most 100 characters.
        If Not String.IsNullOrEmpty(req.RegistrationKey) Then
            If Not JeRegistracnyKluc(req.RegistrationKey) OrElse Not String.IsNullOrEmpty(req.ExistingClientID) OrElse Not String.IsNullOrEmpty(req.ExistingClientSecret) Then Return "Neplatný registračný kľúč."
        ElseIf String.IsNullOrWhiteSpace(req.ExistingClientID) OrElse String.IsNullOrWhiteSpace(req.ExistingClientSecret) OrElse req.ExistingClientID.Length > 100 OrElse req.ExistingClientSecret.Length > 100 Then
            Return "Chýba dôkaz pre prevzatie zákazníckeho prístupu."
        End If
        Return Nothing
    End Function
End Class

Public Class LHostingDemoPoziadavka
    ''' <summary>
    ''' Ignore omits the property from JSON when it is False, whereas IbaOdosielanie is always
    ''' serialized.
    ''' </summary>
    <JsonProperty(DefaultValueHandling:=DefaultValueHandling.Ignore)>
    Public Property IbaNacitat As Boolean
    Public Property IbaOdosielanie As Boolean
    <JsonProperty(DefaultValueHandling:=DefaultValueHandling.Ignore)>
    Public Property ZEcoSunOnline As Boolean

    Public Property ProtocolVersion As Integer
    Public Property ZakaznikNazov As String
    Public Property ZakaznikDIC As String
    Public Property ZakaznikFeedbackMail As String
    Public Property RegistrationKey As String
    Public Property ExistingClientID As String
    Public Property ExistingClientSecret As String
End Class

Public Class LHostingDemoOdpoved
    Public Property IbaOdosielanie As Boolean
    Public Property Ok As Boolean
    Public Property Message As String
    Public Property DemoRequestAccepted As Boolean
    Public Property RequiresNewRegistration As Boolean
    Public Property Phase As String

    Public Property ClientID As String
    Public Property ClientSecret As String
End Class
