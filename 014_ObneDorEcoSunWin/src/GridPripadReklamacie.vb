' Shows a grid of tPripad records limited to the complaint type (eTypPripadu.Reklamácia) and
' builds its detail tabs only when each one is opened. The Load handler creates a unit of work and
' a server-side collection filtered on Typ, then hands it to UPanelGridProjekt as the parent grid.
' MainCollection keeps that collection so the note tab can bind to it later. PageInit creates the
' child panel for each tab page and binds it to the parent grid through a property name, so child
' grids follow the selected case. InitVisibility hides tabs whose modules or settings are off, and
' NastartujKategorie adds a category tree when the global setting asks for it.
Imports DevExpress.Utils.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class GridPripadReklamacie
    Inherits bXtraForm

    ''' <summary>
    ''' Assigned only in GridProjekt_Load and read by the note tab in PageInit, so it stays Nothing
    ''' until the form has loaded.
    ''' </summary>
    Dim MainCollection As Fw.Data.XPServerCollectionSourceSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' The category helper is set up here, before Load, so that GridProjekt_Load can call its
        ' PoLoade on the already attached helper.
        NastartujKategorie()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Runs the basic constructor first, then takes the form mode from the supplied grid
    ''' parameters.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
        NastartujKategorie()
    End Sub
    Private Sub NastartujKategorie()
        Dim appEco = CType(AplikaciaData, AplikaciaDataEcosun)
        ' When the setting is off, ObjektKategorieHelper is never assigned, and the
        ' null-conditional call in GridProjekt_Load then does nothing.
        If appEco.Nastavenia.Global.PouzivatKategorieStromPripadReklamacia Then
            Me.UPanelGridProjekt.ObjektKategorieHelper = New ObjektKategorie(UPanelGridProjekt, Me, Me.LayoutControlItem7, Me.BLayoutControl1, "5")
            ' The helper is cast back to ObjektKategorie to reach NajdiKategoriaStrom.
            CType(UPanelGridProjekt.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()
        End If
    End Sub
    ''' <summary>
    ''' Skips the refresh on an activation while RefreshPoActivate is False and sets the flag, so
    ''' the next activation reloads the grid. For example, with the flag False the first activation
    ''' only sets it, and the second one calls RefreshGrid.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Me.RefreshPoActivate = True Then
            UPanelGridProjekt.RefreshGrid()
        Else
            Me.RefreshPoActivate = True
        End If
    End Sub

    Private Sub GridProjekt_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In design mode no data objects are created, so the designer can open the form without
        ' application data.
        If Not Fw.Base.Systemove.IsDesignMode Then


            Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' The criteria uses a parameter placeholder, so the server query returns only cases
            ' whose Typ equals the complaint value.
            MainCollection = New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(tPripad), DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", eTypPripadu.Reklamácia), False)

            UPanelGridProjekt.Typ = eTypPripadu.Reklamácia
            UPanelGridProjekt.JeGlobalny = False

            ' The layout type is the integer value of the case type enum, which ties the stored
            ' layout to the complaint variant.
            UPanelGridProjekt.TypLayout = CInt(UPanelGridProjekt.Typ)
            Dim typForm = GetType(EditProjekt)
            Dim appEco = CType(AplikaciaData, AplikaciaDataEcosun)
            ' Cases open in EditProjekt by default, and in EditPripadReklamacia when the new
            ' case-form look is switched on.
            If appEco.Nastavenia.Global.NovyVzhladPripadyFormulare Then
                typForm = GetType(EditPripadReklamacia)

            End If
            ' The parent panel must be initialised here before any tab's InitAsChildPanel, because
            ' the child panels take UPanelGridProjekt as their parent.
            UPanelGridProjekt.InitAsParent(MainCollection, typForm, AplikaciaWin, False, False)

            UPanelGridProjekt.ObjektKategorieHelper?.PoLoade()


        End If

    End Sub

    ''' <summary>
    ''' Each tab's panel is built on that page's first initialisation. Every child is bound to
    ''' UPanelGridProjekt by a property name and shows the related rows of the case selected in the
    ''' parent grid.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is tabUlohy Then
            Dim PanelGridUloha As New uPanelGridUloha
            page.AddPanel(PanelGridUloha, LayNew)
            ' The tasks tab binds to UlohaZadana instead of Ulohy when the shared Welnedor
            ' flag is set.
            If CType(AplikaciaData, Fw.Data.AplikaciaData).SpolocneAppData.Welnedor Then
                PanelGridUloha.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.UlohaZadana.PropertyName, Nothing, AplikaciaWin, False, False)
            Else
                PanelGridUloha.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin, False, False)
            End If
        ElseIf page Is tabPodPripady Then
            Dim PanelGridPodPripady As New uPanelGridProjekt
            page.AddPanel(PanelGridPodPripady, LayNew)
            PanelGridPodPripady.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.PodPripady.PropertyName, Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPrilohy Then
            Dim PanelGridPrilohy As New uPanelGridFileEcoSun
            ' When the Zaldera flag is set, the attachments panel gets its own name and
            ' DC_Postfix, so it is told apart from the default attachments panel.
            If CType(AplikaciaData, Fw.Data.AplikaciaData).SpolocneAppData.Zaldera Then
                PanelGridPrilohy.Name = "PanelGridPrilohy_ZALDERA"
                PanelGridPrilohy.DC_Postfix = "ZALDERA"
            End If
            page.AddPanel(PanelGridPrilohy, LayNew)
            PanelGridPrilohy.InitAsChildPanel(UPanelGridProjekt, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabSpravy Then
            Dim PanelGridSprava As New uPanelGridSprava
            page.AddPanel(PanelGridSprava, LayNew)
            PanelGridSprava.InitAsChildPanel(UPanelGridProjekt, "Spravy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabSuvisiaceZariadenia Then
            Dim panelGrid As New uPanelGridSuvisiaceZariadenia
            page.AddPanel(panelGrid, LayNew)
            panelGrid.InitAsChildPanel(UPanelGridProjekt, "SuvisiaceZariadenia", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabUcastnici Then
            Dim panelGrid As New Fw.Win.uPanelGrid
            page.AddPanel(panelGrid, LayNew)
            panelGrid.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPoznamka Then

            Dim helperRTFPanel As New RTFpanel
            page.AddUserControl(helperRTFPanel, Nothing)
            ' The RTF panel edits the Poznamka property and binds to MainCollection directly, so
            ' it relies on GridProjekt_Load having already created that collection.
            helperRTFPanel.InitAsGridChild(UPanelGridProjekt, MainCollection, "Poznamka", AplikaciaWin)
        ElseIf page Is tabVI Then

            ' Each year-based panel gets its RokProperty, Name and DC_Postfix before it is added
            ' to the page and initialised, so those calls see these values.
            Dim uPanelGridRokVI As New uPanelGridRokVI
            uPanelGridRokVI.RokProperty = "RokVI"
            uPanelGridRokVI.Name = "UPanelGridVI"
            uPanelGridRokVI.DC_Postfix = "VI"
            page.AddPanel(uPanelGridRokVI, LayNew)
            uPanelGridRokVI.InitAsChildPanel(UPanelGridProjekt, "VI", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPolozky Then

            Dim uPanelGridRokPol As New uPanelGridRokPol
            uPanelGridRokPol.RokProperty = "RokPol"
            uPanelGridRokPol.Name = "UPanelGridRokPol"
            uPanelGridRokPol.DC_Postfix = "RokPol"
            page.AddPanel(uPanelGridRokPol, LayNew)
            uPanelGridRokPol.InitAsChildPanel(UPanelGridProjekt, "Pol", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPI Then
            Dim uPanelGridRokPI As New uPanelGridRokPI
            uPanelGridRokPI.RokProperty = "RokPI"
            uPanelGridRokPI.Name = "UPanelGridPI"
            uPanelGridRokPI.DC_Postfix = "PI"
            page.AddPanel(uPanelGridRokPI, LayNew)
            uPanelGridRokPI.InitAsChildPanel(UPanelGridProjekt, "PI", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabStavyKariet Then

            ' The card-state tab uses the plain uPanelGridRok with its own year property and
            ' postfix instead of a specialised subclass.
            Dim uPanelGridRokStavyKariet As New uPanelGridRok
            uPanelGridRokStavyKariet.Name = "UPanelGridKarty"
            uPanelGridRokStavyKariet.RokProperty = "RokStavyKariet"
            uPanelGridRokStavyKariet.DC_Postfix = "SK"
            page.AddPanel(uPanelGridRokStavyKariet, LayNew)
            uPanelGridRokStavyKariet.InitAsChildPanel(UPanelGridProjekt, "StavyKariet", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabVE Then

            Dim uPanelGridRokVE As New uPanelGridRokVE
            uPanelGridRokVE.RokProperty = "RokVE"
            uPanelGridRokVE.Name = "UPanelGridVE"
            uPanelGridRokVE.DC_Postfix = "VEFA"
            page.AddPanel(uPanelGridRokVE, LayNew)
            uPanelGridRokVE.InitAsChildPanel(UPanelGridProjekt, "VE", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPE Then

            Dim uPanelGridRokPE As New uPanelGridRokPE
            uPanelGridRokPE.RokProperty = "RokPE"
            uPanelGridRokPE.Name = "UPanelGridPE"
            uPanelGridRokPE.DC_Postfix = "PEFA"
            page.AddPanel(uPanelGridRokPE, LayNew)
            uPanelGridRokPE.InitAsChildPanel(UPanelGridProjekt, "PE", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabBilancia Then

            Dim panelGrid As New uPanelGrid
            page.AddPanel(panelGrid, LayNew)
            panelGrid.InitAsChildPanel(UPanelGridProjekt, "Bilancia", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabOD Then

            Dim panelGrid As New uPanelGridRokODPF
            panelGrid.RokProperty = "RokODPFV"
            panelGrid.Name = "UPanelGridPE"
            panelGrid.DC_Postfix = "ODPFV"
            page.AddPanel(panelGrid, LayNew)
            panelGrid.InitAsChildPanel(UPanelGridProjekt, "ODPFV", Nothing, AplikaciaWin, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Sets which tabs are visible. Related devices and tasks follow the visibility keys from
    ''' AplikaciaData, and the Fenrevel tabs follow the module flag together with the global
    ''' settings.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        Dim spApp = CType(AplikaciaData, Fw.Data.AplikaciaData).SpolocneAppData
        Me.tabSuvisiaceZariadenia.Visibility = AplikaciaData.DajViditelnost("CrmModulyZariadenia")
        Me.tabUlohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyUlohy")

        ' The global settings are read through the main MDI form, so this handler expects
        ' AplikaciaWin.MainForm to be a frmMDIEcoSunMain.
        Dim nastaveniaGlobal = CType(AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global

        Dim moduly = AplikaciaData.SpolocneAppData.Moduly

        ' VE, PE and Polozky need Fenrevel plus invoices or stock, while VI and PI need Fenrevel plus
        ' stock. For example, with Fenrevel and invoices on but stock off, VE, PE and Polozky are
        ' shown and VI and PI are hidden.
        Me.tabVE.Visibility = moduly.Fenrevel And (nastaveniaGlobal.FenrevelModulyFaktury Or nastaveniaGlobal.FenrevelModulySklad)
        Me.tabPE.Visibility = moduly.Fenrevel And (nastaveniaGlobal.FenrevelModulyFaktury Or nastaveniaGlobal.FenrevelModulySklad)
        Me.tabVI.Visibility = moduly.Fenrevel And nastaveniaGlobal.FenrevelModulySklad
        Me.tabPI.Visibility = moduly.Fenrevel And nastaveniaGlobal.FenrevelModulySklad
        Me.tabPolozky.Visibility = moduly.Fenrevel And (nastaveniaGlobal.FenrevelModulyFaktury Or nastaveniaGlobal.FenrevelModulySklad)
    End Sub

End Class
