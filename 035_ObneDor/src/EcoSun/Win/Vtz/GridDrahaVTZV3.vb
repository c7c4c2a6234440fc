' Builds a browse form for tVtzZariadenieDraha records. On load it opens a new UnitOfWorkEcoSun,
' wraps it in a server-side collection and passes that to the main grid panel as parent, with
' EditDrahaVTZV3 as its edit form type. Tab pages are filled on demand in PageInit, where each new
' panel or user control is added to its page and bound as a child of the main grid. The global
' SposobEvidencie setting picks the main panel's name and DC_Postfix, for values 1 and 3 only. The
' Poznamky and PripojeneZariadenia tabs use MainCollection, so they depend on Load having run
' first.
Imports DevExpress.XtraTab
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class GridDrahaVTZV3
    Inherits bXtraForm

#Region "   Lokalne premenne"

    ''' <summary>
    ''' Server-side collection created in Load. It is also handed to the notes panel and, through
    ''' its Session, to the connected-equipment subform, and it stays Nothing until Load runs.
    ''' </summary>
    Dim MainCollection As XPServerCollectionSourceSun

#End Region

#Region "   Inicializacia formulara"

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        'Pridanie volania Metody InitializeComponent
        InitializeComponent()

        ' Only SposobEvidencie 1 and 3 rename the panel; any other value keeps its designer name.
        ' The Load handler uses the same test to choose the matching DC_Postfix.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieDraha.Name = "UPanelGridZariadenieDraha_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieDraha.Name = "UPanelGridZariadenieDraha_Zakladne"
        End If

    End Sub

    ''' <summary>
    ''' Runs the first constructor first, so InitializeComponent and the panel naming happen before
    ''' the grid parameters and form mode are copied from lGridFormParametre.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridDrahaVTZ_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        'Inicializacia grida
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieDraha.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieDraha.DC_Postfix = "Zakladne"
        End If

        ' The collection is built on the unit of work created just above, so each opened form gets
        ' its own lUow.
        MainCollection = New XPServerCollectionSourceSun(lUow, GetType(tVtzZariadenieDraha))
        UPanelGridZariadenieDraha.InitAsParent(MainCollection, GetType(EditDrahaVTZV3), AplikaciaWin, False, False)


    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Prehliadky and Poruchy both read the visibility key VtzModulyPrehliadky, so they are
        ' shown or hidden together.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    ''' <summary>
    ''' Dispatches on the page name. Each branch creates the page's control, adds it to the page and
    ''' binds it to UPanelGridZariadenieDraha. A page whose name matches no branch gets no content.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        ' Inicializujeme prislusne PanelData a UserControl-y
        Dim lPage As String = page.Name

        If lPage = BXtraTabPagePrehliadky.Name Then
            Dim lPrehliadkaPanel As New uPanelGridPrehliadkyV3()
            lPrehliadkaPanel.Name = "uPanelGridPrehliadky_Polozky"
            lPrehliadkaPanel.DC_Postfix = "Polozky"
            page.AddPanel(lPrehliadkaPanel, LayNew)
            ' Each InitAsChildPanel call passes the main grid, a name string and an edit form
            ' type. Poruchy and the later pages pass Nothing for the form type.
            lPrehliadkaPanel.InitAsChildPanel(UPanelGridZariadenieDraha, "Prehliadky", GetType(EditPrehliadkaVTZV3), AplikaciaWin, False, False)

        ElseIf lPage = BXtraTabPagePoruchy.Name Then
            Dim lPorucha As New uPanelGridPorucha()
            page.AddPanel(lPorucha, LayNew)
            lPorucha.InitAsChildPanel(UPanelGridZariadenieDraha, "Poruchy", Nothing, AplikaciaWin, False, False)

        ElseIf lPage = BXtraTabPagePrilohy.Name Then
            Dim lPrilohaPanel As New uPanelGridFileEcoSun()
            page.AddPanel(lPrilohaPanel, LayNew)
            ' The panel is cast to uPanelGrid, so InitAsChildPanel is called through that type.
            CType(lPrilohaPanel, uPanelGrid).InitAsChildPanel(UPanelGridZariadenieDraha, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf lPage = BXtraTabPagePoznamky.Name Then
            Dim lPoznamka As New RTFpanel
            page.AddUserControl(lPoznamka, Nothing)
            ' Besides the grid, this control also needs MainCollection from Load, with the name
            ' Poznamka.
            lPoznamka.InitAsGridChild(UPanelGridZariadenieDraha, MainCollection, "Poznamka", AplikaciaWin)

        ElseIf lPage = BXtraTabPageHarmonogram.Name Then
            Dim lHarmonogram As New uPanelGridHarmonogramPrehliadok()
            page.AddPanel(lHarmonogram, LayNew)
            lHarmonogram.InitAsChildPanel(UPanelGridZariadenieDraha, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)

        ElseIf lPage = BXtraTabPageTechnickeParametre.Name Then
            Dim lTechParam As New TechParamDrahaVTZV3
            ' Read-only mode is set before the control is added and bound.
            lTechParam.LenPrezeranie = True
            page.AddUserControl(lTechParam, Nothing)
            lTechParam.InitAsGridChild(UPanelGridZariadenieDraha)

        ElseIf lPage = BXtraTabPageDokumentacia.Name Then
            Dim lZoznamDokumentacie As New uPanelGridZoznamDokumentacie()

            page.AddPanel(lZoznamDokumentacie, LayNew)
            lZoznamDokumentacie.InitAsChildPanel(UPanelGridZariadenieDraha, "ZoznamDokumentacie", Nothing, AplikaciaWin, False, False)

        ElseIf lPage = BXtraTabPageObsluha.Name Then
            Dim lObsluha As New uPanelGridObsluhaVTZ()
            page.AddPanel(lObsluha, LayNew)
            lObsluha.InitAsChildPanel(UPanelGridZariadenieDraha, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

        ElseIf lPage = BXtraTabPagePripojeneZariadenia.Name Then
            Dim lPripojeneZariad As New subFormPripojeneZariadeniaV3
            ' Read-only mode is set before the control is added and bound, the same as on the
            ' technical-parameters page.
            lPripojeneZariad.LenPrezeranie = True
            page.AddUserControl(lPripojeneZariad, Nothing)
            ' Reads the collection's Session, cast to UnitOfWorkEcoSun, so MainCollection must
            ' already exist when this page initializes.
            lPripojeneZariad.InitAsGridChild(UPanelGridZariadenieDraha, CType(MainCollection.Session, UnitOfWorkEcoSun))

        ElseIf lPage = BXtraTabPageNedostatky.Name Then
            Dim lNedostatky As New uPanelGridZoznamNedostatkovV3()
            page.AddPanel(lNedostatky, LayNew)
            ' Unlike the other grid panels, this one is bound with InitAsGridChild and no name
            ' string.
            lNedostatky.InitAsGridChild(UPanelGridZariadenieDraha, AplikaciaWin)

        ElseIf lPage = BXtraTabPageObrazky.Name Then
            Dim lObrazky As New PanelObrazkyDrahaVTZV3()
            page.AddUserControl(lObrazky, Nothing)
            lObrazky.InitAsGridChild(UPanelGridZariadenieDraha)
        End If

    End Sub

#End Region

End Class
End Namespace
