''' <summary>
''' Sealed contact record tied to a customer Guid, holding name and title parts, job function, three
''' contact strings and a category; CompanyBranch uses it singly and in lists.
''' </summary>
Public NotInheritable Class Person
    Public Property CustomerId As Guid
    Public Property TitlePrefix As String
    Public Property FirstName As String
    Public Property LastName As String
    Public Property TitleSuffix As String
    Public Property JobFunction As String
    Public Property Mobile As String
    Public Property Phone As String
    Public Property Email As String
    Public Property Category As String
End Class
