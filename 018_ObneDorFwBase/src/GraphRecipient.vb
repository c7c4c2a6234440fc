Imports Newtonsoft.Json

''' <summary>
''' Objekt pre reprezentáciu príjemcu e-mailu cez MS Graph API
''' </summary>
Public Class GraphRecipient
    ''' <summary>
    ''' Initialised so callers can fill in the address fields without creating the object first.
    ''' </summary>
    <JsonProperty("emailAddress")>
    Public Property EmailAddress As New GraphEmailAddress()
End Class
