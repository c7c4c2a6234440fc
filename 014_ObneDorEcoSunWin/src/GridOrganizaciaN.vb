' Shows organisations (tOrganizacia) in a main grid panel, with tab pages whose child panels
' follow the selected organisation. Load opens a unit of work and binds the grid in one of two
' ways: a server-mode source over every organisation, or, in duplicate mode, a prefilled
' collection of organisations whose ICO occurs more than once. Each tab gets its panel only in the
' PageInit handler, which attaches it to UPanelGridOrganizacia under a property name.
' InitVisibility decides which tabs may appear from modules, global settings, licences and the
' JeSkolenie flag that Load sets. With Option Compare Text, VB string comparisons made in this
' file's own code ignore case.
Option Compare Text

Imports ObneDor.Fw.Data, ObneDor.Fw.Win, ObneDor.Fw.Base, ObneDor.EcoSun.Data, ObneDor.Fw.Common
Imports DevExpress.XtraEditors, DevExpress.XtraScheduler, DevExpress.XtraScheduler.Xml
Imports DevExpress.XtraScheduler.iCalendar, DevExpress.XtraScheduler.UI, DevExpress.XtraScheduler.Localization, DevExpress.XtraScheduler.Internal
Imports DevExpress.XtraEditors.Controls, DevExpress.Utils, DevExpress.Utils.Svg, DevExpress.Utils.Menu, DevExpress.Utils.Drawing, DevExpress.XtraBars
Imports DevExpress.XtraRichEdit, DevExpress.XtraCharts

Public Class GridOrganizaciaN
    Inherits bXtraForm

    ''' <summary>
    ''' Created in Load over all organisations, even in duplicate mode. The note tab's RTF panel is
    ''' bound to it, so that tab relies on Load having run first.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun
	''' <summary>
	''' True when at least one tSkolenie record exists. Load sets it and InitVisibility reads it to
	''' show or hide the trainings tab.
	''' </summary>
	Private JeSkolenie As Boolean

    ''' <summary>
    ''' When True, Load fills the grid only with organisations that share an ICO. It has to be set
    ''' before Load runs, as the constructor taking rezimDuplicitOrg does.
    ''' </summary>
    Private _rezimDuplicitOrganizacii As Boolean
    Public Property RezimDuplicitOrganizacii As Boolean
        Get
            Return _rezimDuplicitOrganizacii
        End Get
        Set(value As Boolean)
            _rezimDuplicitOrganizacii = value
        End Set
    End Property

    ''' <summary>
    ''' Every other constructor chains here first, so the designer components exist before
    ''' GridFormParam, RezimFormu or the category tree are touched.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        NastartujKategorie()
    End Sub

    ''' <summary>
    ''' The form mode comes from the caller's grid parameters rather than from a default.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        RezimFormu = Me.GridFormParam.RezimFormu

        NastartujKategorie()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal rezimDuplicitOrg As Boolean)
        Me.New(lAplikaciaWin)

        RezimDuplicitOrganizacii = rezimDuplicitOrg

        RezimFormu = Me.GridFormParam.RezimFormu

        NastartujKategorie()
    End Sub

    ''' <summary>
    ''' Set only by the constructor that takes NastavenyFilter. It makes the Shown handler swap the
    ''' grid filter for GridFormParam.Criteria.
    ''' </summary>
    Private FilterGridu As Boolean = False
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre, ByVal NastavenyFilter As Boolean)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
        FilterGridu = NastavenyFilter

        NastartujKategorie()
    End Sub


#Region "Objektova kategoria"
    ''' <summary>
    ''' Runs only when the global setting enables a category tree for organisations. The helper is
    ''' tied to the grid panel, LayoutControlItem7 and BLayoutControl1, and then loads its tree.
    ''' Load later calls PoLoade on the same helper if it exists.
    ''' </summary>
    Private Sub NastartujKategorie()

		If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PouzivatKategorieStromOrganizacie Then
            UPanelGridOrganizacia.ObjektKategorieHelper = New ObjektKategorie(UPanelGridOrganizacia, DirectCast(Me, bXtraForm), LayoutControlItem7, BLayoutControl1, "")
			DirectCast(UPanelGridOrganizacia.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()
		End If
	End Sub
#End Region

    ''' <summary>
    ''' While RefreshPoActivate is False, an activation only sets the flag to True without
    ''' refreshing. Every later activation while it stays True reloads the grid, so changes made in
    ''' other windows show up on return.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
		If RefreshPoActivate Then
			Me.UPanelGridOrganizacia.RefreshGrid()
		Else
			RefreshPoActivate = True
		End If
	End Sub

	Private Sub GridProjekt_Load(sender As System.Object, e As EventArgs) Handles Me.Load
        ' Stops the designer from opening a unit of work or querying data.
        If Systemove.IsDesignMode Then Exit Sub

        Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
		MainCollection = New XPServerCollectionSourceSun(Uow, GetType(tOrganizacia))
		' A criteria of Nothing matches any record, so this lookup only tests whether the
		' tSkolenie table has any rows at all.
		Dim qSkolenie As tSkolenie = Uow.FindObject(Of tSkolenie)(Nothing)
		JeSkolenie = qSkolenie IsNot Nothing

        If Not RezimDuplicitOrganizacii Then
            Me.UPanelGridOrganizacia.InitAsParent(MainCollection, Nothing, AplikaciaWin, False, False)
        Else
            ' Loading is turned off so the collection does not fetch organisations by itself. It
            ' holds only what AddRange puts into it below.
            KolekciaDuplicit = New XPCollectionSun(Of tOrganizacia)(Uow)
            KolekciaDuplicit.LoadingEnabled = False
            'Nacitanie
            Dim qDuplicits = (From org In Uow.Query(Of tOrganizacia)()
                     Group By myGroup = New With {org.ICO} Into Group
                     Where Group.Count() > 1
                     Select myGroup.ICO, Group.Count())

			' The grouped query runs here and yields one entry per ICO with more than one
			' organisation. For example, three rows with ICO 123 and one with 456 give a single
			' entry (123, 3), so cif becomes [123].
			Dim qList = qDuplicits.ToList()
			Dim cif = qList.Select(Function(z) z.ICO).ToList

            ' Fetches the full organisation rows for those ICO values and leaves out Nothing and
            ' empty ICO. Organisations that merely lack an ICO are therefore never listed as
            ' duplicates, even though they grouped together above.
            Dim subQuery = From o In Uow.Query(Of tOrganizacia)() Where cif.Contains(o.ICO) And o.ICO IsNot Nothing And o.ICO <> "" Select o
			Dim eList = subQuery.ToList
            KolekciaDuplicit.AddRange(eList)

            ' The duplicate list is bound as an in-memory collection, so it is not re-queried by
            ' server mode. New duplicates appear only when the form is reopened.
            Me.UPanelGridOrganizacia.InitAsParent(KolekciaDuplicit, Nothing, AplikaciaWin, False, False, Nothing)

            'Zakazane zobrazovanie duplicit cez zobrazenieDuplOrg
            Me.UPanelGridOrganizacia.barbtnZobrazenieDuplOrg.Enabled = False
        End If

        ' The helper exists only if NastartujKategorie created it. It needs the grid to be
        ' initialised first, which is why it comes after both InitAsParent branches.
        If Me.UPanelGridOrganizacia.ObjektKategorieHelper IsNot Nothing Then
            Me.UPanelGridOrganizacia.ObjektKategorieHelper.PoLoade()
        End If

	End Sub

    ''' <summary>
    ''' Filled and used only in duplicate mode; otherwise it stays Nothing.
    ''' </summary>
    Private KolekciaDuplicit As XPCollectionSun(Of tOrganizacia)

	''' <summary>
	''' Each tab builds its panel only when the tab control initialises that page. The string given
	''' to InitAsChildPanel names what the child panel binds to on the selected organisation. An
	''' optional type names the edit form the panel opens, and Nothing leaves that choice to the
	''' panel.
	''' </summary>
	Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
		If page Is tabUlohy Then
			Dim panel As New uPanelGridUloha
			page.AddPanel(panel, LayNew)
			panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Ulohy", Nothing, AplikaciaWin)
        ElseIf page Is tabAdresy Then
            Dim panel As New uPanelGridAdresa
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Adresy", Nothing, AplikaciaWin)
        ElseIf page Is tabVykazPrac Then
            Dim panel As New uPanelGridPraca
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Prace", Nothing, AplikaciaWin)
        ElseIf page Is tabPripady Then
            Dim panel As New uPanelGridProjekt
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Pripady", Nothing, AplikaciaWin)
            ' Typ is set after initialisation to -1, a value whose meaning lies in
            ' uPanelGridProjekt.
            panel.Typ = -1
        ElseIf page Is tabPrilohy Then
            Dim panel As New uPanelGridFileEcoSun
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Prilohy", Nothing, AplikaciaWin)
        ElseIf page Is tabPosta Then
            Dim panel As New uPanelGridPosta
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Posta", Nothing, AplikaciaWin)
        ElseIf page Is tabZariadenia Then
            Dim panel As New uPanelGridZariadenie
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Zariadenia", Nothing, AplikaciaWin)
        ElseIf page Is tabPrevadzky Then
            Dim panel As New uPanelGridPrevadzka
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Prevadzky", Nothing, AplikaciaWin)
        ElseIf page Is tabCisla Then
            Dim panel As New uPanelGridCislo
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "KomunikacnyZoznam", Nothing, AplikaciaWin)
        ElseIf page Is tabOsoby Then
            Dim panel As New uPanelGridOsoba
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Osoby", Nothing, AplikaciaWin)
        ElseIf page Is tabBankUcty Then
            Dim panel As New uPanelGridBankovyUcet
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "BankoveUcty", Nothing, AplikaciaWin)
        ElseIf page Is tabSkolenia Then
            Dim panel As New uPanelGridSkolenie
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Skolenia", Nothing, AplikaciaWin)
        ElseIf page Is tabSW Then
            Dim panel As New uPanelGridEswModuly
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Programy", GetType(EditEswModul), AplikaciaWin)
        ElseIf page Is tabVfpAktivacie Then
            Dim panel As New uPanelGridVfpAktivacie
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "VfpAktivacie", GetType(EditVfpAktivacia), AplikaciaWin)
        ElseIf page Is tabSaldo Then
            Dim panel As New uPanelGridSaldo
			' Name and DC_Postfix are set before AddPanel and initialisation to set this saldo
			' panel apart from others of the same type. Its column filter is cleared and it opens
			' in view-only mode.
			panel.Name = "UPanelGridSaldoOrg"
			panel.DC_Postfix = "Org"
			panel.GridView.ClearColumnsFilter()
			panel.jePrezeraciMod = True
			page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Saldo", Nothing, AplikaciaWin)
			' The data source is connected here only if InitAsChildPanel did not already connect
			' it.
			If Not panel.ConnectedDataSource Then panel.ConnectPanelDataSource(panel)

		ElseIf page Is tabVE Then
			Dim panel As New uPanelGridRokVE
			' The year-based panels share one pattern. RokProperty names the organisation property
			' they show, while Name and DC_Postfix keep panels of the same class apart.
			panel.RokProperty = "RokVE"
			panel.Name = "UPanelGridVE"
			panel.DC_Postfix = "VEFA"
			page.AddPanel(panel, LayNew)
			panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "VE", Nothing, AplikaciaWin)
        ElseIf page Is tabPE Then
            Dim panel As New uPanelGridRokPE
            panel.RokProperty = "RokPE"
            panel.Name = "UPanelGridPE"
            panel.DC_Postfix = "PEFA"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "PE", Nothing, AplikaciaWin)
        ElseIf page Is tabPolozkyDokladov Then
            Dim panel As New uPanelGridRokPol
            panel.RokProperty = "RokPol"
            panel.Name = "UPanelGridRokPol"
            panel.DC_Postfix = "RokPol"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Pol", Nothing, AplikaciaWin)
        ElseIf page Is BXtraTabPagePolOPF Then
            Dim panel As New uPanelGridRokPolOPF
            panel.RokProperty = "RokPolOPF"
            panel.Name = "UPanelGridRokPolOPF"
            panel.DC_Postfix = "RokPolOPF"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "PolOPF", Nothing, AplikaciaWin)
        ElseIf page Is tabOD Then
            Dim panel As New uPanelGridRokODPF
            panel.Name = "UPanelGridOD"
            panel.RokProperty = "RokODPFV"
            panel.DC_Postfix = "ODPFV"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "ODPFV", Nothing, AplikaciaWin)
        ElseIf page Is tabOV Then
            Dim panel As New uPanelGridRokOVFP
            panel.Name = "UPanelGridOV"
            panel.RokProperty = "RokOVPFD"
            panel.DC_Postfix = "OVPFD"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "OVPFD", Nothing, AplikaciaWin)
        ElseIf page Is tabCP Then
            Dim panel As New uPanelGridRokCP
            panel.Name = "UPanelGridCP"
            panel.RokProperty = "RokCP"
            panel.DC_Postfix = "CP"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "CP", Nothing, AplikaciaWin)
        ElseIf page Is tabSaldoObalov Then
            Dim panel As New uPanelGridRok
            panel.Name = "UPanelGridSO"
            panel.RokProperty = "RokSaldoObalov"
            panel.DC_Postfix = "SO"
            ' Unlike the itemised variant below, this packaging saldo is not view-only. It edits
            ' records through EditKartaStavOrganizacia.
            panel.jePrezeraciMod = False
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "SaldoObalov", GetType(EditKartaStavOrganizacia), AplikaciaWin)
		ElseIf page Is tabSaldoObalovPolozkove Then
			Dim panel As New uPanelGridRok
			panel.Name = "UPanelGridSOP"
			panel.RokProperty = "RokSaldoObalovPolozky"
			panel.DC_Postfix = "SOP"
			panel.jePrezeraciMod = True
			' The itemised packaging saldo is view-only and also calls the base panel's
			' button-hiding routine with False before it is added to the page.
			panel.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(False)
			page.AddPanel(panel, LayNew)
			panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "SaldoObalovPolozky", Nothing, AplikaciaWin)


		ElseIf page Is tabKatalogCisla Then
			Dim panel As New uPanelGridRok
			panel.RokProperty = "RokKatalogCisla"
			panel.DC_Postfix = "ORG"
			panel.jePrezeraciMod = True
			page.AddPanel(panel, LayNew)
			panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "KatalogCisla", Nothing, AplikaciaWin)
		ElseIf page Is tabZmluvy Then
            Dim panel As New uPanelGridZmluvy
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "Zmluvy", GetType(EditZmluva), AplikaciaWin)
        ElseIf page Is tabNavrhyZmluv Then
            Dim panel As New uPanelGridNavrhyZmluv
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "NavrhyZmluv", GetType(EditNavrhZmluvy), AplikaciaWin)
        ElseIf page Is tabSchvalovatelia Then
            Dim panel As New uPanelGridWfsOsobaOrganizacia
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "WfsOsoby", GetType(EditWfsOsobaOrganizacia), AplikaciaWin)
        ElseIf page Is tabPoznamka Then
            ' The note tab holds a user control rather than a grid panel. It is bound to the
            ' parent panel together with MainCollection through the Poznamka property.
            Dim panel As New RTFpanel
            page.AddUserControl(panel, Nothing)
            panel.InitAsGridChild(UPanelGridOrganizacia, MainCollection, "Poznamka", AplikaciaWin)
        ElseIf page Is tabPolozkyCennika Then
            Dim panel As New uPanelGridPolozkyCennika
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "CennikPolozky", Nothing, AplikaciaWin)
            ' Price-list items are shown under the organisation but cannot be created from this
            ' tab.
            panel.NovyDisabled = True
        ElseIf page Is tabGrafOdbytPoMesiacoch Then
            Dim panel As New uPanelChart
            page.AddUserControl(panel, Nothing)
            ' The chart draws OdbytPoMesiacochSumarne as bars, with RokMesiac as the argument and
            ' TrzbaBezDPH as the value.
            panel.InitAsGridChild(UPanelGridOrganizacia, "OdbytPoMesiacochSumarne", "RokMesiac", "TrzbaBezDPH", ViewType.Bar, AplikaciaWin)

        ElseIf page Is tabRiadkyOdbytPoMesiacoch Then
            Dim panel As New uPanelGridOrganizaciaOdbytMesiac
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "OdbytPoMesiacoch", Nothing, AplikaciaWin)
        End If

        ' The loyalty-card tab is handled apart from the chain above and only with the AppSHOP
        ' licence. Its edit form type comes from the EcoSun services.
        If CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppSHOP Then
            If page Is tabVernostneKarty Then
                Dim panel As New uPanelGridShopZakaznickaKarta
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(Me.UPanelGridOrganizacia, "ZakaznickeKarty", CType(AplikaciaWin, AplikaciaWinEcoSun).ManageTimersEcoSun.EcoSunServices.DajTypEditShopZakaznickaKarta(), AplikaciaWin)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Tabs set to False here stay hidden whatever the user chooses. A Mini licence hides most of
    ''' the CRM and FENREVEL tabs.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' The global settings are read through the main MDI form, while modules and flags come
        ' from the shared application data.
        Dim nastavenia As tNastaveniaEcoSunGlobal = CType(AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global
        Dim moduly As AppModuly = AplikaciaData.SpolocneAppData.Moduly

        Me.tabSW.Visibility = AplikaciaData.SpolocneAppData.ESW
        Me.tabVfpAktivacie.Visibility = AplikaciaData.SpolocneAppData.ESW
        Me.tabSkolenia.Visibility = JeSkolenie

        ' Saldo appears with any one of the Fenrevel, Pu or Ju modules.
        Me.tabSaldo.Visibility = moduly.Fenrevel Or moduly.Pu Or moduly.Ju
        ' VE, PE and document items need Fenrevel plus invoices or warehouse. For example,
        ' Fenrevel on, invoices off and warehouse on shows them, while warehouse off as well hides
        ' them.
        Me.tabVE.Visibility = moduly.Fenrevel And (nastavenia.FenrevelModulyFaktury Or nastavenia.FenrevelModulySklad)
        Me.tabPE.Visibility = moduly.Fenrevel And (nastavenia.FenrevelModulyFaktury Or nastavenia.FenrevelModulySklad)
        Me.tabPolozkyDokladov.Visibility = moduly.Fenrevel And (nastavenia.FenrevelModulyFaktury Or nastavenia.FenrevelModulySklad)
        Me.tabOD.Visibility = moduly.Fenrevel And (nastavenia.FenrevelModulyObj Or nastavenia.FenrevelModulyPF)
        Me.tabOV.Visibility = moduly.Fenrevel And (nastavenia.FenrevelModulyObj Or nastavenia.FenrevelModulyPF)

        ' The price-list tabs also need the CPCD module setting and are hidden by the Mini
        ' licence, as is the catalogue-numbers tab on the next lines.
        Me.tabCP.Visibility = moduly.Fenrevel And nastavenia.FenrevelModulyCPCD And Not Licencie.Mini
        Me.tabPolozkyCennika.Visibility = moduly.Fenrevel And nastavenia.FenrevelModulyCPCD And Not Licencie.Mini
        Me.tabKatalogCisla.Visibility = moduly.Fenrevel And Not Licencie.Mini
        ' Approvers need approval enabled in CRM or in Pro, and extended approval on top of it.
        ' The licence does not affect this tab.
        Me.tabSchvalovatelia.Visibility = (nastavenia.CrmModulySchvalovanie Or nastavenia.ProModulySchvalovanie) And nastavenia.RozsireneSchvalovanie
        Me.tabSaldoObalov.Visibility = moduly.Fenrevel And nastavenia.FenrevelModulyObaly
        ' The itemised packaging saldo adds the Quatavia flag to the conditions for the plain
        ' packaging saldo.
        Me.tabSaldoObalovPolozkove.Visibility = moduly.Fenrevel And nastavenia.FenrevelModulyObaly And AplikaciaData.SpolocneAppData.Quatavia

        Me.BXtraTabPagePolOPF.Visibility = moduly.Fenrevel And nastavenia.FenrevelModulyObj

        Me.tabZmluvy.Visibility = nastavenia.ProModulyZmluvy And Not Licencie.Mini
        Me.tabNavrhyZmluv.Visibility = nastavenia.ProModulyZmluvy And Not Licencie.Mini

        Me.tabUlohy.Visibility = (nastavenia.CrmModulyUlohy Or nastavenia.ProModulyUlohy) And Not Licencie.Mini
        ' Cases appear if any of the listed CRM or Pro case modules, or orders, is enabled, and
        ' never under Mini.
        Me.tabPripady.Visibility = (nastavenia.CrmModulyObchodnePripady Or nastavenia.CrmModulyServisnePripady Or nastavenia.CrmModulyProjekty Or nastavenia.CrmModulyReklamacie Or nastavenia.Zakazky Or nastavenia.ProModulyObchodnePripady Or nastavenia.ProModulyServisnePripady Or nastavenia.ProModulyProjekty Or nastavenia.ProModulyReklamacie) And Not Licencie.Mini

        Me.tabPosta.Visibility = (nastavenia.CrmModulyListovaPosta Or nastavenia.ProModulyListovaPosta) And Not Licencie.Mini
        Me.tabZariadenia.Visibility = (nastavenia.CrmModulyZariadenia Or nastavenia.ProModulyZariadenia) And Not Licencie.Mini
        Me.tabVykazPrac.Visibility = (nastavenia.CrmModulyVykazyPrac Or nastavenia.ProModulyVykazyPrac) And Not Licencie.Mini
    End Sub

    ''' <summary>
    ''' Saved layouts from an older layout version are handled by the shared reset routine.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Runs only after the form is shown, so the preset filter replaces whatever filter the grid
    ''' restored on load.
    ''' </summary>
    Private Sub GridOrganizaciaN_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Show()

        If FilterGridu Then
            ' The filter is cleared before the new criteria are assigned, so no old criteria mix
            ' with GridFormParam.Criteria. The select button is then disabled for this filtered
            ' view.
            Me.UPanelGridOrganizacia.GridView.ActiveFilterCriteria = Nothing
            Me.UPanelGridOrganizacia.GridView.ActiveFilterCriteria = GridFormParam.Criteria
            Me.UPanelGridOrganizacia.GridView.ApplyColumnsFilter()
            Me.UPanelGridOrganizacia.BarButtonItemVyber1.Enabled = False
        End If
    End Sub

	Private Sub UPanelGridOrganizacia_Load(sender As Object, e As EventArgs) Handles UPanelGridOrganizacia.Load

	End Sub
End Class
