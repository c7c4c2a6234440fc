''' <summary>
''' Attribute for properties and fields holding an Integer Edit value, which is -1 when it is built
''' without arguments.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class EditCiselnikAttribute
    Inherits Attribute

    Public Edit As Integer

    Sub New()
        Edit = -1
    End Sub


    Sub New(IsEdit As Object)
        ' The Object argument is converted to Integer on assignment, so True becomes -1, the same
        ' as the parameterless default, and False becomes 0.
        Edit = IsEdit
    End Sub
End Class
