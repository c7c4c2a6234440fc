' Shows a server-side grid of tPripad records limited to the Servis case type, with tabs that show
' records related to the selected row. The constructors build the form and can attach an optional
' category tree helper. The Load handler then creates the unit of work and collection and makes
' UPanelGridProjekt the parent panel. Each tab's panel is created in PageInit, bound to that
' parent through a tPripad property name, so it follows the current row. InitVisibility decides
' which tabs appear, from named visibility keys and module settings. After the first activation,
' each later activation reloads the grid.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraTab
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Public Class GridPripadServis
    Inherits ObneDor.Fw.Win.bXtraForm


#Region "private definicie zmienych"
    ''' <summary>
    ''' Created in the Load handler. It is shared by the parent grid panel and by the Poznamka RTF
    ''' panel, which receives it in PageInit.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun
#End Region

#Region "Konstruktor"
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        ' The base form gets the application object before InitializeComponent runs, so the
        ' designer-built controls exist before the category setup uses them.
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        NastartujKategorie()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        ' Me.New runs the base setup, InitializeComponent and the category setup first.
        ' GridFormParam and RezimFormu are only assigned after that.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

        ' Runs the category setup again, now after GridFormParam and RezimFormu have been set from
        ' the parameters.
        NastartujKategorie()

    End Sub
#End Region

#Region "Kategorie"
    Private Sub NastartujKategorie()

        ' This cast throws if AplikaciaData is not an AplikaciaDataSelneRix.
        If DirectCast(AplikaciaData, AplikaciaDataSelneRix).Nastavenia.Global.PouzivatKategorieStromPripadServis Then

            ' The helper is created only when the global PouzivatKategorieStromPripadServis
            ' setting is on. Otherwise ObjektKategorieHelper stays unset, and the Load handler
            ' skips its PoLoade call.
            UPanelGridProjekt.ObjektKategorieHelper = New ObjektKategorie(UPanelGridProjekt, Me, LayoutControlItem7, BLayoutControl1, "2")

            ' The tree is searched right after the helper is attached, before the Load handler
            ' runs PoLoade on it.
            CType(UPanelGridProjekt.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()

        End If


    End Sub
#End Region

#Region "Re-init Grid"
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' When the flag is False, this activation does not refresh and only sets the flag. Every
        ' later activation then reloads the grid while the flag stays True.
        If RefreshPoActivate Then
            UPanelGridProjekt.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub
#End Region

#Region "pre inicializaciu objektov vo formulari"
    Private Sub GridProjekt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' In the designer the method returns early, so no unit of work, query or panel setup runs
        ' there.
        If Systemove.IsDesignMode Then
            Return
        End If
        ' Each form instance gets its own unit of work, and the collection below reads through it.
        Dim im_UoW As New UnitOfWorkSelneRix(AplikaciaData)
        ' The collection's parameterized criterion binds the "?" to eTypPripadu.Servis, so only
        ' cases of that type are loaded from the server.
        MainCollection = New XPServerCollectionSourceSun(im_UoW, GetType(tPripad), CriteriaOperator.Parse("Typ=?", eTypPripadu.Servis), False)

        UPanelGridProjekt.Typ = eTypPripadu.Servis
        UPanelGridProjekt.JeGlobalny = False
        ' The layout key is taken from Typ, so this grid uses the Servis layout.
        UPanelGridProjekt.TypLayout = UPanelGridProjekt.Typ
        ' The edit form defaults to EditProjekt. It switches to EditPripadServis only when the
        ' global NovyVzhladPripadyFormulare setting is on.
        Dim lTypFormularu As Type = GetType(EditProjekt)
        If (CType(AplikaciaData, AplikaciaDataSelneRix).Nastavenia.Global.NovyVzhladPripadyFormulare) Then
            lTypFormularu = GetType(EditPripadServis)

        End If
        ' Makes UPanelGridProjekt the parent over MainCollection, using the chosen edit form type.
        ' Every tab panel created in PageInit binds to this panel as its child.
        UPanelGridProjekt.InitAsParent(MainCollection, lTypFormularu, AplikaciaWin, False, False)

        ' The null-conditional call skips PoLoade when no category helper was created in
        ' NastartujKategorie.
        UPanelGridProjekt.ObjektKategorieHelper?.PoLoade()
    End Sub

#End Region

#Region "Init inych panelov"
    ''' <summary>
    ''' Each branch creates one panel for the tab being initialized and adds it with AddPanel and
    ''' LayNew, or with AddUserControl for the RTF panel. It then binds the panel to
    ''' UPanelGridProjekt through a collection name. Some names come from tPripad.Fields and others
    ''' are string literals such as "Prilohy" or "Spravy". A page that matches no branch gets no
    ''' panel.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is Me.tabUlohy Then
            Dim lUPanelGridUloha = New uPanelGridUloha()
            page.AddPanel(lUPanelGridUloha, LayNew)
            ' Under the Welnedor flag, the task tab lists UlohaZadana instead of Ulohy.
            If DirectCast(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Welnedor Then
                lUPanelGridUloha.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.UlohaZadana.PropertyName, Nothing, AplikaciaWin, False, False)
            Else
                lUPanelGridUloha.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin, False, False)
            End If


        ElseIf page Is tabDennik Then

            Dim lUPanelGridPraca = New uPanelGridPraca()
            page.AddPanel(lUPanelGridPraca, LayNew)
            ' The Dennik tab and the Vykaz prac tab both use uPanelGridPraca. Here it is bound to
            ' Aktivity, and the next branch binds it to Prace.
            lUPanelGridPraca.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Aktivity.PropertyName, Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabVykazPrac Then
            Dim lUPanelGridPraca = New uPanelGridPraca()
            page.AddPanel(lUPanelGridPraca, LayNew)
            lUPanelGridPraca.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Prace.PropertyName, Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPodPripady Then
            Dim lUPanelGridProjekt = New uPanelGridProjekt()
            page.AddPanel(lUPanelGridProjekt, LayNew)
            lUPanelGridProjekt.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.PodPripady.PropertyName, Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPrilohy Then
            Dim lUPanelGrid = New uPanelGridFileSelneRix()
            ' Under the Zaldera flag, the attachments panel gets a different Name and DC_Postfix.
            ' These are set before AddPanel and InitAsChildPanel, so the panel has them from the
            ' start.
            If DirectCast(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Zaldera Then

                lUPanelGrid.Name = "PanelGridPrilohy_ZALDERA"
                lUPanelGrid.DC_Postfix = "ZALDERA"
            End If
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabSpravy Then

            Dim lsprava = New uPanelGridSprava()
            page.AddPanel(lsprava, LayNew)
            lsprava.InitAsChildPanel(UPanelGridProjekt, "Spravy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabSuvisiaceZariadenia Then
            Dim lUPanelGridSuvisiaceZariadenia = New uPanelGridSuvisiaceZariadenia
            page.AddPanel(lUPanelGridSuvisiaceZariadenia, LayNew)
            lUPanelGridSuvisiaceZariadenia.InitAsChildPanel(UPanelGridProjekt, "SuvisiaceZariadenia", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabUcastnici Then
            Dim lUPanelGrid = New uPanelGrid()
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPoznamka Then
            ' The note tab holds an RTF editor rather than a grid panel. It is added with no
            ' layout and bound to the parent grid and MainCollection through the Poznamka
            ' property.
            Dim lRTF As New RTFpanel
            page.AddUserControl(lRTF, Nothing)
            lRTF.InitAsGridChild(UPanelGridProjekt, MainCollection, "Poznamka", AplikaciaWin)

        ElseIf page Is tabVE Then
            ' The year-based panels all follow the same pattern: RokProperty, Name and DC_Postfix
            ' are set before AddPanel and InitAsChildPanel. The with-initializer form used for VI
            ' and PI is equivalent.
            Dim lUPanelGrid = New uPanelGridRokVE()
            lUPanelGrid.RokProperty = "RokVE"
            lUPanelGrid.Name = "UPanelGridVE"
            lUPanelGrid.DC_Postfix = "VEFA"
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "VE", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPE Then
            Dim lUPanelGrid = New uPanelGridRokPE()
            lUPanelGrid.RokProperty = "RokPE"
            lUPanelGrid.Name = "UPanelGridPE"
            lUPanelGrid.DC_Postfix = "PEFA"
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "PE", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPolozky Then
            Dim lUPanelGrid = New uPanelGridRokPol()
            lUPanelGrid.RokProperty = "RokPol"
            lUPanelGrid.Name = "UPanelGridRokPol"
            lUPanelGrid.DC_Postfix = "RokPol"
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "Pol", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPolOPF Then
            Dim lUPanelGrid = New uPanelGridRokPolOPF()
            lUPanelGrid.RokProperty = "RokPolOPF"
            lUPanelGrid.Name = "UPanelGridRokPolOPF"
            lUPanelGrid.DC_Postfix = "RokPolOPF"
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "PolOPF", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabOD Then
            Dim lUPanelGrid = New uPanelGridRokODPF()
            lUPanelGrid.Name = "UPanelGridOD"
            lUPanelGrid.RokProperty = "RokODPFV"
            lUPanelGrid.DC_Postfix = "ODPFV"

            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "ODPFV", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabOV Then
            Dim lUPanelGrid = New uPanelGridRokOVFP()
            lUPanelGrid.Name = "UPanelGridOV"
            lUPanelGrid.RokProperty = "RokOVPFD"
            lUPanelGrid.DC_Postfix = "OVPFD"
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "OVPFD", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabCP Then
            Dim lUPanelGrid = New uPanelGridRokCP()
            lUPanelGrid.Name = "UPanelGridCP"
            lUPanelGrid.RokProperty = "RokCP"
            lUPanelGrid.DC_Postfix = "CP"
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "CP", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabVI Then

            Dim lUPanelGrid = New uPanelGridRokVI() With {.RokProperty = "RokVI", .Name = "UPanelGridVI", .DC_Postfix = "VI"}
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "VI", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPI Then
            Dim lUPanelGrid = New uPanelGridRokPI() With {.RokProperty = "RokPI", .Name = "UPanelGridPI", .DC_Postfix = "PI"}
            page.AddPanel(lUPanelGrid, LayNew)
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "PI", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabUdalostiPripadu Then
            Dim lUPanelGrid = New uPanelGridUdalostDokladu()
            page.AddPanel(lUPanelGrid, LayNew)
            ' ZakazEdit is set before InitAsChildPanel, so the panel is initialized with editing
            ' disabled. SchovajToolbar(False) is called only after initialization.
            lUPanelGrid.ZakazEdit = True
            lUPanelGrid.InitAsChildPanel(UPanelGridProjekt, "UdalostiPripadu", Nothing, AplikaciaWin, False, False)
            lUPanelGrid.SchovajToolbar(False)
        End If
    End Sub
#End Region

#Region "Viditelnosť jednotlivých tabov"
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        Dim lSpolocneAppData As SpolocneAppData = DirectCast(AplikaciaData, AplikaciaDataSelneRix).SpolocneAppData
        ' The work reports, related devices and tasks tabs each depend on a single named
        ' visibility key from AplikaciaData.
        tabVykazPrac.Visibility = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        tabSuvisiaceZariadenia.Visibility = AplikaciaData.DajViditelnost("CrmModulyZariadenia")

        tabUlohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyUlohy")

        ' These settings come from the main form, which must be a frmMDISelneRixMain or the
        ' DirectCast throws.
        Dim lNastaveniaGlobal = DirectCast(AplikaciaWin.MainForm, frmMDISelneRixMain).AplikaciaDataSelneRix.Nastavenia.Global
        Dim lAppModuly = AplikaciaData.SpolocneAppData.Moduly
        ' VB And/Or here are non-short-circuit Boolean operators. Each of these tabs needs the Fenrevel
        ' module plus one matching setting. VE, PE and Polozky need Faktury or Sklad, VI and PI
        ' need Sklad alone, OD, OV and PolOPF need Obj or PF, and CP needs CPCD.
        tabVE.Visibility = lAppModuly.Fenrevel And (lNastaveniaGlobal.FenrevelModulyFaktury Or lNastaveniaGlobal.FenrevelModulySklad)
        ' Example: Fenrevel is True, FenrevelModulyFaktury is False and FenrevelModulySklad is
        ' True. VE, PE and Polozky then show through the Or. VI and PI also show, and CP depends
        ' only on FenrevelModulyCPCD.
        tabVI.Visibility = lAppModuly.Fenrevel And lNastaveniaGlobal.FenrevelModulySklad
        tabPE.Visibility = lAppModuly.Fenrevel And (lNastaveniaGlobal.FenrevelModulyFaktury Or lNastaveniaGlobal.FenrevelModulySklad)
        tabPI.Visibility = lAppModuly.Fenrevel And lNastaveniaGlobal.FenrevelModulySklad
        tabPolozky.Visibility = lAppModuly.Fenrevel And (lNastaveniaGlobal.FenrevelModulyFaktury Or lNastaveniaGlobal.FenrevelModulySklad)
        ' Example: Fenrevel is True, but FenrevelModulyObj and FenrevelModulyPF are both False.
        ' OD, OV and PolOPF are then hidden whatever the invoice and stock settings are.
        tabOD.Visibility = lAppModuly.Fenrevel And (lNastaveniaGlobal.FenrevelModulyObj Or lNastaveniaGlobal.FenrevelModulyPF)
        tabOV.Visibility = lAppModuly.Fenrevel And (lNastaveniaGlobal.FenrevelModulyObj Or lNastaveniaGlobal.FenrevelModulyPF)
        tabPolOPF.Visibility = lAppModuly.Fenrevel And (lNastaveniaGlobal.FenrevelModulyObj Or lNastaveniaGlobal.FenrevelModulyPF)
        tabCP.Visibility = lAppModuly.Fenrevel And lNastaveniaGlobal.FenrevelModulyCPCD

    End Sub

#End Region

End Class

End Namespace
