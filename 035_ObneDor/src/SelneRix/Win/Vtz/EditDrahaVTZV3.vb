' Edits one runway-type inspected-equipment record (tVtzZariadenieDraha) in a DevExpress form
' whose editors are bound to the record through the base class's EditUnitOfWork. The parameterised
' constructor runs InitProperties, which binds the general sub-form and adds the
' inspection-schedule panel. Every other tab gets its panel only when the tab control raises
' PageInit. The Load handler then fills defaults for a new record and sets which layout items
' show. Later, a chosen organization changes the lookup filters, the window title and, when
' enabled, a proposed evidence number. The handlers share EditObject, EditUnitOfWork and the
' sub-form controls, so InitProperties must run before Load and before any PageInit work.
Imports fw = ObneDor.Fw
Imports sun = ObneDor.SelneRix
Imports base = ObneDor.Fw.Base
Imports winedit = ObneDor.Fw.Win
Imports devex = DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports devexens = DevExpress.XtraEditors
Imports dataSelneRix = ObneDor.EcoSun.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils.Menu
Imports winSelneRix = ObneDor.SelneRix.Win
Imports System.ComponentModel
Imports System.Linq.Expressions

Namespace SelneRix.Win.Vtz
Public Class EditDrahaVTZV3
    Inherits EditZariadenieBase

    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadok
    ''' <summary>
    ''' Typed view of EditObject; the CType throws InvalidCastException if the edited object is of
    ''' another type, and yields Nothing when EditObject is Nothing.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As dataSelneRix.tVtzZariadenieDraha
        Get
            Return CType(EditObject, dataSelneRix.tVtzZariadenieDraha)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs the base constructor first so EditObject, EditUnitOfWork and AplikaciaData exist before
    ''' InitializeComponent and InitProperties use them; in design mode nothing is bound.
    ''' </summary>
    Public Sub New(ByVal EDP As fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If base.Systemove.IsDesignMode = False Then
            Call InitProperties()
        End If
        ' This runs after InitProperties, which stored the enum value Dráha in oPomocnyObjekt, so
        ' once construction ends the field holds the edited object itself.
        oPomocnyObjekt = CType(EditObject, dataSelneRix.tVtzZariadenieDraha)
    End Sub

    ''' <summary>
    ''' Sets the record's kind to Dráha, then binds every editor of the general sub-form to a
    ''' property of EditObject. The Dráha kind is applied twice: on the record here, and as the
    ''' "DruhVtz = ?" filter on the group lookup, so only runway groups can be picked. Called only
    ''' from the parameterised constructor outside design mode, so the binding happens once per
    ''' form.
    ''' </summary>
    Private Sub InitProperties()
        CType(EditObject, dataSelneRix.tZariadenie).DruhVtz = dataSelneRix.EnumDruhVTZ.Dráha
        oPomocnyObjekt = dataSelneRix.EnumDruhVTZ.Dráha
        InicializujNahladObrazkaZariadenia()
        ' The evidence-number editor is given the unit of work, type and property name before it
        ' is bound on the next line.
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(dataSelneRix.tZariadenie), "EvidencneCislo")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, NameOf(dataSelneRix.tZariadenie.EvidencneCislo))
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, NameOf(dataSelneRix.tZariadenie.Nazov))
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditRokVyroby, NameOf(dataSelneRix.tZariadenie.RokVyroby))
        ' Manufacturer lookup runs a LINQ query over tOrganizacia; the grid columns come from
        ' SpolFunES.GetStlpceOrganizacia, and 750 is passed through unchanged.
        BindSearchLookUpEditLinq(SubFormZariadenieVTZ1.BTextEditVyrobca,
                                 NameOf(dataSelneRix.tOrganizacia.Nazov),
                            New fw.Data.QueryHelper(GetQuery(Of dataSelneRix.tOrganizacia), Nothing, "New(Oid)"),
                            "CisVyrobca!",
                            SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, NameOf(dataSelneRix.tZariadenie.SerioveCislo))
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, NameOf(dataSelneRix.tSkupinaVtz.SkupinaKod),
                   New fw.Data.XPCollectionSun(EditUnitOfWork, GetType(dataSelneRix.tSkupinaVtz), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", dataSelneRix.EnumDruhVTZ.Dráha)), "Skupina!",
                   {NameOf(dataSelneRix.tSkupinaVtz.SkupinaKod), NameOf(dataSelneRix.tSkupinaVtz.SkupinaNazov)})
        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, NameOf(dataSelneRix.tZariadenie.DatumZaradenia))
        ' Organization and operation lookups use server-mode collection sources, while location,
        ' group and state use XPCollectionSun, all in the same EditUnitOfWork so the chosen
        ' objects belong to the session that saves the record.
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, NameOf(dataSelneRix.tOrganizacia.Nazov),
                           New fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(dataSelneRix.tOrganizacia)), "Organizacia!",
                           {NameOf(dataSelneRix.tOrganizacia.Nazov),
                           dataSelneRix.tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName})
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, NameOf(dataSelneRix.tPrevadzka.Nazov),
                          New fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(dataSelneRix.tPrevadzka)), "Prevadzka!",
                          {NameOf(dataSelneRix.tPrevadzka.Nazov)})
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, NameOf(dataSelneRix.tUmiestnenie.Popis),
                          New fw.Data.XPCollectionSun(EditUnitOfWork, GetType(dataSelneRix.tUmiestnenie)), "UmiestnenieObjekt!", {NameOf(dataSelneRix.tUmiestnenie.Popis)})
        ' The responsible-person lookup lists only users returned by XpColPlatniUzivatelia for the
        ' criteria built from the global VtzZodpovedni setting.
        Dim CriteriaEditOrg As DevExpress.Data.Filtering.CriteriaOperator
        CriteriaEditOrg = dataSelneRix.DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, dataSelneRix.AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, NameOf(fw.Data.tUzivatelBase.LoginMeno),
                                       fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, CriteriaEditOrg),
                                        "Technik!", {NameOf(fw.Data.tUzivatel.LoginMeno),
                                                     NameOf(fw.Data.tUzivatel.Priezvisko),
                                                     NameOf(fw.Data.tUzivatel.Meno)})
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, NameOf(dataSelneRix.tStavZariadenia.Nazov),
                       New fw.Data.XPCollectionSun(EditUnitOfWork, GetType(dataSelneRix.tStavZariadenia)), "Stav!",
                       {NameOf(dataSelneRix.tStavZariadenia.Nazov)})
        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, dataSelneRix.tZariadenie.Fields.VyhovujePrevadzke.PropertyName)
        ' The schedule panel is added here and not in PageInit, because its ZmenaRiadkovGridu
        ' event drives the group lookup and the panel must exist before that tab is opened.
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        panelHarmonogram.InitAsChildEdit(EditObject, dataSelneRix.tZariadenie.Fields.DefiniciePrehliadok.PropertyName, Nothing, AplikaciaWin)
    End Sub
    ''' <summary>
    ''' Builds each tab's content the first time the tab control raises PageInit for that page,
    ''' matched by page name. In every panel case the panel is added to the page before
    ''' InitAsChildEdit, which binds it to the named collection of EditObject and, for inspections,
    ''' passes EditPrehliadkaVTZV3 as the detail form. Pages whose name matches no case stay empty.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                ' The name and DC_Postfix are set before the panel is added and initialised, so
                ' they are already in place when InitAsChildEdit runs.
                Dim Panel As New uPanelGridPrehliadkyV3
                Panel.Name = "uPanelGridPrehliadky_Polozky"
                Panel.DC_Postfix = "Polozky"
                page.AddPanel(Panel, LayNew)
                Panel.InitAsChildEdit(EditObject, dataSelneRix.tZariadenie.Fields.Prehliadky.PropertyName, GetType(EditPrehliadkaVTZV3), AplikaciaWin)
            Case BXtraTabPagePoruchy.Name
                Dim Panel As New uPanelGridPorucha
                page.AddPanel(Panel, LayNew)
                Panel.InitAsChildEdit(EditObject, NameOf(dataSelneRix.tZariadenie.Poruchy), Nothing, AplikaciaWin)
            Case BXtraTabPagePrilohy.Name
                Dim Panel As New uPanelGridFileSelneRix
                page.AddPanel(Panel, LayNew)
                ' The attachments collection is passed as the literal "Prilohy" rather than
                ' through NameOf, so renaming that property does not update this call.
                Panel.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin)
            Case BXtraTabPagePoznamky.Name
                ' Notes use an RTF panel bound directly to the Poznamka property instead of a
                ' grid.
                Dim RTF = New fw.Win.RTFpanel
                page.AddUserControl(RTF)
                BindXpoRtfPanel(RTF, NameOf(dataSelneRix.tZariadenie.Poznamka))
            ' Nothing to do here: InitProperties already added and initialised panelHarmonogram on
            ' this page.
            Case BXtraTabPageHarmonogram.Name
            Case BXtraTabPagePolozkyZariadenia.Name
                Dim Panel As New uPanelGridPolozkyZariadenia
                page.AddPanel(Panel, LayNew)
                Panel.InitAsChildEdit(EditObject, NameOf(dataSelneRix.tZariadenie.Polozky), Nothing, AplikaciaWin)
            Case BXtraTabPageTechnickeParametre.Name
                Dim Panel As New uPanelGridTechnickeParametre
                page.AddPanel(Panel, LayNew)
                Panel.InitAsChildEdit(EditObject, NameOf(dataSelneRix.tZariadenie.TechnickeParametre), Nothing, AplikaciaWin)
            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim Panel As New fw.Win.uPanelGrid
                page.AddPanel(Panel, LayNew)
                Panel.InitAsChildEdit(EditObject, NameOf(dataSelneRix.tZariadenie.BezpecnostnePrislusenstva), Nothing, AplikaciaWin)
            Case BXtraTabPageDokumentacia.Name
                Dim Panel As New uPanelGridZoznamDokumentacie
                page.AddPanel(Panel, LayNew)
                Panel.InitAsChildEdit(EditObject, NameOf(dataSelneRix.tZariadenie.ZoznamDokumentacie), Nothing, AplikaciaWin)
            Case BXtraTabPageObsluha.Name
                Dim Panel As New uPanelGridObsluhaVTZ
                page.AddPanel(Panel, LayNew)
                Panel.InitAsChildEdit(EditObject, NameOf(dataSelneRix.tZariadenie.ObsluhaZariadenia), Nothing, AplikaciaWin)
            Case BXtraTabPageMaterial.Name
                ' The material panel gets its DC_Postfix, its year property (RokPolFS) and
                ' ZakazEdit before InitAsChildEdit binds it to the PolFS collection.
                Dim Panel As New uPanelGridMaterial
                Panel.DC_Postfix = "material"
                Panel.RokProperty = NameOf(dataSelneRix.tZariadenie.RokPolFS)
                Panel.ZakazEdit = True
                page.AddPanel(Panel, LayNew)
                Panel.InitAsChildEdit(EditObject, NameOf(dataSelneRix.tZariadenie.PolFS), Nothing, AplikaciaWin)
            ' These two pages use sub-forms that already exist on the form, so only their editors
            ' are bound, in the Init methods below.
            Case BXtraTabPageTechPar.Name
                InitTechnickeParametreV3()
            Case BXtraTabPagePripojZariad.Name
                InitPripojeneZariadeniaV3()
            Case BXtraTabPageNedostatky.Name
                Dim Panel As New uPanelGridZoznamNedostatkovV3
                page.AddPanel(Panel, LayNew)
                ' This panel's InitAsChildEdit takes only the object and the application, not a
                ' collection name.
                Panel.InitAsChildEdit(EditObject, AplikaciaWin)
        End Select
    End Sub
    Private Sub InitNedostatkyV3()
        

    End Sub
    ''' <summary>
    ''' Binds the connected-device sub-form to the edited record and offers electric devices,
    ''' showing name and serial number.
    ''' </summary>
    Private Sub InitPripojeneZariadeniaV3()
        SubFormPripojeneZariadeniaV31.LenPrezeranie = False
        BindXpoLookup(SubFormPripojeneZariadeniaV31.BLookUpEditXnoElektrickeZariadenie, NameOf(dataSelneRix.tVtzZariadenieElektricke.Nazov),
                      New fw.Data.XPCollectionSun(EditUnitOfWork, GetType(dataSelneRix.tVtzZariadenieElektricke)), "ZariadenieElektricke!",
                      {NameOf(dataSelneRix.tVtzZariadenieElektricke.Nazov),
                       NameOf(dataSelneRix.tVtzZariadenieElektricke.SerioveCislo)})

    End Sub
    ''' <summary>
    ''' Binds the runway technical-parameter sub-form. Measurement-type and parameter-type lookups
    ''' use the same Dráha filter as the group lookup. The price editors are bound only when the
    ''' "VtzModulyFakturacia" visibility flag is True; otherwise they are hidden and left unbound.
    ''' </summary>
    Private Sub InitTechnickeParametreV3()

        TechParamDrahaVTZV31.LenPrezeranie = False
        BindXpoTextEdit(TechParamDrahaVTZV31.BCalcEditZatazenie, NameOf(dataSelneRix.tVtzZariadenieDraha.DrahaZatazenie))
        BindXpoTextEdit(TechParamDrahaVTZV31.BCalcEditDlzka, NameOf(dataSelneRix.tVtzZariadenieDraha.DrahaDlzka))
        BindXpoTextEdit(TechParamDrahaVTZV31.BCalcEditRozchod, NameOf(dataSelneRix.tVtzZariadenieDraha.DrahaRozchod))
        BindXpoTextEdit(TechParamDrahaVTZV31.BCalcEditVyskovaUroven, NameOf(dataSelneRix.tVtzZariadenieDraha.DrahaVyskovaUroven))
        BindXpoTextEdit(TechParamDrahaVTZV31.BTextEditTypoveOznacenie, NameOf(dataSelneRix.tVtzZariadenieDraha.TypoveOznacenie))
        BindXpoTextEdit(TechParamDrahaVTZV31.BTextEditPopisZariadenia, NameOf(dataSelneRix.tVtzZariadenieDraha.Popis))
        BindXpoLookup(TechParamDrahaVTZV31.BLookUpEditXnoDruhMerania, NameOf(dataSelneRix.tDruhMerania.Nazov),
                      New fw.Data.XPCollectionSun(EditUnitOfWork, GetType(dataSelneRix.tDruhMerania), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", dataSelneRix.EnumDruhVTZ.Dráha)), "DruhMerania!",
                      {NameOf(dataSelneRix.tDruhMerania.Nazov)})
        BindXpoLookup(TechParamDrahaVTZV31.BLookUpEditXnoTechnickeParametre, NameOf(dataSelneRix.tDruhTechnickehoParametra.Nazov),
                 New fw.Data.XPCollectionSun(EditUnitOfWork, GetType(dataSelneRix.tDruhTechnickehoParametra), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", dataSelneRix.EnumDruhVTZ.Dráha)), "DruhTechnickehoParametra!",
                 {NameOf(dataSelneRix.tDruhTechnickehoParametra.Nazov)})
        BindXpoLookup(TechParamDrahaVTZV31.BLookUpEditXnoDruhZariadenia, NameOf(dataSelneRix.tDruhZariadeniaDraha.Popis),
                      New fw.Data.XPCollectionSun(EditUnitOfWork, GetType(dataSelneRix.tDruhZariadeniaDraha)), "DruhZariadeniaDraha!",
                      {NameOf(dataSelneRix.tDruhZariadeniaDraha.Popis)})
        BindXpoTextEdit(TechParamDrahaVTZV31.BTextEditOsvedcenie, NameOf(dataSelneRix.tVtzZariadenieDraha.Osvedcenie))
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") = True Then
            BindXpoTextEdit(TechParamDrahaVTZV31.BCalcEditCena, NameOf(dataSelneRix.tVtzZariadenieDraha.Cena))
            BindXpoTextEdit(TechParamDrahaVTZV31.BCalcEditCelkovaCena, NameOf(dataSelneRix.tVtzZariadenieDraha.CelkovaCena))
            ' The total price is bound but disabled, so users can see it but not type into it.
            TechParamDrahaVTZV31.BCalcEditCelkovaCena.Enabled = False
            BindXpoCheckEdit(TechParamDrahaVTZV31.BCheckEditNezobrazovatCenu, NameOf(dataSelneRix.tVtzZariadenieDraha.NezobrazovatCenu))
        Else
            TechParamDrahaVTZV31.BCalcEditCena.Visible = False
            TechParamDrahaVTZV31.BCalcEditCelkovaCena.Visible = False
            TechParamDrahaVTZV31.BCalcEditCelkovaCena.Visible = False
            TechParamDrahaVTZV31.BCheckEditNezobrazovatCenu.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Runs once the form loads, outside design mode only. NovyZaznam comes first so parent
    ''' defaults are on the record before EndCurrentEdit pushes pending binding values. After that
    ''' the layout is adjusted: the title item follows the user's title-bar setting, and items for
    ''' other device kinds are hidden.
    ''' </summary>
    Private Sub EditDrahaVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If base.Systemove.IsDesignMode = False Then
            Call NovyZaznam()
            BindingContext(EditCollection).EndCurrentEdit()
            If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = fw.Data.ePruhNadpis.ZobrazitNadpis Then
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Always
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Žeriavová dráha"
            Else
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Never
            End If
            ' SkryLayoutItem gets the operation lookup with its layout item; the schedule button
            ' goes to SkryLayoutItemForButton together with the "VtzModulyPrehliadky" key.
            Call SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
            SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram,
                                    "VtzModulyPrehliadky")
            ' After the parameterised constructor, InitProperties has already set DruhVtz to
            ' Dráha, so this item stays hidden unless the kind changed in between.
            If EditObjectZariadenie.DruhVtz = dataSelneRix.EnumDruhVTZ.Elektrické Then
                SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = LayoutVisibility.Always
            Else
                SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = LayoutVisibility.Never
            End If
            SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = LayoutVisibility.Never

            SubFormPripojeneZariadeniaV31.LayoutControlItemElektrickeZariadenie.Visibility = LayoutVisibility.Always
            SubFormPripojeneZariadeniaV31.LayoutControlItemZeriavovaDraha.Visibility = LayoutVisibility.Never
            SubFormPripojeneZariadeniaV31.LayoutControlItemTlakovaNadoba.Visibility = LayoutVisibility.Never
            SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = LayoutVisibility.Never
            ' The switchboard-items page is hidden and also removed from the tab collection, so
            ' PageInit can never be raised for it.
            BXtraTabPagePolozkyRozvadzaca.Visibility = False
            Me.BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)
        End If
    End Sub

    ''' <summary>
    ''' Applies defaults only when the form is in new-record mode. It sets NovyKopia on the button
    ''' strip. If the parent object is a location, the record takes that location and its
    ''' organization. Each value is written to both the object and its editor, and both editors are
    ''' then disabled so the record stays tied to the parent. A parent of any other type leaves the
    ''' fields as they are.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = fw.Win.EditMod.rim_Novy Then
            UcStyriEditTlacitka1.NovyKopia = True
            If ParentObject IsNot Nothing Then
                If TypeOf (ParentObject) Is dataSelneRix.tUmiestnenie Then
                    CType(EditObject, dataSelneRix.tZariadenie).Organizacia = CType(ParentObject, dataSelneRix.tUmiestnenie).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, dataSelneRix.tZariadenie).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False
                    CType(EditObject, dataSelneRix.tVtzZariadenieDraha).UmiestnenieObjekt = CType(ParentObject, dataSelneRix.tUmiestnenie)
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, dataSelneRix.tVtzZariadenieDraha).UmiestnenieObjekt
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The base handler runs first so a new EditObject exists. The image preview is then rebuilt
    ''' for it, the parent defaults are applied again, and focus moves to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        Call InicializujNahladObrazkaZariadenia()
        Call NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()
    End Sub


    ''' <summary>
    ''' Re-filters the location lookup by organization and operation, then rebuilds the window
    ''' title.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs)
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        Call SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' Re-filters the operation and location lookups by the chosen organization and refreshes the
    ''' title before the evidence-number proposal below.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs)
        NastavLookupyPodlaOrganizacie()
        Call SetFormText()
        ' Proposes an evidence number only when Dalveria is set, an organization is chosen and the
        ' evidence number is still empty, so a number the user typed is never overwritten.
        If CType(AplikaciaData, dataSelneRix.AplikaciaDataEcosun).SpolocneAppData.Dalveria Then
            If fw.Data.DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
                If fw.Data.DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue) = False Then
                    Dim Organizacia As dataSelneRix.tOrganizacia
                    Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, dataSelneRix.tOrganizacia)
                    If Organizacia.IdOrganizacie IsNot Nothing Then
                        Dim StrCast As String = String.Empty
                        Dim Zac As Boolean = False
                        ' Builds a prefix of at most four digits from the organization ID.
                        ' Collection starts at the first character from 1 to 9, so characters
                        ' before it, leading zeros included, are skipped. After that, VratCislo
                        ' drops non-digits and keeps zeros. Example: "SK0012345678" gives "1234"
                        ' and the loop stops. An ID with fewer digits gives a shorter string, and
                        ' one with none gives an empty string.
                        For i As Integer = 0 To Organizacia.IdOrganizacie.Length - 1
                            If Organizacia.IdOrganizacie(i) > "0"c AndAlso Organizacia.IdOrganizacie(i) <= "9"c Then
                                Zac = True
                            End If
                            If Zac = True Then
                                StrCast = StrCast & VratCislo(Organizacia.IdOrganizacie(i))
                                If StrCast.Length = 4 Then Exit For

                            End If
                        Next
                        ' The organization is set on the record before the evidence number so both
                        ' describe the same choice. The editor is then refreshed from the object.
                        EditObjectZariadenie.Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, dataSelneRix.tOrganizacia)
                        EditObjectZariadenie.EvidencneCislo = StrCast
                        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                        ' DoplnEanOver gets the unit of work, the prefix and the pair
                        ' (tZariadenie, EvidencneCislo). Only a non-Nothing result replaces the
                        ' prefix; otherwise the bare prefix stays as the evidence number.
                        Dim UplneCislo As String = fw.Data.DataSpolFun.DoplnEanOver(Me.EditUnitOfWork, CStr(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue), Nothing, {New Tuple(Of Type, String)(GetType(dataSelneRix.tZariadenie), NameOf(dataSelneRix.tZariadenie.EvidencneCislo))})
                        If UplneCislo IsNot Nothing Then
                            EditObjectZariadenie.EvidencneCislo = UplneCislo
                            SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the character as a one-character string if it is a digit 0–9, otherwise an empty
    ''' string, so appending the result skips non-digits.
    ''' </summary>
    Private Function VratCislo(znak As Char) As String
        If znak >= "0"c AndAlso znak <= "9"c Then
            Return znak
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' The same organization filter is applied to the operation and location lookups, one SpolFunES
    ''' call each.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        Call SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        Call SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Rebuilds the title from scratch each time, so repeated calls never pile up parts. Each of
    ''' organization, operation and location is appended only when its editor has a value. Example:
    ''' organization "A", no operation, location "B" gives "Zariadenie / A / B".
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        If fw.Data.DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim Organizacia As dataSelneRix.tOrganizacia
            Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, dataSelneRix.tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, Organizacia.Nazov)
        End If
        If fw.Data.DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            ' The variable holds a tPrevadzka despite its name; the operation name is appended.
            Dim Organizacia As dataSelneRix.tPrevadzka
            Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, dataSelneRix.tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, Organizacia.Nazov)
        End If
        If fw.Data.DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim Umiestnenie As dataSelneRix.tUmiestnenie
            Umiestnenie = CType(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, dataSelneRix.tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, Umiestnenie.Popis)
        End If
    End Sub

    Private Sub PopisSchopny()

    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditDrahaVTZ_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If base.Systemove.IsDesignMode = False Then
            PopisSchopny()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the image preview whenever the base class calls FormLoad, so it matches the current
    ''' record and edit mode.
    ''' </summary>
    Public Overrides Sub FormLoad()
        Call PopisSchopny()
        Call InicializujNahladObrazkaZariadenia()
    End Sub


    ''' <summary>
    ''' The main image is editable only when the form is not in browse mode and the save button is
    ''' enabled; otherwise the preview is shown read-only.
    ''' </summary>
    Private Sub InicializujNahladObrazkaZariadenia()
        SubFormZariadenieVTZ1.InicializujHlavnyObrazok(EditObjectZariadenie, EditUnitOfWork, EditMod <> fw.Win.EditMod.rim_Prehliadanie AndAlso BarButtonItemUloz.Enabled)
    End Sub

    ''' <summary>
    ''' Generates inspection definitions into the record's DefiniciePrehliadok collection from the
    ''' selected Skupina, under the key "ZariadenieDraha".
    ''' </summary>
    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs)
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieDraha", CType(EditObject, dataSelneRix.tZariadenie).Skupina, CType(EditObject, dataSelneRix.tVtzZariadenieDraha).DefiniciePrehliadok)
    End Sub


    ''' <summary>
    ''' Runs when the schedule grid's rows change. Definitions are generated from the selected
    ''' group, so the group lookup is enabled only while the collection is empty. If EditObject or
    ''' the collection is Nothing, the lookup keeps its current state.
    ''' </summary>
    Public Sub EditDrahaVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject IsNot Nothing Then
            If CType(EditObject, dataSelneRix.tVtzZariadenieDraha).DefiniciePrehliadok IsNot Nothing Then
                If CType(EditObject, dataSelneRix.tVtzZariadenieDraha).DefiniciePrehliadok.Count < 1 Then
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True

                Else
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Layout upgrades are handed to LayoutUpgradeReset with the original sender and arguments.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Call Me.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
