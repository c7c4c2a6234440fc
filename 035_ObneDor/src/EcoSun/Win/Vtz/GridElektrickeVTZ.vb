' Builds a master grid of electrical equipment records (tVtzZariadenieElektricke) with tab pages
' of detail panels tied to it. The constructor and the Load handler read the global
' SposobEvidencie setting to pick the master panel's Name and DC_Postfix. Load then opens a unit
' of work, wraps the entity type in a server collection source and makes the master panel a parent
' that uses EditElektrickeVTZ as its edit form. When the tab control raises PageInit, the matching
' child panel is created and linked to the master panel through a member name. The notes tab also
' shares the master collection.
Imports ObneDor.Fw.Utils
Imports ObneDor.Fw.Base

Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.StandaloneBarDockControl
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Vtz
Public Class GridElektrickeVTZ

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent so the designer's Name is replaced. Only values 1 and 3
        ' are handled; any other value keeps the designer name. The DC_Postfix matching this
        ' choice is set later, in Load.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieElektricke.Name = "UPanelGridZariadenieElektricke_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieElektricke.Name = "UPanelGridZariadenieElektricke_Zakladne"
        End If
    End Sub

    ''' <summary>
    ''' Chains to the first constructor so the components exist and are renamed before the form
    ''' parameters are stored.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre

        ' RezimFormu is copied from the passed parameters, so lGridFormParametre must not be
        ' Nothing.
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    ''' <summary>
    ''' Assigned only in the Load handler and reused by the notes tab in PageInit. If that page is
    ''' initialized before Load, Nothing is passed on.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

    Private Sub GridSkupinaVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This unit of work is used only by the collection source built below.
        Dim oUnitOfWork = New UnitOfWorkEcoSun(AplikaciaData)

        ' Same switch as in the constructor. A value of 1 gives the postfix "PodlaPrevadzky" and 3
        ' gives "Zakladne". Any other value leaves DC_Postfix unchanged.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieElektricke.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieElektricke.DC_Postfix = "Zakladne"
        End If
        MainCollection = New XPServerCollectionSourceSun(oUnitOfWork, GetType(tVtzZariadenieElektricke))

        ' The postfix has to be set before this call, because the panel is initialized here.
        UPanelGridZariadenieElektricke.InitAsParent(MainCollection, GetType(EditElektrickeVTZ), AplikaciaWin, False, False)

    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both the inspections page and the faults page take their visibility from the same key,
        ' "VtzModulyPrehliadky", so they are shown or hidden together.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    ''' <summary>
    ''' The page is identified by comparing its Name with each designer page, so page names must be
    ''' unique. A page that matches none gets no content.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim lName As String = page.Name

        If lName = BXtraTabPagePrehliadky.Name Then
            ' This panel alone gets its own Name and DC_Postfix before being added. This keeps it
            ' separate from other uses of uPanelGridPrehliadky.
            Dim loPanel = New uPanelGridPrehliadky()
            loPanel.Name = "uPanelGridPrehliadky_PolozkyElektricke"
            loPanel.DC_Postfix = "PolozkyElektricke"
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "Prehliadky", GetType(EditPrehliadkaVTZ), AplikaciaWin, False, False)
        ElseIf lName = BXtraTabPagePoruchy.Name Then
            Dim loPanel2 = New uPanelGridPorucha()
            page.AddPanel(loPanel2, LayNew)
            loPanel2.InitAsChildPanel(UPanelGridZariadenieElektricke, "Poruchy", Nothing, AplikaciaWin, False, False)
        ElseIf lName = BXtraTabPagePrilohy.Name Then
            Dim loPanel = New uPanelGridFileEcoSun()
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf lName = BXtraTabPagePoznamky.Name Then
            ' The notes page uses a user control, not a grid panel. It binds to the master grid
            ' and to MainCollection through the "Poznamka" property.
            Dim uc = New RTFpanel()
            page.AddUserControl(uc, Nothing)
            uc.InitAsGridChild(DirectCast(UPanelGridZariadenieElektricke, uPanelGrid), MainCollection, "Poznamka", AplikaciaWin)

        ElseIf lName = BXtraTabPageHarmonogram.Name Then
            Dim loPanel = New uPanelGridHarmonogramPrehliadok()
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)

        ElseIf lName = BXtraTabPagePolozkyZariadenia.Name Then
            Dim loPanel = New uPanelGridPolozkyZariadenia()
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "PolozkyZariadenia", Nothing, AplikaciaWin, False, False)

        ElseIf lName = BXtraTabPagePolozkyRozvadzaca.Name Then
            Dim loPanel = New uPanelGridPolozkyRozvadzaca()
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "PolozkyRozvadzaca", Nothing, AplikaciaWin, False, False)

        ElseIf lName = BXtraTabPageTechnickeParametre.Name Then
            Dim loPanel = New uPanelGridTechnickeParametre()
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "TechnickeParametre", Nothing, AplikaciaWin, False, False)

        ElseIf lName = BXtraTabPageBezpecnostnePrislusenstvo.Name Then
            ' Safety accessories use the plain uPanelGrid, linked through the
            ' "BezpecnostnePrislusenstva" member.
            Dim loPanel = New uPanelGrid()
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)

        ElseIf lName = BXtraTabPageDokumentacia.Name Then
            Dim loPanel = New uPanelGridZoznamDokumentacie()
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "ZoznamDokumentacie", Nothing, AplikaciaWin, False, False)

        ElseIf lName = BXtraTabPageObsluha.Name Then
            Dim loPanel = New uPanelGridObsluhaVTZ
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

        ElseIf lName = BXtraTabPageMaterial.Name Then
            Dim loPanel = New uPanelGridMaterial
            ' DC_Postfix and RokProperty are set before the panel is added and linked. The child
            ' rows come from the "PolFS" member.
            loPanel.DC_Postfix = "material"
            loPanel.RokProperty = "RokPolFS"
            page.AddPanel(loPanel, LayNew)
            loPanel.InitAsChildPanel(UPanelGridZariadenieElektricke, "PolFS", Nothing, AplikaciaWin, False, False)

        End If

    End Sub
End Class
End Namespace
