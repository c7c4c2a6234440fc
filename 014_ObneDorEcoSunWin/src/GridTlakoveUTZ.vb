' Shows a grid of tUtzZariadenieTlakove records in a main panel and fills each tab with a detail
' panel tied to that grid. The constructor and the Load handler both check the global
' SposobEvidencie setting, first to set the panel name and then its DC_Postfix. Load builds the
' shared server collection and hands it to the main panel. Each tab's content is created only when
' BXtraTabControl1 raises PageInit for that page.
Option Compare Text

Imports DevExpress.XtraLayout
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils

Public Class GridTlakoveUTZ
    Inherits bXtraForm
    ''' <summary>
    ''' Created in Load and used by both the main panel and the notes editor, so the notes tab
    ''' depends on Load having run first.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        ' This call is required by the designer.
        MyBase.New(lAplikaciaWin)
        Call InitializeComponent()
        ' Only the values 1 and 3 rename the panel; any other value keeps the name given by the
        ' designer.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_Zakladne"
        End If
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chains to the basic constructor so InitializeComponent and the panel renaming run before
        ' the parameters are stored.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridSkupinaVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A new unit of work is created on each load and becomes the data session behind
        ' MainCollection.
        Dim Uow = New UnitOfWorkEcoSun(AplikaciaData)
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            ' Set before InitAsParent below, so the postfix matching the setting is already in
            ' place when the panel initializes.
            UPanelGridZariadenieUTZ.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieUTZ.DC_Postfix = "Zakladne"
        End If
        MainCollection = New XPServerCollectionSourceSun(Uow, GetType(tUtzZariadenieTlakove))
        ' Binds the main panel to the collection and names EditTlakoveUTZ as the form type it is
        ' given.
        UPanelGridZariadenieUTZ.InitAsParent(MainCollection, GetType(EditTlakoveUTZ), AplikaciaWin, False, False)
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both the inspections and the faults page follow the same "UtzModulyPrehliadky"
        ' visibility value.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Pages are matched by name; a page with no matching case gets no content.
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim lUPanelGridPrehliadkyUTZ = New uPanelGridPrehliadkyUTZ
                page.AddPanel(lUPanelGridPrehliadkyUTZ, LayNew)
                ' Links the child grid to the main panel under the name "Prehliadky".
                lUPanelGridPrehliadkyUTZ.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prehliadky", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePoruchy.Name
                Dim lUPanelGridPoruchyUTZ = New uPanelGridPoruchyUTZ
                page.AddPanel(lUPanelGridPoruchyUTZ, LayNew)
                lUPanelGridPoruchyUTZ.InitAsChildPanel(UPanelGridZariadenieUTZ, "Poruchy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePrilohy.Name
                Dim lUPanelGridFileEco As uPanelGridFileEcoSun = New uPanelGridFileEcoSun
                page.AddPanel(lUPanelGridFileEco, LayNew)
                lUPanelGridFileEco.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prilohy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePoznamky.Name
                ' Unlike the other tabs, notes use an RTF editor bound to MainCollection's
                ' "Poznamka" field instead of a child grid.
                Dim lRTFPanel = New RTFpanel
                page.AddUserControl(lRTFPanel, Nothing)
                lRTFPanel.InitAsGridChild(UPanelGridZariadenieUTZ, MainCollection, "Poznamka", AplikaciaWin)
            Case BXtraTabPageHarmonogram.Name
                Dim lUPanelGridHarmonogramPrehliadokUTZ = New uPanelGridHarmonogramPrehliadokUTZ
                page.AddPanel(lUPanelGridHarmonogramPrehliadokUTZ, LayNew)
                lUPanelGridHarmonogramPrehliadokUTZ.InitAsChildPanel(UPanelGridZariadenieUTZ, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                ' A plain uPanelGrid is used here, so this tab relies only on the base grid
                ' behaviour.
                Dim lUPanelGridBezpecnostnePrislusenstva = New uPanelGrid
                page.AddPanel(lUPanelGridBezpecnostnePrislusenstva, LayNew)
                lUPanelGridBezpecnostnePrislusenstva.InitAsChildPanel(UPanelGridZariadenieUTZ, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageObsluha.Name
                Dim lUPanelGridGridObsluha = New uPanelGridObsluhaUTZ
                page.AddPanel(lUPanelGridGridObsluha, LayNew)
                lUPanelGridGridObsluha.InitAsChildPanel(UPanelGridZariadenieUTZ, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)
        End Select

    End Sub

End Class
