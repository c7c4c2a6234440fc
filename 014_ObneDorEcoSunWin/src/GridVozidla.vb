' Form that lists motor vehicles in a grid and shows per-vehicle detail grids on tab pages. The
' Load handler binds the main panel to a server-side collection of tMotoroveVozidlo and sets
' EditVozidlo as its edit form. When a tab page raises PageInit, a new grid panel is added to that
' page and initialised as a child of the vehicle panel. Each child panel gets its own string key
' and edit form type. The second constructor also takes the form mode from the passed grid
' parameters.
Imports DevExpress.Data
Imports DevExpress.Spreadsheet
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data

Public Class GridVozidla
    Inherits bXtraFormEcoSun
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        ' This call is required by the Windows Form Designer.
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chains to the first constructor so InitializeComponent has run before GridFormParam is
        ' assigned and RezimFormu is read from it.
        Me.New(lAplikaciaWin)
        ' Add any initialization after the InitializeComponent() call.
        GridFormParam = lGridFormParametre

        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridKmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim xUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lxpcs As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(xUow, GetType(ObneDor.EcoSun.Data.tMotoroveVozidlo))
        ' The semicolon-separated list limits the grid to these four vehicle properties.
        lxpcs.DisplayablePropertiesSun = "VozidloSpz;VozidloNazov;VozidloTyp;VozidloVIN"

        ' UPanelGridVozidla is the parent that every tab-page panel below passes to
        ' InitAsChildPanel.
        UPanelGridVozidla.InitAsParent(lxpcs, GetType(ObneDor.EcoSun.Win.EditVozidlo), AplikaciaWin, False, False)


    End Sub

    Private Sub BXtraTabControlZalozky_PageInit(page As bXtraTabPage) Handles BXtraTabControlZalozky.PageInit

        ' Only these three pages get a panel; any other page is left unchanged by this handler.
        If page Is tpNakupPhl Then
            Dim lUPanelGridTankovanie As New uPanelGrid
            page.AddPanel(lUPanelGridTankovanie, LayNew)

            lUPanelGridTankovanie.InitAsChildPanel(UPanelGridVozidla, "CerpaniePHL", GetType(EditTankovanie), Me.AplikaciaWin, False, False)
        ElseIf page Is tpOstatneNaklady Then
            Dim lUPanelOstatneNaklady As New uPanelGrid
            page.AddPanel(lUPanelOstatneNaklady, LayNew)

            lUPanelOstatneNaklady.InitAsChildPanel(UPanelGridVozidla, "OstatNakladVozidla", GetType(EditOstatneNaklady), Me.AplikaciaWin, False, False)
        ElseIf page Is tpUdrzba Then
            ' The maintenance tab uses a dedicated panel subclass rather than the plain uPanelGrid
            ' used by the other two tabs.
            Dim lUPanelGridUdrzbaVozidla As New uPanelGridUdrzbaVozidla
            page.AddPanel(lUPanelGridUdrzbaVozidla, LayNew)

            lUPanelGridUdrzbaVozidla.InitAsChildPanel(UPanelGridVozidla, "Udrzba", GetType(EditUlohaN), Me.AplikaciaWin, False, False)
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Hands layout upgrades to the shared LayoutUpgradeReset handler.
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
