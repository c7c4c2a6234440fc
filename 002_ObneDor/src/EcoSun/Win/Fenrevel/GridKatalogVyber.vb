' Shows tKatalog records in a grid: on load it opens a new UnitOfWorkEcoSun, wraps it in an
' XPServerCollectionSourceSun for that type and hands the source to the grid panel, with
' EditKatalogKarta as the detail form.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Fenrevel
Public Class GridKatalogVyber
    Inherits bXtraFormEcoSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Variant that passes grid settings to the base form before the designer builds the controls.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Private Sub GridKatalog_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUOW As New UnitOfWorkEcoSun(AplikaciaData)
        Dim locXPServerCollectionSourceSun As New XPServerCollectionSourceSun(lUOW, GetType(tKatalog))

        UPanelGridKatalog.InitAsParent(locXPServerCollectionSourceSun, GetType(EditKatalogKarta), AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
