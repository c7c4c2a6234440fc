''' <summary>
''' Written from its callers: DisplayNameDocked(GetType(tDokladVE)) on a member of a base document class
''' names the document class (docked type) whose screens show the member.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class DisplayNameDockedAttribute
    Inherits Attribute

    Public Typ As Type

    Public Sub New(lTyp As Type)
        Typ = lTyp
    End Sub
End Class
