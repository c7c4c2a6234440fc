' Builds the edit form for a gas device record and binds its editors to the form's edited object
' and unit of work. The constructor calls InitProperties, which marks the object as a gas device,
' binds the header sub-form, fills the detail, technical-parameter, price and connected-device
' panels, and attaches the inspection schedule panel. The tab control builds the other tab pages
' one at a time through PageInit, and Load applies visibility rules and prefills a new record from
' its parent location. Organization and operation changes re-filter the dependent lookups and
' rebuild the window title. Schedule grid changes decide whether the group lookup can still be
' edited.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.XagFun
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Vtz
Public Class EditPlynoveVTZV3

    ''' <summary>
    ''' Declared WithEvents so that EditPlynoveVTZ_ZmenaRiadkovGridu can handle its
    ''' ZmenaRiadkovGridu event. It is created with the form and added to its tab in InitProperties,
    ''' not in PageInit.
    ''' </summary>
    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadok
    ''' <summary>
    ''' Hosts the details, technical-parameter and price sub-forms. InitPodrobnosti,
    ''' InitTechnickeParametre and InitCena bind its controls before the Technical Parameters page
    ''' adds it, so the page shows controls that are already bound.
    ''' </summary>
    Private ReadOnly panelTechnickeParametre As New TechParamPlynoveVTZV3
    ''' <summary>
    ''' Bound in InitPripojeneZariadeniaV3, then added to its tab page unchanged in PageInit. Its
    ''' layout items are shown or hidden in Load.
    ''' </summary>
    Private ReadOnly panelPripojeneZariadenia As New subFormPripojeneZariadeniaV3


    ''' <summary>
    ''' Typed view of EditObject, used by the image preview, Load and the evidence-number logic.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadeniePlynove
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Runs only InitializeComponent. Without the EDP argument, nothing is bound and InitProperties
    ''' never runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        ' The base constructor must run first, because it supplies EditObject, EditUnitOfWork and
        ' AplikaciaData, and every binding in InitProperties reads them.
        Call MyBase.New(EDP)
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        InitializeComponent()

        ' If not in the designer, then initialise the form.
        If Not Systemove.IsDesignMode Then
            ' Skipped in design mode, so the designer never touches data binding or lookup
            ' collections.
            Me.InitProperties()
        End If

        ' Runs after InitProperties, so this edited-object value replaces the enum value
        ' InitProperties stored in oPomocnyObjekt. It also runs in design mode.
        oPomocnyObjekt = CType(EditObject, tVtzZariadeniePlynove)
    End Sub

    ''' <summary>
    ''' Sets up the whole form in a fixed order. The device kind is set first, then the header
    ''' sub-form is bound, then the detail, technical, connected-device and price panels, and the
    ''' schedule panel is attached last. Several lookups filter on DruhVtz = Plynové, so they only
    ''' offer gas-specific groups, measurement kinds and parameter kinds.
    ''' </summary>
    Private Sub InitProperties()
        ' The kind is set before any binding, so the bound editors and later kind checks such as
        ' the one in Load see a gas device.
        CType(EditObject, tZariadenie).DruhVtz = Data.EnumDruhVtz.Plynové

        oPomocnyObjekt = EnumDruhVtz.Plynové

        ' Initialised here, and again in BarKlikNovy and FormLoad, so the preview follows the
        ' current object and its editability.
        Me.InicializujNahladObrazkaZariadenia()


        ' The evidence-number editor is initialised against tZariadenie.EvidencneCislo in the unit
        ' of work before it is bound to the same property.
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), "EvidencneCislo")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, "EvidencneCislo")

        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, "Nazov")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditRokVyroby, "RokVyroby")
        ' The manufacturer search lookup uses a query over tOrganizacia with its own column set
        ' and width, rather than an XPO collection.
        BindSearchLookUpEditLinq(SubFormZariadenieVTZ1.BTextEditVyrobca, "Nazov", _
                           New ObneDor.Fw.Data.QueryHelper(GetQuery(Of tOrganizacia), Nothing, "New(Oid)", "", ""), _
                           "CisVyrobca!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750)


        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, "SerioveCislo")

        ' Only groups whose DruhVtz is Plynové are offered. EditPlynoveVTZ_ZmenaRiadkovGridu
        ' enables or disables this lookup later.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, "SkupinaKod", New XPCollectionSun(EditUnitOfWork, GetType(Data.tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", Data.EnumDruhVtz.Plynové)), "Skupina!", _
                   New String() {"SkupinaKod", "SkupinaNazov"})


        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, "DatumZaradenia")

        ' Organization and operation lookups use server-mode collection sources. Their change
        ' events drive NastavLookupyPodlaOrganizacie and NastavLookupyPodlaOrganizacieAPrevadzky
        ' further down.
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, "Nazov", _
                          New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", New String() {"Nazov", tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName})
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, "Nazov", _
                          New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), "Prevadzka!", New String() {"Nazov"})

        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, "Popis", _
                      New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", New String() {"Popis"})

        ' The responsible-person criteria come from the global VTZ settings. Only users matching
        ' them appear in the technician lookup below.
        Dim critZodpovedni = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)

        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, "LoginMeno", _
                   ObneDor.Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, critZodpovedni), "Technik!", _
                   New String() {"LoginMeno", "Priezvisko", "Meno"})

        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, "Nazov", _
                      New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), "Stav!", New String() {"Nazov"})


        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")


        InitPodrobnosti()
        InitTechnickeParametre()
        InitPripojeneZariadeniaV3()

        InitCena()

        ' The schedule panel is added here at construction. For that reason PageInit returns for
        ' the schedule page instead of adding a second panel.
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        ' Binds the schedule grid to the object's DefiniciePrehliadok collection, the same
        ' collection EditPlynoveVTZ_ZmenaRiadkovGridu counts.
        panelHarmonogram.InitAsChildEdit(Me.EditObject, "DefiniciePrehliadok", , Me.AplikaciaWin, True)

    End Sub

    ''' <summary>
    ''' Binds the details sub-form inside panelTechnickeParametre. Measurement kinds and
    ''' technical-parameter kinds are filtered to gas devices, the same way as the group lookup.
    ''' </summary>
    Private Sub InitPodrobnosti()
        Dim podFrm As subFormPodrobnostiV3 = panelTechnickeParametre.SubFormPodrobnosti1

        BindXpoTextEdit(podFrm.BTextEditTypoveOznacenie, "TypoveOznacenie")
        BindXpoTextEdit(podFrm.BTextEditPopisZariadenia, "Popis")
        BindXpoLookup(podFrm.BLookUpEditXnoDruhMerania, "Nazov", _
      New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Plynové)), "DruhMerania!", _
      New String() {"Nazov"})
        BindXpoLookup(podFrm.BLookUpEditXnoTechnickeParametre, "Nazov", _
              New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Plynové)), "DruhTechnickehoParametra!", _
      New String() {"Nazov"})

        ' Device kinds come from tDruhZariadeniaPlynove without a criteria filter.
        BindXpoLookup(podFrm.BLookUpEditXnoDruhZariadenia, "Popis", _
              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaPlynove)), "DruhZariadeniaPlynove!", _
       New String() {"Popis"})
        BindXpoTextEdit(podFrm.BTextEditOsvedcenie, "Osvedcenie")

    End Sub

    ''' <summary>
    ''' Binds every technical-parameter editor to its property by name. For many numeric editors,
    ''' the edit mask is also used as the display format, and the mask's decimal places match
    ''' Precision. For example, "##0.00" pairs with Precision 2, "##0.0" with 1 and "##0" with 0.
    ''' </summary>
    Private Sub InitTechnickeParametre()
        Dim techPar As TechParamPlynoveVTZpV3 = panelTechnickeParametre.TechParamPlynoveVTZ1

        BindXpoTextEdit(techPar.BTextEditDruhPlynu, "DruhPlynu")

        BindXpoTextEdit(techPar.BCalcEditPretlakPlynu, "PretlakPlynu")
        BindXpoTextEdit(techPar.BCalcEditPrietokPlynu, "PrietokPlynu")

        BindXpoTextEdit(techPar.BCalcEditPrikon, "Prikon")
        ' Using the mask as the display format keeps the shown value and the edited value in the
        ' same format.
        techPar.BCalcEditPrikon.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditPrikon.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditPrikon.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditVykon, "Vykon")
        techPar.BCalcEditVykon.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditVykon.Properties.Mask.EditMask = "### ##0.00"
        techPar.BCalcEditVykon.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditPripajTlak, "PripajTlak")
        BindXpoTextEdit(techPar.BCalcEditSpotrebaPlynu, "SpotrebaPlynu")
        BindXpoTextEdit(techPar.BTextEditKategoriaSpotrebica, "KategoriaSpotrebica")
        BindXpoTextEdit(techPar.BTextEditVyhotOdvodSpalin, "VyhotOdvodSpalin")

        BindXpoTextEdit(techPar.BCalcEditNajPracTlak, "NajPracTlak")
        BindXpoTextEdit(techPar.BTextEditMaterialPotrubia, "MaterialPotrubia")
        BindXpoTextEdit(techPar.BTextEditVonkajsiPriemer, "VonkajsiPriemer")
        BindXpoTextEdit(techPar.BTextEditZacKonUseku, "ZacKonUseku")

        BindXpoTextEdit(techPar.BCalcEditVstupnyTlak, "VstupnyTlak")
        BindXpoTextEdit(techPar.BCalcEditVystupnyTlak, "VystupnyTlak")
        BindXpoTextEdit(techPar.BCalcEditMaxDovolTlak, "MaxDovolTlak")
        BindXpoTextEdit(techPar.BCalcEditPrietok, "Prietok")
        BindXpoTextEdit(techPar.BTextEditDN, "DN")
        BindXpoTextEdit(techPar.BCalcEditPocPripFlias, "PocPripFlias")
        BindXpoTextEdit(techPar.BCalcEditVelkostFlias, "VelkostFlias")
        BindXpoTextEdit(techPar.BCalcEditVykonStanice, "VykonStanice")

        BindXpoTextEdit(techPar.BCalcEditStanVstupTlak, "StanVstupTlak")
        BindXpoTextEdit(techPar.BCalcEditStanVystTlak, "StanVystTlak")

        BindXpoTextEdit(techPar.BCalcEditDlzkaPlynovodu, "DlzkaPlynovodu")

        BindXpoTextEdit(techPar.BCalcEditObsahChladiva, "ObsahChladiva")

        BindXpoTextEdit(techPar.BCalcEditVykon80_60St, "Vykon80a60St")
        techPar.BCalcEditVykon80_60St.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditVykon80_60St.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditVykon80_60St.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditVykon40_30St, "Vykon40a30St")
        techPar.BCalcEditVykon40_30St.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditVykon40_30St.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditVykon40_30St.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditMnozVyrobPary, "MnozVyrobPary")
        techPar.BCalcEditMnozVyrobPary.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditMnozVyrobPary.Properties.Mask.EditMask = "### ##0.00"
        techPar.BCalcEditMnozVyrobPary.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditElPrikonKotla, "ElPrikonKotla")
        techPar.BCalcEditElPrikonKotla.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditElPrikonKotla.Properties.Mask.EditMask = "##0"
        ' The only whole-number field in this set: the mask has no decimal part and Precision is
        ' 0.
        techPar.BCalcEditElPrikonKotla.Properties.Precision = 0

        BindXpoTextEdit(techPar.BCalcEditMaxPrevTlak, "MaxPrevTlak")
        techPar.BCalcEditMaxPrevTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditMaxPrevTlak.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditMaxPrevTlak.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditMaxPrevTeplota, "MaxPrevTeplota")
        techPar.BCalcEditMaxPrevTeplota.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditMaxPrevTeplota.Properties.Mask.EditMask = "##0.0"
        techPar.BCalcEditMaxPrevTeplota.Properties.Precision = 1

        BindXpoTextEdit(techPar.BCalcEditMinTeplotaNapVody, "MinTeplotaNapVody")
        techPar.BCalcEditMinTeplotaNapVody.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditMinTeplotaNapVody.Properties.Mask.EditMask = "##0.0"
        techPar.BCalcEditMinTeplotaNapVody.Properties.Precision = 1

        BindXpoTextEdit(techPar.BCalcEditVystupnaTeplotaPary, "VystupnaTeplotaPary")
        techPar.BCalcEditVystupnaTeplotaPary.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditVystupnaTeplotaPary.Properties.Mask.EditMask = "##0.0"
        techPar.BCalcEditVystupnaTeplotaPary.Properties.Precision = 1

        ' The three image combo boxes (PracovneMedium, Palivo and DruhZemnehoPlynu) are set up
        ' through SetParams with their enum type instead of BindXpoTextEdit.
        techPar.BImageComboBoxEditPracovneMedium.SetParams(Me, "PracovneMedium", GetType(EnumPracovneMedium))
        BindXpoTextEdit(techPar.BCalcEditObjem, "Objem")
        techPar.BCalcEditObjem.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditObjem.Properties.Mask.EditMask = "## ##0.00"
        techPar.BCalcEditObjem.Properties.Precision = 2

        techPar.BImageComboBoxEditPalivo.SetParams(Me, "Palivo", GetType(EnumPalivo))

        BindXpoTextEdit(techPar.BCalcEditTlakPlynuNadoby, "TlakPlynuNadoby")
        techPar.BCalcEditTlakPlynuNadoby.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditTlakPlynuNadoby.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditTlakPlynuNadoby.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditIstenie, "Istenie")
        techPar.BCalcEditIstenie.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditIstenie.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditIstenie.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditPrevTlak, "PrevTlak")
        techPar.BCalcEditPrevTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditPrevTlak.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditPrevTlak.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditPrevTeplotaOd, "PrevTeplotaOd")
        techPar.BCalcEditPrevTeplotaOd.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditPrevTeplotaOd.Properties.Mask.EditMask = "##0.0"
        techPar.BCalcEditPrevTeplotaOd.Properties.Precision = 1

        BindXpoTextEdit(techPar.BCalcEditPrevTeplotaDo, "PrevTeplotaDo")
        techPar.BCalcEditPrevTeplotaDo.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditPrevTeplotaDo.Properties.Mask.EditMask = "##0.0"
        techPar.BCalcEditPrevTeplotaDo.Properties.Precision = 1

        BindXpoTextEdit(techPar.BCalcEditVstupnyPretlakPlynu, "VstupnyPretlakPlynu")
        techPar.BCalcEditVstupnyPretlakPlynu.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditVstupnyPretlakPlynu.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditVstupnyPretlakPlynu.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditSkusobnyTlak, "SkusobnyTlak")
        techPar.BCalcEditSkusobnyTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditSkusobnyTlak.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditSkusobnyTlak.Properties.Precision = 2

        techPar.BImageComboBoxEditDruhZemnehoPlynu.SetParams(Me, "DruhZemnehoPlynu", GetType(EnumDruhZemnehoPlynu))

        BindXpoTextEdit(techPar.BCalcEditMernaHmotnost, "MernaHmotnost")
        techPar.BCalcEditMernaHmotnost.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditMernaHmotnost.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditMernaHmotnost.Properties.Precision = 2

        BindXpoTextEdit(techPar.BCalcEditVyhrevnost, "Vyhrevnost")
        techPar.BCalcEditVyhrevnost.Properties.Mask.UseMaskAsDisplayFormat = True
        techPar.BCalcEditVyhrevnost.Properties.Mask.EditMask = "##0.00"
        techPar.BCalcEditVyhrevnost.Properties.Precision = 2

        BindXpoTextEdit(techPar.BTextEditVybusnaKoncentracia, "VybusnaKoncentracia")
        BindXpoTextEdit(techPar.BTextEditPrevadzkovyTlak, "PrevadzkovyTlak")

    End Sub

    ''' <summary>
    ''' Lets the connected-device panel be edited and offers electrical devices as the items to
    ''' connect, listed by name and serial number.
    ''' </summary>
    Private Sub InitPripojeneZariadeniaV3()
        panelPripojeneZariadenia.LenPrezeranie = False

        BindXpoLookup(panelPripojeneZariadenia.BLookUpEditXnoElektrickeZariadenie, "Nazov", _
                      New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieElektricke)), "ZariadenieElektricke!", _
               New String() {"Nazov", "SerioveCislo"})

    End Sub

    ''' <summary>
    ''' Price editors are bound only when the VtzModulyFakturacia module is visible. Otherwise the
    ''' price layout item is hidden and its editors stay unbound. Load applies the same visibility
    ''' rule again.
    ''' </summary>
    Private Sub InitCena()
        Dim podFrm As subFormCena = panelTechnickeParametre.SubFormCena1

        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
            panelTechnickeParametre.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BindXpoTextEdit(podFrm.BCalcEditCena, "Cena")
            BindXpoTextEdit(podFrm.BCalcEditCelkovaCena, "CelkovaCena")
            ' CelkovaCena is bound but disabled, so it only displays the stored value and the user
            ' cannot type into it.
            podFrm.BCalcEditCelkovaCena.Enabled = False
            BindXpoCheckEdit(podFrm.BCheckEditNezobrazovatCenu, "NezobrazovatCenu")
        Else
            panelTechnickeParametre.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub


    ''' <summary>
    ''' The inspection and fault tabs follow their module visibility flags. The other tabs are not
    ''' touched here.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As ObneDor.Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        Me.BXtraTabPagePrehliadky.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        Me.BXtraTabPagePoruchy.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPoruchy")

    End Sub

    ''' <summary>
    ''' Builds a tab page's content when the tab control raises PageInit for it, choosing by page
    ''' name. Most pages get a child grid bound to one collection property of EditObject by name.
    ''' Pages with no matching case get nothing.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As ObneDor.Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim pan As New uPanelGridPrehliadkyV3
                ' A fixed name and DC_Postfix give this grid its own identity, which may matter to
                ' stored layouts keyed by control name.
                pan.Name = "uPanelGridPrehliadky_Polozky"
                pan.DC_Postfix = "Polozky"
                page.AddPanel(pan, LayNew)
                ' Only this grid gets an explicit edit form type, EditPrehliadkaVTZV3. The others
                ' leave that argument empty.
                pan.InitAsChildEdit(Me.EditObject, "Prehliadky", GetType(EditPrehliadkaVTZV3), Me.AplikaciaWin, True)


            Case BXtraTabPagePoruchy.Name
                Dim pan As New uPanelGridPorucha
                page.AddPanel(pan, LayNew)
                pan.InitAsChildEdit(Me.EditObject, "Poruchy", , Me.AplikaciaWin, True)

            Case BXtraTabPageNedostatky.Name
                Dim pan As New uPanelGridZoznamNedostatkovV3
                page.AddPanel(pan, LayNew)
                ' The defects grid is initialised with the object and application only, with no
                ' collection name.
                pan.InitAsChildEdit(Me.EditObject, Me.AplikaciaWin)

            Case BXtraTabPagePrilohy.Name
                Dim pan As New uPanelGridFileEcoSun()
                page.AddPanel(pan, LayNew)
                pan.InitAsChildEdit(Me.EditObject, "Prilohy", , Me.AplikaciaWin, True)

            Case BXtraTabPagePoznamky.Name
                Dim rtf As New RTFpanel
                page.AddUserControl(rtf)
                ' The notes page is an RTF panel bound directly to the Poznamka property, not a
                ' child grid.
                BindXpoRtfPanel(rtf, "Poznamka")

            Case BXtraTabPageHarmonogram.Name
                ' Nothing is added here, because InitProperties already placed panelHarmonogram on
                ' this page.
                Return

            Case BXtraTabPagePolozkyZariadenia.Name
                Dim pan As New uPanelGridPolozkyZariadenia
                page.AddPanel(pan, LayNew)
                pan.InitAsChildEdit(Me.EditObject, "Polozky", , Me.AplikaciaWin, True)

            Case BXtraTabPageTechnickeParametre.Name
                ' Reuses the panel bound in InitProperties. Only its inner grid is initialised
                ' here, against TechnickeParametre.
                page.AddUserControl(panelTechnickeParametre, LayNew)
                panelTechnickeParametre.UPanelGridTechnickeParametre1.InitAsChildEdit(Me.EditObject, "TechnickeParametre", , Me.AplikaciaWin, True)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim pan As New ObneDor.Fw.Win.uPanelGrid
                page.AddPanel(pan, LayNew)
                pan.InitAsChildEdit(Me.EditObject, "BezpecnostnePrislusenstva", , Me.AplikaciaWin, True)

            Case BXtraTabPageDokumentacia.Name
                Dim pan As New uPanelGridZoznamDokumentacie
                page.AddPanel(pan, LayNew)
                pan.InitAsChildEdit(Me.EditObject, "ZoznamDokumentacie", , Me.AplikaciaWin, True)

            Case BXtraTabPageObsluha.Name
                Dim pan As New uPanelGridObsluhaVTZ
                page.AddPanel(pan, LayNew)
                pan.InitAsChildEdit(Me.EditObject, "ObsluhaZariadenia", , Me.AplikaciaWin, True)

            Case BXtraTabPageMaterial.Name
                Dim pan As New uPanelGridMaterial
                pan.RokProperty = "RokPolFS"
                pan.DC_Postfix = "material"
                ' The material grid is read-only here (ZakazEdit) and reads yearly data through
                ' the RokPolFS property.
                pan.ZakazEdit = True
                page.AddPanel(pan, LayNew)
                pan.InitAsChildEdit(Me.EditObject, "PolFS", , Me.AplikaciaWin, True)

            Case BXtraTabPagePripojeneZariadenia.Name

                ' Adds the connected-device panel already bound in InitPripojeneZariadeniaV3. No
                ' further initialisation is needed.
                page.AddUserControl(panelPripojeneZariadenia, LayNew)

        End Select
    End Sub

    ''' <summary>
    ''' Prefills new records, commits pending binding edits and applies the layout visibility rules.
    ''' All of this is skipped in design mode.
    ''' </summary>
    Private Sub EditPlynoveVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            NovyZaznam()
            ' Ends the current edit of EditCollection's binding context, so values set on the
            ' object and editors in NovyZaznam are committed before the user starts working.
            BindingContext(EditCollection).EndCurrentEdit()

            ' The header caption item is shown with a fixed gas-device caption only for the
            ' NastavenoVoVlastnostiRea title-bar setting. Otherwise it is hidden.
            If Me.AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ObneDor.Fw.Data.ePruhNadpis.NastavenoVoVlastnostiRea Then
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Plynové zariadenie"
            Else
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)

            ' The schedule button's layout item depends on the VtzModulyPrehliadky module, the
            ' same flag that controls the inspection tab.
            SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, "VtzModulyPrehliadky")

            If AplikaciaData.DajViditelnost("VtzModulyFakturacia") = True Then
                panelTechnickeParametre.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                panelTechnickeParametre.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' For an electrical device, the connected-devices tab is hidden and the electrical
            ' kind item is shown. For any other kind, including the gas kind set in
            ' InitProperties, the tab is shown and the item hidden.
            If CType(EditObjectZariadenie, tZariadenie).DruhVtz = Data.EnumDruhVtz.Elektrické Then
                Me.BXtraTabPagePripojeneZariadenia.Visibility = False
                SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                Me.BXtraTabPagePripojeneZariadenia.Visibility = True
                SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' Only the electrical-device picker is offered on the connected-devices panel. The
            ' crane-runway and pressure-vessel pickers stay hidden.
            panelPripojeneZariadenia.LayoutControlItemElektrickeZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            panelPripojeneZariadenia.LayoutControlItemZeriavovaDraha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            panelPripojeneZariadenia.LayoutControlItemTlakovaNadoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            BXtraTabPagePolozkyRozvadzaca.Visibility = False
            ' Besides being hidden, the switchboard-items page is removed from TabPages, so the
            ' tab control cannot show it.
            BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)

        End If


    End Sub

    ''' <summary>
    ''' Acts only in Insert mode. When the parent object is a tUmiestnenie, the new device gets that
    ''' location and the location's organization. Both lookups receive the same values and are
    ''' disabled, so the record stays tied to the parent.
    ''' </summary>
    Private Sub NovyZaznam()
        If Me.EditMod = EditMod.Insert Then

            ' Sets NovyKopia on the four-button control for new records.
            UcStyriEditTlacitka1.NovyKopia = True

            ' The parent is tested for Nothing and for its type before any cast, so a missing or
            ' different parent leaves the record unfilled and the lookups enabled.
            If CObj(Me.ParentObject) IsNot Nothing Then
                If TypeOf (CObj(Me.ParentObject)) Is tUmiestnenie Then

                    CType(Me.EditObject, tVtzZariadeniePlynove).Organizacia = CType(Me.ParentObject, tUmiestnenie).Organizacia

                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = CType(Me.EditObject, tVtzZariadeniePlynove).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False

                    CType(Me.EditObject, tVtzZariadeniePlynove).UmiestnenieObjekt = CType(Me.ParentObject, tUmiestnenie)
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = CType(Me.EditObject, tVtzZariadeniePlynove).UmiestnenieObjekt
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The base handler runs first. The image preview is then rebuilt for the current object,
    ''' parent-location prefill runs again and focus moves to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        Call MyBase.BarKlikNovy()

        Me.InicializujNahladObrazkaZariadenia()
        NovyZaznam()

        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()

    End Sub

    ''' <summary>
    ''' On an operation change, the location lookup is re-filtered by organization and operation,
    ''' and the title is rebuilt to include the operation.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' On an organization change, the dependent lookups are re-filtered and the title is rebuilt.
    ''' Under the conditions below, an evidence number is then generated from the organization's
    ''' IdOrganizacie.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        NastavLookupyPodlaOrganizacie()
        SetFormText()

        ' Runs only with the Dalveria flag, a chosen organization and an empty registration
        ' number, so a number already entered is never overwritten here.
        If AplikaciaData.SpolocneAppData.Dalveria AndAlso DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) _
            AndAlso Not DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue) Then
            Dim o As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            ' Without an IdOrganizacie, nothing is generated and the number stays empty.
            If o.IdOrganizacie IsNot Nothing Then
                Dim evidencneCislo As String = String.Empty
                ' Becomes True at the first character from "1" to "9" and stays True. Leading
                ' zeros and any characters before that point are ignored, but a zero after it
                ' counts.
                Dim zaznamenaneCislice As Boolean = False

                ' Collects up to four characters from the first nonzero digit on. For
                ' IdOrganizacie "AB00120345", collection starts at "1" and takes 1, 2, 0 and 3,
                ' giving "1203", and the loop then exits. An id with fewer digits gives a shorter
                ' number, and one with no nonzero digit gives an empty string.
                For n As Integer = 0 To o.IdOrganizacie.Length - 1
                    If o.IdOrganizacie(n) > "0"c AndAlso o.IdOrganizacie(n) <= "9"c Then
                        zaznamenaneCislice = True
                    End If

                    If zaznamenaneCislice Then
                        Dim cislo As Char = VratCislo(o.IdOrganizacie(n))
                        ' A character is appended only when VratCislo's result differs from
                        ' ChrW(0).
                        If cislo <> ChrW(0) Then evidencneCislo = evidencneCislo & CStr(cislo)
                        If evidencneCislo.Length = 4 Then Exit For
                    End If
                Next

                ' The organization is written to the object before the number, so the object holds
                ' both.
                CType(EditObjectZariadenie, tZariadenie).Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                CType(EditObjectZariadenie, tZariadenie).EvidencneCislo = evidencneCislo

                SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = CType(EditObjectZariadenie, tZariadenie).EvidencneCislo

                ' DoplnEanOver receives the number from the editor, the unit of work and the
                ' tZariadenie.EvidencneCislo property. When it returns a value, that value
                ' replaces the short number on the object and in the editor. When it returns
                ' Nothing, the short number stays.
                Dim plneCislo As String = DataSpolFun.DoplnEanOver(EditUnitOfWork, CType(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue, String), Nothing, {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})
                If plneCislo IsNot Nothing Then
                    CType(EditObjectZariadenie, tZariadenie).EvidencneCislo = plneCislo
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = CType(EditObjectZariadenie, tZariadenie).EvidencneCislo
                End If

            End If
        End If


    End Sub
    ''' <summary>
    ''' Returns a digit character unchanged. Any other character gets the fallback result below.
    ''' </summary>
    Private Function VratCislo(znak As Char) As Char

        If (znak >= "0"c AndAlso znak <= "9"c) Then Return znak

        Return CChar(String.Empty)

    End Function

    ''' <summary>
    ''' Re-filters both the operation lookup and the location lookup by the selected organization.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Rebuilds the window title from "Zariadenie", adding " / name" for each selected item in the
    ''' order organization, operation, location. For example, with an organization and a location
    ''' but no operation, the title is "Zariadenie / &lt;organization name&gt; / &lt;location
    ''' description&gt;".
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim Organizacia As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, Organizacia.Nazov)
        End If

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim Prevadzka As tPrevadzka = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, Prevadzka.Nazov)
        End If

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim Umiestnenie As tUmiestnenie = CType(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, Umiestnenie.Popis)
        End If
    End Sub

    Private Sub PopisSchopny()
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditPlynoveVTZ_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the image preview whenever the base form raises FormLoad, so it reflects the
    ''' current object and save state.
    ''' </summary>
    Public Overrides Sub FormLoad()
        PopisSchopny()
        Me.InicializujNahladObrazkaZariadenia()

    End Sub

    ''' <summary>
    ''' The last argument decides whether the preview is editable. It is True only when the object
    ''' exists, is not ZakazanySave, the form is not in Delete mode and the save button is enabled.
    ''' AndAlso stops at a missing object before the cast to XPObjectObneDor.
    ''' </summary>
    Private Sub InicializujNahladObrazkaZariadenia()

        SubFormZariadenieVTZ1.InicializujHlavnyObrazok(Me.EditObjectZariadenie, EditUnitOfWork, EditObjectZariadenie IsNot Nothing _
                                                       AndAlso Not CType(EditObjectZariadenie, XPObjectObneDor).ZakazanySave _
                                                       AndAlso EditMod <> EditMod.Delete AndAlso BarButtonItemUloz.Enabled)

    End Sub

    ''' <summary>
    ''' Generates inspection definitions for this gas device from its Skupina, working on the
    ''' object's existing DefiniciePrehliadok collection.
    ''' </summary>
    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadeniePlynove", CType(EditObject, tVtzZariadeniePlynove).Skupina, CType(EditObject, tVtzZariadeniePlynove).DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' Runs when the schedule grid's rows change. With no definitions the group lookup is enabled.
    ''' With one or more, it is disabled unless the Evdafen flag is set. For example, three
    ''' definitions with the flag off disable it. Nothing changes when the object or its collection
    ''' is Nothing.
    ''' </summary>
    Public Sub EditPlynoveVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject Is Nothing Then Exit Sub
        Dim definicie As XPCollectionSun = CType(EditObject, tVtzZariadeniePlynove).DefiniciePrehliadok
        If definicie Is Nothing Then Exit Sub
        If definicie.Count < 1 Then
            SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
        Else
            If AplikaciaData.SpolocneAppData.Evdafen Then
                SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes layout upgrade events on to LayoutUpgradeReset with the same sender and arguments.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)

    End Sub
End Class
End Namespace
