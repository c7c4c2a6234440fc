Partial Public Class uPanelGridDokumenty

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Ignores koho and always passes the fixed key CrmModulyDokumenty.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        MyBase.NastavViditelnostZalozky("CrmModulyDokumenty")
    End Sub

End Class
