''' <summary>
''' Stores name parts and contact strings as public fields rather than properties, unlike the other
''' records here; it is sealed and has no logic.
''' </summary>
Public NotInheritable Class CustomerLogin
    Public TitlePrefix As String
    Public FirstName As String
    Public LastName As String
    Public TitleSuffix As String
    Public EmailAddress As String 'noteID 0287 
    Public PhoneNumber As String 'noteID 0287 
    Public MobileNumber As String 'noteID 0287 

End Class
