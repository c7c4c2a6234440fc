''' <summary>
''' Attribute for properties and fields holding one FormNazov string, set by its constructor.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class DisplayNameFormAttribute
    Inherits Attribute

    Public FormNazov As String

    Sub New(lFormNazov As String)
        FormNazov = lFormNazov
    End Sub

End Class
