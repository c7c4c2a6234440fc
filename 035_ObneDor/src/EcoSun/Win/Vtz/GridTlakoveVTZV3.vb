' Shows a grid of tVtzZariadenieTlakove records in UPanelGridZariadenieTlakove, with tab pages
' whose child panels all attach to that grid as their parent. The constructor and the Load handler
' both branch on Nastavenia.Global.SposobEvidencie (1 or 3) to set the main panel's Name and
' DC_Postfix. Load also builds a unit of work and a server collection source and initializes the
' main panel over it, with EditTlakoveVTZV3 as the edit form type. PageInit then creates and
' attaches the panel for whichever tab page it is raised for. The Poznamky tab also reuses the
' collection that Load creates.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Vtz
Public Class GridTlakoveVTZV3

    ''' <summary>
    ''' Assigned only in the Load handler and read again when the Poznamky tab is set up, so it is
    ''' Nothing before Load runs.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            ' For any SposobEvidencie value other than 1 or 3, neither branch runs and the panel
            ' keeps the name set by the designer.
            UPanelGridZariadenieTlakove.Name = "UPanelGridZariadenieTlakove_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieTlakove.Name = "UPanelGridZariadenieTlakove_Zakladne"
        End If

    End Sub

    ''' <summary>
    ''' Runs the basic constructor first, so the panel naming is done before the parameters are
    ''' stored. A Nothing lGridFormParametre would fail when RezimFormu is read.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridTlakoveVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The new unit of work is passed only to MainCollection below, which queries
        ' tVtzZariadenieTlakove through it.
        Dim uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        If CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            ' Set here, before InitAsParent, so the postfix is already on the panel when it is
            ' initialized. As in the constructor, values other than 1 or 3 leave DC_Postfix
            ' unchanged.
            UPanelGridZariadenieTlakove.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieTlakove.DC_Postfix = "Zakladne"
        End If

        MainCollection = New XPServerCollectionSourceSun(uow, GetType(tVtzZariadenieTlakove))

        ' Binds the main grid to MainCollection and registers EditTlakoveVTZV3 as the edit form
        ' type. Every child panel in PageInit attaches to this panel.
        UPanelGridZariadenieTlakove.InitAsParent(MainCollection, GetType(EditTlakoveVTZV3), AplikaciaWin, False, False)
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both tabs read the same visibility key, "VtzModulyPrehliadky", so they are always shown
        ' or hidden together.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    ''' <summary>
    ''' The page is matched by its Name against the designer's tab pages. A page that matches no
    ''' case gets no content.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPageNedostatky.Name
                Dim uNedostatky As New uPanelGridZoznamNedostatkovV3
                ' Each panel is added to the page before it is initialized against the main grid.
                page.AddPanel(uNedostatky, LayNew)
                uNedostatky.InitAsGridChild(UPanelGridZariadenieTlakove, AplikaciaWin)
            Case BXtraTabPageObrazky.Name
                Dim uFyzickyObjekt As New PanelObrazkyDrahaVTZV3
                page.AddUserControl(uFyzickyObjekt, Nothing)
                uFyzickyObjekt.InitAsGridChild(UPanelGridZariadenieTlakove)
            Case BXtraTabPagePrehliadky.Name
                Dim uPanelPrehliadky As New uPanelGridPrehliadkyV3
                ' Name and DC_Postfix are set before the panel is added and initialized, so they
                ' are already in place during initialization.
                uPanelPrehliadky.Name = "uPanelGridPrehliadky_Polozky"
                uPanelPrehliadky.DC_Postfix = "Polozky"
                page.AddPanel(uPanelPrehliadky, LayNew)
                uPanelPrehliadky.InitAsChildPanel(CType(UPanelGridZariadenieTlakove, uPanelGrid), "Prehliadky", GetType(EditPrehliadkaVTZV3), AplikaciaWin, False, False)
            Case BXtraTabPagePoruchy.Name
                Dim uPanelPoruchy As New uPanelGridPorucha
                page.AddPanel(uPanelPoruchy, LayNew)
                uPanelPoruchy.InitAsChildPanel(CType(UPanelGridZariadenieTlakove, uPanelGrid), "Poruchy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePrilohy.Name
                Dim uPrilohy As New uPanelGridFileEcoSun
                page.AddPanel(uPrilohy, LayNew)
                CType(uPrilohy, uPanelGrid).InitAsChildPanel(CType(UPanelGridZariadenieTlakove, uPanelGrid), "Prilohy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePoznamky.Name
                Dim uPoznamka As New RTFpanel
                page.AddUserControl(uPoznamka, Nothing)
                ' Unlike the other tabs, this one is given MainCollection directly together with
                ' the "Poznamka" string. If this page were initialized before Load, it would
                ' receive Nothing.
                uPoznamka.InitAsGridChild(CType(UPanelGridZariadenieTlakove, uPanelGrid), MainCollection, "Poznamka", AplikaciaWin)
            Case BXtraTabPageHarmonogram.Name
                Dim uPanelHarmonogram As New uPanelGridHarmonogramPrehliadok
                page.AddPanel(uPanelHarmonogram, LayNew)
                uPanelHarmonogram.InitAsChildPanel(CType(UPanelGridZariadenieTlakove, uPanelGrid), "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePolozkyZariadenia.Name
                Dim uPanelPolozkyZar As New uPanelGridPolozkyZariadenia
                page.AddPanel(uPanelPolozkyZar, LayNew)
                uPanelPolozkyZar.InitAsChildPanel(CType(UPanelGridZariadenieTlakove, uPanelGrid), "Polozky", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageTechnickeParametre.Name
                Dim uPanelTechnickeParameter As New TechParamTlakoveVTZV3
                ' LenPrezeranie is set to True before the panel is added and attached.
                uPanelTechnickeParameter.LenPrezeranie = True

                page.AddUserControl(uPanelTechnickeParameter, Nothing)
                uPanelTechnickeParameter.InitAsGridChild(UPanelGridZariadenieTlakove, AplikaciaWin)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim uPanelBezPris As New uPanelGrid
                page.AddPanel(uPanelBezPris, LayNew)
                uPanelBezPris.InitAsChildPanel(CType(UPanelGridZariadenieTlakove, uPanelGrid), "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageDokumentacia.Name
                Dim uPanelDokumentacie As New uPanelGridZoznamDokumentacie
                page.AddPanel(uPanelDokumentacie, LayNew)
                uPanelDokumentacie.InitAsChildPanel(CType(UPanelGridZariadenieTlakove, uPanelGrid), "ZoznamDokumentacie", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageObsluha.Name
                Dim uPanelObsluha As New uPanelGridObsluhaVTZ
                page.AddPanel(uPanelObsluha, LayNew)
                uPanelObsluha.InitAsChildPanel(CType(UPanelGridZariadenieTlakove, uPanelGrid), "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageMaterial.Name
                Dim uMaterial As New uPanelGridMaterial()
                ' The same instance is cast to both uPanelGrid and uPanelGridRok, so
                ' uPanelGridMaterial must derive from both. DC_Postfix and RokProperty are set
                ' before the panel is added and initialized.
                CType(uMaterial, uPanelGrid).DC_Postfix = "material"
                CType(uMaterial, uPanelGridRok).RokProperty = "RokPolFS"
                page.AddPanel(uMaterial, LayNew)
                CType(uMaterial, uPanelGrid).InitAsChildPanel(CType(UPanelGridZariadenieTlakove, uPanelGrid), "PolFS", Nothing, AplikaciaWin, False, False)

        End Select
 
    End Sub

End Class
End Namespace
