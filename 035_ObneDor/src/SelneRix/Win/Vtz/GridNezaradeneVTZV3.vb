' Shows unassigned devices in a master grid and fills the tabs below it with detail panels on
' demand, each bound to that master grid. The constructor names the grid panel by the global
' recording mode. Load then sets a matching postfix, builds a server-side collection over
' tVtzZariadenieNezaradene and passes it to the grid with EditNezaradeneVTZV3 as its edit form.
' Tab events then decide page visibility and build each page's panel, which is added to the page
' before it is initialized as a child of the master grid.
Imports DevExpress.XtraEditors

Namespace SelneRix.Win.Vtz
Public Class GridNezaradeneVTZV3
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Assigned only in Load and also handed to the notes page, so that page relies on Load having
    ''' run first.
    ''' </summary>
    Dim MainCollection As ObneDor.Fw.Data.XPServerCollectionSourceSun

    ''' <summary>
    ''' When the recording mode matches neither branch, the grid panel keeps the name set by the
    ''' designer.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        If DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = Global.ObneDor.EcoSun.Win.Vtz.enumSposobEvidencie.PodlaPrevadzky Then
            UPanelGridZariadenieNezaradene.Name = "UPanelGridZariadenieNezaradene_PodlaPrevadzky"
        ElseIf DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = Global.ObneDor.EcoSun.Win.Vtz.enumSposobEvidencie.Zakladne Then
            UPanelGridZariadenieNezaradene.Name = "UPanelGridZariadenieNezaradene_Zakladne"
        End If
    End Sub

    ''' <summary>
    ''' Chains to the first constructor, so the panel naming happens before the form mode is copied;
    ''' lGridFormParametre must not be Nothing, because its RezimFormu is read straight away.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre

        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridNezaradeneVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each load creates a new unit of work, and the master collection is built on it.
        Dim uow As New UnitOfWorkSelneRix(AplikaciaData)

        ' The postfix follows the same two modes as the name chosen in the constructor; any other
        ' mode leaves it unset.
        If DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = Global.ObneDor.EcoSun.Win.Vtz.enumSposobEvidencie.PodlaPrevadzky Then
            UPanelGridZariadenieNezaradene.DC_Postfix = "PodlaPrevadzky"
        ElseIf DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = Global.ObneDor.EcoSun.Win.Vtz.enumSposobEvidencie.Zakladne Then
            UPanelGridZariadenieNezaradene.DC_Postfix = "Zakladne"
        End If

        MainCollection = New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(ObneDor.EcoSun.Data.tVtzZariadenieNezaradene))

        UPanelGridZariadenieNezaradene.InitAsParent(MainCollection, GetType(EditNezaradeneVTZV3), AplikaciaWin, False, False)
    End Sub


    ''' <summary>
    ''' Both pages read the same setting key, so they are always shown or hidden together.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    ''' <summary>
    ''' Builds the page whose name matches; a page with no matching case is left empty.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit

        Select Case page.Name

            Case BXtraTabPageNedostatky.Name
                Dim p As New uPanelGridZoznamNedostatkovV3
                ' Grid panels are added with LayNew before InitAsGridChild or InitAsChildPanel
                ' links them to the master grid.
                page.AddPanel(p, LayNew)
                p.InitAsGridChild(UPanelGridZariadenieNezaradene, AplikaciaWin)

            Case BXtraTabPageObrazky.Name
                Dim user As New PanelObrazkyDrahaVTZV3
                page.AddUserControl(user, Nothing)
                user.InitAsGridChild(UPanelGridZariadenieNezaradene)

            Case BXtraTabPagePrehliadky.Name
                Dim p As New uPanelGridPrehliadkyV3
                ' Name and postfix are set before the panel is added and initialized, so they are
                ' in place when it is set up.
                p.Name = "uPanelGridPrehliadky_Polozky"
                p.DC_Postfix = "Polozky"
                page.AddPanel(p, LayNew)
                ' Binds to the master's "Prehliadky" member and gives EditPrehliadkaVTZV3 as the
                ' edit form; the other child panels pass Nothing.
                p.InitAsChildPanel(UPanelGridZariadenieNezaradene, "Prehliadky", GetType(EditPrehliadkaVTZV3), AplikaciaWin, False, False)

            Case BXtraTabPagePoruchy.Name
                Dim p As New uPanelGridPorucha
                page.AddPanel(p, LayNew)
                p.InitAsChildPanel(UPanelGridZariadenieNezaradene, "Poruchy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePrilohy.Name
                Dim p As New uPanelGridFileSelneRix
                page.AddPanel(p, LayNew)
                p.InitAsChildPanel(UPanelGridZariadenieNezaradene, "Prilohy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePoznamky.Name
                Dim user As New Fw.Win.RTFpanel
                page.AddUserControl(user, Nothing)
                ' The notes panel works on the master collection's "Poznamka" property instead of
                ' a child member.
                user.InitAsGridChild(UPanelGridZariadenieNezaradene, MainCollection, "Poznamka", AplikaciaWin)
            Case BXtraTabPageHarmonogram.Name
                Dim p As New uPanelGridHarmonogramPrehliadok
                page.AddPanel(p, LayNew)
                p.InitAsChildPanel(UPanelGridZariadenieNezaradene, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePolozkyZariadenia.Name
                Dim p As New uPanelGridPolozkyZariadenia
                page.AddPanel(p, LayNew)
                p.InitAsChildPanel(UPanelGridZariadenieNezaradene, "Polozky", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageTechnickeParametre.Name
                Dim p As New TechParamNezaradeneVTZV3
                ' Set to view-only before the control is added and initialized.
                p.LenPrezeranie = True
                page.AddUserControl(p, Nothing)
                p.InitAsGridChild(UPanelGridZariadenieNezaradene, AplikaciaWin)

            Case BXtraTabPageDokumentacia.Name
                Dim p As New uPanelGridZoznamDokumentacie
                page.AddPanel(p, LayNew)
                p.InitAsChildPanel(UPanelGridZariadenieNezaradene, "ZoznamDokumentacie", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageObsluha.Name
                Dim p As New uPanelGridObsluhaVTZ
                page.AddPanel(p, LayNew)
                p.InitAsChildPanel(UPanelGridZariadenieNezaradene, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageMaterial.Name
                Dim p As New uPanelGridMaterial
                ' Postfix and year property are set before InitAsChildPanel binds the panel to the
                ' "PolFS" member.
                p.DC_Postfix = "material"
                p.RokProperty = "RokPolFS"
                page.AddPanel(p, LayNew)
                p.InitAsChildPanel(UPanelGridZariadenieNezaradene, "PolFS", Nothing, AplikaciaWin, False, False)
        End Select

    End Sub

End Class
End Namespace
