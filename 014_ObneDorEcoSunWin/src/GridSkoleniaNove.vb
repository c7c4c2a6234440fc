' Shows a grid of new trainings with detail tabs. On load it opens a unit of work, wraps the
' tSkolenieNove type in a server-side collection source and makes the main grid panel the parent.
' Each tab page gets its child panel only when the page is initialized, tied to the main grid by a
' member name.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridSkoleniaNove

    ''' <summary>
    ''' Created in Load and also handed to the note tab, so that tab needs Load to have run first.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub GridSkoleniaNove_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load creates its own unit of work for the collection.
        Dim lUow = New UnitOfWorkEcoSun(AplikaciaData)
        MainCollection = New XPServerCollectionSourceSun(lUow, GetType(tSkolenieNove))
        UPanelGridNoveSkolenia.InitAsParent(MainCollection, Nothing, AplikaciaWin, False, False)
    End Sub

    ''' <summary>
    ''' Child panels are built lazily, on page initialization, and each is bound to the main grid
    ''' through the named member.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControlZalozky.PageInit

        If page Is BXtraTabPageUcastnici Then
            Dim lPanelZoznamUcastnikov As New uPanelGrid
            ' Participants are view-only, unlike the attachment panel below.
            lPanelZoznamUcastnikov.ZapniLenPrezeranie()
            page.AddPanel(lPanelZoznamUcastnikov, LayNew)

            lPanelZoznamUcastnikov.InitAsChildPanel(UPanelGridNoveSkolenia, "Ucastnici", Nothing, AplikaciaWin, False, False)
        ElseIf page Is BXtraTabPagePrilohy Then
            Dim lPanelZoznamZakaziek As New uPanelGridFileEcoSun
            page.AddPanel(lPanelZoznamZakaziek, LayNew)
            lPanelZoznamZakaziek.InitAsChildPanel(UPanelGridNoveSkolenia, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is BXtraTabPagePoznamka Then
            Dim lPanelPoznamka As New RTFpanel
            page.AddUserControl(lPanelPoznamka, Nothing)
            ' Unlike the grid children, the note editor also receives MainCollection and is added
            ' as a plain user control.
            lPanelPoznamka.InitAsGridChild(UPanelGridNoveSkolenia, MainCollection, "Poznamka", AplikaciaWin)
        End If

    End Sub


End Class
