Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esc
Public Class GridCenaPhl
    Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Volanie z používateľského GUI
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Volanie zo základného gridu - renderovanie do Listy FormPc
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="lGridFormParametre"></param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chaining runs InitializeComponent before the grid parameters are stored.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' Read after GridFormParam is set; a Nothing parameter object throws here.
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridCenaPHL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tu kod pre nastavenie editacneformu a EditGrid.InitAsParent
        Dim uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim XPparentGrid As XPServerCollectionSourceSun
        ' Each Load creates its own unit of work for the tCenaPaliva source.
        XPparentGrid = New XPServerCollectionSourceSun(uow, GetType(tCenaPaliva))
        ' definuj co zobrazuje v replikatore
        XPparentGrid.DisplayablePropertiesSun = "PalivoDruh;PalivoCenaPlatiOd;PalivoCenaVyska"
        ' The designer leaves the panel unbound; it gets its data source only here.
        uPanelGridCenaPhl1.InitAsParent(XPparentGrid, GetType(EditCenaPhl), Me.AplikaciaWin, False, False)

    End Sub
End Class
End Namespace
