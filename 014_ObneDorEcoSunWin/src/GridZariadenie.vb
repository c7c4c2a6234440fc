' Shows tZariadenie records in a grid form with related data on tabs. Loading opens a unit of work
' and a server-side collection, which become the data source of the main panel
' uPanelGridZariadenia, with EditZariadenie as its edit form. Each tab builds its child panel in
' PageInit, attached to the main panel, and InitVisibility hides tabs for modules that are turned
' off. A category tree helper is attached only when the global setting asks for it, and Load
' passes control to it last.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridZariadenie

#Region "Premenne"
    Dim MainCollection As XPServerCollectionSourceSun

#End Region

#Region "Constructors"
    ''' <summary>
    ''' The designer must build the controls in InitializeComponent before NastartujKategorie uses
    ''' LayoutControlItem7 and BLayoutControl1.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        NastartujKategorie()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Runs the base constructor first, then copies the form mode from the passed parameters.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
        NastartujKategorie()
    End Sub

    ''' <summary>
    ''' When the category tree setting is off, ObjektKategorieHelper is left unassigned, and later
    ''' calls reach it only through ?.
    ''' </summary>
    Private Sub NastartujKategorie()
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PouzivatKategorieStromZariadenia Then
            uPanelGridZariadenia.ObjektKategorieHelper = New ObjektKategorie(uPanelGridZariadenia, Me, LayoutControlItem7, BLayoutControl1, "")
            DirectCast(uPanelGridZariadenia.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' When RefreshPoActivate is False, that activation only sets it to True, so the grid refreshes
    ''' from the next activation on.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If RefreshPoActivate Then
            uPanelGridZariadenia.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub

    Private Sub GridZariadenie_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Text = STR_Zariadenia
        ' MainCollection must be assigned here before the note tab is opened, because PageInit
        ' passes it to the RTF panel.
        Dim MainUoW As New UnitOfWorkEcoSun(AplikaciaData)
        MainCollection = New XPServerCollectionSourceSun(MainUoW, GetType(tZariadenie))
        uPanelGridZariadenia.InitAsParent(MainCollection, GetType(EditZariadenie), AplikaciaWin, False, False)
        ' Or evaluates both flags. Either one makes the cases tab caption go through
        ' DajTextPravnik with STR_Spisy.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
            BXtraTabPagePripady.Text = DirectCast(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(BXtraTabPagePripady.Text, STR_Spisy)
        End If
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            Me.Text = My.Resources.Obrazovky
        End If
        ' Runs after InitAsParent so the helper works on an initialised main panel; it is skipped
        ' when no helper was created.
        uPanelGridZariadenia.ObjektKategorieHelper?.PoLoade()

    End Sub

    Private Sub GridZariadenie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    ''' <summary>
    ''' Builds each tab's panel when the control raises PageInit for that page. Every child gets
    ''' uPanelGridZariadenia as parent and a member name. Only the service plan and counters tabs
    ''' pass an edit form type.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Because of Option Compare Text, the page names are matched without regard to case.
        Select Case page.Name
            Case BXtraTabPagePoznamka.Name
                Dim lRTFpanel As New RTFpanel
                page.AddUserControl(lRTFpanel, Nothing)
                lRTFpanel.InitAsGridChild(uPanelGridZariadenia, MainCollection, "Poznamka", AplikaciaWin)
            Case BXtraTabPagePripady.Name
                Dim lUpanelGridSpisy = New uPanelGridProjekt
                page.AddPanel(lUpanelGridSpisy, LayNew)
                lUpanelGridSpisy.InitAsChildPanel(uPanelGridZariadenia, "Pripady", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageUlohy.Name
                Dim lUpanelGridUloha = New uPanelGridUloha
                page.AddPanel(lUpanelGridUloha, LayNew)
                lUpanelGridUloha.InitAsChildPanel(uPanelGridZariadenia, "Ulohy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageVykaz.Name
                Dim lUpanelGridPraca = New uPanelGridPraca
                page.AddPanel(lUpanelGridPraca, LayNew)
                lUpanelGridPraca.InitAsChildPanel(uPanelGridZariadenia, "Prace", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePrilohy.Name
                Dim lUpFile = New uPanelGridFileEcoSun
                page.AddPanel(lUpFile, LayNew)
                lUpFile.InitAsChildPanel(uPanelGridZariadenia, "Prilohy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePlanServisu.Name
                Dim llUPanelKontakty As New uPanelGrid
                ' DC_Postfix is set before the panel is added and initialised, as on the material
                ' tab.
                llUPanelKontakty.DC_Postfix = "PS"
                page.AddPanel(llUPanelKontakty, LayNew)
                llUPanelKontakty.InitAsChildPanel(uPanelGridZariadenia, "PlanServisu", GetType(EditPlanServisu), AplikaciaWin, False, False)
            Case BXtraTabPageMaterial.Name
                Dim lUpanelGridMaterialZmenaNaziovTabu As New uPanelGridMaterial
                lUpanelGridMaterialZmenaNaziovTabu.DC_Postfix = "material"
                lUpanelGridMaterialZmenaNaziovTabu.RokProperty = "RokPolFS"
                page.AddPanel(lUpanelGridMaterialZmenaNaziovTabu, LayNew)
                lUpanelGridMaterialZmenaNaziovTabu.InitAsChildPanel(uPanelGridZariadenia, "PolFS", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePocitadla.Name
                Dim lUpFile = New uPanelGrid
                page.AddPanel(lUpFile, LayNew)
                lUpFile.InitAsChildPanel(uPanelGridZariadenia, "Pocitadla", GetType(EditPocitadlo), AplikaciaWin, False, False)
        End Select
    End Sub

    ''' <summary>
    ''' Sets visibility for four tabs only, from module settings; the other tabs keep their designer
    ''' visibility.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePripady.Visibility = DirectCast(AplikaciaData, AplikaciaDataEcosun).ViditelnostPripadov
        BXtraTabPageUlohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyUlohy")
        BXtraTabPageVykaz.Visibility = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        BXtraTabPagePrilohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyDokumenty")
    End Sub

End Class
