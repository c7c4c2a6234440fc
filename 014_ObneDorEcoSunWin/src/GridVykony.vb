' Shows CMMS tasks in a parent grid panel, with work records and attachments in child tab pages
' tied to it. On load, a server-side collection of tUloha rows with Cmms = True is built and
' passed to uPanelGridPoruchy, with EditPlanovanieUdrzby as its edit form. Each tab page adds its
' child panel only when the page is initialized. Once RefreshPoActivate is set, each activation
' reloads the grid.
Option Compare Text
Imports DevExpress.Data.Filtering

Public Class GridVykony
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)

        ' Runs after the base constructor and InitializeComponent, which Me.New has already
        ' called.
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' An activation with the flag off only turns it on and skips the reload.
        If RefreshPoActivate Then
            uPanelGridPoruchy.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub

    Private MainCollection As Fw.Data.XPServerCollectionSourceSun
    Private Sub GridZariadenie_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim oUow As New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        MainCollection = New Fw.Data.XPServerCollectionSourceSun(oUow, GetType(EcoSun.Data.tUloha), CriteriaOperator.Parse("Cmms = True"), False)
        Me.uPanelGridPoruchy.InitAsParent(Me.MainCollection, GetType(EditPlanovanieUdrzby), Me.AplikaciaWin, False, False)
    End Sub
    Private Sub BXtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Under Option Compare Text, these page-name matches ignore case.
        Select Case page.Name
            Case BXtraTabPageVykaz.Name
                Dim uPanelGridPraca As New uPanelGridPraca
                page.AddPanel(uPanelGridPraca, Me.LayNew)
                uPanelGridPraca.InitAsChildPanel(Me.uPanelGridPoruchy, "Prace", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPagePrilohy.Name
                Dim uPanelGridFile As New uPanelGridFileEcoSun
                page.AddPanel(uPanelGridFile, Me.LayNew)
                uPanelGridFile.InitAsChildPanel(Me.uPanelGridPoruchy, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
        End Select

    End Sub

    Private Sub GridZariadenie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub
    Private Sub BXtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Each tab's visibility comes from its own module key in the application data.
        Me.BXtraTabPageVykaz.Visibility = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        Me.BXtraTabPagePrilohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyDokumenty")
    End Sub
End Class
