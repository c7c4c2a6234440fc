' Shows a server-mode grid of tPripad records limited to Typ = eTypPripadu.Obchod and hangs detail
' panels for the focused case off it in tabs. Load builds the collection and binds it to
' UPanelGridProjekt as the parent grid. Each tab's panel is created in PageInit and passes that
' same grid as its master, together with the tPripad property that supplies its rows.
' MainCollection is shared between Load and the note tab. The application flags Pravnik, Welnedor
' and Zaldera, plus module settings, decide which tabs are visible, which property a panel reads
' and which texts are shown.
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering

''' <summary>
''' Grid of cases filtered to eTypPripadu.Obchod; each tab below builds its child panel only
''' when the page is first opened.
''' </summary>
Public Class GridPripadObchod
    Inherits bXtraForm

    ''' <summary>
    ''' Used on its own and also chained from the parameter overload, so the category setup always
    ''' runs right after the designer controls exist.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        NastartujKategorie()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chaining means InitializeComponent and the category setup have already run before the
        ' grid parameters are stored.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The form mode is copied from the supplied parameters. A parameter object of Nothing
        ' would throw here.
        RezimFormu = GridFormParam.RezimFormu

        NastartujKategorie()
    End Sub

    ''' <summary>
    ''' Attaches a category tree helper to the main grid panel only when the global setting is on.
    ''' Otherwise no helper is created here, and the null-conditional call at the end of Load skips
    ''' the after-load step.
    ''' </summary>
    Private Sub NastartujKategorie()
        If AplikaciaData.Nastavenia.Global.PouzivatKategorieStromPripadObchod Then
            ' The helper gets the panel, this form, a layout item and the layout control, so it
            ' can place the category tree into this form's layout.
            UPanelGridProjekt.ObjektKategorieHelper = New ObjektKategorie(UPanelGridProjekt, Me, LayoutControlItem7, BLayoutControl1, "1")
            CType(UPanelGridProjekt.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()
        End If

    End Sub

    ''' <summary>
    ''' RefreshPoActivate works as a one-shot latch. While it is False, an activation only arms it,
    ''' so the grid is reloaded on the next activation rather than this one. For example, if it
    ''' starts False, the first activation after Load does not re-query the data Load has just
    ''' bound.
    ''' </summary>
    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If RefreshPoActivate Then
            UPanelGridProjekt.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub

    ''' <summary>
    ''' Created in Load and read again by the note tab in PageInit, which binds directly to it
    ''' rather than to a child collection.
    ''' </summary>
    Dim MainCollection As XPServerCollectionSourceSun

    Private Sub GridProjekt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' In the designer there is no application data, so nothing is built.
        If Systemove.IsDesignMode() Then Exit Sub

        ' The unit of work that the server-mode collection uses to load tPripad rows.
        Dim uowx As New UnitOfWorkEcoSun(AplikaciaData)

        ' The criteria is parsed with a positional parameter, so the enum value is passed as a
        ' value rather than placed into the criteria text.
        MainCollection = New XPServerCollectionSourceSun(uowx, GetType(tPripad), CriteriaOperator.Parse("Typ=?", eTypPripadu.Obchod), False)
        ' The type and the non-global flag are set on the panel before InitAsParent binds the
        ' collection.
        UPanelGridProjekt.Typ = eTypPripadu.Obchod
        UPanelGridProjekt.JeGlobalny = False

        ' Pravnik and Welnedor get an empty TypLayout. Everyone else gets the case type.
        If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor Then
            ' An empty TypLayout means these two flags do not get a per-type layout. Everyone else
            ' keys the layout by the case type.
            UPanelGridProjekt.TypLayout = String.Empty
        Else
            UPanelGridProjekt.TypLayout = UPanelGridProjekt.Typ
        End If

        ' EditProjekt is the default edit form. The new-look setting swaps in EditPripadObchod,
        ' and the chosen type is handed to the panel as the form it opens for editing.
        Dim typEditFormu As Type = GetType(EditProjekt)
        If AplikaciaData.Nastavenia.Global.NovyVzhladPripadyFormulare Then
            typEditFormu = GetType(EditPripadObchod)
        End If

        ' Binds the collection and the edit form type to the main panel. Every tab panel in
        ' PageInit later refers to this panel as its master.
        UPanelGridProjekt.InitAsParent(MainCollection, typEditFormu, AplikaciaWin, False, False)

        UPanelGridProjekt.ObjektKategorieHelper?.PoLoade()
    End Sub

    ''' <summary>
    ''' Each branch follows the same order: create the panel, set Name, DC_Postfix and RokProperty
    ''' where needed, add it to the page with LayNew, then initialise it as a child of
    ''' UPanelGridProjekt using the name of a tPripad property that holds the detail rows.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Called when a page’s form is created on initial access to the page.
        If page Is tabUlohy Then
            ' The task tab always uses uPanelGridUloha. Only the source property changes with the
            ' Welnedor flag.
            Dim pane As New uPanelGridUloha
            page.AddPanel(pane, LayNew)
            ' Welnedor lists UlohaZadana in place of Ulohy on the task tab.
            If AplikaciaData.SpolocneAppData.Welnedor Then
                pane.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.UlohaZadana.PropertyName, Nothing, AplikaciaWin, False, False)
            Else
                pane.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin, False, False)
            End If

        ElseIf page Is tabDennik Then
            ' The diary and the work report tabs share uPanelGridPraca. They differ only in the
            ' property they read, Aktivity here and Prace below.
            Dim pane As New uPanelGridPraca
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Aktivity.PropertyName, Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabVykazPrac Then
            Dim pane As New uPanelGridPraca
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Prace.PropertyName, Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPodPripady Then
            ' Sub-cases reuse the main grid's panel type, listed through the PodPripady property
            ' of the focused case.
            Dim pane As New uPanelGridProjekt
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.PodPripady.PropertyName, Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPrilohy Then
            ' Without Zaldera, the panel keeps its designer Name and DC_Postfix.
            Dim pane As New uPanelGridFileEcoSun

            ' This gives the same Name and DC_Postfix as the five Zaldera attachment panels below.
            If AplikaciaData.SpolocneAppData.Zaldera = True Then
                pane.Name = "PanelGridPrilohy_ZALDERA"
                pane.DC_Postfix = "ZALDERA"
            End If

            page.AddPanel(pane, LayNew)
            ' From here on, most property names are passed as string literals rather than
            ' tPripad.Fields constants, so a renamed property is not caught when compiling.
            pane.InitAsChildPanel(UPanelGridProjekt, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabSuvisiaceZariadenia Then
            Dim pane As New uPanelGridSuvisiaceZariadenia
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "SuvisiaceZariadenia", Nothing, AplikaciaWin, False, False)


        ElseIf page Is tabUcastnici Then
            Dim pane As New uPanelGrid
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "SuvisiaceOrganizacie", Nothing, AplikaciaWin, False, False)


        ElseIf page Is tabSpravy Then
            Dim pane As New uPanelGridSprava
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "Spravy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPoznamka Then
            ' The note is not a grid. It is added as a plain user control with no layout, and it
            ' binds to MainCollection and the Poznamka field instead of a child collection.
            Dim uPoznamkaFilter As New RTFpanel
            page.AddUserControl(uPoznamkaFilter, Nothing)
            uPoznamkaFilter.InitAsGridChild(UPanelGridProjekt, MainCollection, "Poznamka", AplikaciaWin)

        ElseIf page Is tabBilancia Then
            Dim pane As New uPanelGrid
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "Bilancia", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabVE Then
            ' The year-based panels each get RokProperty set to a tPripad year property via
            ' NameOf, plus a fixed Name and DC_Postfix. All of these are set before AddPanel.
            Dim pane As New uPanelGridRokVE
            pane.RokProperty = NameOf(tPripad.RokVE)
            pane.Name = "UPanelGridVE"
            pane.DC_Postfix = "VEFA"
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "VE", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPE Then
            Dim pane As New uPanelGridRokPE
            pane.RokProperty = NameOf(tPripad.RokPE)
            pane.Name = "UPanelGridPE"
            pane.DC_Postfix = "PEFA"
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "PE", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabVI Then
            Dim pane As New uPanelGridRokVI
            pane.RokProperty = NameOf(tPripad.RokVI)
            pane.Name = "UPanelGridVI"
            pane.DC_Postfix = "VI"
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "VI", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPI Then
            Dim pane As New uPanelGridRokPI
            pane.RokProperty = NameOf(tPripad.RokPI)
            pane.Name = "UPanelGridPI"
            pane.DC_Postfix = "PI"
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "PI", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPolozky Then
            Dim pane As New uPanelGridRokPol
            pane.RokProperty = NameOf(tPripad.RokPol)
            pane.Name = "UPanelGridRokPol"
            pane.DC_Postfix = "RokPol"
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "Pol", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabOD Then
            ' For this tab and the next one, Name is set before RokProperty. The order of these
            ' assignments differs from the other year panels but is still before AddPanel.
            Dim pane As New uPanelGridRokODPF
            pane.Name = "UPanelGridOD"
            pane.RokProperty = NameOf(tPripad.RokODPFV)
            pane.DC_Postfix = "ODPFV"
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "ODPFV", Nothing, AplikaciaWin, False, False)

        ElseIf page Is TabOV Then
            Dim pane As New uPanelGridRokOVFP
            pane.Name = "UPanelGridOV"
            pane.RokProperty = NameOf(tPripad.RokOVPFD)
            pane.DC_Postfix = "OVPFD"
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "OVPFD", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPolOPF Then
            ' This branch names its variable paneOPF, but the steps are the same as in the other
            ' year panels.
            Dim paneOPF As New uPanelGridRokPolOPF
            paneOPF.RokProperty = NameOf(tPripad.RokPolOPF)
            paneOPF.Name = "UPanelGridRokPolOPF"
            paneOPF.DC_Postfix = "RokPolOPF"
            page.AddPanel(paneOPF, LayNew)
            paneOPF.InitAsChildPanel(UPanelGridProjekt, "PolOPF", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabCP Then
            Dim pane As New uPanelGridRokCP
            pane.Name = "UPanelGridCP"
            pane.RokProperty = NameOf(tPripad.RokCP)
            pane.DC_Postfix = "CP"
            page.AddPanel(pane, LayNew)
            pane.InitAsChildPanel(UPanelGridProjekt, "CP", Nothing, AplikaciaWin, False, False)
        End If

        ' This is kept apart from the chain above so the five extra attachment tabs get panels
        ' only for Zaldera. Their visibility at 756 follows the same flag.
        If AplikaciaData.SpolocneAppData.Zaldera Then
            ' This block is tested for every page, including pages already handled above. None of
            ' the five pages here matches an earlier branch, so at most one panel is created per
            ' call.
            If page Is tabPrilohy1 Then
                ' The five panels are identical apart from the property PrilohyZaldera1 to
                ' PrilohyZaldera5 that each one lists.
                Dim pane As New uPanelGridFileEcoSun
                pane.Name = "PanelGridPrilohy_ZALDERA"
                pane.DC_Postfix = "ZALDERA"
                page.AddPanel(pane, LayNew)
                pane.InitAsChildPanel(UPanelGridProjekt, "PrilohyZaldera1", Nothing, AplikaciaWin, False, False)
            ElseIf page Is tabPrilohy2 Then
                Dim pane As New uPanelGridFileEcoSun
                pane.Name = "PanelGridPrilohy_ZALDERA"
                pane.DC_Postfix = "ZALDERA"
                page.AddPanel(pane, LayNew)
                pane.InitAsChildPanel(UPanelGridProjekt, "PrilohyZaldera2", Nothing, AplikaciaWin, False, False)
            ElseIf page Is tabPrilohy3 Then
                Dim pane As New uPanelGridFileEcoSun
                pane.Name = "PanelGridPrilohy_ZALDERA"
                pane.DC_Postfix = "ZALDERA"
                page.AddPanel(pane, LayNew)
                pane.InitAsChildPanel(UPanelGridProjekt, "PrilohyZaldera3", Nothing, AplikaciaWin, False, False)
            ElseIf page Is tabPrilohy4 Then
                Dim pane As New uPanelGridFileEcoSun
                pane.Name = "PanelGridPrilohy_ZALDERA"
                pane.DC_Postfix = "ZALDERA"
                page.AddPanel(pane, LayNew)
                pane.InitAsChildPanel(UPanelGridProjekt, "PrilohyZaldera4", Nothing, AplikaciaWin, False, False)
            ElseIf page Is tabPrilohy5 Then
                Dim pane As New uPanelGridFileEcoSun
                pane.Name = "PanelGridPrilohy_ZALDERA"
                pane.DC_Postfix = "ZALDERA"
                page.AddPanel(pane, LayNew)
                pane.InitAsChildPanel(UPanelGridProjekt, "PrilohyZaldera5", Nothing, AplikaciaWin, False, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pravnik and Welnedor get their own texts for the sub-case tab and the form caption. The
    ''' texts are swapped once the form is shown.
    ''' </summary>
    Private Sub GridProjektNew_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Both checks use Or, so both flags are always read. Either one being set triggers the
        ' swap.
        Dim data = AplikaciaData.SpolocneAppData
        If data.Pravnik Or data.Welnedor Then
            ' DajTextPravnik receives the current tab text and a multi-language replacement, given
            ' by its text id and fallback string, and returns the text to show.
            tabPodPripady.Text = CType(AplikaciaData, AplikaciaDataEcoSun).DajTextPravnik(tabPodPripady.Text, MLString.ml_string(2225, "Pod.Spisy"))
            ' The form caption goes through the same call, with the shared Spisy constant as the
            ' replacement.
            Text = CType(AplikaciaData, AplikaciaDataEcoSun).DajTextPravnik(Text, EcoSun.Data.Konstanty.STR_Spisy)

        End If
    End Sub

    ''' <summary>
    ''' Order matters here. The Zaldera block overrides the visibility set from rights and modules
    ''' above it. The access check at the end runs last, so a user with no CRM_ZobrazitBilanciu
    ''' access never sees the balance tab.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        Dim data = AplikaciaData.SpolocneAppData

        ' Each of these three tabs follows the visibility that DajViditelnost returns for the
        ' named global CRM module setting.
        tabVykazPrac.Visibility = AplikaciaData.DajViditelnost(NameOf(tNastaveniaEcoSunGlobal.CrmModulyVykazyPrac))
        tabSuvisiaceZariadenia.Visibility = AplikaciaData.DajViditelnost(NameOf(tNastaveniaEcoSunGlobal.CrmModulyZariadenia))
        tabUlohy.Visibility = AplikaciaData.DajViditelnost(NameOf(tNastaveniaEcoSunGlobal.CrmModulyUlohy))

        ' The diary tab is shown only for Welnedor.
        tabDennik.Visibility = data.Welnedor
        ' The participants tab is always visible at this point. Nothing later in this handler
        ' hides it.
        tabUcastnici.Visibility = True

        ' The global settings are read through the main form, so this cast requires the MDI main
        ' form to be a frmMDIEcoSunMain, or it throws.
        Dim nastav = CType(AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global
        Dim appmoduly = AplikaciaData.SpolocneAppData.Moduly

        ' Needs the Fenrevel module plus either flag. For example, Fenrevel with only FenrevelModulySklad shows
        ' VE, VI, PE, PI and Polozky. Fenrevel with only FenrevelModulyFaktury shows VE, PE and Polozky but
        ' not VI or PI.
        tabVE.Visibility = appmoduly.Fenrevel And (nastav.FenrevelModulyFaktury Or nastav.FenrevelModulySklad)
        tabVI.Visibility = appmoduly.Fenrevel And nastav.FenrevelModulySklad
        tabPE.Visibility = appmoduly.Fenrevel And (nastav.FenrevelModulyFaktury Or nastav.FenrevelModulySklad)
        tabPI.Visibility = appmoduly.Fenrevel And nastav.FenrevelModulySklad
        tabPolozky.Visibility = appmoduly.Fenrevel And (nastav.FenrevelModulyFaktury Or nastav.FenrevelModulySklad)
        ' The OD, OV and PolOPF tabs follow the Obj and PF flags instead. For example, Fenrevel
        ' with only FenrevelModulyPF shows all three, while Fenrevel with only FenrevelModulySklad
        ' shows none of them.
        tabOD.Visibility = appmoduly.Fenrevel And (nastav.FenrevelModulyObj Or nastav.FenrevelModulyPF)
        TabOV.Visibility = appmoduly.Fenrevel And (nastav.FenrevelModulyObj Or nastav.FenrevelModulyPF)
        tabPolOPF.Visibility = appmoduly.Fenrevel And (nastav.FenrevelModulyObj Or nastav.FenrevelModulyPF)
        ' The CP tab depends on FenrevelModulyCPCD alone, together with the Fenrevel module.
        tabCP.Visibility = appmoduly.Fenrevel And (nastav.FenrevelModulyCPCD)

        ' These five tabs are the only attachment tabs that Zaldera users see.
        tabPrilohy1.Visibility = data.Zaldera
        tabPrilohy2.Visibility = data.Zaldera
        tabPrilohy3.Visibility = data.Zaldera
        tabPrilohy4.Visibility = data.Zaldera
        tabPrilohy5.Visibility = data.Zaldera

        ' Zaldera replaces the standard attachment tab with the five tabs above and hides these
        ' pages even when rights allow them.
        If (data.Zaldera = True) Then
            tabPrilohy.Visibility = False
            tabVykazPrac.Visibility = False
            tabSuvisiaceZariadenia.Visibility = False
            tabPE.Visibility = False
            TabOV.Visibility = False
            tabBilancia.Visibility = False
        End If

        ' This only ever hides the balance tab. It never makes it visible, so a Zaldera hide above
        ' stays in place.
        If Not AplikaciaData.AktualnyUzivatel.Pristup("CRM_ZobrazitBilanciu") = ePristup.Ziadne Then
        Else
            ' In VB, Not applies to the whole comparison, so the empty Then branch covers every
            ' access level except ePristup.Ziadne, and only Ziadne reaches this line.
            tabBilancia.Visibility = False
        End If

    End Sub
End Class
