' Lists cases of type Zákazka in a master grid (UPanelGridProjekt) and hangs detail panels for the
' focused case on a tab control. Load builds a server-mode collection filtered to that type, picks
' the editor form from a global setting and binds the master panel. When the tab control raises
' PageInit, the handler builds a matching detail panel and binds it as a child of the master panel
' through a tPripad property name. InitVisibility hides tabs based on enabled modules, global
' settings and the current user's rights. The category tree helper is optional and is attached
' during construction.
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridPripadZakazka
    Inherits bXtraForm

    ''' <summary>
    ''' Server-mode source of Zákazka cases, created in Load with its own unit of work; the master
    ''' panel and the note (RTF) tab both bind to it.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

    ''' <summary>
    ''' Inicializuj runs here, before the form is shown, so Typ is already set when Load copies it
    ''' into TypLayout.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Inicializuj()
    End Sub

    ''' <summary>
    ''' Me.New already runs Inicializuj, so on this path it runs a second time after GridFormParam
    ''' and RezimFormu are set; with categories enabled, the second run assigns a new
    ''' ObjektKategorie to the master panel.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
        Inicializuj()
    End Sub

    Private Sub Inicializuj()
        UPanelGridProjekt.Typ = eTypPripadu.Zákazka
        NastartujKategorie()
    End Sub

    ''' <summary>
    ''' With the global setting off, no helper is assigned here, and the null-conditional call in
    ''' Load then skips PoLoade.
    ''' </summary>
    Private Sub NastartujKategorie()
        If Not DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PouzivatKategorieStromPripadZakazka Then
            Exit Sub
        End If
        ' The helper gets the master panel, this form, LayoutControlItem7 and the layout control,
        ' so it can place the category tree inside this form's layout.
        UPanelGridProjekt.ObjektKategorieHelper = New ObjektKategorie(UPanelGridProjekt, Me, LayoutControlItem7, BLayoutControl1, "4")
        DirectCast(UPanelGridProjekt.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()
    End Sub

    ''' <summary>
    ''' While RefreshPoActivate is False, an activation only sets it, so the grid is not reloaded
    ''' that time; once it is True, every activation reloads the master grid.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If RefreshPoActivate Then
            Me.UPanelGridProjekt.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub

    Private Sub GridProjekt_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer, no unit of work or data source is created.
        If Systemove.IsDesignMode Then Exit Sub
        Dim ls As New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' The parameterised criterion "Typ=?" with eTypPripadu.Zákazka limits the grid to Zákazka
        ' cases only.
        Me.MainCollection = New XPServerCollectionSourceSun(ls, GetType(tPripad), DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", eTypPripadu.Zákazka), False)
        UPanelGridProjekt.JeGlobalny = False
        UPanelGridProjekt.TypLayout = UPanelGridProjekt.Typ
        ' EditProjekt is the default editor; the NovyVzhladPripadyFormulare setting swaps in
        ' EditPripadZakazka before the type is handed to InitAsParent.
        Dim lObjectType As Type = GetType(EditProjekt)
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
            lObjectType = GetType(EditPripadZakazka)
        End If
        UPanelGridProjekt.InitAsParent(MainCollection, lObjectType, AplikaciaWin, False, False)
        ' Runs after InitAsParent, so the category helper finds the master panel already bound to
        ' MainCollection.
        UPanelGridProjekt.ObjektKategorieHelper?.PoLoade()
    End Sub

    ''' <summary>
    ''' Each branch creates one panel, adds it to the page and binds it to a property of the focused
    ''' tPripad on UPanelGridProjekt. A page that matches no branch stays empty. Names, postfixes
    ''' and flags that affect how the panel is placed are set before AddPanel.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is tabUlohy Then
            Dim lGrid As New uPanelGridUloha
            page.AddPanel(lGrid, LayNew)
            ' Welnedor deployments bind tasks to UlohaZadana instead of Ulohy.
            If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                lGrid.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.UlohaZadana.PropertyName, Nothing, AplikaciaWin, False, False)
            Else
                lGrid.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin, False, False)
            End If
        ElseIf page Is tabDennik Then
            Dim lGrid As New uPanelGridPraca
            page.AddPanel(lGrid, LayNew)
            lGrid.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Aktivity.PropertyName, Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabVykazPrac Then
            Dim lGrid As New uPanelGridPraca
            page.AddPanel(lGrid, LayNew)
            lGrid.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Prace.PropertyName, Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPodPripady Then
            Dim lGrid As New uPanelGridProjekt
            page.AddPanel(lGrid, LayNew)
            lGrid.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.PodPripady.PropertyName, Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPrilohy Then
            Dim lGrid As New uPanelGridFileEcoSun
            ' Gives the attachment panel its own name and postfix in Zaldera deployments.
            If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                lGrid.Name = "PanelGridPrilohy_ZALDERA"
                lGrid.DC_Postfix = "ZALDERA"
            End If
            page.AddPanel(lGrid, LayNew)
            lGrid.InitAsChildPanel(UPanelGridProjekt, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabSpravy Then
            Dim lGrid As New uPanelGridSprava
            page.AddPanel(lGrid, LayNew)
            lGrid.InitAsChildPanel(UPanelGridProjekt, "Spravy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabSuvisiaceZariadenia Then
            Dim lGrid As New uPanelGridSuvisiaceZariadenia
            page.AddPanel(lGrid, LayNew)
            lGrid.InitAsChildPanel(UPanelGridProjekt, "SuvisiaceZariadenia", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabUcastnici Then
            Dim lGrid As New uPanelGrid
            page.AddPanel(lGrid, LayNew)
            lGrid.InitAsChildPanel(UPanelGridProjekt, "SuvisiaceOrganizacie", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPoznamka Then
            ' The note tab is a user control, not a grid panel, so it is added with AddUserControl
            ' and no layout. It binds to MainCollection itself and edits the Poznamka property.
            Dim lRTFpanel As New RTFpanel
            page.AddUserControl(lRTFpanel, Nothing)
            lRTFpanel.InitAsGridChild(Me.UPanelGridProjekt, MainCollection, "Poznamka", AplikaciaWin)
        ElseIf page Is tabBilancia Then
            Dim lGrid As New uPanelGrid
            page.AddPanel(lGrid, LayNew)
            lGrid.InitAsChildPanel(UPanelGridProjekt, "Bilancia", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabVE Then
            ' The year-based panels need RokProperty, Name and DC_Postfix set before AddPanel.
            ' VymazDisabled is cleared after InitAsChildPanel, so deletion stays enabled whatever
            ' the init step set.
            Dim lPanelGridRokVE As New uPanelGridRokVE
            lPanelGridRokVE.RokProperty = "RokVE"
            lPanelGridRokVE.Name = "UPanelGridVE"
            lPanelGridRokVE.DC_Postfix = "VEFA"
            page.AddPanel(lPanelGridRokVE, LayNew)
            lPanelGridRokVE.InitAsChildPanel(UPanelGridProjekt, "VE", Nothing, AplikaciaWin, False, False)
            lPanelGridRokVE.VymazDisabled = False
        ElseIf page Is tabPE Then
            Dim lPanelGridRokPE As New uPanelGridRokPE
            lPanelGridRokPE.RokProperty = "RokPE"
            lPanelGridRokPE.Name = "UPanelGridPE"
            lPanelGridRokPE.DC_Postfix = "PEFA"
            page.AddPanel(lPanelGridRokPE, LayNew)
            lPanelGridRokPE.InitAsChildPanel(UPanelGridProjekt, "PE", Nothing, AplikaciaWin, False, False)
            lPanelGridRokPE.VymazDisabled = False
        ElseIf page Is tabPolozky Then
            ' Unlike the VE and PE branches, the Pol and PolOPF panels keep whatever VymazDisabled
            ' value their own init leaves.
            Dim lPanelGridPol As New uPanelGridRokPol
            lPanelGridPol.RokProperty = "RokPol"
            lPanelGridPol.Name = "UPanelGridRokPol"
            lPanelGridPol.DC_Postfix = "RokPol"
            page.AddPanel(lPanelGridPol, LayNew)
            lPanelGridPol.InitAsChildPanel(UPanelGridProjekt, "Pol", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPolOPF Then
            Dim lPanelGridPolOPF As New uPanelGridRokPolOPF
            lPanelGridPolOPF.RokProperty = "RokPolOPF"
            lPanelGridPolOPF.Name = "UPanelGridRokPolOPF"
            lPanelGridPolOPF.DC_Postfix = "RokPolOPF"
            page.AddPanel(lPanelGridPolOPF, LayNew)
            lPanelGridPolOPF.InitAsChildPanel(UPanelGridProjekt, "PolOPF", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabOD Then
            Dim lPanelGridOD As New uPanelGridRokODPF
            lPanelGridOD.Name = "UPanelGridOD"
            lPanelGridOD.RokProperty = "RokODPFV"
            lPanelGridOD.DC_Postfix = "ODPFV"
            page.AddPanel(lPanelGridOD, LayNew)
            lPanelGridOD.InitAsChildPanel(UPanelGridProjekt, "ODPFV", Nothing, AplikaciaWin, False, False)
            lPanelGridOD.VymazDisabled = False
        ElseIf page Is tabOV Then
            Dim lPanelGridOV As New uPanelGridRokOVFP
            lPanelGridOV.Name = "UPanelGridOV"
            lPanelGridOV.RokProperty = "RokOVPFD"
            lPanelGridOV.DC_Postfix = "OVPFD"
            page.AddPanel(lPanelGridOV, LayNew)
            lPanelGridOV.InitAsChildPanel(UPanelGridProjekt, "OVPFD", Nothing, AplikaciaWin, False, False)
            lPanelGridOV.VymazDisabled = False
        ElseIf page Is tabCP Then
            Dim lPanelGridCP As New uPanelGridRokCP
            lPanelGridCP.Name = "UPanelGridCP"
            lPanelGridCP.RokProperty = "RokCP"
            lPanelGridCP.DC_Postfix = "CP"
            page.AddPanel(lPanelGridCP, LayNew)
            lPanelGridCP.InitAsChildPanel(UPanelGridProjekt, "CP", Nothing, AplikaciaWin, False, False)
            lPanelGridCP.VymazDisabled = False
        ElseIf page Is tabZmluvy Then
            Dim lPanelGridZmluvy As New uPanelGridZmluvy
            ' New is enabled only when the user's agenda access to Zmluvy is exactly Editovat; any
            ' other level disables it. EditZmluva is passed as the editor type.
            lPanelGridZmluvy.NovyDisabled = Not (AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Zmluvy") = eOpravnenieAgendaUzivatelPZ.Editovat)
            page.AddPanel(lPanelGridZmluvy, LayNew)
            lPanelGridZmluvy.InitAsChildPanel(UPanelGridProjekt, "Zmluvy", GetType(EditZmluva), AplikaciaWin, False, False)
        ElseIf page Is tabCenoveDopyty Then
            ' VymazDisabled is set in the initializer and again after InitAsChildPanel; the later
            ' assignment is the one that holds if init changes it.
            Dim lPanelGridCD As New uPanelGridRokCD With {.Name = "UPanelGridCD", .RokProperty = "RokCD", .DC_Postfix = "CD", .VymazDisabled = False}
            page.AddPanel(lPanelGridCD, LayNew)
            lPanelGridCD.InitAsChildPanel(UPanelGridProjekt, "CD", Nothing, AplikaciaWin, False, False)
            lPanelGridCD.VymazDisabled = False
        ElseIf page Is tabStavyKariet Then
            Dim lPanelGridKarty As New uPanelGridRok
            lPanelGridKarty.Name = "UPanelGridKarty"
            lPanelGridKarty.RokProperty = "RokStavyKariet"
            lPanelGridKarty.DC_Postfix = "SK"
            page.AddPanel(lPanelGridKarty, LayNew)
            ' StavyKariet rows open in EditKartaPripadPocSstav rather than the panel's default
            ' editor.
            lPanelGridKarty.InitAsChildPanel(UPanelGridProjekt, "StavyKariet", GetType(EditKartaPripadPocSstav), AplikaciaWin, False, False)
        ElseIf page Is tabStromPripadu Then
            Dim lPanelTreePripad As New uPanelTreePripad
            page.AddPanel(lPanelTreePripad, LayNew)
            ' The tree is built from the case focused when this page is initialized. DirectCast
            ' passes Nothing through when no row is focused and throws if the focused object is
            ' not a tPripad.
            lPanelTreePripad.InitPanel(DirectCast(UPanelGridProjekt.FocusedObject, tPripad), AplikaciaWin, Me.UPanelGridProjekt)
            Me.UPanelGridProjekt.PanelTreePripad = lPanelTreePripad
        ElseIf page Is tabVI Then
            Dim lPanelGridVI As New uPanelGridRokVI With {.RokProperty = "RokVI", .Name = "UPanelGridVI", .DC_Postfix = "VI"}
            page.AddPanel(lPanelGridVI, LayNew)
            lPanelGridVI.InitAsChildPanel(UPanelGridProjekt, "VI", Nothing, AplikaciaWin, False, False)
            lPanelGridVI.VymazDisabled = False
        ElseIf page Is tabPI Then
            Dim lPanelGridPI As New uPanelGridRokPI With {.RokProperty = "RokPI", .Name = "UPanelGridPI", .DC_Postfix = "PI"}
            page.AddPanel(lPanelGridPI, LayNew)
            lPanelGridPI.InitAsChildPanel(UPanelGridProjekt, "PI", Nothing, AplikaciaWin, False, False)
            lPanelGridPI.VymazDisabled = False
        ElseIf page Is tabUdalostiPripadu Then
            Dim lPanelGridUdalosti As New uPanelGridUdalostDokladu
            page.AddPanel(lPanelGridUdalosti, LayNew)
            ' ZakazEdit is set before binding, so the events list is read-only from the start; the
            ' toolbar call follows the bind.
            lPanelGridUdalosti.ZakazEdit = True
            lPanelGridUdalosti.InitAsChildPanel(UPanelGridProjekt, "UdalostiPripadu", Nothing, AplikaciaWin, False, False)
            lPanelGridUdalosti.SchovajToolbar(False)
        End If
    End Sub

    ''' <summary>
    ''' Only tabZmluvy also gets PageVisible; the other tabs set only Visibility.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        tabZmluvy.Visibility = AplikaciaData.DajViditelnost("ProModulyZmluvy") AndAlso frmMDIEcoSunMain.UzivatelPristupS("Zmluvy", AplikaciaData, False)
        tabZmluvy.PageVisible = tabZmluvy.Visibility
        tabVykazPrac.Visibility = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        tabSuvisiaceZariadenia.Visibility = AplikaciaData.DajViditelnost("CrmModulyZariadenia")
        tabUlohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyUlohy")
        ' Global settings are read from the MDI main form, so this cast throws if the main form is
        ' not frmMDIEcoSunMain.
        Dim lNastavenia = DirectCast(Fw.Win.AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global
        Dim lModuly = Me.AplikaciaData.SpolocneAppData.Moduly
        ' Non-short-circuit And/Or; every flag is evaluated, with Fenrevel required for all invoice,
        ' stock and order tabs.
        tabVE.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulyFaktury Or lNastavenia.FenrevelModulySklad)
        ' Example: Fenrevel on, FenrevelModulyFaktury on and FenrevelModulySklad off shows VE, PE
        ' and Polozky and hides VI and PI, which need Sklad.
        tabVI.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulySklad)

        tabPE.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulyFaktury Or lNastavenia.FenrevelModulySklad)
        tabPI.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulySklad)

        tabPolozky.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulyFaktury Or lNastavenia.FenrevelModulySklad)

        ' The order tabs OD, OV and PolOPF share one rule: Fenrevel plus either FenrevelModulyObj
        ' or FenrevelModulyPF.
        tabOD.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulyObj Or lNastavenia.FenrevelModulyPF)
        tabOV.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulyObj Or lNastavenia.FenrevelModulyPF)
        tabPolOPF.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulyObj Or lNastavenia.FenrevelModulyPF)
        tabCP.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulyCPCD)
        tabStavyKariet.Visibility = lModuly.Fenrevel And (lNastavenia.FenrevelModulyZapozicky)
        ' Bilancia is only ever hidden here, when the right is Nepovolit; for any other access
        ' level it keeps the visibility it already had.
        If AplikaciaData.AktualnyUzivatel.Pristup("CRM_ZobrazitBilanciu") = ePristup.Nepovolit Then
            tabBilancia.Visibility = False
        End If
    End Sub

End Class
