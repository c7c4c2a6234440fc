''' <summary>
''' Attribute for properties and fields carrying one DisplayFormat string; the parameterless form
''' leaves it empty rather than Nothing.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class DisplayFormatAttribute
    Inherits Attribute

    Public DisplayFormat As String

    Sub New()
        DisplayFormat = String.Empty
    End Sub

    Sub New(lDisplayFormat As String)
        DisplayFormat = lDisplayFormat
    End Sub
End Class
