' Shows a grid of tUtzZariadeniePlynove records with their detail tabs. On load the form opens a
' unit of work, wraps the type in a server-mode collection and binds it to the main grid panel,
' with EditPlynoveUTZ as the editor. Tab pages build their panels only when first initialised, and
' each attaches to the main grid panel as a child. The global SposobEvidencie setting picks the
' main panel's Name in the constructor and its DC_Postfix on load. Option Compare Text makes
' string comparisons, including the Select Case on page names, case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Drawing.Printing
Imports DevExpress.Data.Filtering

Public Class GridPlynoveUTZ
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Stays Nothing until the Load handler runs. The notes tab reads it directly instead of going
    ''' through a child key.
    ''' </summary>
    Private MainCollection As ObneDor.Fw.Data.XPServerCollectionSourceSun
    ''' <summary>
    ''' Only SposobEvidencie values 1 and 3 change the panel Name, so any other value keeps the
    ''' designer's name.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ_Zakladne"
        End If

    End Sub
    ''' <summary>
    ''' Runs the base constructor first, then copies RezimFormu from the parameters, so
    ''' lGridFormParametre must not be Nothing.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridSkupinaVTZ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        ' Each load creates its own unit of work, and the collection built below is tied to it.
        Dim lUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        ' Uses the same 1 and 3 values as the constructor, so the postfix matches the Name chosen
        ' there.
        If CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieUTZ.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieUTZ.DC_Postfix = "Zakladne"
        End If

        Me.MainCollection = New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUow, GetType(EcoSun.Data.tUtzZariadeniePlynove))
        Me.UPanelGridZariadenieUTZ.InitAsParent(Me.MainCollection, GetType(EditPlynoveUTZ), Me.AplikaciaWin, False, False)


    End Sub

    ''' <summary>
    ''' Both the inspections page and the faults page read their visibility from the same
    ''' "UtzModulyPrehliadky" key.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        Me.BXtraTabPagePrehliadky.Visibility = Me.AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        Me.BXtraTabPagePoruchy.Visibility = Me.AplikaciaData.DajViditelnost("UtzModulyPrehliadky")

    End Sub

    ''' <summary>
    ''' A page whose name matches none of the cases gets no panel. Every other page gets a new panel
    ''' bound to the main grid panel under the key passed with it.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case Me.BXtraTabPagePrehliadky.Name
                Dim lPanel As New uPanelGridPrehliadkyUTZ()
                page.AddPanel(lPanel, Me.LayNew)
                lPanel.InitAsChildPanel(Me.UPanelGridZariadenieUTZ, "Prehliadky", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePoruchy.Name
                Dim lPanel As New uPanelGridPoruchyUTZ()
                page.AddPanel(lPanel, Me.LayNew)
                lPanel.InitAsChildPanel(Me.UPanelGridZariadenieUTZ, "Poruchy", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePrilohy.Name
                Dim lPanel As New uPanelGridFileEcoSun()
                page.AddPanel(lPanel, Me.LayNew)
                lPanel.InitAsChildPanel(Me.UPanelGridZariadenieUTZ, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePoznamky.Name
                ' Uses AddUserControl with no layout and binds to MainCollection's "Poznamka"
                ' field rather than to a child list.
                Dim lPanel As New RTFpanel()
                page.AddUserControl(lPanel, Nothing)
                lPanel.InitAsGridChild(Me.UPanelGridZariadenieUTZ, Me.MainCollection, "Poznamka", Me.AplikaciaWin)
            Case Me.BXtraTabPageHarmonogram.Name
                Dim lPanel As New uPanelGridHarmonogramPrehliadokUTZ()
                page.AddPanel(lPanel, Me.LayNew)
                lPanel.InitAsChildPanel(Me.UPanelGridZariadenieUTZ, "DefiniciePrehliadok", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim lPanel As New ObneDor.Fw.Win.uPanelGrid()
                page.AddPanel(lPanel, Me.LayNew)
                lPanel.InitAsChildPanel(Me.UPanelGridZariadenieUTZ, "BezpecnostnePrislusenstva", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPageObsluha.Name
                Dim lPanel As New uPanelGridObsluhaUTZ()
                page.AddPanel(lPanel, Me.LayNew)
                lPanel.InitAsChildPanel(Me.UPanelGridZariadenieUTZ, "ObsluhaZariadenia", Nothing, Me.AplikaciaWin, False, False)


        End Select
    End Sub

End Class
