' Contract for supplying documentation text for a reflected member or for a type; each overload
' returns a string.
Imports System.Reflection

Namespace Areas.HelpPage.ModelDescriptions
Public Interface IModelDocumentationProvider
    Function GetDocumentation(member As MemberInfo) As String
    Function GetDocumentation(type As Type) As String
End Interface
End Namespace
