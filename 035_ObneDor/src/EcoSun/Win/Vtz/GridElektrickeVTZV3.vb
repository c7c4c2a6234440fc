' Shows a master grid of tVtzZariadenieElektricke records, with tab pages whose detail panels are
' tied to that grid. The global SposobEvidencie setting is read twice. The constructor uses it to
' choose the master panel's Name, and Load uses it to choose the panel's DC_Postfix. Load also
' builds the server collection and initializes the master panel as parent with EditElektrickeVTZV3
' as its editor. Each tab page gets its content in PageInit, where a panel is created, added to
' the page and then bound to UPanelGridZariadenieElektricke.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class GridElektrickeVTZV3 
    Inherits bXtraForm

    ''' <summary>
    ''' Assigned only in Load, so it is Nothing before then; the Poznamky page's RTF panel also
    ''' reads through it.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

#Region "Public procedúry"

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Inicializácia komponentov.
        InitializeComponent()

        ' Any SposobEvidencie value other than PodlaPrevadzky or Zakladne leaves the
        ' designer-assigned Name unchanged.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = bEnums.RozdelenieEvidencieEnum.PodlaPrevadzky Then
            UPanelGridZariadenieElektricke.Name = "UPanelGridZariadenieElektricke_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = bEnums.RozdelenieEvidencieEnum.Zakladne Then
            UPanelGridZariadenieElektricke.Name = "UPanelGridZariadenieElektricke_Zakladne"
        End If
    End Sub

    ''' <summary>
    ''' Chains to the first constructor so InitializeComponent and the renaming run first;
    ''' lGridFormParametre must not be Nothing because its RezimFormu is read at once.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub
   
#End Region

    Private Sub GridSkupinaVTZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each load creates its own unit of work, and the master collection is built on it below.
        Dim xUow As New UnitOfWorkEcoSun(AplikaciaData)

        ' Same branching as the constructor, here on DC_Postfix, which is set before InitAsParent
        ' runs; other modes leave the postfix as designed.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = bEnums.RozdelenieEvidencieEnum.PodlaPrevadzky Then
            UPanelGridZariadenieElektricke.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = bEnums.RozdelenieEvidencieEnum.Zakladne Then
            UPanelGridZariadenieElektricke.DC_Postfix = "Zakladne"
        End If

        Me.MainCollection = New XPServerCollectionSourceSun(xUow, GetType(tVtzZariadenieElektricke))
        ' The master panel must be initialized here because every PageInit case binds its child
        ' panel to it.
        UPanelGridZariadenieElektricke.InitAsParent(Me.MainCollection, GetType(EditElektrickeVTZV3), Me.AplikaciaWin, False, False)

    End Sub

    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both pages use the same key, so the Poruchy tab is shown or hidden together with the
        ' Prehliadky tab.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Matched by page name; a page with no case gets no content. Each case adds the control to
        ' the page before binding it, and most grids bind by a member name such as "Prehliadky".
        Select Case page.Name
            Case BXtraTabPageNedostatky.Name
                Dim xPanelGrid As New uPanelGridZoznamNedostatkovV3
                page.AddPanel(xPanelGrid, LayNew)

                xPanelGrid.InitAsGridChild(Me.UPanelGridZariadenieElektricke, AplikaciaWin)

            Case BXtraTabPageObrazky.Name
                Dim xPanel As New PanelObrazkyDrahaVTZV3

                page.AddUserControl(xPanel, Nothing)
                xPanel.InitAsGridChild(Me.UPanelGridZariadenieElektricke)
            Case BXtraTabPagePrehliadky.Name
                Dim xPanelGrid As New uPanelGridPrehliadkyV3
                ' Name and DC_Postfix are fixed before the grid is added and initialized.
                xPanelGrid.Name = "uPanelGridPrehliadky_PolozkyElektricke"
                xPanelGrid.DC_Postfix = "PolozkyElektricke"
                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "Prehliadky", GetType(EditPrehliadkaVTZV3), AplikaciaWin, False, False)

            Case BXtraTabPagePoruchy.Name
                Dim xPanelGrid As New uPanelGridPorucha
                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "Poruchy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePrilohy.Name
                Dim xPanelGrid As New uPanelGridFileEcoSun
                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "Prilohy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePoznamky.Name
                Dim xRTFPanel As New RTFpanel()
                page.AddUserControl(xRTFPanel, Nothing)
                ' Binds the "Poznamka" member through MainCollection, so this case relies on
                ' PageInit running after Load has assigned it.
                xRTFPanel.InitAsGridChild(Me.UPanelGridZariadenieElektricke, MainCollection, "Poznamka", AplikaciaWin)
            Case BXtraTabPageHarmonogram.Name
                Dim xPanelGrid As New uPanelGridHarmonogramPrehliadok
                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePolozkyZariadenia.Name
                Dim xPanelGrid As New uPanelGridPolozkyZariadenia
                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "PolozkyZariadenia", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePolozkyRozvadzaca.Name
                Dim xPanelGrid As New uPanelGridPolozkyRozvadzaca
                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "PolozkyRozvadzaca", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageTechnickeParametre.Name
                Dim xPanel As New TechParamElektrickeVTZV3()

                ' The technical-parameters panel is set to LenPrezeranie before it is added and
                ' bound.
                xPanel.LenPrezeranie = True
                page.AddUserControl(xPanel, Nothing)
                xPanel.InitAsGridChild(Me.UPanelGridZariadenieElektricke, AplikaciaWin)
            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                ' A plain uPanelGrid, not a specialized subclass, shows the
                ' "BezpecnostnePrislusenstva" member.
                Dim xPanelGrid As New uPanelGrid
                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageDokumentacia.Name
                Dim xPanelGrid As New uPanelGridZoznamDokumentacie
                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "ZoznamDokumentacie", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageObsluha.Name
                Dim xPanelGrid As New uPanelGridObsluhaVTZ
                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageMaterial.Name
                Dim xPanelGrid As New uPanelGridMaterial
                ' DC_Postfix and RokProperty are set before InitAsChildPanel binds the grid to the
                ' "PolFS" member.
                xPanelGrid.DC_Postfix = "material"
                xPanelGrid.RokProperty = "RokPolFS"

                page.AddPanel(xPanelGrid, LayNew)
                xPanelGrid.InitAsChildPanel(Me.UPanelGridZariadenieElektricke, "PolFS", Nothing, AplikaciaWin, False, False)
               
        End Select
    End Sub

End Class
End Namespace
