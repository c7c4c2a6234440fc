Partial Public Class AplikaciaBase
    ''' <summary>
    ''' The folder outside the data environment that the last external export (e.g. a PDF generated
    ''' for another program) was written to; empty until one is set. Shared by the whole application.
    ''' </summary>
    Public Shared Property DefaultDirExternal As String = ""
End Class
