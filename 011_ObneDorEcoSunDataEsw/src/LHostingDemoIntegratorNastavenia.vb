' Holds one LHosting demo integrator's settings and checks them in Over, which throws
' InvalidOperationException on the first failed rule. Nacitaj fills a fixed set of values and runs
' Over before returning them. LHostingDemoUlozisko runs Over again on whatever instance it is
' given, so a bad config fails before any storage work. WebhookUrl puts the escaped IntegratorId
' into a per-integrator path.
Imports System.IO

Public Class LHostingDemoIntegratorNastavenia
    Public Const ProviderBaseUrl As String = "https://test-sapisk.datahosting.sk"

    Public Property DataEnvironmentId As String
    Public Property IntegratorId As String
    Public Property XIntegratorToken As String
    Public Property WebhookSecret As String
    Public Property OverTokenProfilAdresar As String
    Public Property KontaktEmail As String
    Public Property KontaktTelefon As String

    Public Shared Function Nacitaj() As LHostingDemoIntegratorNastavenia
        Dim nastavenia As New LHostingDemoIntegratorNastavenia With {
            .DataEnvironmentId = "DATA_ENVIRONMENT_ID",
            .IntegratorId = "INTEGRATOR_ID",
            .XIntegratorToken = "X_INTEGRATOR_TOKEN",
            .WebhookSecret = "WEBHOOK_SECRET",
            .OverTokenProfilAdresar = "C:\ProgramData\ObneDor\EcoSun\eFaktura\OverTokenProfil",
            .KontaktEmail = "registracia@vendor.example",
            .KontaktTelefon = "+421000000000"
        }
        nastavenia.Over()
        Return nastavenia
    End Function

    Public Sub Over()
        ' DataEnvironmentId may not contain any character that is invalid in a file name, so a
        ' value such as "a/b" is rejected.
        If String.IsNullOrWhiteSpace(Me.DataEnvironmentId) OrElse Me.DataEnvironmentId.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            Throw New InvalidOperationException("Chýba platné dátové prostredie demo registrácie.")
        End If

        If String.IsNullOrWhiteSpace(Me.IntegratorId) OrElse String.IsNullOrWhiteSpace(Me.XIntegratorToken) OrElse String.IsNullOrWhiteSpace(Me.WebhookSecret) Then
            Throw New InvalidOperationException("Chýbajú poverenia schváleného testovacieho integrátora LHosting.")
        End If

        ' IntegratorId goes into a URL path in WebhookUrl and into the hash input of IdPreDic.
        ' Rejecting whitespace, control characters, '/', '\', '%', '?', '#', "." and ".." keeps it
        ' one plain path segment. The token only has to be free of control characters.
        If Me.IntegratorId.Any(Function(c) Char.IsControl(c) OrElse Char.IsWhiteSpace(c)) OrElse Me.IntegratorId.IndexOfAny({"/"c, "\"c, "%"c, "?"c, "#"c}) >= 0 OrElse Me.IntegratorId = "." OrElse Me.IntegratorId = ".." OrElse Me.XIntegratorToken.Any(Function(c) Char.IsControl(c)) Then
            Throw New InvalidOperationException("Neplatný identifikátor alebo token integrátora.")
        End If

        ' IsPathRooted accepts "C:\x" but rejects a relative "profil\x".
        If String.IsNullOrWhiteSpace(Me.OverTokenProfilAdresar) OrElse Not Path.IsPathRooted(Me.OverTokenProfilAdresar) Then
            Throw New InvalidOperationException("Edge profil vyžaduje absolútnu serverovú cestu.")
        End If

        If String.IsNullOrWhiteSpace(Me.KontaktTelefon) OrElse Me.KontaktTelefon.Length > 30 OrElse Me.KontaktTelefon.Any(Function(c) Char.IsControl(c)) Then
            Throw New InvalidOperationException("Chýba platný kontaktný telefón integrátora.")
        End If

        If String.IsNullOrWhiteSpace(Me.KontaktEmail) OrElse Me.KontaktEmail.Length > 100 OrElse Me.KontaktEmail.Any(Function(c) Char.IsControl(c)) Then
            Throw New InvalidOperationException("Chýba kontaktný mail integrátora.")
        End If

        Try
            Dim address As New Net.Mail.MailAddress(Me.KontaktEmail)
            If address.Address <> Me.KontaktEmail Then Throw New FormatException()
        Catch e As FormatException
            Throw New InvalidOperationException("Neplatný kontaktný mail integrátora.")
        End Try
    End Sub

    Public ReadOnly Property WebhookUrl As String
        Get
            ' EscapeDataString percent-encodes reserved characters, so an IntegratorId of "a+b"
            ' becomes "a%2Bb" in the path.
            Return $"https://test-sapisk.datahosting.sk/v1/integrators/{Uri.EscapeDataString(Me.IntegratorId)}/pds/subjects"
        End Get
    End Property
End Class
