' Plain data holders for a product category, with an optional parent identifier, code, name,
' description and attached images, and for a category's display name and description in one
' language.
Imports System
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Sys

Public NotInheritable Class Category
    Public Property CategoryId As Guid
    Public Property ParentId As Guid?
    Public Property CategoryCode As String
    Public Property CategoryName As String
    Public Property CategoryDescription As String
    Public Property Images As New List(Of ProductImage)
End Class

Public NotInheritable Class CategoryTranslation
    Public Property Language As String
    Public Property DisplayName As String
    Public Property Description As String
End Class
