''' <summary>
''' Written from its callers (tPolPDF): describes how a property links the object to another one (a lookup or
''' the owning document); keeps the values the property gives: the display fields, whether the link is a lookup,
''' its order, and whether it is the owner link and is required.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class PrepojenieAttribute
    Inherits Attribute

    Public ReadOnly Polia As String
    Public ReadOnly Lookup As Boolean
    Public ReadOnly Poradie As Integer
    Public ReadOnly Vlastnik As Boolean
    Public ReadOnly Povinne As Boolean

    Public Sub New(pPolia As String, pLookup As Boolean, pPoradie As Integer, pVlastnik As Boolean, pPovinne As Boolean)
        Polia = pPolia
        Lookup = pLookup
        Poradie = pPoradie
        Vlastnik = pVlastnik
        Povinne = pPovinne
    End Sub
End Class
