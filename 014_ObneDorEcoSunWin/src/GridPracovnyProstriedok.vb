' Loads a grid of tOoppPracovnyProstriedok records through a new unit of work and a server-side
' collection source, then adjusts that grid panel's display. Tab pages receive their child grids
' only when a page initializes, and each child is attached to the main grid panel as its parent.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class GridPracovnyProstriedok
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chaining to the first constructor runs InitializeComponent before the parameters are
        ' stored.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The form mode comes from the parameters, so a Nothing parameter object fails here.
        RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridZasah_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lDataSource = New XPServerCollectionSourceSun(lUow, GetType(tOoppPracovnyProstriedok))
        ' The new unit of work is owned by this data source and is not kept in a field.
        UPanelGridPracovnyProstriedok1.InitAsParent(lDataSource, Nothing, AplikaciaWin, False, False)
        UPanelGridPracovnyProstriedok1.ZvyraznitStavPoNaroku()
        UPanelGridPracovnyProstriedok1.BarButtonNahratKartyOopp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        ' Reference comparison identifies which designer tab page is initializing; any other page
        ' gets no panel.
        If CObj(page) Is CObj(tabPrilohy) Then
            Dim panel As New uPanelGridFileEcoSun

            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(UPanelGridPracovnyProstriedok1, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf CObj(page) Is CObj(tabVydaje) Then
            Dim panel As New uPanelGridRokPol
            panel.RokProperty = "RokVI"
            panel.Name = "UPanelGridRokOoppPol"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(UPanelGridPracovnyProstriedok1, "VydajeZoSkladu", Nothing, AplikaciaWin, False, False)
            panel.DC_Postfix = "OOPPVI"
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handled by the shared reset helper.
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
