''' <summary>
''' Class-level attribute storing one Obrazok string, given to its constructor.
''' </summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class ObrazokTabulkyAttribute
    Inherits Attribute

    Public Obrazok As String

    Sub New(lObrazok As String)
        Obrazok = lObrazok
    End Sub
End Class
