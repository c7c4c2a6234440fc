Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadenieHydrant
    Inherits uPanelGridZariadenieVTZ

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The koho argument is ignored; this panel always uses its own visibility key.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulyNastenneHydranty")
    End Sub

End Class
End Namespace
