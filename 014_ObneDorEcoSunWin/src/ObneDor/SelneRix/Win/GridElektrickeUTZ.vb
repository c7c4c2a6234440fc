' Shows a master grid of Data.tUtzZariadenieElektricke records, edited through EditElektrickeUTZ,
' plus tab pages whose detail panels are created in the PageInit handler rather than by the
' designer. The constructor and the Load handler both read Nastavenia.Global.SposobEvidencie:
' value 1 selects the PodlaPrevadzky variant and 3 the Zakladne variant, while any other value
' keeps the designer's panel name and postfix. Each detail panel attaches to
' UPanelGridZariadenieUTZ under a member name such as Prehliadky or Poruchy.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.Xpo

Namespace Global.ObneDor.EcoSun.Win
Public Class GridElektrickeUTZ

#Region "Public & private premenne"
    ''' <summary>
    ''' Server-mode source created in Load and shared by the master grid and the Poznamky RTF panel,
    ''' so it stays Nothing until Load has run.
    ''' </summary>
    Dim MainCollection As XPServerCollectionSourceSun

#End Region


#Region "New"
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()

        ' The panel is renamed right after InitializeComponent, so the name matches the variant;
        ' for a SposobEvidencie of 2, neither branch matches and the designer name remains.
        Dim nastavenia = CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia
        If nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_PodlaPrevadzky"
        ElseIf nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_Zakladne"
        End If

        ' Pridať inicializácie do funkcie InitializeComponent().

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chaining to the other constructor makes the variant naming happen before the grid
        ' parameters are stored.
        Call Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The mode comes from the passed parameters, so a Nothing lGridFormParametre raises an
        ' exception here.
        RezimFormu = GridFormParam.RezimFormu
    End Sub
#End Region

#Region "Riadenie prvku"
    Private Sub GridSkupinaVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim oUow As New UnitOfWorkSelneRix(AplikaciaData)
        Dim nastavenia = CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia

        ' DC_Postfix is set before InitAsParent, so the panel is initialized with the variant
        ' already chosen.
        If nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieUTZ.DC_Postfix = "PodlaPrevadzky"
        ElseIf nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieUTZ.DC_Postfix = "Zakladne"
        End If


        ' Each Load creates a new unit of work for the collection source.
        MainCollection = New XPServerCollectionSourceSun(oUow, GetType(Data.tUtzZariadenieElektricke))
        UPanelGridZariadenieUTZ.InitAsParent(MainCollection, GetType(EditElektrickeUTZ), AplikaciaWin, False, False)

    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        ' Both pages read the same UtzModulyPrehliadky key, so Poruchy is shown or hidden together
        ' with Prehliadky, and the other pages keep their default visibility.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")

    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        ' Pages are matched by Name, and a page with no matching case gets no panel.
        Select Case page.Name

            Case BXtraTabPagePrehliadky.Name
                Dim oPanel = New uPanelGridPrehliadkyUTZ()


                page.AddPanel(oPanel, LayNew)
                oPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prehliadky", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePoruchy.Name
                Dim oPanel = New uPanelGridPoruchyUTZ()

                page.AddPanel(oPanel, LayNew)
                oPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "Poruchy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePrilohy.Name
                Dim oPanel = New uPanelGridFileSelneRix()

                page.AddPanel(oPanel, LayNew)
                oPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prilohy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePoznamky.Name
                Dim oPanel = New RTFpanel

                ' Poznamky uses an RTF user control bound to the Poznamka field of MainCollection
                ' instead of a child grid, so it depends on Load having already created that
                ' collection.
                page.AddUserControl(oPanel, Nothing)
                oPanel.InitAsGridChild(UPanelGridZariadenieUTZ, MainCollection, "Poznamka", AplikaciaWin)

            Case BXtraTabPageHarmonogram.Name
                Dim oPanel = New uPanelGridHarmonogramPrehliadokUTZ()

                page.AddPanel(oPanel, LayNew)
                oPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim oPanel = New uPanelGrid()

                page.AddPanel(oPanel, LayNew)
                oPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageObsluha.Name
                Dim oPanel = New uPanelGridObsluhaUTZ()

                page.AddPanel(oPanel, LayNew)
                oPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

        End Select
    End Sub


#End Region

End Class
End Namespace
