Imports ObneDor.Fw.Win
''' <summary>
''' Print panel for EcoSun reports that use their own settings rather than a grid's: the EcoSun
''' constructor selects Vlastne parameters, and the overrides mostly defer to TlacakBase.
''' </summary>
Public Class TlacakEcoSun
    Inherits TlacakBase
#Region "Vlastný kontrolér a layoutControl"
    Private exporterFDF As ExportToFDF
#End Region

#Region "Controls components"

#End Region

#Region "Konstruktory"
    Public Sub New()

        MyBase.New()
        InitializeComponent()

    End Sub

    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        ' Vlastne marks the settings as the report's own, unlike the grid-based panel, which
        ' selects PodlaGridu.
        TypParametrov = eGroupNastavenieTlace.Vlastne

    End Sub
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
    End Sub

#End Region


    Public Overrides Sub ZmenTlacitka()
        MyBase.ZmenTlacitka()
        ' Passes False, where the grid-based panel passes True.
        SchovajTlacitko(False)
    End Sub
    Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
    ''' <summary>
    ''' Nastavenie univerzálneho interného exportu do PDF FDF
    ''' </summary>
    Public Overrides Sub ExportPDF()
        MyBase.ExportPDF()
    End Sub
End Class
