' Shows a master grid of container records in a form, with detail tabs whose contents depend on
' the selected row. The global SposobEvidencie setting picks matching variants for the master
' panel: the constructor renames the panel, and Load sets its DC_Postfix. Load then builds a
' server-side collection over a new unit of work and binds the master panel to it, using
' EditKontajnerUTZ as the editor. Each tab builds its child panel only when the tab control raises
' PageInit, and each child attaches to the master panel. The notes tab reads MainCollection, so it
' needs Load to have run first.
Option Compare Text
Imports ObneDor.Fw.Win
Public Class GridKontajnerUTZ
    Inherits ObneDor.Fw.Win.bXtraForm
    Private MainCollection As ObneDor.Fw.Data.XPServerCollectionSourceSun


    ''' <summary>
    ''' Only the values 1 and 3 rename the panel; any other value keeps the designer name.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If DirectCast(Me.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_PodlaPrevadzky"
        ElseIf DirectCast(Me.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_Zakladne"
        End If


    End Sub


    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        ' Chaining to the basic constructor renames the panel before the parameters are applied,
        ' and lGridFormParametre must not be Nothing because its RezimFormu is read.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridKontajnerUTZ_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim lWork = New Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        ' These branches mirror the constructor's, so the postfix always matches the panel name
        ' chosen earlier.
        If DirectCast(Me.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieUTZ.DC_Postfix = "PodlaPrevadzky"
        ElseIf DirectCast(Me.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieUTZ.DC_Postfix = "Zakladne"

        End If

        ' The collection is kept in a field because the notes tab binds to it later.
        MainCollection = New ObneDor.Fw.Data.XPServerCollectionSourceSun(lWork, GetType(Data.tUtzKontajner))
        UPanelGridZariadenieUTZ.InitAsParent(MainCollection, GetType(EditKontajnerUTZ), Me.AplikaciaWin, False, False)
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both tabs read the same visibility key, so they are shown or hidden together.
        BXtraTabPagePrehliadky.Visibility = Me.AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = Me.AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
    End Sub


    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' A page whose name matches no case gets no panel.
        Select Case page.Name

            Case BXtraTabPagePrehliadky.Name '0
                Dim lUPanelGridPrehliadkyUTZ As New uPanelGridPrehliadkyUTZ
                page.AddPanel(lUPanelGridPrehliadkyUTZ, LayNew)
                lUPanelGridPrehliadkyUTZ.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prehliadky", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPagePoruchy.Name
                Dim lUPanelGridPoruchyUTZ As New uPanelGridPoruchyUTZ
                page.AddPanel(lUPanelGridPoruchyUTZ, LayNew)
                lUPanelGridPoruchyUTZ.InitAsChildPanel(UPanelGridZariadenieUTZ, "Poruchy", Nothing, Me.AplikaciaWin, False, False)


            Case BXtraTabPagePrilohy.Name '2
                Dim lFilePanel As New uPanelGridFileEcoSun

                page.AddPanel(lFilePanel, Me.LayNew)
                lFilePanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPagePoznamky.Name
                Dim lRTFpanel As New ObneDor.Fw.Win.RTFpanel

                ' The notes page uses AddUserControl and binds straight to the Poznamka field of
                ' MainCollection, whereas the other tabs add child panels keyed to the master
                ' panel.
                page.AddUserControl(lRTFpanel, Nothing)
                lRTFpanel.InitAsGridChild(UPanelGridZariadenieUTZ, MainCollection, "Poznamka", Me.AplikaciaWin)

            Case BXtraTabPageHarmonogram.Name
                Dim lUPanelGridHarmonogramPrehliadokUTZ As New uPanelGridHarmonogramPrehliadokUTZ
                page.AddPanel(lUPanelGridHarmonogramPrehliadokUTZ, LayNew)
                lUPanelGridHarmonogramPrehliadokUTZ.InitAsChildPanel(UPanelGridZariadenieUTZ, "DefiniciePrehliadok", Nothing, Me.AplikaciaWin, False, False)

        End Select
    End Sub


End Class
