' Hosts a master grid of tUtzZariadenieDopravne records, edited through EditDopravneUTZ, plus tab
' pages that get their child panels when the tab control raises PageInit for them. The constructor
' and Load both branch on the global SposobEvidencie setting (1 or 3) to pick a panel name and a
' DC_Postfix. Any other value leaves the designer defaults. Load builds the unit of work and
' server collection that the master panel and the notes tab share. Option Compare Text makes
' string comparisons case-insensitive, including the Select Case on page names.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Public Class GridDopravneUTZ
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Created in Load, and the notes tab binds to it directly, so it must exist before that page
    ''' is initialised.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' The panel is renamed per evidence mode; for example, 1 gives the "_PodlaPrevadzky"
        ' variant. Any other value keeps the designer name.
        If CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_Zakladne"
        End If
    End Sub


    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        ' Chains to the first constructor so the components exist before the grid parameters and
        ' form mode are applied.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridSkupinaVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uow = New UnitOfWorkSelneRix(AplikaciaData)

        ' The postfix follows the same SposobEvidencie choice as the panel name set in the
        ' constructor, so the two stay matched.
        If CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieUTZ.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieUTZ.DC_Postfix = "Zakladne"
        End If

        ' One unit of work backs the collection, and InitAsParent binds the master panel to it
        ' with EditDopravneUTZ as the edit form and both flags off.
        MainCollection = New XPServerCollectionSourceSun(uow, GetType(tUtzZariadenieDopravne))
        UPanelGridZariadenieUTZ.InitAsParent(MainCollection, GetType(EditDopravneUTZ), AplikaciaWin, False, False)
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both pages take their visibility from the same application-data key.
        Me.BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        Me.BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Each case creates a panel and adds it to the page, then binds it to the master panel
        ' through the member name given as a string.
        Select Case page.Name
            Case Me.BXtraTabPagePrehliadky.Name
                Dim subPanel = New uPanelGridPrehliadkyUTZ
                page.AddPanel(subPanel, LayNew)
                subPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prehliadky", Nothing, AplikaciaWin, False, False)

            Case Me.BXtraTabPagePoruchy.Name
                Dim subPanel = New ObneDor.SelneRix.Win.uPanelGridPoruchyUTZ
                page.AddPanel(subPanel, LayNew)
                subPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "Poruchy", Nothing, AplikaciaWin, False, False)


            Case Me.BXtraTabPagePrilohy.Name
                Dim subPanel = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix
                page.AddPanel(subPanel, LayNew)
                subPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prilohy", Nothing, AplikaciaWin, False, False)

            Case Me.BXtraTabPagePoznamky.Name
                ' Notes use a rich-text control instead of a grid, bound to the Poznamka field of
                ' MainCollection.
                Dim ctlRTFpanel = New RTFpanel
                page.AddUserControl(ctlRTFpanel, Nothing)
                ctlRTFpanel.InitAsGridChild(UPanelGridZariadenieUTZ, MainCollection, "Poznamka", AplikaciaWin)

            Case Me.BXtraTabPageHarmonogram.Name
                Dim subPanel = New uPanelGridHarmonogramPrehliadokUTZ
                page.AddPanel(subPanel, LayNew)
                subPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)

            Case Me.BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim subPanel = New ObneDor.Fw.Win.uPanelGrid
                page.AddPanel(subPanel, LayNew)
                subPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)

            Case Me.BXtraTabPageObsluha.Name
                Dim subPanel = New ObneDor.SelneRix.Win.uPanelGridObsluhaUTZ
                page.AddPanel(subPanel, LayNew)
                subPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

        End Select

    End Sub

End Class
End Namespace
