''' <summary>
''' Holds a category's display name and description for one language.
''' </summary>
Public NotInheritable Class CategoryTranslation
    Public Property Language As String
    Public Property DisplayName As String
    Public Property Description As String
End Class
