' Shows a grid of tVtzZariadenieNezaradene records with tabbed detail panels tied to the selected
' row. The constructor renames the main grid panel and Load sets its DC_Postfix, both chosen by
' the global SposobEvidencie setting. Load then builds a server-mode collection on a new unit of
' work and makes the main panel the parent grid, with EditNezaradeneVTZ as its edit form. When a
' tab page raises PageInit, a matching panel is created and bound to the main panel by a relation
' name. The notes tab also reads the main collection directly.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class GridNezaradeneVTZ
    Inherits bXtraForm

    ''' <summary>
    ''' Set only in Load and reused by the notes tab in PageInit, so that tab needs Load to have run
    ''' first.
    ''' </summary>
    Dim MainCollection As Fw.Data.XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            ' Only values 1 and 3 change the name; any other SposobEvidencie keeps the designer
            ' name.
            Me.UPanelGridZariadenieNezaradene.Name = "UPanelGridZariadenieNezaradene_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieNezaradene.Name = "UPanelGridZariadenieNezaradene_Zakladne"
        End If
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        ' MyClass.New runs this class's first constructor, so base setup and the panel rename
        ' happen before the grid parameters and form mode are stored.
        MyClass.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridNezaradeneVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This unit of work becomes the XPO session behind MainCollection; the cast through Object
        ' leaves the Session type check to run time.
        Dim oUow As New Data.UnitOfWorkEcoSun(AplikaciaData)

        If CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            ' Same two-way choice as in the constructor; for other SposobEvidencie values
            ' DC_Postfix is left unset.
            Me.UPanelGridZariadenieNezaradene.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieNezaradene.DC_Postfix = "Zakladne"
        End If

        Me.MainCollection = New Fw.Data.XPServerCollectionSourceSun(CType(CType(oUow, Object), DevExpress.Xpo.Session), GetType(Data.tVtzZariadenieNezaradene))
        Me.UPanelGridZariadenieNezaradene.InitAsParent(Me.MainCollection, GetType(EditNezaradeneVTZ), Me.AplikaciaWin, False, False)
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both tabs read the same visibility key, "VtzModulyPrehliadky", so they are always shown
        ' or hidden together.
        Me.BXtraTabPagePrehliadky.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        Me.BXtraTabPagePoruchy.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub


    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Pages are matched by name; a page with no matching case stays empty.
        Select Case page.Name
            Case Me.BXtraTabPagePrehliadky.Name
                Dim oPanel As New uPanelGridPrehliadky
                oPanel.Name = "uPanelGridPrehliadky_Polozky"
                oPanel.DC_Postfix = "Polozky"
                page.AddPanel(oPanel, Me.LayNew)
                ' Each child gets the main panel as parent plus a relation name, here
                ' "Prehliadky", so it lists data of the selected row.
                oPanel.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene, "Prehliadky", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePoruchy.Name
                Dim oPanel As New uPanelGridPorucha
                page.AddPanel(oPanel, Me.LayNew)
                oPanel.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene, "Poruchy", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePrilohy.Name
                Dim oPanel As New uPanelGridFileEcoSun
                page.AddPanel(oPanel, Me.LayNew)
                oPanel.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePoznamky.Name
                ' The notes tab is added as a plain user control and bound to the "Poznamka"
                ' property of MainCollection instead of a child relation.
                Dim oPanel As New Fw.Win.RTFpanel()
                page.AddUserControl(oPanel, Nothing)
                oPanel.InitAsGridChild(Me.UPanelGridZariadenieNezaradene, Me.MainCollection, "Poznamka", Me.AplikaciaWin)
            Case Me.BXtraTabPageHarmonogram.Name
                Dim oPanel As New uPanelGridHarmonogramPrehliadok
                page.AddPanel(oPanel, Me.LayNew)
                oPanel.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene, "DefiniciePrehliadok", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePolozkyZariadenia.Name
                Dim oPanel As New uPanelGridPolozkyZariadenia
                page.AddPanel(oPanel, Me.LayNew)
                oPanel.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene, "Polozky", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPageTechnickeParametre.Name
                Dim oPanel As New uPanelGridTechnickeParametre()
                page.AddPanel(oPanel, Me.LayNew)
                oPanel.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene, "TechnickeParametre", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPageDokumentacia.Name
                Dim oPanel As New uPanelGridZoznamDokumentacie()
                page.AddPanel(oPanel, Me.LayNew)
                oPanel.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene, "ZoznamDokumentacie", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPageObsluha.Name
                Dim oPanel As New uPanelGridObsluhaVTZ()
                page.AddPanel(oPanel, Me.LayNew)
                oPanel.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene, "ObsluhaZariadenia", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPageMaterial.Name
                'Create material tab
                Dim oPanel As New uPanelGridMaterial
                ' Postfix and RokProperty are set before AddPanel and InitAsChildPanel so the
                ' child is configured before it is initialized.
                oPanel.DC_Postfix = "material"
                oPanel.RokProperty = "RokPolFS"
                page.AddPanel(oPanel, Me.LayNew)
                oPanel.InitAsChildPanel(Me.UPanelGridZariadenieNezaradene, "PolFS", Nothing, Me.AplikaciaWin, False, False)
        End Select
    End Sub
End Class
End Namespace
