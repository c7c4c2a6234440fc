' Shows a grid of Data.tUtzZariadenieZdvihacie records with detail tabs, opening EditZdvihacieUTZ
' as the edit form. The global SposobEvidencie setting picks the main panel's name in the
' constructor and its DC_Postfix on Load. Load then builds a server-mode collection on a fresh
' unit of work and binds the main panel to it. Each tab page builds its child panel when PageInit
' fires for it, linked to the main grid through a property name. Option Compare Text makes string
' comparisons here, including the Select Case on page names, case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridZdvihacieUTZ

    Private MainCollection As XPServerCollectionSourceSun

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Only values 1 and 3 change the name; any other value keeps the name set by
        ' InitializeComponent.
        If DirectCast(AplikaciaData, Data.AplikaciaDataEcoSun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_PodlaPrevadzky"
        ElseIf DirectCast(AplikaciaData, Data.AplikaciaDataEcoSun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_Zakladne"
        End If

    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        ' Chaining runs InitializeComponent and the panel renaming before the parameters are
        ' applied.
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridSkupinaVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim oUnitOfWorkEcoSun = New Data.UnitOfWorkEcoSun(AplikaciaData)

        ' Uses the same 1/3 test as the constructor, so name and postfix stay paired; other values
        ' leave DC_Postfix unset.
        If DirectCast(AplikaciaData, Data.AplikaciaDataEcoSun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieUTZ.DC_Postfix = "PodlaPrevadzky"
        ElseIf DirectCast(AplikaciaData, Data.AplikaciaDataEcoSun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieUTZ.DC_Postfix = "Zakladne"
        End If

        ' The Poznamky page passes this field to its RTF panel, so the field is Nothing if that
        ' page initialises before Load has run.
        MainCollection = New XPServerCollectionSourceSun(oUnitOfWorkEcoSun, GetType(Data.tUtzZariadenieZdvihacie))
        UPanelGridZariadenieUTZ.InitAsParent(MainCollection, GetType(EditZdvihacieUTZ), AplikaciaWin, False, False)

    End Sub


    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        ' Both pages read the UtzModulyPrehliadky key, so they show or hide together.
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
    End Sub

    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        ' Each page gets its panel only when this event fires for it. A page whose name matches no
        ' case is left empty.
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name

                Dim oUPanelGridPrehliadkyUTZ = New uPanelGridPrehliadkyUTZ()
                page.AddPanel(oUPanelGridPrehliadkyUTZ, LayNew)

                oUPanelGridPrehliadkyUTZ.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prehliadky", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePoruchy.Name

                Dim oUPanelGridPoruchyUTZ = New uPanelGridPoruchyUTZ()
                page.AddPanel(oUPanelGridPoruchyUTZ, LayNew)

                oUPanelGridPoruchyUTZ.InitAsChildPanel(UPanelGridZariadenieUTZ, "Poruchy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePrilohy.Name

                Dim oUPanelGridFileEcoSun = New uPanelGridFileEcoSun()
                page.AddPanel(oUPanelGridFileEcoSun, LayNew)

                oUPanelGridFileEcoSun.InitAsChildPanel(UPanelGridZariadenieUTZ, "Prilohy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePoznamky.Name

                Dim lRTFPanel = New RTFpanel()
                page.AddUserControl(lRTFPanel, Nothing)

                ' Unlike the other tabs, this binds to MainCollection and the Poznamka property
                ' instead of a child collection.
                lRTFPanel.InitAsGridChild(UPanelGridZariadenieUTZ, MainCollection, "Poznamka", AplikaciaWin)

            Case BXtraTabPageHarmonogram.Name

                Dim oUPanelGridHarmonogramPrehliadokUTZ = New uPanelGridHarmonogramPrehliadokUTZ()
                page.AddPanel(oUPanelGridHarmonogramPrehliadokUTZ, LayNew)

                oUPanelGridHarmonogramPrehliadokUTZ.InitAsChildPanel(UPanelGridZariadenieUTZ, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name

                ' A plain uPanelGrid is used here, not a dedicated subclass.
                Dim oUPanel = New uPanelGrid()
                page.AddPanel(oUPanel, LayNew)

                oUPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageObsluha.Name

                Dim oUPanel = New uPanelGridObsluhaUTZ()
                page.AddPanel(oUPanel, LayNew)

                oUPanel.InitAsChildPanel(UPanelGridZariadenieUTZ, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

        End Select

    End Sub

End Class
