' Shows a master grid of tUmiestnenie records with tabs for equipment categories, each tab holding
' a grid tied to the master panel. Load opens a unit of work and a server-mode collection over
' tUmiestnenie, and sets UPanelGridObjekt up as the parent panel, with EditUmiestnenieVtz as its
' editor. Tab visibility comes from per-module application settings. As each tab page initializes,
' it gets a new uPanelGridZariadenieUTZ child linked to UPanelGridObjekt under a category-specific
' key. Option Compare Text makes this file's string comparisons, including the page-name Select
' Case, case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.ObneDor.SelneRix.Win
Public Class GridObjektyUTZ
    Inherits bXtraForm


    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' Chains to the base constructor first, so the designer controls exist before the parameters
    ''' are applied. The form mode is copied from the parameters, so passing Nothing fails with a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        ' Pridajte všetky inicializácie po volaní InitializeComponent().
        Me.GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' Created in Load and held for the form's lifetime as the data source of the parent grid
    ''' panel.
    ''' </summary>
    Dim MainCollection As XPServerCollectionSourceSun

    Private Sub GridSkupinaVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load of the form gets its own unit of work, which the collection below reads
        ' through.
        Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
        MainCollection = New XPServerCollectionSourceSun(lUow, GetType(tUmiestnenie))

        UPanelGridObjekt.InitAsParent(MainCollection, GetType(EditUmiestnenieVtz), AplikaciaWin, False, False)
    End Sub


    ''' <summary>
    ''' Each equipment-category tab is shown or hidden by its own module setting key, one key per
    ''' page.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPageDopravne.Visibility = AplikaciaData.DajViditelnost("UtzModulyDopravneZariadenia")
        BXtraTabPageElektricke.Visibility = AplikaciaData.DajViditelnost("UtzModulyElektrickeZariadenia")
        BXtraTabPagePlynove.Visibility = AplikaciaData.DajViditelnost("UtzModulyPlynoveZariadenia")
        BXtraTabPageTlakove.Visibility = AplikaciaData.DajViditelnost("UtzModulyTlakoveZariadenia")
        BXtraTabPageZdvihacie.Visibility = AplikaciaData.DajViditelnost("UtzModulyZdvihacieZariadenia")
        BXtraTabPageKontajnery.Visibility = AplikaciaData.DajViditelnost("UtzModulyKontajnery")
    End Sub

    ''' <summary>
    ''' A page whose name matches no case gets no panel. Each matching page creates a fresh child
    ''' panel, adds it to the page, and binds it to the parent panel under that category's key.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPageDopravne.Name
                Dim xPanelGridZariadenieUTZ = New uPanelGridZariadenieUTZ
                page.AddPanel(xPanelGridZariadenieUTZ, LayNew)
                xPanelGridZariadenieUTZ.InitAsChildPanel(UPanelGridObjekt, "UtzZariadeniaDopravne", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageElektricke.Name
                Dim xPanelGridZariadenieUTZ = New uPanelGridZariadenieUTZ
                page.AddPanel(xPanelGridZariadenieUTZ, LayNew)
                xPanelGridZariadenieUTZ.InitAsChildPanel(UPanelGridObjekt, "UtzZariadeniaElektricke", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePlynove.Name
                Dim xPanelGridZariadenieUTZ = New uPanelGridZariadenieUTZ
                page.AddPanel(xPanelGridZariadenieUTZ, LayNew)
                xPanelGridZariadenieUTZ.InitAsChildPanel(UPanelGridObjekt, "UtzZariadeniaPlynove", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageTlakove.Name
                Dim xPanelGridZariadenieUTZ = New uPanelGridZariadenieUTZ
                page.AddPanel(xPanelGridZariadenieUTZ, LayNew)
                xPanelGridZariadenieUTZ.InitAsChildPanel(UPanelGridObjekt, "UtzZariadeniaTlakove", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageZdvihacie.Name
                Dim xPanelGridZariadenieUTZ = New uPanelGridZariadenieUTZ
                page.AddPanel(xPanelGridZariadenieUTZ, LayNew)
                xPanelGridZariadenieUTZ.InitAsChildPanel(UPanelGridObjekt, "UtzZariadeniaZdvihacie", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageKontajnery.Name
                Dim xPanelGridZariadenieUTZ = New uPanelGridZariadenieUTZ
                page.AddPanel(xPanelGridZariadenieUTZ, LayNew)
                xPanelGridZariadenieUTZ.InitAsChildPanel(UPanelGridObjekt, "UtzKontajnery", Nothing, AplikaciaWin, False, False)
        End Select
    End Sub

End Class
End Namespace
