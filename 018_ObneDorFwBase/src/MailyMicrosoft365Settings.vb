''' <summary>
''' Prihlásenie aplikácie do Microsoft 365 (Entra ID) na odosielanie mailov cez Graph:
''' nájomník, aplikácia, jej tajný kľúč a schránka odosielateľa.
''' </summary>
Public Class MailyMicrosoft365Settings
    Public Property TenantId As String
    Public Property ClientId As String
    Public Property SecretValue As String
    Public Property SenderEmail As String
End Class
