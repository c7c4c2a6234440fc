' Shows a master grid of tVtzZariadenieZdvihacie records in UPanelGridZariadenieZdvihacie, with a
' tab control whose pages hold panels that follow the selected master row. The constructor renames
' the master panel from the global SposobEvidencie setting. Load then sets the matching
' DC_Postfix, builds MainCollection over a new unit of work and binds the master panel to it, with
' EditZdvihacieVTZV3 as its edit form. When a tab page raises PageInit, its panel is created,
' added to the page and attached to the master panel. MainCollection is shared between Load and
' the Poznamky page, so Load must run before that page initializes.
Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Win.MimoriadneUdalosti
Imports ObneDor.SelneRix.Win.Ostatne
Imports ObneDor.SelneRix.Win.Priloha
Imports ObneDor.Fw.Base.Util
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Properties
Imports DevExpress.XtraTab
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Vtz
Public Class GridZdvihacieVTZV3
    Inherits bXtraForm

    ''' <summary>
    ''' Stays Nothing until the Load handler assigns it; the Poznamky tab page reads it afterwards.
    ''' </summary>
    Dim MainCollection As XPServerCollectionSourceSun

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' The name is set straight after InitializeComponent. Only values 1 and 3 rename the
        ' panel; any other value keeps the designer name.
        If DirectCast(AplikaciaData, AplikaciaDataSelneRix).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieZdvihacie.Name = "UPanelGridZariadenieZdvihacie_PodlaPrevadzky"
        ElseIf DirectCast(AplikaciaData, AplikaciaDataSelneRix).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieZdvihacie.Name = "UPanelGridZariadenieZdvihacie_Zakladne"
        End If
    End Sub

    ''' <summary>
    ''' Runs the base constructor first, so the panel name is already chosen before the parameters
    ''' and RezimFormu are stored.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridZdvihacieVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUnitOfWork As New UnitOfWorkSelneRix(AplikaciaData)
        ' The postfix is set before InitAsParent below, so the panel already carries it when it is
        ' bound. As in the constructor, values other than 1 and 3 leave it unchanged.
        If DirectCast(AplikaciaData, AplikaciaDataSelneRix).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieZdvihacie.DC_Postfix = "PodlaPrevadzky"
        ElseIf DirectCast(AplikaciaData, AplikaciaDataSelneRix).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieZdvihacie.DC_Postfix = "Zakladne"
        End If
        ' The collection is built on the unit of work created at the start of this handler.
        MainCollection = New XPServerCollectionSourceSun(lUnitOfWork, GetType(tVtzZariadenieZdvihacie))
        UPanelGridZariadenieZdvihacie.InitAsParent(MainCollection, GetType(EditZdvihacieVTZV3), AplikaciaWin, False, False)
    End Sub
#Region "Skrivanie - oratie zalozka"
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both pages read the same key, "VtzModulyPrehliadky", so they are always shown or hidden
        ' together.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Pages are matched by Name. A page with no matching case gets no panel.
        Select Case page.Name
            Case BXtraTabPageNedostatky.Name
                Dim lUPanel = New uPanelGridZoznamNedostatkovV3
                ' In every case the panel is added to its page before its InitAs... call binds it
                ' to the master panel.
                page.AddPanel(lUPanel, LayNew)
                lUPanel.InitAsGridChild(UPanelGridZariadenieZdvihacie, AplikaciaWin)
            Case BXtraTabPageObrazky.Name
                Dim lUPanel = New PanelObrazkyDrahaVTZV3
                page.AddUserControl(lUPanel, Nothing)
                ' Unlike the grid panels, this control is added with AddUserControl and is bound
                ' only to the master panel, without AplikaciaWin.
                lUPanel.InitAsGridChild(UPanelGridZariadenieZdvihacie)

            Case BXtraTabPagePrehliadky.Name
                Dim lUPanel = New uPanelGridPrehliadkyV3
                ' Name and DC_Postfix are set before the panel is added and initialized.
                lUPanel.Name = "uPanelGridPrehliadky_Polozky"
                lUPanel.DC_Postfix = "Polozky"
                page.AddPanel(lUPanel, LayNew)
                lUPanel.InitAsChildPanel(UPanelGridZariadenieZdvihacie, "Prehliadky", GetType(EditPrehliadkaVTZV3), AplikaciaWin, False, False)

            Case BXtraTabPagePoruchy.Name
                Dim lUPanel = New uPanelGridPorucha
                page.AddPanel(lUPanel, LayNew)
                lUPanel.InitAsChildPanel(UPanelGridZariadenieZdvihacie, "Poruchy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePrilohy.Name
                Dim lUPanel = New uPanelGridFileSelneRix()
                page.AddPanel(lUPanel, LayNew)
                lUPanel.InitAsChildPanel(UPanelGridZariadenieZdvihacie, "Prilohy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePoznamky.Name
                Dim lUPanel = New RTFpanel
                page.AddUserControl(lUPanel, Nothing)
                ' Binds to the "Poznamka" property through MainCollection, which is only set once
                ' the Load handler has run.
                lUPanel.InitAsGridChild(UPanelGridZariadenieZdvihacie, MainCollection, "Poznamka", AplikaciaWin)
            Case BXtraTabPageHarmonogram.Name
                Dim lUPanel = New uPanelGridHarmonogramPrehliadok
                page.AddPanel(lUPanel, LayNew)
                lUPanel.InitAsChildPanel(UPanelGridZariadenieZdvihacie, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePolozkyZariadenia.Name
                Dim lUPanelTabGrid As New uPanelGridPolozkyZariadenia
                page.AddPanel(lUPanelTabGrid, LayNew)
                lUPanelTabGrid.InitAsChildPanel(UPanelGridZariadenieZdvihacie, "Polozky", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageTechnickeParametre.Name
                Dim lUCtlDielec As New TechParamZdvihacieVTZV3
                ' LenPrezeranie is set before the control is added to the page.
                lUCtlDielec.LenPrezeranie = True
                page.AddUserControl(lUCtlDielec, Nothing)
                lUCtlDielec.InitAsGridChild(UPanelGridZariadenieZdvihacie, AplikaciaWin)
            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                ' A plain uPanelGrid is used here. Its content comes only from the
                ' "BezpecnostnePrislusenstva" member passed below.
                Dim lUPanel = New uPanelGrid
                page.AddPanel(lUPanel, LayNew)
                lUPanel.InitAsChildPanel(UPanelGridZariadenieZdvihacie, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageDokumentacia.Name
                Dim lUPanel = New uPanelGridZoznamDokumentacie
                page.AddPanel(lUPanel, LayNew)
                lUPanel.InitAsChildPanel(UPanelGridZariadenieZdvihacie, "ZoznamDokumentacie", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageObsluha.Name
                Dim lUPanel = New uPanelGridObsluhaVTZ
                page.AddPanel(lUPanel, LayNew)
                lUPanel.InitAsChildPanel(UPanelGridZariadenieZdvihacie, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageMaterial.Name
                Dim lUPanel As New uPanelGridMaterial
                ' DC_Postfix and RokProperty are both set before AddPanel and InitAsChildPanel,
                ' which binds the panel to "PolFS".
                lUPanel.DC_Postfix = "material"
                lUPanel.RokProperty = "RokPolFS"
                page.AddPanel(lUPanel, LayNew)
                lUPanel.InitAsChildPanel(UPanelGridZariadenieZdvihacie, "PolFS", Nothing, AplikaciaWin, False, False)
        End Select
    End Sub
#End Region

End Class
End Namespace
