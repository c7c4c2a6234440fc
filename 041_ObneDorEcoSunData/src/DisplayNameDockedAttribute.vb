''' <summary>
''' Written from its callers (tDoklad): the property's display name is the one the given document class
''' shows for the same property; keeps that class.
''' </summary>
<AttributeUsage(AttributeTargets.Property)>
Public Class DisplayNameDockedAttribute
    Inherits Attribute

    Public ReadOnly Typ As Type

    Public Sub New(pTyp As Type)
        Typ = pTyp
    End Sub
End Class
