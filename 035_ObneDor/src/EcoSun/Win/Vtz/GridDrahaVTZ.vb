' Shows a form with a main grid of tVtzZariadenieDraha records and tabbed child panels that follow
' the selected record. The constructor fixes the grid panel's name from the global SposobEvidencie
' setting. The Load handler then sets the matching DC_Postfix and binds the grid to a server
' collection. The tab control creates each child panel only when its page raises PageInit, linking
' it to the main grid panel.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class GridDrahaVTZ

#Region "Kontext"
    ''' <summary>
    ''' Assigned in the Load handler; the notes tab reads it to bind its text to the same records.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun
#End Region
    ''' <summary>
    ''' Only SposobEvidencie values 1 and 3 rename the panel; any other value keeps the name from
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte prípadné inicializácie po volaní InitializeComponent().
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            ' Renaming happens after InitializeComponent, so the designer's setup finishes under
            ' its original name.
            Me.UPanelGridZariadenieDraha.Name = "UPanelGridZariadenieDraha_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieDraha.Name = "UPanelGridZariadenieDraha_Zakladne"
        End If

    End Sub


    ''' <summary>
    ''' Chains to the first constructor, so the panel name is set before the parameters are stored
    ''' and their RezimFormu is copied to the base form.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        MyBase.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub


    ''' <summary>
    ''' Nacitanie formulara
    ''' </summary>
    Private Sub GridDrahaVTZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A new unit of work per load becomes the data session of the main collection.
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        ' Uses the same values 1 and 3 as the constructor, so the postfix matches the panel name,
        ' e.g. 3 gives "Zakladne" for both.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieDraha.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieDraha.DC_Postfix = "Zakladne"
        End If

        ' The main collection is built for type tVtzZariadenieDraha; EditDrahaVTZ is passed on the
        ' next line as the edit form type.
        MainCollection = New XPServerCollectionSourceSun(uow, GetType(tVtzZariadenieDraha))
        UPanelGridZariadenieDraha.InitAsParent(MainCollection, GetType(EditDrahaVTZ), AplikaciaWin, False, False)
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both tabs read the key "VtzModulyPrehliadky", so they are shown or hidden together.
        Me.BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        Me.BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Pages matched by no case get no panel.
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim panel As New uPanelGridPrehliadky
                ' Only this child panel gets an explicit name and DC_Postfix.
                panel.Name = "uPanelGridPrehliadky_Polozky"
                panel.DC_Postfix = "Polozky"
                page.AddPanel(panel, LayNew)
                ' The string names the related data this panel shows for the selected main record.
                panel.InitAsChildPanel(Me.UPanelGridZariadenieDraha, "Prehliadky", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPagePoruchy.Name
                Dim panel As New uPanelGridPorucha
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieDraha, "Poruchy", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPagePrilohy.Name
                Dim panel As New uPanelGridFileEcoSun
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieDraha, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPagePoznamky.Name
                ' The notes tab is a user control bound by InitAsGridChild to MainCollection's
                ' "Poznamka" field, not a child grid panel.
                Dim panel As New RTFpanel
                page.AddUserControl(panel, Nothing)
                panel.InitAsGridChild(Me.UPanelGridZariadenieDraha, MainCollection, "Poznamka", Me.AplikaciaWin)
            Case BXtraTabPageHarmonogram.Name
                Dim panel As New uPanelGridHarmonogramPrehliadok
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieDraha, "DefiniciePrehliadok", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPagePolozkyZariadenia.Name
                Dim panel As New uPanelGridPolozkyZariadenia
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieDraha, "Polozky", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPageTechnickeParametre.Name
                Dim TechnickeParametre As New uPanelGridTechnickeParametre
                page.AddPanel(TechnickeParametre, LayNew)
                TechnickeParametre.InitAsChildPanel(Me.UPanelGridZariadenieDraha, "TechnickeParametre", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                ' Safety accessories use the generic grid panel class.
                Dim panel As New uPanelGrid
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieDraha, "BezpecnostnePrislusenstva", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPageDokumentacia.Name
                Dim panel As New uPanelGridZoznamDokumentacie
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieDraha, "ZoznamDokumentacie", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPageObsluha.Name
                Dim panel As New uPanelGridObsluhaVTZ
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieDraha, "ObsluhaZariadenia", Nothing, Me.AplikaciaWin, False, False)
        End Select
    End Sub

End Class
End Namespace
