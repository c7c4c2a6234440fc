''' <summary>
''' Attribute for properties and fields naming a group through GroupFieldName, given to the
''' constructor.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class GroupFieldAttribute
    Inherits Attribute
    Public GroupFieldName As String

    Sub New(lGroupField As String)
        GroupFieldName = lGroupField
    End Sub

End Class
