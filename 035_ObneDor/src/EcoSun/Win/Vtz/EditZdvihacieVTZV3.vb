' Edits one equipment record of the lifting kind (EnumDruhVTZ.Zdvíhacie). The constructor that
' takes EditDetailParametre binds the editors of the equipment, details, technical parameters,
' connected equipment and price panels to properties of the edited object through the base class
' binding helpers. Most tab pages get their child grids only when the tab control raises PageInit
' for them. Load applies defaults for a new record and sets layout visibility from application and
' user settings. Event handlers then filter lookups by organization and operation, rebuild the
' caption, may derive an evidence number from the organization identifier, and rebind the
' binding-means kind lookup when its type changes.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz
Public Class EditZdvihacieVTZV3
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Declared WithEvents so that ZmenaRiadkovGridu can enable or lock the group lookup. Unlike
    ''' most panels, it is placed on its tab and bound in InitProperties, which is why the
    ''' harmonogram case in PageInit does nothing.
    ''' </summary>
    Public WithEvents panelHarmonogram As uPanelGridHarmonogramPrehliadok = New uPanelGridHarmonogramPrehliadok
    ''' <summary>
    ''' Created together with the form and bound in InitProperties through its sub-forms (details,
    ''' technical parameters, price) before its tab exists. PageInit only places it on the page and
    ''' initializes its parameter grid.
    ''' </summary>
    Private ReadOnly panelTechnickeParametre As TechParamZdvihacieVTZV3 = New TechParamZdvihacieVTZV3
    ''' <summary>
    ''' Bound in InitPripojeneZariadeniaV3 during construction. PageInit only adds it to its tab
    ''' page.
    ''' </summary>
    Private ReadOnly panelPripojeneZariadenia As subFormPripojeneZariadeniaV3 = New subFormPripojeneZariadeniaV3

    ''' <summary>
    ''' Typed view of EditObject used by the defaulting, numbering and image code. The cast fails if
    ''' the base class holds an object of another type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie() As tVtzZariadenieZdvihacie
        Get
            Return CType(EditObject, tVtzZariadenieZdvihacie)
        End Get
    End Property
    ''' <summary>
    ''' Runs only InitializeComponent and the event hookup, with no data binding. A form built this
    ''' way has no bound editors.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()
        ' Lets a change of the binding-means type on the technical panel reach SetTVP, which
        ' rebinds the dependent kind lookup. Both constructors repeat this hookup.
        AddHandler panelTechnickeParametre.ZmenaTypuViazaciehoProstriedku, AddressOf TypViazaciehoProstriedku_EditValueChanged
    End Sub
    ''' <summary>
    ''' Working constructor: the base class receives the edit parameters, and therefore EditObject
    ''' and EditUnitOfWork, before any binding is done.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()
        AddHandler panelTechnickeParametre.ZmenaTypuViazaciehoProstriedku, AddressOf TypViazaciehoProstriedku_EditValueChanged
        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then InitProperties()
        ' Runs after InitProperties, so oPomocnyObjekt ends up holding the edited object rather
        ' than the enum value assigned there.
        oPomocnyObjekt = CType(EditObject, tVtzZariadenieZdvihacie)
    End Sub
    '*********************************************************************************************************
    Private Sub InitProperties()
        ' Sets the kind on every object opened through this constructor, including existing
        ' records, so the kind-filtered lookups below match the object.
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Zdvíhacie
        Me.oPomocnyObjekt = EnumDruhVTZ.Zdvíhacie
        ' Prepares the image preview before the editors are bound; the same call is repeated in
        ' FormLoad and after a new record is created.
        InicializujNahladObrazkaZariadenia()

        ' ******************** Bind data entities to form

        '==================================================================================
        '   Záložka Zariadenie
        '==================================================================================

        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), "EvidencneCislo")

        '====evidenčné číslo=====
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, tZariadenie.Fields.EvidencneCislo.PropertyName)
        '============
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, tVtzZariadenieZdvihacie.Fields.Nazov.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditRokVyroby, tVtzZariadenieZdvihacie.Fields.RokVyroby.PropertyName)
        ' The manufacturer lookup queries organizations through a LINQ helper that projects
        ' "New(Oid)", and it takes its column set from SpolFunES for the current application data.
        BindSearchLookUpEditLinq(SubFormZariadenieVTZ1.BTextEditVyrobca, tOrganizacia.Fields.Nazov.PropertyName, New QueryHelper(GetQuery(Of tOrganizacia), Nothing, "New(Oid)"), "CisVyrobca!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, tVtzZariadenieZdvihacie.Fields.SerioveCislo.PropertyName)
        With SubFormZariadenieVTZ1.BImageComboBoxEditTypZdvihaciehoZariadenia
            ' The combo is filled from the members of EnumTypZdvihaciehoZariadenia and bound to
            ' TypZariadeniaZdvihacie.
            .SetParams(Me, tVtzZariadenieZdvihacie.Fields.TypZariadeniaZdvihacie.PropertyName, GetType(EnumTypZdvihaciehoZariadenia), False)
        End With
        ' The parameterized criteria restrict the group list to groups whose DruhVtz is the
        ' lifting kind. The lookup's Enabled state is later governed by
        ' EditZdvihacieVTZ_ZmenaRiadkovGridu.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, "SkupinaKod", New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse(tSkupinaVtz.Fields.DruhVtz.PropertyName & " = ?", EnumDruhVTZ.Zdvíhacie)), tZariadenie.Fields.Skupina.PropertyName, New String() {"SkupinaKod", "SkupinaNazov"})

        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, tZariadenie.Fields.DatumZaradenia.PropertyName)
        ' Organization and operation use server collection sources instead of an XPCollectionSun.
        ' The organization list shows name and full postal address, and the operation list shows
        ' name only.
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tZariadenie.Fields.Organizacia.PropertyName, New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName})
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tZariadenie.Fields.Prevadzka.PropertyName, New String() {tPrevadzka.Fields.Nazov.PropertyName})
        ' The location lookup starts unfiltered. NastavLookupyPodlaOrganizacie and
        ' NastavLookupyPodlaOrganizacieAPrevadzky narrow it once an organization or operation is
        ' chosen.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), tZariadenie.Fields.UmiestnenieObjekt.PropertyName, New String() {tUmiestnenie.Fields.Popis.PropertyName})
        BindXpoTextEdit(SubFormZariadenieVTZ1.BCalcEditHavarijnaSluzba, NameOf(tVtzZariadenieZdvihacie.HavarijnaSluzba))
        BindXpoTextEdit(SubFormZariadenieVTZ1.BCalcEditPausalVytahu, NameOf(tVtzZariadenieZdvihacie.PausalVytahu))
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditTelefon1, NameOf(tVtzZariadenieZdvihacie.Telefon1))
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditTelefon2, NameOf(tVtzZariadenieZdvihacie.Telefon2))
        ' The list of responsible persons is reduced to valid users matching criteria built from
        ' the global VtzZodpovedni setting. The lookup displays LoginMeno and stores the user in
        ' Technik.
        Dim crit As CriteriaOperator = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, crit), tZariadenie.Fields.Technik.PropertyName, New String() {"LoginMeno", "Priezvisko", "Meno"})
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tZariadenie.Fields.Stav.PropertyName, New String() {"Nazov"})
        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, tZariadenie.Fields.VyhovujePrevadzke.PropertyName)

        ' These sub-initializers bind editors on panels that already exist as fields, so they work
        ' even though those panels are not yet on any tab page.
        InitPodrobnosti()
        InitTechnickeParametre()
        InitPripojeneZariadeniaV3()
        InitCena()
        '==================================================================================
        '   Záložka Harmonogram prehliadok
        '==================================================================================

        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        ' Binds the panel to DefiniciePrehliadok with no row editor type. It must be in place
        ' before its ZmenaRiadkovGridu event can lock the group lookup.
        panelHarmonogram.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.DefiniciePrehliadok.PropertyName, Nothing, AplikaciaWin, True)
        '==================================================================================

    End Sub

    Private Sub InitPodrobnosti()

        ' Binds the details sub-form that sits inside the technical parameters panel.
        With Me.panelTechnickeParametre.SubFormPodrobnosti1
            BindXpoTextEdit(.BTextEditTypoveOznacenie, tVtzZariadenieZdvihacie.Fields.TypoveOznacenie.PropertyName)
            BindXpoTextEdit(.BTextEditPopisZariadenia, tVtzZariadenieZdvihacie.Fields.Popis.PropertyName)
            ' Measurement kinds and technical parameter kinds are filtered to the lifting kind,
            ' the same way as the group lookup. The equipment kind lookup below lists every
            ' tDruhZariadeniaZdvihacie.
            BindXpoLookup(.BLookUpEditXnoDruhMerania, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse(tDruhMerania.Fields.DruhVtz.PropertyName & " = ?", EnumDruhVTZ.Zdvíhacie)), tVtzZariadenieZdvihacie.Fields.DruhMerania.PropertyName, New String() {"Nazov"})
            BindXpoLookup(.BLookUpEditXnoTechnickeParametre, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse(tDruhTechnickehoParametra.Fields.DruhVtz.PropertyName & " = ?", EnumDruhVTZ.Zdvíhacie)), tVtzZariadenieZdvihacie.Fields.DruhTechnickehoParametra.PropertyName, New String() {"Nazov"})
            BindXpoLookup(.BLookUpEditXnoDruhZariadenia, "Popis", New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaZdvihacie)), tVtzZariadenieZdvihacie.Fields.DruhZariadeniaZdvihacie.PropertyName, New String() {"Popis"})

            BindXpoTextEdit(.BTextEditOsvedcenie, tVtzZariadenieZdvihacie.Fields.Osvedcenie.PropertyName)
        End With
    End Sub
    Private Sub InitTechnickeParametre()


        ' Numeric editors that hold speeds and dimensions get the mask "##0.00", which is also
        ' used for display, and a precision of 2. For example, a stored 12.5 is shown as 12.50.
        ' The other calc editors keep their default formatting.
        With Me.panelTechnickeParametre.TechParamZdvihacieVTZ1

            BindXpoTextEdit(.BCalcEditZdvihNosnost, tVtzZariadenieZdvihacie.Fields.ZdvihNosnost.PropertyName)
            BindXpoTextEdit(.BCalcEditZdvih, tVtzZariadenieZdvihacie.Fields.Zdvih.PropertyName)
            .BCalcEditZdvih.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditZdvih.Properties.Mask.EditMask = "##0.00"
            .BCalcEditZdvih.Properties.Precision = 2


            BindXpoTextEdit(.BCalcEditMenovitaRychlost, tVtzZariadenieZdvihacie.Fields.ZdvihRychlost.PropertyName)
            .BCalcEditMenovitaRychlost.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditMenovitaRychlost.Properties.Mask.EditMask = "##0.00"
            .BCalcEditMenovitaRychlost.Properties.Precision = 2

            BindXpoTextEdit(.BCalcEditRozpatieVylozenie, tVtzZariadenieZdvihacie.Fields.ZdvihRozpatie.PropertyName)
            .BCalcEditRozpatieVylozenie.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditRozpatieVylozenie.Properties.Mask.EditMask = "##0.00"
            .BCalcEditRozpatieVylozenie.Properties.Precision = 2

            ' Operation mode and drive lookups show code and name columns in the dropdown but
            ' display and match on Nazov.
            BindXpoLookup(.BTextEditZdvihOvladanie, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tOvladanie)), tVtzZariadenieZdvihacie.Fields.CisOvladanie.PropertyName, New String() {NameOf(tOvladanie.Kod), NameOf(tOvladanie.Nazov)})
            BindXpoLookup(.BTextEditZdvihPohon, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDruhPohonu)), tVtzZariadenieZdvihacie.Fields.CisDruhPohonu.PropertyName, New String() {tDruhPohonu.Fields.Kod.PropertyName, tDruhPohonu.Fields.Nazov.PropertyName})
            'Typy Viazacich prostriedkov 
            With .BImageComboBoxEditTypViazaciehoProstriedku
                ' The binding-means type combo is bound here, but the dependent kind lookup
                ' BLookUpEditXnoDruhViazaciehoProstriedku is not. That lookup is bound only in
                ' SetTVP, once a type value exists.
                .SetParams(Me, tVtzZariadenieZdvihacie.Fields.TypViazaciehoProstriedku.PropertyName, GetType(EnumTypViazaciehoProstriedku), False)
            End With
            BindXpoTextEdit(.BCalcEditPriemer, tVtzZariadenieZdvihacie.Fields.PriemerLana.PropertyName)
            BindXpoTextEdit(.BCalcEditPocetDrotovPramenov, tVtzZariadenieZdvihacie.Fields.PocetDrotovPramenov.PropertyName)
            BindXpoTextEdit(.BCalcEditHrubkaClankovRetaze, tVtzZariadenieZdvihacie.Fields.RetazHrubka.PropertyName)
            BindXpoTextEdit(.BCalcEditSirkaClankovRetaze, tVtzZariadenieZdvihacie.Fields.RetazSirka.PropertyName)
            BindXpoTextEdit(.BCalcEditRoztecClankovRetaze, tVtzZariadenieZdvihacie.Fields.RetazRoztec.PropertyName)
            BindXpoTextEdit(.BTextEditTrieda, tVtzZariadenieZdvihacie.Fields.Trieda.PropertyName)
            BindXpoTextEdit(.BCalcEditDlzka, tVtzZariadenieZdvihacie.Fields.Dlzka.PropertyName)
            BindXpoTextEdit(.BCalcEditVaha, tVtzZariadenieZdvihacie.Fields.Vaha.PropertyName)
            'Vozik
            BindXpoTextEdit(.BTextEditDruhVozika, tVtzZariadenieZdvihacie.Fields.DruhVozika.PropertyName)
            BindXpoTextEdit(.BTextEditTypVozika, tVtzZariadenieZdvihacie.Fields.TypVozika.PropertyName)
            ' Fuel and traction of the truck are enum-backed combos, set up the same way as the
            ' other SetParams combos.
            With .BImageComboBoxEditPalivoVozika
                .SetParams(Me, tVtzZariadenieZdvihacie.Fields.PalivoVozika.PropertyName, GetType(EnumPalivoVozika), False)
            End With
            With .BImageComboBoxEditDruhTrakcieVozika
                .SetParams(Me, tVtzZariadenieZdvihacie.Fields.DruhTrakcieVozika.PropertyName, GetType(EnumDruhTrakcieVozika), False)
            End With
            BindXpoTextEdit(.BCalcEditMaxVykonVozika, tVtzZariadenieZdvihacie.Fields.MaxVykonVozika.PropertyName)
            .BCalcEditMaxVykonVozika.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditMaxVykonVozika.Properties.Mask.EditMask = "##0.00"
            .BCalcEditMaxVykonVozika.Properties.Precision = 2
            'Naklad
            BindXpoTextEdit(.BTextEditPocetStanicNakladisk, tVtzZariadenieZdvihacie.Fields.PocetStanicNakladisk.PropertyName)
            BindXpoTextEdit(.BTextEditNosneProstriedky, tVtzZariadenieZdvihacie.Fields.NosneProstriedky.PropertyName)
            BindXpoTextEdit(.BTextEditSachta, tVtzZariadenieZdvihacie.Fields.Sachta.PropertyName)
            BindXpoTextEdit(.BTextEditRozvodovaSustava, tVtzZariadenieZdvihacie.Fields.RozvodovaSustava.PropertyName)
            BindXpoTextEdit(.BTextEditMeraciePristroje, tVtzZariadenieZdvihacie.Fields.MeraciePristroje.PropertyName)
            BindXpoTextEdit(.BTextEditNarazniky, tVtzZariadenieZdvihacie.Fields.Narazniky.PropertyName)
            BindXpoTextEdit(.BTextEditZachytavace, tVtzZariadenieZdvihacie.Fields.Zachytavace.PropertyName)
            ' Binds to DvernyUzaver as the property is named on the entity.
            BindXpoTextEdit(.BTextEditDrevnyUzaver, tVtzZariadenieZdvihacie.Fields.DvernyUzaver.PropertyName)
            BindXpoTextEdit(.BTextEditObmedzovacR, tVtzZariadenieZdvihacie.Fields.ObmedzovacRychlosti.PropertyName)
            'Prenosova rychlost
            BindXpoTextEdit(.BCalcEditRychlostZeriava, tVtzZariadenieZdvihacie.Fields.RychlostZeriava.PropertyName)
            .BCalcEditRychlostZeriava.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditRychlostZeriava.Properties.Mask.EditMask = "##0.00"
            .BCalcEditRychlostZeriava.Properties.Precision = 2

            BindXpoTextEdit(.BCalcEditRychlostMacky, tVtzZariadenieZdvihacie.Fields.RychlostMacky.PropertyName)
            .BCalcEditRychlostMacky.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditRychlostMacky.Properties.Mask.EditMask = "##0.00"
            .BCalcEditRychlostMacky.Properties.Precision = 2

            BindXpoTextEdit(.BCalcEditRychlostZdvihu, tVtzZariadenieZdvihacie.Fields.RychlostZdvihu.PropertyName)
            .BCalcEditRychlostZdvihu.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditRychlostZdvihu.Properties.Mask.EditMask = "##0.00"
            .BCalcEditRychlostZdvihu.Properties.Precision = 2


        End With


    End Sub
    ''' <summary>
    ''' LenPrezeranie is set before binding. Both lookups list every object of their type without
    ''' filtering and show name and serial number.
    ''' </summary>
    Private Sub InitPripojeneZariadeniaV3()
        panelPripojeneZariadenia.LenPrezeranie = False
        BindXpoLookup(panelPripojeneZariadenia.BLookUpEditXnoElektrickeZariadenie, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieElektricke)), tVtzZariadenieZdvihacie.Fields.ZariadenieElektricke.PropertyName, New String() {"Nazov", "SerioveCislo"})
        BindXpoLookup(panelPripojeneZariadenia.BLookUpEditXnoZeriavovaDraha, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieDraha)), tVtzZariadenieZdvihacie.Fields.ZariadenieDraha.PropertyName, New String() {"Nazov", "SerioveCislo"})
    End Sub
    ''' <summary>
    ''' Price editors are bound only when the VtzModulyFakturacia module is visible. Otherwise the
    ''' price item is hidden and its editors stay unbound. The Load handler reapplies the same
    ''' visibility.
    ''' </summary>
    Private Sub InitCena()
        With Me.panelTechnickeParametre.SubFormCena1
            If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
                Me.panelTechnickeParametre.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BindXpoTextEdit(.BCalcEditCena, tZariadenie.Fields.Cena.PropertyName)
                BindXpoTextEdit(.BCalcEditCelkovaCena, tVtzZariadenieHlavica.Fields.CelkovaCena.PropertyName)
                ' CelkovaCena is bound so that it displays the header total, but it is disabled so
                ' it cannot be typed into.
                .BCalcEditCelkovaCena.Enabled = False
                BindXpoCheckEdit(.BCheckEditNezobrazovatCenu, tVtzZariadenieHlavica.Fields.NezobrazovatCenu.PropertyName)
            Else
                Me.panelTechnickeParametre.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End With
    End Sub

    '==================================
    ' Init panelov aby sa nastavila ich viditelnost
    '==================================
    Private Sub BXtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        'elementy
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        ' Only these two pages follow module visibility settings; the other pages keep the
        ' visibility they have from the designer.
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPoruchy")
    End Sub

    '==================================
    ' Init panelov vo vnorenych PageControloch na strankach sa zakaze klavesova skratka na novy riadok
    '==================================

    Private Sub BXtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Each page gets its content the first time it is initialized, chosen by matching the page
        ' Name. Grid panels are added with LayNew and then bound to a collection on the edited
        ' object through InitAsChildEdit. The third argument is the row editor type or Nothing. A
        ' page name that matches no case gets no content.
        Select Case page.Name

            Case BXtraTabPagePrehliadky.Name
                Dim gr As New uPanelGridPrehliadkyV3
                ' Name and DC_Postfix are set before the panel is added and bound.
                gr.Name = "uPanelGridPrehliadky_Polozky"
                gr.DC_Postfix = "Polozky"
                page.AddPanel(gr, LayNew)
                ' This is the only grid here given an explicit row editor type,
                ' EditPrehliadkaVTZV3. The other grids pass Nothing.
                gr.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.Prehliadky.PropertyName, GetType(EditPrehliadkaVTZV3), AplikaciaWin, True)

            Case BXtraTabPagePoruchy.Name
                Dim gr As New uPanelGridPorucha
                page.AddPanel(gr, LayNew)
                gr.InitAsChildEdit(EditObject, tVtzZariadenieZdvihacie.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True)

            Case BXtraTabPageNedostatky.Name
                Dim gr As New uPanelGridZoznamNedostatkovV3
                page.AddPanel(gr, LayNew)
                ' The deficiency grid receives only the edited object and the application, with no
                ' collection property name.
                gr.InitAsChildEdit(EditObject, AplikaciaWin)

            Case BXtraTabPagePrilohy.Name
                Dim gr As New uPanelGridFileEcoSun
                page.AddPanel(gr, LayNew)
                gr.InitAsChildEdit(EditObject, tZariadenie.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True)

            Case BXtraTabPagePoznamky.Name
                Dim rtf As New RTFpanel
                ' The notes page hosts an RTF editor added with Nothing as layout and bound
                ' directly to Poznamka rather than to a collection.
                page.AddUserControl(rtf, Nothing)
                BindXpoRtfPanel(rtf, tZariadenie.Fields.Poznamka.PropertyName)

            ' Left empty because panelHarmonogram is already placed and bound in InitProperties.
            ' Adding it here would put it on the page a second time.
            Case BXtraTabPageHarmonogram.Name

            Case BXtraTabPagePolozkyZariadenia.Name
                Dim gr As New uPanelGridPolozkyZariadenia
                page.AddPanel(gr, LayNew)
                gr.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True)

            Case BXtraTabPageTechnickeParametre.Name
                ' The panel is already bound from the constructor; only its inner parameter grid
                ' is bound now, to TechnickeParametre.
                page.AddUserControl(panelTechnickeParametre, LayNew)
                panelTechnickeParametre.UPanelGridTechnickeParametre1.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.TechnickeParametre.PropertyName, Nothing, AplikaciaWin, True)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim gr As New uPanelGrid
                page.AddPanel(gr, LayNew)
                gr.InitAsChildEdit(EditObject, tZariadenie.Fields.BezpecnostnePrislusenstva.PropertyName, Nothing, AplikaciaWin, True)

            Case BXtraTabPageDokumentacia.Name
                Dim gr As New uPanelGridZoznamDokumentacie
                page.AddPanel(gr, LayNew)
                gr.InitAsChildEdit(EditObject, tZariadenie.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True)
            Case BXtraTabPageObsluha.Name
                Dim gr As New uPanelGridObsluhaVTZ
                page.AddPanel(gr, LayNew)
                gr.InitAsChildEdit(EditObject, tZariadenie.Fields.ObsluhaZariadenia.PropertyName, Nothing, AplikaciaWin, True)
            Case BXtraTabPageMaterial.Name
                Dim gr As New uPanelGridMaterial
                ' The material grid is bound to the PolFS property by its string name, with
                ' RokPolFS as its year property. ZakazEdit is set before AddPanel and
                ' InitAsChildEdit.
                gr.RokProperty = "RokPolFS"
                gr.DC_Postfix = "material"
                gr.ZakazEdit = True
                page.AddPanel(gr, LayNew)
                gr.InitAsChildEdit(EditObject, "PolFS", Nothing, AplikaciaWin, True)
            Case BXtraTabPagePripojeneZariadenia.Name
                ' Only placement is needed here; its lookups were bound in
                ' InitPripojeneZariadeniaV3.
                page.AddUserControl(panelPripojeneZariadenia, LayNew)
        End Select


    End Sub
    '==================================
    ' Load
    '==================================
    Private Sub EditZdvihacieVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer there is no edit object or application data, so the whole handler is
        ' skipped.
        If Systemove.IsDesignMode Then Exit Sub


        ' Defaults for a new record are written into the object and the editors first.
        ' EndCurrentEdit then commits the current binding edit on EditCollection.
        NovyZaznam()
        Me.BindingContext(EditCollection).EndCurrentEdit()

        ' The section caption above the equipment block is shown only when the user's PruhNadpis
        ' setting is Sekcia.
        If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.Sekcia Then
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Zdvíhacie zariadenie"
        Else
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The base-class helpers may hide the operation item and the harmonogram button item. The
        ' button depends on the VtzModulyPrehliadky module.
        SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
        SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, "VtzModulyPrehliadky")

        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
            Me.panelTechnickeParametre.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.panelTechnickeParametre.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' These items are forced for the lifting kind: type of lifting equipment, electric
        ' equipment and crane runway are shown, and pressure vessel is hidden.
        SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        panelPripojeneZariadenia.LayoutControlItemElektrickeZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        panelPripojeneZariadenia.LayoutControlItemZeriavovaDraha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        panelPripojeneZariadenia.LayoutControlItemTlakovaNadoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        BXtraTabPagePolozkyRozvadzaca.Visibility = False
        ' The distribution board items page is hidden and also removed from the tab control, so it
        ' never appears for this kind.
        BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)
    End Sub
    '============================
    'Dame nejakozmysel premennej datovy zaznam
    '============================
    Private Sub NovyZaznam()
        ' Runs only when EditMod is 0. There it sets NovyKopia on the edit buttons and copies
        ' parent data.
        If EditMod = 0 Then
            UcStyriEditTlacitka1.NovyKopia = True

            ' When the form is opened from a location, the location's organization and the
            ' location itself are written into the object and its editors. Both editors are then
            ' disabled so the record stays under that parent. For any other parent type, nothing
            ' is prefilled.
            If Not ParentObject Is Nothing Then
                If TypeOf ParentObject Is tUmiestnenie Then
                    CType(EditObjectZariadenie, tZariadenie).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObjectZariadenie, tZariadenie).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False
                    EditObjectZariadenie.UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = EditObjectZariadenie.UmiestnenieObjekt
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the base class creates the new record, the image preview and the parent defaults are
    ''' refreshed for it, and focus moves to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        InicializujNahladObrazkaZariadenia()
        NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()

    End Sub

    ''' <summary>
    ''' An operation change re-filters the location lookup by organization and operation and
    ''' rebuilds the caption.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub
    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' An organization change re-filters the operation and location lookups and rebuilds the
    ''' caption. Only when the Dalveria flag is set, an organization is chosen and the evidence
    ''' number is still empty does it go on to generate a number.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        NastavLookupyPodlaOrganizacie()
        SetFormText()
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Dalveria Then
            If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) AndAlso Not DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue) Then
                Dim o As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                If Not o.IdOrganizacie Is Nothing Then
                    Dim cislo As String = String.Empty
                    Dim len As Boolean = False
                    ' Collection starts at the first character from 1 to 9. After that, every
                    ' digit, including 0, is appended and other characters are skipped, up to four
                    ' digits. For example, "A05B-7890" yields "5789", because the leading 0 does
                    ' not start collection. An identifier with fewer digits gives a shorter or
                    ' empty number.
                    For i As Integer = 0 To o.IdOrganizacie.Length - 1
                        If o.IdOrganizacie(i) > "0"c AndAlso o.IdOrganizacie(i) <= "9"c Then
                            len = True
                        End If
                        If len Then
                            cislo &= VratCislo(o.IdOrganizacie(i))
                            If cislo.Length = 4 Then Exit For
                        End If
                    Next
                    ' The organization is written to the object explicitly before the number is
                    ' set, rather than left to the binding.
                    EditObjectZariadenie.Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)

                    EditObjectZariadenie.EvidencneCislo = cislo
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                    ' DoplnEanOver receives the collected number and the
                    ' tZariadenie.EvidencneCislo property it is checked against. A non-Nothing
                    ' result replaces the number in both the object and the editor; otherwise the
                    ' collected digits stay.
                    Dim eancislo As String = DataSpolFun.DoplnEanOver(EditUnitOfWork, CStr(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue), Nothing, New Tuple(Of Type, String)() {New Tuple(Of Type, String)(GetType(tZariadenie), tZariadenie.Fields.EvidencneCislo.PropertyName)})
                    If Not eancislo Is Nothing Then
                        EditObjectZariadenie.EvidencneCislo = eancislo
                        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps one character to itself as a string when it is a digit 0 to 9, and to an empty string
    ''' otherwise, so appending it skips non-digits.
    ''' </summary>
    Private Function VratCislo(ByVal znak As Char) As String
        If znak >= "0"c AndAlso znak <= "9"c Then
            Return znak.ToString()
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Both the operation and location lookups are narrowed to the organization currently selected
    ''' in the organization editor.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' The caption starts as "Zariadenie" and adds " / name" for each of organization, operation
    ''' and location that has a value. For example, organization Alfa and location Hala 2 with no
    ''' operation give "Zariadenie / Alfa / Hala 2".
    ''' </summary>
    Private Sub SetFormText()
        Text = "Zariadenie"

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim org As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Text = String.Format("{0} / {1}", Text, org.Nazov)
        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim org As tPrevadzka = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Text = String.Format("{0} / {1}", Text, org.Nazov)
        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie As tUmiestnenie = CType(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Text = String.Format("{0} / {1}", Text, umiestnenie.Popis)
        End If
    End Sub


    Private Sub PopisSchopny()

    End Sub
    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditZdvihacieVTZ_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Systemove.IsDesignMode = False Then
            PopisSchopny()
        End If
    End Sub

    ''' <summary>
    ''' The base class calls this on form load; the image preview is rebuilt for the current edit
    ''' object.
    ''' </summary>
    Public Overrides Sub FormLoad()
        PopisSchopny()
        InicializujNahladObrazkaZariadenia()
    End Sub
    Private Sub InicializujNahladObrazkaZariadenia()
        ' The image can be changed only when there is an object, it is not marked ZakazanySave,
        ' the mode is not OnlyEdit, and the save button is enabled. Otherwise the preview is
        ' initialized read-only.
        SubFormZariadenieVTZ1.InicializujHlavnyObrazok(EditObjectZariadenie, EditUnitOfWork, EditObjectZariadenie IsNot Nothing AndAlso Not EditObjectZariadenie.ZakazanySave AndAlso EditMod <> Fw.Win.EditMod.OnlyEdit AndAlso BarButtonItemUloz.Enabled)
    End Sub

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        ' Inspection definitions are generated from the selected group into the
        ' DefiniciePrehliadok collection, with "ZariadenieZdvihacie" passed as given.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieZdvihacie", CType(EditObject, tZariadenie).Skupina, CType(EditObject, tVtzZariadenieZdvihacie).DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' The group lookup stays editable only while no inspection definitions exist, or when the
    ''' Evdafen flag is set. A null collection leaves its state unchanged.
    ''' </summary>
    Public Sub EditZdvihacieVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        ' Runs whenever the harmonogram grid raises ZmenaRiadkovGridu. Without an edit object,
        ' nothing changes.
        If Not EditObject Is Nothing Then
            Dim coll As XPCollectionSun = CType(EditObject, tVtzZariadenieZdvihacie).DefiniciePrehliadok
            If Not coll Is Nothing Then
                If coll.Count < 1 Then
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
                Else
                    If AplikaciaData.SpolocneAppData.Evdafen Then
                        SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
                    Else
                        SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wired in both constructors to the technical panel's type-change event, not through a Handles
    ''' clause.
    ''' </summary>
    Private Sub TypViazaciehoProstriedku_EditValueChanged(sender As Object, e As EventArgs)
        'Druh viazacieho prostriedku
        SetTVP()
    End Sub

    ''' <summary>
    ''' When a type is selected, the kind lookup is rebound to kinds of that type. If the combo is
    ''' empty, the previous binding and list stay as they were.
    ''' </summary>
    Private Sub SetTVP()
        With panelTechnickeParametre.TechParamZdvihacieVTZ1
            If DataSpolFun.MaHodnotu(.BImageComboBoxEditTypViazaciehoProstriedku.EditValue) Then
                ' The combo value is converted through Integer to the enum, so the value must be
                ' numeric.
                Dim TVP As EnumTypViazaciehoProstriedku = CType(CInt(.BImageComboBoxEditTypViazaciehoProstriedku.EditValue), EnumTypViazaciehoProstriedku)
                If DataSpolFun.MaHodnotu(TVP) Then
                    ' Existing bindings and columns are cleared first. A WinForms control refuses
                    ' a second binding to the same property, and the old columns would otherwise
                    ' be kept alongside the new ones.
                    .BLookUpEditXnoDruhViazaciehoProstriedku.DataBindings.Clear()
                    .BLookUpEditXnoDruhViazaciehoProstriedku.Properties.Columns.Clear()
                    ' The filter compares against the enum member name from ToString, not its
                    ' number, so tDruhViazaciehoProstriedku stores the type as that name.
                    Dim colDVP As New XPCollectionSun(EditUnitOfWork, GetType(tDruhViazaciehoProstriedku), CriteriaOperator.Parse(tDruhViazaciehoProstriedku.Fields.TypViazaciehoProstriedku.PropertyName & " = ?", TVP.ToString()))
                    BindXpoLookup(.BLookUpEditXnoDruhViazaciehoProstriedku, "Nazov", colDVP, tVtzZariadenieZdvihacie.Fields.DruhViazaciehoProstriedku.PropertyName, New String() {tDruhViazaciehoProstriedku.Fields.Nazov.PropertyName})
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Layout upgrades of the main layout control are delegated to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
