' Shows tUloha records in a grid, with EditPoziadavka passed as the edit form type, plus tab pages
' holding child grids. Load builds the server collection and binds it to the main panel. Shown
' then hides tabs according to visibility settings. Each tab's panel is built in PageInit and
' linked to the main panel. Option Compare Text makes the page-name matching below
' case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Public Class GridPoruchy
    Inherits bXtraForm
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)


        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Takes the form mode from the parameters after the chained constructor has run
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = CType(lGridFormParametre, GridFormParametre)
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        ' While RefreshPoActivate is False, the refresh is skipped once and the flag is set, so
        ' only later activations reload the grid.
        If RefreshPoActivate Then
            Me.uPanelGridPoruchy.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub

    Dim MainCollection As XPServerCollectionSourceSun

    Private Sub GridZariadenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uoXPP = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Server-mode source over tUloha, built on a unit of work created from this form's
        ' application data.
        MainCollection = New XPServerCollectionSourceSun(uoXPP, GetType(tUloha))

        uPanelGridPoruchy.InitAsParent(MainCollection, GetType(EditPoziadavka), Me.AplikaciaWin, False, False)
    End Sub
    Private Sub GridZariadenie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Each tab page is visible only when its visibility key is enabled.
        BXtraTabPageVykaz.PageVisible = Me.AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        BXtraTabPagePrilohy.PageVisible = Me.AplikaciaData.DajViditelnost("CrmModulyDokumenty")
    End Sub
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Each child panel is added to its page first, then bound to uPanelGridPoruchy under the
        ' given name.
        Select Case page.Name
            Case BXtraTabPageVykaz.Name
                Dim PanelPraca As New uPanelGridPraca
                page.AddPanel(PanelPraca, LayNew)
                PanelPraca.InitAsChildPanel(uPanelGridPoruchy, "Prace", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePrilohy.Name

                Dim PanelPagePrilohy As New uPanelGridFileEcoSun
                page.AddPanel(PanelPagePrilohy, LayNew)
                PanelPagePrilohy.InitAsChildPanel(uPanelGridPoruchy, "Prilohy", Nothing, AplikaciaWin, False, False)
        End Select
    End Sub
End Class
