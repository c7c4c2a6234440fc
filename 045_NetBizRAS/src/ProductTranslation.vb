''' <summary>
''' Holds a product's display name and both descriptions in one language.
''' </summary>
Public NotInheritable Class ProductTranslation
    Public Property Language As String
    Public Property DisplayName As String
    Public Property Description As String
    Public Property DescriptionShort As String
End Class
