''' <summary>
''' Empty class with only a parameterless constructor that does nothing.
''' </summary>
Public Class tDokument

    Public Sub New()

    End Sub
End Class
