' Builds the edit form for a single lifting device (EnumDruhVTZ.Zdvíhacie) by binding the controls
' of its sub-forms to properties of EditObject through the base class's BindXpo* helpers. The
' full-args constructor runs InitProperties, which binds the general, detail, technical,
' connected-device and price sections and attaches the inspection schedule panel at once. Other
' tab pages receive their child grid panels only when PageInit fires for them, and each panel is
' tied to a named collection property of EditObject. At run time, event handlers keep things
' consistent: changing the organization or operation refilters the dependent lookups and rebuilds
' the window title, changes to the schedule grid lock or unlock the group lookup, and changing the
' binding-device type rebuilds the lookup of binding-device kinds. Load then adjusts layout
' visibility from application settings and the device kind.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
''' <summary>
''' Edit karta pre zdvihacie zariadenie VTZ
''' </summary>
Public Class EditZdvihacieVTZ
    Inherits EditZariadenieBase

#Region "Properties"
    ''' <summary>
    ''' Typed view of the base EditObject; the cast succeeds only while the edited object is a
    ''' tVtzZariadenieZdvihacie, which this form assumes throughout.
    ''' </summary>
    Public Overloads ReadOnly Property EditObjectZariadenie As tVtzZariadenieZdvihacie
        Get
            ' CType throws InvalidCastException if EditObject holds a different type, and yields
            ' Nothing when EditObject is Nothing.
            Return CType(EditObject, tVtzZariadenieZdvihacie)
        End Get
    End Property
#End Region

#Region "Public vlastnosti"
    ''' <summary>
    ''' Declared WithEvents so EditZdvihacieVTZ_ZmenaRiadkovGridu can react to changes in its grid;
    ''' it is created with the form but only placed on the schedule tab inside InitProperties.
    ''' </summary>
    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadok
#End Region

#Region "Konstruktory"
    ''' <summary>
    ''' Konstruktor pre navrh - nepouzivat !!!
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <param name="EDP">Parametre otvaraneho Editu</param>
    Public Sub New(ByVal EDP As EditDetailParametre)
        ' InitProperties below reads EditObject and EditUnitOfWork, so the base constructor must
        ' run before it and InitializeComponent must have created the sub-form controls it binds.
        MyBase.New(EDP)

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' In the designer there is no real edited object or unit of work, so all data binding is
        ' skipped.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If

        ' Set editovaného objektu
        oPomocnyObjekt = CType(EditObject, tVtzZariadenieZdvihacie)
    End Sub
#End Region

#Region "Formove metody"
#Region "Inicializacia properties"
    ''' <summary>
    ''' Order matters here: DruhVtz is set before any binding so the lookups filtered on Zdvíhacie
    ''' and the later Load logic see the lifting kind; the general fields are bound next, then each
    ''' folder section, and finally the schedule panel.
    ''' </summary>
    Private Sub InitProperties()
        'Nastavenie TypuVtz pre objekt EditObject
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Zdvíhacie
        ' Nastavenie druhu VTZ EnumDruhVTZ
        oPomocnyObjekt = EnumDruhVTZ.Zdvíhacie

        'Vseobecne udaje
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), "EvidencneCislo")
        ' Each BindXpoTextEdit ties the control to the named property of EditObject; the string
        ' must match the persistent property name exactly, otherwise the binding has nothing to
        ' read or write.
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, "EvidencneCislo")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, "Nazov")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, "SerioveCislo")
        ' The image combo fills its items from EnumTypZdvihaciehoZariadenia and binds to
        ' TypZariadeniaZdvihacie; unlike the other fields it is configured through SetParams
        ' rather than BindXpoTextEdit.
        SubFormZariadenieVTZ1.BImageComboBoxEditTypZdvihaciehoZariadenia.SetParams(Me, "TypZariadeniaZdvihacie", GetType(EnumTypZdvihaciehoZariadenia), False)
        ' Only groups whose DruhVtz is Zdvíhacie are offered; the displayed code and name come
        ' from SkupinaKod and SkupinaNazov of tSkupinaVtz.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, "SkupinaKod", New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Zdvíhacie)), "Skupina!", "SkupinaKod", "SkupinaNazov")
        ' The organization and operation lookups below use server-mode collection sources, while
        ' the location lookup loads a normal XPCollectionSun.
        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, "DatumZaradenia")
        ' GRID LOOKUP EDIT Organizacia
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", {"Nazov", tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        ' GRID LOOKUP EDIT Prevadzka
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), "Prevadzka!", {"Nazov"}, 0)
        ' The location list is not filtered here; NastavLookupyPodlaOrganizacie and
        ' NastavLookupyPodlaOrganizacieAPrevadzky narrow it once an organization or operation is
        ' chosen.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, "Popis", New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", "Popis")
        ' Calc edits are bound with the same text-edit helper as plain text boxes.
        BindXpoTextEdit(SubFormZariadenieVTZ1.BCalcEditHavarijnaSluzba, "HavarijnaSluzba")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BCalcEditPausalVytahu, "PausalVytahu")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditTelefon1, "Telefon1")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditTelefon2, "Telefon2")

        'Odporučenia na zlepšenie prevádzkových pomerov - Technik
        Dim Criteria As CriteriaOperator = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        ' The technician list is limited to valid users matching the criteria built from the
        ' global VtzZodpovedni setting and shows login, surname and first name as columns.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Criteria), "Technik!", {"LoginMeno", "Priezvisko", "Meno"})
        ' Stav prevádzkyschopnosti
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), "Stav!", "Nazov")
        ' Vyhovuje prevadzke pre tovarnické prostredie
        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")

        ' foldery
        InitPodrobnosti()
        ' These section initializers each bind one sub-form; they add no ordering dependencies
        ' between each other.
        InitTechnickeParametre()
        InitPripojeneZariadenia()
        InitCena()

        ' The schedule panel is added eagerly, not in PageInit, because its ZmenaRiadkovGridu
        ' event must control the group lookup from the start; that is why the schedule branch in
        ' PageInit is empty.
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        ' Binds the panel to the DefiniciePrehliadok collection of the edited object, the same
        ' collection that GenerujDefiniciePrehliadok fills and ZmenaRiadkovGridu counts.
        panelHarmonogram.InitAsChildEdit(EditObject, "DefiniciePrehliadok", Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

#Region "Podrobnosti"
    ''' <summary>
    ''' Binds the detail sub-form; measurement kind and technical parameter lookups are filtered to
    ''' the lifting kind, while the device kind list uses the dedicated tDruhZariadeniaZdvihacie
    ''' type.
    ''' </summary>
    Private Sub InitPodrobnosti()
        ' Rok vyroby
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditRokVyroby, "RokVyroby")
        ' Vyrobca
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditVyrobca, "Vyrobca")
        ' Typove oznacenie
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditTypoveOznacenie, "TypoveOznacenie")
        ' Popis zariadenia
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditPopisZariadenia, "Popis")
        ' Druh merania
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhMerania, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Zdvíhacie)), "DruhMerania!", "Nazov")
        ' Technicke parametre
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Zdvíhacie)), "DruhTechnickehoParametra!", "Nazov")
        ' Druh zariadenia
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhZariadenia, "Popis", New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaZdvihacie)), "DruhZariadeniaZdvihacie!", "Popis")
        ' Oznacenie skutocneho osvedcenia
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditOsvedcenie, "Osvedcenie")
    End Sub
#End Region

#Region "Technicke parametre"
    ''' <summary>
    ''' Binds the technical parameter sub-form field by field; decimal speed, lift, span and power
    ''' fields additionally get a two-decimal mask.
    ''' </summary>
    Private Sub InitTechnickeParametre()
        '1. Zdvíhacia nosnosť v T
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditZdvihNosnost, "ZdvihNosnost")

        '2.	Zdvih v m
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditZdvih, "Zdvih")
        ' UseMaskAsDisplayFormat makes the "##0.00" mask apply also when the editor is not
        ' focused, so a stored 3.5 is shown as 3.50 rather than 3.5.
        CType(TechParamZdvihacieVTZ1.BCalcEditZdvih.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        ' The mask allows up to three integer digits and exactly two decimals, for example 125.40;
        ' values needing a fourth integer digit do not fit the mask.
        CType(TechParamZdvihacieVTZ1.BCalcEditZdvih.Properties, RepositoryItemTextEdit).Mask.EditMask = "##0.00"
        ' Precision 2 makes the calculator part of the editor round its result to two decimals,
        ' consistent with the mask.
        TechParamZdvihacieVTZ1.BCalcEditZdvih.Properties.Precision = 2

        '5.	Menovitá rýchlosť v m.s-1
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditMenovitaRychlost, "ZdvihRychlost")
        ' Same two-decimal mask and precision as the lift field, applied to the nominal speed
        ' bound to ZdvihRychlost.
        CType(TechParamZdvihacieVTZ1.BCalcEditMenovitaRychlost.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(TechParamZdvihacieVTZ1.BCalcEditMenovitaRychlost.Properties, RepositoryItemTextEdit).Mask.EditMask = "##0.00"
        TechParamZdvihacieVTZ1.BCalcEditMenovitaRychlost.Properties.Precision = 2

        '6.	Rozpätie vyloženie v m
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditRozpatieVylozenie, "ZdvihRozpatie")
        ' Same two-decimal setup for span/outreach bound to ZdvihRozpatie.
        CType(TechParamZdvihacieVTZ1.BCalcEditRozpatieVylozenie.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(TechParamZdvihacieVTZ1.BCalcEditRozpatieVylozenie.Properties, RepositoryItemTextEdit).Mask.EditMask = "##0.00"
        TechParamZdvihacieVTZ1.BCalcEditRozpatieVylozenie.Properties.Precision = 2

        '7.	Druh ovládania
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditZdvihOvladanie, "ZdvihOvladanie")
        '8.	Druh pohonu
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditZdvihPohon, "ZdvihPohon")
        ' Typ viazacieho prostriedku EnumTypViazaciehoProstriedku
        TechParamZdvihacieVTZ1.BImageComboBoxEditTypViazaciehoProstriedku.SetParams(Me, "TypViazaciehoProstriedku", GetType(EnumTypViazaciehoProstriedku), False)
        '10.	Priemer lana v mm
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditPriemer, "PriemerLana")
        '11.	Počet drôtov v jednom prameni
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditPocetDrotovPramenov, "PocetDrotovPramenov")
        '12.	Hrúbka článkov reťaze v mm
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditHrubkaClankovRetaze, "RetazHrubka")
        '13.	Šírka článkov reťaze v mm
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditSirkaClankovRetaze, "RetazSirka")
        '14.	Rozteč článkov reťaze v mm
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditRoztecClankovRetaze, "RetazRoztec")
        '15.	Trieda
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditTrieda, "Trieda")
        '16.	Dĺžka
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditDlzka, "Dlzka")
        '17.	Váha
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditVaha, "Vaha")
        ' Pre mostove zeriave
        '18.	Druh vozíku
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditDruhVozika, "DruhVozika")
        '19.	Typ vozíka
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditTypVozika, "TypVozika")
        ' Palivo vozika
        TechParamZdvihacieVTZ1.BImageComboBoxEditPalivoVozika.SetParams(Me, "PalivoVozika", GetType(EnumPalivoVozika), False)
        ' Druh trakcie
        TechParamZdvihacieVTZ1.BImageComboBoxEditDruhTrakcieVozika.SetParams(Me, "DruhTrakcieVozika", GetType(EnumDruhTrakcieVozika), False)
        '22.	Maximálny príkon vozíka v kW
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditMaxVykonVozika, "MaxVykonVozika")
        ' Same two-decimal setup for the maximum trolley power.
        CType(TechParamZdvihacieVTZ1.BCalcEditMaxVykonVozika.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(TechParamZdvihacieVTZ1.BCalcEditMaxVykonVozika.Properties, RepositoryItemTextEdit).Mask.EditMask = "##0.00"
        TechParamZdvihacieVTZ1.BCalcEditMaxVykonVozika.Properties.Precision = 2

        ' Pre poplavky
        '23.	Počet staníc, nakládištia
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditPocetStanicNakladisk, "PocetStanicNakladisk")

        '24.	Nosné prostriedky
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditNosneProstriedky, "NosneProstriedky")

        '25.	Šachta
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditSachta, "Sachta")

        '26.	Rozvodová sústava (vetva)
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditRozvodovaSustava, "RozvodovaSustava")

        '27.	Meracie prístroje
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditMeraciePristroje, "MeraciePristroje")

        '28.	Ochranné zariadenia
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditNarazniky, "Narazniky")
        ' The protective devices item is split into four separate properties, each bound to its
        ' own text box.
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditZachytavace, "Zachytavace")
        ' The bound property name is used exactly as declared on the data object.
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditDrevnyUzaver, "DvernyUzaver")
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BTextEditObmedzovacR, "ObmedzovacRychlosti")

        '29.	Rýchlosť ovládania zariadenia
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditRychlostZeriava, "RychlostZeriava")
        ' Crane, crab and lift speeds each repeat the two-decimal mask and precision.
        CType(TechParamZdvihacieVTZ1.BCalcEditRychlostZeriava.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(TechParamZdvihacieVTZ1.BCalcEditRychlostZeriava.Properties, RepositoryItemTextEdit).Mask.EditMask = "##0.00"
        TechParamZdvihacieVTZ1.BCalcEditRychlostZeriava.Properties.Precision = 2

        '30.	Rýchlosť macky
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditRychlostMacky, "RychlostMacky")
        ' Same two-decimal setup for the crab speed.
        CType(TechParamZdvihacieVTZ1.BCalcEditRychlostMacky.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(TechParamZdvihacieVTZ1.BCalcEditRychlostMacky.Properties, RepositoryItemTextEdit).Mask.EditMask = "##0.00"
        TechParamZdvihacieVTZ1.BCalcEditRychlostMacky.Properties.Precision = 2

        '31.	Rýchlosť zdvihu
        BindXpoTextEdit(TechParamZdvihacieVTZ1.BCalcEditRychlostZdvihu, "RychlostZdvihu")
        ' Same two-decimal setup for the lifting speed.
        CType(TechParamZdvihacieVTZ1.BCalcEditRychlostZdvihu.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(TechParamZdvihacieVTZ1.BCalcEditRychlostZdvihu.Properties, RepositoryItemTextEdit).Mask.EditMask = "##0.00"
        TechParamZdvihacieVTZ1.BCalcEditRychlostZdvihu.Properties.Precision = 2
    End Sub
#End Region

#Region "Pripojene zariadenia"
    ''' <summary>
    ''' Both lookups show all electrical devices and crane tracks without a filter, listing the name
    ''' and serial number so devices with equal names can be told apart.
    ''' </summary>
    Private Sub InitPripojeneZariadenia()
        ' Elektricke zariadenia
        BindXpoLookup(SubFormPripojeneZariadenia1.BLookUpEditXnoElektrickeZariadenie, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieElektricke)), "ZariadenieElektricke!", "Nazov", "SerioveCislo")
        ' Zeriavova draha
        BindXpoLookup(SubFormPripojeneZariadenia1.BLookUpEditXnoZeriavovaDraha, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieDraha)), "ZariadenieDraha!", "Nazov", "SerioveCislo")
    End Sub
#End Region

#Region "Cena"
    ''' <summary>
    ''' Created only in InitCena when the invoicing module is visible; when it is hidden the field
    ''' stays Nothing.
    ''' </summary>
    Private panelCena As subFormCena

    ''' <summary>
    ''' Adds the control to the price layout group as a single item filling its whole client area
    ''' with its caption hidden; the item name is "Lay" followed by pole, for example
    ''' "LaypanelCena".
    ''' </summary>
    Private Function CreateLayoutItem(ByVal pole As String, ByVal ctrl As Control) As DevExpress.XtraLayout.LayoutControlItem
        ' The returned layout item is what the caller's control is placed in; callers add the
        ' control only once per form.
        Dim lay = LayoutControlGroupCena.AddItem(pole, ctrl)
        lay.Text = pole
        lay.Name = "Lay" & pole
        lay.FillControlToClientArea = True
        lay.TextVisible = False
        Return lay
    End Function


    ''' <summary>
    ''' The price section exists only with the VtzModulyFakturacia module; otherwise the group is
    ''' hidden and no price controls are created or bound.
    ''' </summary>
    Private Sub InitCena()
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
            LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            panelCena = New subFormCena
            CreateLayoutItem("panelCena", panelCena)

            ' The bindings are made inside the If because panelCena exists only in this branch.
            BindXpoTextEdit(panelCena.BCalcEditCena, "Cena")
            BindXpoTextEdit(panelCena.BCalcEditCelkovaCena, "CelkovaCena")
            ' The total price is shown but cannot be edited from this form.
            panelCena.BCalcEditCelkovaCena.Enabled = False
            BindXpoCheckEdit(panelCena.BCheckEditNezobrazovatCenu, "NezobrazovatCenu")
        Else
            LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
#End Region
#End Region
#End Region

#Region "BXtraTabControl1"
    ''' <summary>
    ''' Hides the inspection and fault tabs when their modules are not visible for the application,
    ''' so PageInit never builds panels for them.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPoruchy")
    End Sub

    ''' <summary>
    ''' Called per tab page; the branch is chosen by comparing page names, and each branch adds one
    ''' panel bound to a named property of EditObject, for example the inspections tab binds to
    ''' "Prehliadky".
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page.Name = BXtraTabPagePrehliadky.Name Then
            ' DC_Postfix distinguishes this grid's stored settings from other instances of the
            ' same panel type.
            Dim tmpPanel = New uPanelGridPrehliadky With {.Name = "uPanelGridPrehliadky_Polozky", .DC_Postfix = "Polozky"}
            page.AddPanel(tmpPanel, LayNew)
            tmpPanel.InitAsChildEdit(EditObject, "Prehliadky", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page.Name = BXtraTabPagePoruchy.Name Then
            Dim tmpPanel = New uPanelGridPorucha
            page.AddPanel(tmpPanel, LayNew)
            tmpPanel.InitAsChildEdit(EditObject, "Poruchy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page.Name = BXtraTabPagePrilohy.Name Then
            Dim tmpPanel = New uPanelGridFileEcoSun
            page.AddPanel(tmpPanel, LayNew)
            tmpPanel.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page.Name = BXtraTabPagePoznamky.Name Then
            ' Notes use a rich text control added as a user control instead of a grid panel, bound
            ' directly to the Poznamka property.
            Dim tmpPanel = New RTFpanel
            page.AddUserControl(tmpPanel, Nothing)
            BindXpoRtfPanel(tmpPanel, "Poznamka")
        ElseIf page.Name = BXtraTabPageHarmonogram.Name Then
            'Tento pokec sa riesi vo formulari ako celku. Lebo je to pri prehliadkach a poruchach to iste.
        ElseIf page.Name = BXtraTabPagePolozkyZariadenia.Name Then
            Dim tmpPanel = New uPanelGridPolozkyZariadenia
            page.AddPanel(tmpPanel, LayNew)
            tmpPanel.InitAsChildEdit(EditObject, "Polozky", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page.Name = BXtraTabPageTechnickeParametre.Name Then
            Dim tmpPanel = New uPanelGridTechnickeParametre
            page.AddPanel(tmpPanel, LayNew)
            tmpPanel.InitAsChildEdit(EditObject, "TechnickeParametre", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page.Name = BXtraTabPageBezpecnostnePrislusenstvo.Name Then
            ' A generic grid panel is enough here; the collection to show is taken only from the
            ' property name.
            Dim tmpPanel = New uPanelGrid
            page.AddPanel(tmpPanel, LayNew)
            tmpPanel.InitAsChildEdit(EditObject, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page.Name = BXtraTabPageDokumentacia.Name Then
            Dim tmpPanel = New uPanelGridZoznamDokumentacie
            page.AddPanel(tmpPanel, LayNew)
            tmpPanel.InitAsChildEdit(EditObject, "ZoznamDokumentacie", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page.Name = BXtraTabPageObsluha.Name Then
            Dim tmpPanel = New uPanelGridObsluhaVTZ
            page.AddPanel(tmpPanel, LayNew)
            tmpPanel.InitAsChildEdit(EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page.Name = BXtraTabPageMaterial.Name Then
            ' The material grid reads the year from RokPolFS, keeps its own settings postfix and
            ' has editing switched off with ZakazEdit.
            Dim tmpPanel = New uPanelGridMaterial With {.RokProperty = "RokPolFS", .DC_Postfix = "material", .ZakazEdit = True}
            page.AddPanel(tmpPanel, LayNew)
            tmpPanel.InitAsChildEdit(EditObject, "PolFS", Nothing, AplikaciaWin, True, Nothing, True)
        End If
    End Sub
#End Region

#Region "Formove metody"
    ''' <summary>
    ''' Load formulara
    ''' </summary>
    Private Sub EditZdvihacieVTZ_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The whole body is skipped in the designer, matching the guard in the constructor.
        If Not Systemove.IsDesignMode Then
            ' NovyZaznam prefills organization and location for a new record; EndCurrentEdit then
            ' commits the current edit of the edited collection's binding so the form starts from
            ' a consistent state.
            NovyZaznam()
            BindingContext(EditCollection).EndCurrentEdit()
            ' The device caption inside the sub-form is shown only when the user's title bar
            ' setting is VnutorneOkno; otherwise the caption item is hidden.
            If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.VnutorneOkno Then
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Zdvíhacie zariadenie"
            Else
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' These helpers decide visibility of the operation lookup and of the schedule button,
            ' the latter by the VtzModulyPrehliadky module.
            SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
            SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, "VtzModulyPrehliadky")
            ' Repeats the visibility rule of InitCena so the price group follows the invoicing
            ' module after the layout is loaded.
            If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
                LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            'Vykreslenie časti pre zariadenia druhu zdvíhacie
            If CType(EditObjectZariadenie, tZariadenie).DruhVtz = EnumDruhVTZ.Elektrické Then
                LayoutControlGroupPripojeneZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                LayoutControlGroupPripojeneZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' The lifting type selector and the electrical device and crane track links are always
            ' shown for this form, while the pressure vessel link is hidden.
            SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            SubFormPripojeneZariadenia1.LayoutControlItemElektrickeZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            SubFormPripojeneZariadenia1.LayoutControlItemZeriavovaDraha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            SubFormPripojeneZariadenia1.LayoutControlItemTlakovaNadoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ' The switchboard items tab is hidden and then removed from the tab control, so it
            ' cannot be reached on this form at all.
            BXtraTabPagePolozkyRozvadzaca.Visibility = False
            BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)
        End If
    End Sub

    ''' <summary>
    ''' Acts only for a new record; when it is opened under a location, the location's organization
    ''' and the location itself are written to the object and shown in the lookups, and both lookups
    ''' are disabled so the user cannot move the device elsewhere.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = EditMod.Novy Then
            UcStyriEditTlacitka1.NovyKopia = True

            ' Without a parent, or with a parent of another type, nothing is prefilled and the
            ' lookups stay enabled.
            If Not (ParentObject Is Nothing) Then
                ' Rodicom je umiestnenie
                If TypeOf ParentObject Is tUmiestnenie Then
                    ' Ak sa jedna o editovanie zo stromu objektu, naplni sa organizacia, prevadzka, umiestnenie, stredisko
                    ' a nebude sa pre ne dat menit
                    CType(EditObject, tZariadenie).Organizacia = (CType(ParentObject, tUmiestnenie)).Organizacia
                    ' The editor values are set directly as well as the object properties, so the
                    ' lookups display the prefilled values immediately.
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tZariadenie).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False
                    CType(EditObject, tVtzZariadenieZdvihacie).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzZariadenieZdvihacie).UmiestnenieObjekt
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the base creates the new record, the same prefill as on Load runs and focus moves to
    ''' the evidence number box.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        ' Dany kod pri vytvoreni noveho objektu, ktory sa napr. pouziva v detailnych formularoch pod sebou
        NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()
    End Sub
#End Region

#Region "Eventy"
    ''' <summary>
    ''' Pri zmene hodnoty prevadzky
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(ByVal sender As Object, ByVal e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        ' Changing the operation refilters the location lookup by organization and operation and
        ' rebuilds the window title.
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    ''' <summary>
    ''' Delegates to SpolFunES, which receives the location lookup together with the organization
    ''' and operation lookups.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' Pri zmene hodnoty organizacie
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        ' The operation and location lookups are refiltered by the new organization before the
        ' title is rebuilt.
        NastavLookupyPodlaOrganizacie()
        SetFormText()

        ' Runs only with the Dalveria setting, when an organization is chosen and the evidence
        ' number is still empty, so a number the user typed or loaded is never overwritten.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Dalveria _
                AndAlso DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) _
                AndAlso Not DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue) Then
            ' Dalveria ma specialne evidencne cislo: IcoS-000

            Dim org As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)

            ' Builds an evidence number of up to four digits from the organization ID: scanning
            ' starts at the first character between '1' and '9', so leading zeros are skipped; for
            ' "00123456" the result is "1234".
            If Not org.IdOrganizacie Is Nothing Then
                Dim cislo As String = String.Empty
                Dim jeCislo As Boolean = False
                For i As Integer = 0 To org.IdOrganizacie.Length - 1
                    ' The comparison is > "0"c, so a '0' never starts the number; once jeCislo is
                    ' True it stays True for the rest of the loop.
                    If org.IdOrganizacie(i) > "0"c AndAlso Not org.IdOrganizacie(i) > "9"c Then
                        jeCislo = True
                    End If

                    If jeCislo Then
                        cislo &= VratCislo(org.IdOrganizacie(i))

                        ' The loop ends as soon as four characters are collected; a shorter ID
                        ' simply gives a shorter number, and an ID without a digit from 1 to 9
                        ' gives an empty string.
                        If cislo.Length = 4 Then
                            Exit For
                        End If
                    End If
                Next

                ' Najprv sa dosadi prevadzka
                CType(EditObjectZariadenie, tZariadenie).Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                ' The object is updated first and then the text box, so the editor shows the same
                ' number the object holds.
                CType(EditObjectZariadenie, tZariadenie).EvidencneCislo = cislo

                SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = CType(EditObjectZariadenie, tZariadenie).EvidencneCislo

                ' The current number is passed to DoplnEanOver together with the
                ' tZariadenie.EvidencneCislo property; when it returns a value, that value
                ' replaces the number on both the object and the editor.
                Dim eanS As String = DataSpolFun.DoplnEanOver(EditUnitOfWork, CStr(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue), Nothing, {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})

                If Not eanS Is Nothing Then
                    CType(EditObjectZariadenie, tZariadenie).EvidencneCislo = eanS
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = CType(EditObjectZariadenie, tZariadenie).EvidencneCislo
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the character unchanged when it is a digit from '0' to '9'; used for characters
    ''' after the first digit in the organization ID loop.
    ''' </summary>
    Private Function VratCislo(ByVal znak As Char) As Char
        If znak >= "0"c AndAlso Not znak > "9"c Then
            Return znak
        End If

        Return CChar(String.Empty)
    End Function

    ''' <summary>
    ''' Both the operation and location lookups are refiltered by the selected organization.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' The title always starts with "Zariadenie" and appends, in order, organization name,
    ''' operation name and location description when each has a value, for example "Zariadenie / Org
    ''' / Prev / Hala 2".
    ''' </summary>
    Private Sub SetFormText()
        Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim Organizacia As tOrganizacia = DirectCast(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Text = String.Format("{0} / {1}", Text, Organizacia.Nazov)
        End If

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim Prevadzka As tPrevadzka = DirectCast(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Text = String.Format("{0} / {1}", Text, Prevadzka.Nazov)
        End If

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim Umiestnenie As tUmiestnenie = DirectCast(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Text = String.Format("{0} / {1}", Text, Umiestnenie.Popis)
        End If
    End Sub

    Private Sub PopisSchopny()
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditZdvihacieVTZ_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        'Podla definicii prehliadok pre zariadenie zadefinuje harmonogramy prehliadok ktore treba vykonat.
        'Generovanie zaciatocnych prehliadok prebieha podla aktualneho datumu. Prehliadky sa neberu ako historia a neviazu sa na zaciatoc prebiehajuceho roka ako pri HZ
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieZdvihacie", CType(EditObject, tZariadenie).Skupina, CType(EditObject, tVtzZariadenieZdvihacie).DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' Runs whenever rows in the schedule grid change; it returns early when there is no edited
    ''' object or no inspection definitions collection.
    ''' </summary>
    Public Sub EditZdvihacieVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject Is Nothing Then Exit Sub

        Dim xpc As XPCollectionSun = CType(EditObject, tVtzZariadenieZdvihacie).DefiniciePrehliadok
        If xpc Is Nothing Then Exit Sub

        ' The group stays editable only while the device has no inspection definitions, because
        ' the definitions are generated from tZariadenie.Skupina and changing the group does not
        ' regenerate them. With the Evdafen setting it stays editable regardless.
        If xpc.Count < 1 Then
            SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
        Else
            ' With inspection definitions present, only the Evdafen setting keeps the group lookup
            ' enabled.
            If AplikaciaData.SpolocneAppData.Evdafen Then
                SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the binding-device type rebuilds the lookup of binding-device kinds.
    ''' </summary>
    Private Sub TypViazaciehoProstriedku_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TechParamZdvihacieVTZ1.ZmenaTypuViazaciehoProstriedku
        SetTVP()
    End Sub

    ''' <summary>
    ''' Does nothing when no type is selected; otherwise the kind lookup is rebound to only the
    ''' kinds of the chosen type.
    ''' </summary>
    Private Sub SetTVP()
        If DataSpolFun.MaHodnotu(TechParamZdvihacieVTZ1.BImageComboBoxEditTypViazaciehoProstriedku.EditValue) Then
            Dim TVP As EnumTypViazaciehoProstriedku = CType(TechParamZdvihacieVTZ1.BImageComboBoxEditTypViazaciehoProstriedku.EditValue, EnumTypViazaciehoProstriedku)
            If DataSpolFun.MaHodnotu(TVP) Then
                ' Existing bindings and columns are cleared first so that repeated type changes do
                ' not leave several bindings on the same control or duplicate columns.
                TechParamZdvihacieVTZ1.BLookUpEditXnoDruhViazaciehoProstriedku.DataBindings.Clear()
                TechParamZdvihacieVTZ1.BLookUpEditXnoDruhViazaciehoProstriedku.Properties.Columns.Clear()
                ' The criteria compares TypViazaciehoProstriedku with the enum member's name from
                ' ToString, not with its numeric value.
                Dim xpc = New XPCollectionSun(EditUnitOfWork, GetType(tDruhViazaciehoProstriedku), CriteriaOperator.Parse("TypViazaciehoProstriedku = ?", TVP.ToString))
                BindXpoLookup(TechParamZdvihacieVTZ1.BLookUpEditXnoDruhViazaciehoProstriedku, "Nazov", xpc, "DruhViazaciehoProstriedku!", "Nazov")
            End If
        End If
    End Sub

    ''' <summary>
    ''' On a layout upgrade the stored layout is reset through the base helper.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
#End Region
End Class
End Namespace
