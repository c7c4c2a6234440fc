' Edit form for one electrical device (tVtzZariadenieElektricke), built on EditZariadenieBase. The
' runtime constructor binds the subform editors to the object's properties. Load and BarKlikNovy
' prefill new records from a parent location, and each tab page gets its child grid when PageInit
' fires for it. Changing the device type makes SetTEZ and InitDruhyPodrobnosti re-filter the
' group, measurement and technical-parameter lookups. Inspection definitions are copied from the
' tCisDefiniciePrehliadky code list for the chosen type and group, either from the harmonogram
' button or in BeforeSave when none exist yet; location-based types replace the "EI" and "CYREZA/"
' rows with one definition whose interval comes from the location. Once definitions exist,
' ZmenaRiadkovGridu locks the type, group and location editors they were derived from, so the
' handlers read those editors rather than the object.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout

Namespace EcoSun.Win.Vtz
Public Class EditElektrickeVTZV3
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Created with the form and declared WithEvents so EditElektricke_ZmenaRiadkovGridu can handle
    ''' its ZmenaRiadkovGridu event. InitProperties places it on the harmonogram tab and binds it to
    ''' DefiniciePrehliadok, which is why the Harmonogram case in PageInit adds nothing.
    ''' </summary>
    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadok


    ''' <summary>
    ''' Typed view of EditObject. CType returns Nothing when EditObject is Nothing, which
    ''' InicializujNahladObrazkaZariadenia checks for, and throws InvalidCastException when the
    ''' edited object is of another type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie() As tVtzZariadenieElektricke
        Get
            Return CType(Me.EditObject, tVtzZariadenieElektricke)
        End Get
    End Property


    ''' <summary>
    ''' Parameterless constructor for the designer. It only builds the controls; there is no edited
    ''' object and no binding.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runtime constructor, with a fixed order: the base constructor takes the edit parameters and
    ''' with them EditObject, InitializeComponent then creates the controls, and only after that can
    ''' InitProperties bind them to the object.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Not Systemove.IsDesignMode Then
            ' Skipped in design mode, where there is no data object to bind and the lookups could
            ' not query a session.
            Me.InitProperties()
        End If

        ' Runs after InitProperties, so the enum value stored in oPomocnyObjekt there is replaced
        ' here by the edited object. In design mode this is the only assignment.
        Me.oPomocnyObjekt = CType(Me.EditObject, tVtzZariadenieElektricke)


    End Sub


    ''' <summary>
    ''' Binds every editor of the form to the edited object's properties and places the harmonogram
    ''' panel. It is called once, from the runtime constructor, and only outside design mode.
    ''' </summary>
    Private Sub InitProperties()


        ' Marks the record as electrical before any binding reads it. The code-list lookups in
        ' this form also filter on DruhVtz = Elektrické, so the object and its lookups agree.
        CType(Me.EditObject, tZariadenie).DruhVtz = EnumDruhVtz.Elektrické
        Me.oPomocnyObjekt = EnumDruhVtz.Elektrické

        ' The preview's editable flag depends on the current edit mode and the save button, so it
        ' is computed here and again in FormLoad and BarKlikNovy, when those may have changed.
        InicializujNahladObrazkaZariadenia()


        ' The evidence-number editor gets the unit of work and the tZariadenie.EvidencneCislo
        ' column before the binding on the next line.
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(Me.EditUnitOfWork, GetType(tZariadenie), "EvidencneCislo")
        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, "EvidencneCislo")
        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, "Nazov")
        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditRokVyroby, "RokVyroby")
        ' Manufacturer search lookup fed by a LINQ query over tOrganizacia through QueryHelper. A
        ' trailing "!" in a binding member makes XPO bind the referenced persistent object itself
        ' rather than its key; every lookup binding below uses the same convention.
        Me.BindSearchLookUpEditLinq(SubFormZariadenieVTZ1.BTextEditVyrobca, "Nazov", New QueryHelper(Me.GetQuery(Of tOrganizacia)(), Nothing, "New(Oid)", "", ""), "CisVyrobca!", SpolFunES.GetStlpceOrganizacia(Me.AplikaciaData), 750, 0)
        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, "SerioveCislo")

        ' Device type editor bound to TypZariadeniaElektricke with EnumTypCiselnika values. The
        ' subform reports a change as ZmenaDruhuElektrickehoZariadenia, whose handler here runs
        ' SetTEZ.
        SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.SetParams(Me, "TypZariadeniaElektricke", GetType(EnumTypCiselnika), False)


        Me.BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, "DatumZaradenia")


        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditPrevadzkovatel, "Prevadzkovatel")
        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditInventarneCislo, "InventarneCislo")

        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditUmiestnenieText, "UmiestnenieText")
        ' Organization and operation lookups use server-mode collections. Changes to them come
        ' back as ZmenaOrganizacie and ZmenaPrevadzky, whose handlers narrow the dependent lookups
        ' and rebuild the caption.
        Me.BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, "Nazov", New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!",
                             New String() {"Nazov", tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        Me.BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, "Nazov", New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tPrevadzka)), "Prevadzka!",
                             New String() {"Nazov"}, 0)
        ' Location lookup over all tUmiestnenie in the unit of work. The organization and
        ' operation handlers later narrow it through SpolFunES.
        Me.BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, "Popis", New XPCollectionSun(Me.EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", New String() {"Popis"})

        ' Only users matching the criteria that DataSpolfunEcoSun builds from the global
        ' VtzZodpovedni setting are offered as the technician, taken from
        ' DataSpolFun.XpColPlatniUzivatelia.
        Dim guConditionZod As CriteriaOperator = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        Me.BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, guConditionZod),
                         "Technik!", New String() {"LoginMeno", "Priezvisko", "Meno"})

        Me.BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tStavZariadenia)), "Stav!", New String() {"Nazov"})
        Me.BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")


        ' Binds the technical-parameter subform first; InitCena then decides whether the price
        ' editors appear and are bound.
        InitTechnickeParametre2()


        'pokial nie su zobrazene ceny vypiname cena LayoutControlItem
        Call InitCena()

        ' The harmonogram panel is added and bound here, at construction, rather than in PageInit.
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, MyBase.LayNew)
        panelHarmonogram.InitAsChildEdit(Me.EditObject, "DefiniciePrehliadok", Nothing, AplikaciaWin, True, Nothing, True)

    End Sub


#Region "Initzalizacase Parametrov"

    ''' <summary>
    ''' Binds the electrical technical-parameter editors, hides two detail items, loads the
    ''' type-filtered detail lookups and binds the technical parameter grid.
    ''' </summary>
    Private Sub InitTechnickeParametre2()
        With TechParamElektrickeVTZV31.TechParamElektrickeVTZ1
            ' The category radio group is bound through SpolFun against EditCollection. All the
            ' other editors here go through the form's own Bind helpers.
            SpolFun.BindRadioGroupWithEnum(.BRadioGroupKategoriaSpotrebica, GetType(EnumKategoriaSpotrebica), "KategoriaSpotrebica", EditCollection)
            Me.BindXpoTextEdit(.BTextEditZodpovednaOsobaOddelenie, "ZodpovednaOsobaOddelenie")
            Me.BindXpoTextEdit(.BSpinEditMenoviteNapatieSpotrebica, "MenoviteNapatieSpotrebica")
            Me.BindImageComboBoxEditEnum(.BImageComboBoxEditDruhPruduSpotrebica, GetType(enumDruhPrudu), "DruhPruduSpotrebica", False)
            Me.BindXpoTextEdit(.BSpinEditFrekvenciaSpotrebica, "FrekvenciaSpotrebica")
            Me.BindXpoTextEdit(.BSpinEditMenovityPrikonSpotrebica, "MenovityPrikonSpotrebica")
            Me.BindXpoTextEdit(.BCalcEditMenovityPrudSpotrebica, "MenovityPrudSpotrebica")
            Me.BindImageComboBoxEditEnum(.BImageComboBoxEditTriedaOchranySpotrebica, GetType(EnumTriedaOchranySpotrebica), "TriedaOchranySpotrebica", False)
            Me.BindXpoTextEdit(.BTextEditKrytieIPSpotrebica, "KrytieIPSpotrebica")
            Me.BindImageComboBoxEditEnum(.BImageComboBoxEditSposobNapajaniaSpotrebica, GetType(EnumSposobNapajaniaSpotrebica), "SposobNapajaniaSpotrebica", False)
            Me.BindImageComboBoxEditEnum(.BImageComboBoxEditSposobPouzivaniaSpotrebica, GetType(EnumSposobPouzivaniaSpotrebica), "SposobPouzivaniaSpotrebica", False)
            Me.BindXpoTextEdit(.BTextEditRezimAProstrediePouzivaniaSpotrebica, "RezimAProstrediePouzivaniaSpotrebica")
            Me.BindImageComboBoxEditEnum(.BImageComboBoxEditPrivod, GetType(enumPrivod), "Privod", False)
            Me.BindXpoTextEdit(.BCalcEditDlzkaPrivoduSpotrebica, "DlzkaPrivoduSpotrebica")
            Me.BindXpoCheckEdit(.BCheckEditMaVidlicuSpotrebica, "MaVidlicuSpotrebica")
            Me.BindImageComboBoxEditEnum(.BImageComboBoxEditTriedaLPS, GetType(EnumTriedaLPS), "TriedaLPS", False)
            Me.BindXpoTextEdit(.BTextEditZachytSustava, "ZachytSustava")
            Me.BindXpoTextEdit(.BTextEditZvody, "Zvody")
            Me.BindXpoTextEdit(.BTextEditUzemSustava, "UzemSustava")
            Me.BindXpoTextEdit(.BTextEditRozsahChranObjektu, "RozsahChranObjektu")
            Me.BindImageComboBoxEditEnum(.BImageComboBoxEditSietovaSustava, GetType(EnumSietovaSustava), "SietovaSustava", False)
            Me.BindXpoTextEdit(.BTextEditSietovaSustavaVlastna, "SietovaSustavaVlastna")
            Me.BindXpoTextEdit(.BTextEditOchranaPredZasahom, "OchranaZasah")
            Me.BindXpoTextEdit(.BTextEditVonkajsieVplyvy, "VonkVplyv")
            Me.BindXpoTextEdit(.BTextEditHraniceInstal, "HraniceInstal")
            Me.BindImageComboBoxEditEnum(.BImageComboBoxEditDruhPrudu, GetType(enumDruhPrudu), "DruhPrudu", False)
            Me.BindXpoTextEdit(.BSpinEditFrekvencia, "Frekvencia")

            ' Called only after every binding in this block is in place.
            .NastavViditelnostSietovejSustavy()

        End With

        ' These four editors sit on the same subform as the block above but are bound outside the
        ' With.
        Me.BindXpoTextEdit(TechParamElektrickeVTZV31.TechParamElektrickeVTZ1.BCalcEditPrikonVykon, "PrikonVykon")
        Me.BindXpoTextEdit(TechParamElektrickeVTZV31.TechParamElektrickeVTZ1.BCalcEditMenoviteNapatie, "MenoviteNapatie")
        Me.BindXpoTextEdit(TechParamElektrickeVTZV31.TechParamElektrickeVTZ1.BCalcEditPrud, "Prud")
        Me.BindXpoTextEdit(TechParamElektrickeVTZV31.TechParamElektrickeVTZ1.BTextEditKrytie, "Krytie")




        With TechParamElektrickeVTZV31.SubFormPodrobnosti1
            Me.BindXpoTextEdit(.BTextEditOsvedcenie, "Osvedcenie")
            ' The device type and certificate items are hidden here, while the certificate editor
            ' above stays bound to Osvedcenie.
            .LayoutControlItemDruhZariadenia.Visibility = LayoutVisibility.Never
            .LayoutControlItemOsvedcenie.Visibility = LayoutVisibility.Never

            ' Loads the measurement-kind and parameter-kind lookups for the type stored on the
            ' object when the form opens. SetTEZ reloads them whenever the type is changed in the
            ' editor.
            InitDruhyPodrobnosti(TechParamElektrickeVTZV31.SubFormPodrobnosti1, EditObjectZariadenie.TypZariadeniaElektricke)
        End With

        ' Grid of the object's TechnickeParametre collection.
        TechParamElektrickeVTZV31.UPanelGridTechnickeParametre1.InitAsChildEdit(Me.EditObject, "TechnickeParametre", Nothing, AplikaciaWin, True, Nothing, True)


    End Sub



#Region "Cena a viditelnost panelov"

    ''' <summary>
    ''' Shows and binds the price editors only when MozeZobrazitCeny allows it. When it returns
    ''' false, the layout item is hidden and no price binding is made at all.
    ''' </summary>
    Private Sub InitCena()
        Dim zobrazitCeny As Boolean = MozeZobrazitCeny()
        NastavViditelnostCeny(zobrazitCeny)
        If zobrazitCeny Then
            ' A separate subFormCena instance is kept in panelCena and bound to the same Cena,
            ' CelkovaCena and NezobrazovatCenu properties as SubFormCena1.
            panelCena = New subFormCena
            BindCena(panelCena)
            BindCena(TechParamElektrickeVTZV31.SubFormCena1)
        End If
    End Sub

    ''' <summary>
    ''' AndAlso means the user's ZobrazitCenyVTZ access is checked only when the VtzModulyFakturacia
    ''' module is visible; both must hold for prices to show.
    ''' </summary>
    Private Function MozeZobrazitCeny() As Boolean
        'ak nie su zobrazene moduly fakturacie a ani pristup na zobrazenie cien nezobrazujeme ceny
        Return Me.AplikaciaData.DajViditelnost("VtzModulyFakturacia") AndAlso Me.AplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = ePristup.Povoleny
    End Function


    ''' <summary>
    ''' Called from InitCena and again on Load, so the price layout item follows the same rule both
    ''' times.
    ''' </summary>
    Private Sub NastavViditelnostCeny(ByVal zobrazitCeny As Boolean)
        'pokial nie su zobrazene ceny vypiname cena LayoutControlItem
        Dim layoutControlItemVisibility As LayoutVisibility = If(zobrazitCeny, LayoutVisibility.Always, LayoutVisibility.Never)
        TechParamElektrickeVTZV31.LayoutControlItemCena.Visibility = layoutControlItemVisibility
    End Sub

    Private panelCena As subFormCena

    ''' <summary>
    ''' CelkovaCena is bound like Cena but then disabled, so it is displayed and cannot be typed
    ''' into.
    ''' </summary>
    Private Sub BindCena(ByVal panel As subFormCena)
        Me.BindXpoTextEdit(panel.BCalcEditCena, "Cena")
        Me.BindXpoTextEdit(panel.BCalcEditCelkovaCena, "CelkovaCena")
        panel.BCalcEditCelkovaCena.Enabled = False
        Me.BindXpoCheckEdit(panel.BCheckEditNezobrazovatCenu, "NezobrazovatCenu")
    End Sub


#End Region

#End Region




    ''' <summary>
    ''' The Prehliadky and Poruchy tabs follow the VtzModulyPrehliadky and VtzModulyPoruchy
    ''' visibility settings.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        Me.BXtraTabPagePrehliadky.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPoruchy")
    End Sub


    'inicializacia panelov na zalozkach
    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        ' Each case matches the page by control name, creates that page's panel, adds it and binds
        ' it to the EditObject child collection named by the string. A page not listed gets
        ' nothing.
        Select Case page.Name

            Case Me.BXtraTabPagePrehliadky.Name

                Dim lPanelGrid As New uPanelGridPrehliadkyV3
                ' Name and DC_Postfix are set before InitAsChildEdit. The grid's rows open in
                ' EditPrehliadkaVTZV3, the edit form type passed here.
                lPanelGrid.Name = "uPanelGridPrehliadky_PolozkyElektricke"
                lPanelGrid.DC_Postfix = "PolozkyElektricke"
                page.AddPanel(lPanelGrid, MyBase.LayNew)
                lPanelGrid.InitAsChildEdit(Me.EditObject, "Prehliadky", GetType(EditPrehliadkaVTZV3), AplikaciaWin, True, Nothing, True)

            Case Me.BXtraTabPageNedostatky.Name

                Dim lPanelGrid As New uPanelGridZoznamNedostatkovV3

                page.AddPanel(lPanelGrid, MyBase.LayNew)
                ' This grid uses the shorter InitAsChildEdit overload, given only the object and
                ' AplikaciaWin.
                lPanelGrid.InitAsChildEdit(Me.EditObject, Me.AplikaciaWin)



            Case Me.BXtraTabPagePoruchy.Name
                Dim lPanelGrid As New uPanelGridPorucha
                page.AddPanel(lPanelGrid, MyBase.LayNew)
                lPanelGrid.InitAsChildEdit(Me.EditObject, "Poruchy", Nothing, AplikaciaWin, True, Nothing, True)
            Case Me.BXtraTabPagePrilohy.Name
                Dim lPanelGrid As New uPanelGridFileEcoSun
                page.AddPanel(lPanelGrid, MyBase.LayNew)

                lPanelGrid.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
            Case Me.BXtraTabPagePoznamky.Name
                ' Notes use an RTF panel added as a user control and bound to Poznamka, not a
                ' grid.
                Dim lPanel As New RTFpanel
                page.AddUserControl(lPanel, Nothing)
                BindXpoRtfPanel(lPanel, "Poznamka")
            Case Me.BXtraTabPageHarmonogram.Name

                ' This page's panel was already added and bound in InitProperties.
                Return

            Case Me.BXtraTabPagePolozkyZariadenia.Name

                Dim lPanelGrid As New uPanelGridPolozkyZariadenia
                page.AddPanel(lPanelGrid, MyBase.LayNew)
                lPanelGrid.InitAsChildEdit(Me.EditObject, "PolozkyZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
            Case Me.BXtraTabPagePolozkyRozvadzaca.Name
                Dim lPanelGrid As New uPanelGridPolozkyRozvadzaca
                page.AddPanel(lPanelGrid, MyBase.LayNew)
                lPanelGrid.InitAsChildEdit(Me.EditObject, "PolozkyRozvadzaca", Nothing, AplikaciaWin, True, Nothing, True)
            Case Me.BXtraTabPageBezpecnostnePrislusenstvo.Name
                ' A generic uPanelGrid bound to BezpecnostnePrislusenstva.
                Dim suc As New uPanelGrid
                page.AddPanel(suc, MyBase.LayNew)
                suc.InitAsChildEdit(Me.EditObject, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, True, Nothing, True)
            Case Me.BXtraTabPageDokumentacia.Name
                Dim suc As New uPanelGridZoznamDokumentacie
                page.AddPanel(suc, MyBase.LayNew)
                suc.InitAsChildEdit(Me.EditObject, "ZoznamDokumentacie", Nothing, AplikaciaWin, True, Nothing, True)
            Case Me.BXtraTabPageObsluha.Name

                Dim suc As New uPanelGridObsluhaVTZ
                page.AddPanel(suc, MyBase.LayNew)

                suc.InitAsChildEdit(Me.EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)

            Case Me.BXtraTabPageMaterial.Name

                Dim suc As New uPanelGridMaterial

                ' The material grid is configured before binding: DC_Postfix "material",
                ' RokProperty "RokPolFS" and ZakazEdit. It is then bound to PolFS.
                suc.DC_Postfix = "material"
                suc.RokProperty = "RokPolFS"
                suc.ZakazEdit = True

                page.AddPanel(suc, MyBase.LayNew)
                suc.InitAsChildEdit(Me.EditObject, "PolFS", Nothing, AplikaciaWin, True, Nothing, True)


        End Select
    End Sub

    ''' <summary>
    ''' Rebinds the measurement-kind and technical-parameter-kind lookups of the detail subform to
    ''' code lists filtered by electrical kind and the given type. Called at init and from SetTEZ.
    ''' </summary>
    Private Sub InitDruhyPodrobnosti(ByVal panel As subFormPodrobnostiV3, ByVal eTEZ As EnumTypCiselnika)

        ' Bindings and columns are cleared first because this runs again on every type change.
        ' WinForms throws when a second binding targets the same control property, and the columns
        ' would otherwise accumulate.
        panel.BLookUpEditXnoDruhMerania.DataBindings.Clear()
        panel.BLookUpEditXnoDruhMerania.Properties.Columns.Clear()
        ' eTEZ.ToString gives the enum member name, so the TypZariadeniaElektricke column is
        ' compared with that text rather than with the number.
        Dim XpcDruhMerania As New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVtz.Elektrické, eTEZ.ToString))
        Me.BindXpoLookup(panel.BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, XpcDruhMerania, tVtzZariadenieElektricke.Fields.DruhMerania.PropertyName & "!", New String() {tDruhMerania.Fields.Nazov.PropertyName})


        panel.BLookUpEditXnoTechnickeParametre.DataBindings.Clear()
        panel.BLookUpEditXnoTechnickeParametre.Properties.Columns.Clear()
        Dim XpcTechParam As New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVtz.Elektrické, eTEZ.ToString))
        Me.BindXpoLookup(panel.BLookUpEditXnoTechnickeParametre, "Nazov", XpcTechParam, "DruhTechnickehoParametra!", New String() {"Nazov"})
    End Sub

    ''' <summary>
    ''' Handles a new device type. It rebinds the group lookup to that type's groups. For
    ''' location-based types it also preselects a group and shows the switchboard items tab. Finally
    ''' it reloads the detail lookups.
    ''' </summary>
    Private Sub SetTEZ()
        ' With no type chosen nothing happens, and all lookups keep their previous filter.
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
            Dim eTez As EnumTypCiselnika = CInt(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue)
            If DataSpolFun.MaHodnotu(eTez) Then

                ' Cleared for the same reason as in InitDruhyPodrobnosti, since this runs on every
                ' type change.
                SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.DataBindings.Clear()
                SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Properties.Columns.Clear()

                Dim lXpc As New XPCollectionSun(Me.EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVtz.Elektrické, eTez.ToString))
                Me.BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, lXpc,
                                tVtzZariadenieElektricke.Fields.Skupina.PropertyName & "!", New String() {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})

                'pri rozvadzaci nastavim priamo na rozvadzac, ku ktorz sa potom nedostanem modrou sipkou zo zariadenia
                'ak su udaje podla umiestnenia
                If EditZariadenieVtz.UdajePodlaUmiestnenia(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
                    If eTez = EnumTypCiselnika.ElektrickyRozvadzac Then
                        ' "EI" is used for a switchboard and "CYREZA/A" otherwise. Definition
                        ' generation looks up the same codes, so the two places must stay in step.
                        ' If no such group exists, the lookup gets Nothing.
                        SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.EditValue = CType(Me.EditUnitOfWork, Session).FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ?", EnumDruhVtz.Elektrické, eTez.ToString, "EI"))
                    Else
                        SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.EditValue = CType(Me.EditUnitOfWork, Session).FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ?", EnumDruhVtz.Elektrické, eTez.ToString, "CYREZA/A"))
                    End If

                    ' The switchboard items tab is shown for every location-based type, not only
                    ' for ElektrickyRozvadzac, and hidden for all other types.
                    BXtraTabPagePolozkyRozvadzaca.Visibility = True
                Else
                    BXtraTabPagePolozkyRozvadzaca.Visibility = False
                End If

                ' The detail lookups follow the new type as well.
                InitDruhyPodrobnosti(TechParamElektrickeVTZV31.SubFormPodrobnosti1, eTez)

            End If
        End If
    End Sub

    Private Sub DruhuElektrickehoZariadenia_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubFormZariadenieVTZ1.ZmenaDruhuElektrickehoZariadenia
        SetTEZ()
    End Sub

    ''' <summary>
    ''' Skipped in design mode. Otherwise new records are prefilled, the pending edit is committed,
    ''' and layout items are adjusted.
    ''' </summary>
    Private Sub EditElektrickeVTZ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not Systemove.IsDesignMode Then
            NovyZaznam()

            ' Pushes the values NovyZaznam wrote into the editors into the current item of
            ' EditCollection.
            BindingContext(Me.EditCollection).EndCurrentEdit()


            ' The Zariadenie header item is shown, with a fixed caption, only when the user's
            ' PruhNadpis setting is NadpisBarItem.
            If Me.AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.NadpisBarItem Then
                Me.SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Always
                Me.SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Elektrické zariadenie"
            Else
                Me.SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Never
            End If


            ' The base helpers receive the Prevadzka editor with its layout item, and the
            ' harmonogram button with its item and the VtzModulyPrehliadky key.
            MyBase.SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
            MyBase.SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, "VtzModulyPrehliadky")
            'pokial nie su zobrazene ceny vypiname cena LayoutControlItem
            NastavViditelnostCeny(MozeZobrazitCeny)

            ' The LayoutControlItemTypZdvihaciehoZariadenia item is never shown on this electrical
            ' form.
            SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = LayoutVisibility.Never

        End If

    End Sub

    ''' <summary>
    ''' Prefill applies to new records only; other modes keep what was loaded. Called from Load and
    ''' from BarKlikNovy.
    ''' </summary>
    Private Sub NovyZaznam()

        If Me.EditMod = EditMod.Novy Then
            Me.UcStyriEditTlacitka1.NovyKopia = True


            'prvotne vyplnenie organizacie a umiestnenia ak ide o novy zaznam
            If Me.ParentObject IsNot Nothing Then
                ' Only a tUmiestnenie parent triggers the prefill. Its Organizacia and the
                ' location itself are copied to the object, mirrored into the editors, and both
                ' editors are disabled so the device stays under that parent. Any other parent
                ' type leaves them as they are.
                If TypeOf Me.ParentObject Is tUmiestnenie Then
                    CType(Me.EditObject, tVtzZariadenieElektricke).Organizacia = CType(Me.ParentObject, tUmiestnenie).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = CType(Me.EditObject, tVtzZariadenieElektricke).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False

                    CType(Me.EditObject, tVtzZariadenieElektricke).UmiestnenieObjekt = CType(Me.ParentObject, tUmiestnenie)
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = CType(Me.EditObject, tVtzZariadenieElektricke).UmiestnenieObjekt
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' The base creates the new record first. The picture preview is then rebuilt for it, the
    ''' parent prefill applied, and focus moved to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()

        MyBase.BarKlikNovy()

        InicializujNahladObrazkaZariadenia()
        NovyZaznam()

        Me.SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()
    End Sub


    Private Sub ZmenaPriPrevadzke(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky

        ' Narrows the location choices to the selected organization and operation, then rebuilds
        ' the caption.
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()

    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)

    End Sub

    ''' <summary>
    ''' Runs when the organization changes. It narrows the operation and location lookups, rebuilds
    ''' the caption, and may generate an evidence number from the organization identifier.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        'ak ide o organizaciu v ramci obvodneho baidka doplnim evidencne cislo

        NastavLookupyPodlaOrganizacie()

        SetFormText()
        ' A number is generated only when the Dalveria setting is on, an organization is chosen
        ' and the evidence number is still empty, so a number the user typed is never overwritten.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Dalveria AndAlso
            DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) AndAlso
            Not DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue) Then
            ' The lookup's value is the tOrganizacia object itself, because of the "!" binding.
            Dim oOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            ' With no IdOrganizacie no number is generated, and the evidence number stays empty.
            If Not oOrganizacia.IdOrganizacie Is Nothing Then
                Dim format As String = String.Empty
                Dim lObsaduje As Boolean = False
                ' Builds up to four digits from IdOrganizacie. For "00A12-3456" the leading "0",
                ' "0" and "A" are skipped, "1" starts the capture, "-" adds nothing, and the loop
                ' stops at "1234".
                For i As Integer = 0 To oOrganizacia.IdOrganizacie.Length - 1
                    ' Capture starts at the first digit from 1 to 9, so leading zeros and letters
                    ' are dropped. After that point zeros are kept.
                    If oOrganizacia.IdOrganizacie(i) > "0"c AndAlso oOrganizacia.IdOrganizacie(i) <= "9"c Then
                        lObsaduje = True
                    End If
                    If lObsaduje Then
                        ' VratCislo returns an empty string for non-digits, so separators after
                        ' the start add nothing.
                        format = format & VratCislo(oOrganizacia.IdOrganizacie(i))
                        ' At most four digits are kept. A shorter string remains if the identifier
                        ' runs out first, and an identifier with no digit from 1 to 9 yields an
                        ' empty string.
                        If format.Length = 4 Then Exit For
                    End If
                Next
                ' The organization is written to the object before the number.
                EditObjectZariadenie.Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                EditObjectZariadenie.EvidencneCislo = format

                SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                ' Passes the prefix and the tZariadenie.EvidencneCislo pair to
                ' DataSpolFun.DoplnEanOver. A non-Nothing result replaces the prefix on both the
                ' object and the editor; a Nothing result leaves the prefix in place.
                Dim lVyslednyString As String = DataSpolFun.DoplnEanOver(Me.EditUnitOfWork, CStr(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue), Nothing, New Tuple(Of Type, String)() {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})
                If (lVyslednyString Is Nothing) = False Then
                    EditObjectZariadenie.EvidencneCislo = lVyslednyString
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' A digit comes back as a one-character string; any other character as an empty string.
    ''' </summary>
    Private Function VratCislo(ByVal znak As Char) As String
        If znak >= "0"c AndAlso znak <= "9"c Then
            Return (znak)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Both the operation and location lookups are filtered by the selected organization alone.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub


    ''' <summary>
    ''' The caption starts as "Zariadenie" and gets " / " plus a name for each of organization,
    ''' operation and location that has a value, in that order. With only a location set it reads
    ''' "Zariadenie / " followed by its Popis.
    ''' </summary>
    Private Sub SetFormText()

        Me.Text = "Zariadenie"

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim oOrganizacia As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, oOrganizacia.Nazov)
        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim oPrevadzka As tPrevadzka = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, oPrevadzka.Nazov)
        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim oUmiestnenie As tUmiestnenie = CType(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, oUmiestnenie.Popis)
        End If

    End Sub

    Private Sub PopisSchopny()

    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()

    End Sub

    Private Sub EditElektricke_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    ''' <summary>
    ''' Base load hook. It rebuilds the picture preview, since the preview's editable flag depends
    ''' on the mode and the save button at that moment.
    ''' </summary>
    Public Overrides Sub FormLoad()

        PopisSchopny()
        InicializujNahladObrazkaZariadenia()
    End Sub


    ''' <summary>
    ''' The preview is editable only when an object exists, it is not ZakazanySave, the mode is not
    ''' Zobraz and the save button is enabled. A Nothing object gives a read-only preview.
    ''' </summary>
    Private Sub InicializujNahladObrazkaZariadenia()
        SubFormZariadenieVTZ1.InicializujHlavnyObrazok(Me.EditObjectZariadenie, Me.EditUnitOfWork, Me.EditObjectZariadenie IsNot Nothing AndAlso Not Me.EditObjectZariadenie.ZakazanySave AndAlso Me.EditMod <> EditMod.Zobraz AndAlso Me.BarButtonItemUloz.Enabled)
    End Sub

#Region "Prehliadky"
    ''' <summary>
    ''' Copies code-list rows into tDefiniciaPrehliadky objects owned by the device, then triggers
    ''' inspection generation through DatoveFunkcieVtz.PrehliadkaJedna.
    ''' </summary>
    Private Sub VypocetDefiniciiPrehliadok(ByVal collDP As XPCollectionSun, ByVal lGenerovatPrehliadkySOtazkou As Boolean)
        Dim oDefP As tDefiniciaPrehliadky
        For Each itemDefinicia As tCisDefiniciePrehliadky In collDP
            ' With False, code-list rows of group "EI" or any "CYREZA/" group are skipped. The
            ' callers then add one such definition through
            ' VypocetDefiniciiPrehliadokElektrickyRozvod, with its interval taken from the
            ' location. With True, every row is copied.
            If lGenerovatPrehliadkySOtazkou = False AndAlso (itemDefinicia.SkupinaVtz.SkupinaKod = "EI" Or itemDefinicia.SkupinaVtz.SkupinaKod.StartsWith("CYREZA/")) Then
            Else
                ' Created in the device's session and added to its DefiniciePrehliadok, so it
                ' belongs to the same unit of work as the device.
                oDefP = New tDefiniciaPrehliadky(CType(Me.EditObject, DevExpress.Xpo.PersistentBase).Session)
                oDefP.Definicia = itemDefinicia
                oDefP.Interval = itemDefinicia.Interval
                ' The interval is copied as is. Mierka defaults to Mesiace when the row has none.
                If DataSpolFun.MaHodnotu(itemDefinicia.Mierka) Then
                    oDefP.Mierka = itemDefinicia.Mierka
                Else
                    oDefP.Mierka = eMierka.Mesiace
                End If
                oDefP.ZariadenieElektricke = CType(Me.EditObject, tVtzZariadenieElektricke)
                CType(Me.EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok.Add(oDefP)
            End If
        Next

        ' With True the user is asked before PrehliadkaJedna runs. With False it runs without
        ' asking, before the caller adds the location-based definition.
        If lGenerovatPrehliadkySOtazkou Then
            If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.",
                      MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.Yes Then
                DatoveFunkcieVtz.PrehliadkaJedna(Me.EditObject, Nothing)
            End If
        Else
            DatoveFunkcieVtz.PrehliadkaJedna(Me.EditObject, Nothing)

        End If
    End Sub


    ''' <summary>
    ''' Adds one definition for the given code-list row, with its interval taken from the location's
    ''' object kind and environment. With no location it warns and adds nothing.
    ''' </summary>
    Private Sub VypocetDefiniciiPrehliadokElektrickyRozvod(ByVal itemDefinicia As tCisDefiniciePrehliadky)
        'odporuca sa vypocet len prehliadky z elektroinstalacie
        Dim oDefP As tDefiniciaPrehliadky
        Dim oUmiestnenie As tUmiestnenie = CType(Me.EditObject, tVtzZariadenieElektricke).UmiestnenieObjekt
        Dim oDruhObjektu As tDruhObjektu
        Dim oVplyvProstredia As tVplyvProstredia
        Dim cPriestor As String
        If Not oUmiestnenie Is Nothing Then
            ' The location is reloaded from the store before its DruhObjektu, VplyvProstredia and
            ' Popis are read.
            oUmiestnenie.Reload()
            oDruhObjektu = oUmiestnenie.DruhObjektu
            oVplyvProstredia = oUmiestnenie.VplyvProstredia
            cPriestor = oUmiestnenie.Popis
        Else
            Info.Vystraha("Nie je definované umiestnenie (objekt) !")
            Return
        End If
        oDefP = New tDefiniciaPrehliadky(CType(Me.EditObject, DevExpress.Xpo.PersistentBase).Session)
        oDefP.Definicia = itemDefinicia
        ' Both the object kind and the environment are needed. If either is missing, only a notice
        ' is shown and no definition is added.
        If Not oDruhObjektu Is Nothing And Not oVplyvProstredia Is Nothing Then
            Dim pDO As Integer = oDruhObjektu.Interval
            Dim pVP As Integer = oVplyvProstredia.Interval
            ' The smaller interval wins, and a tie goes to the object kind. An object kind of 12
            ' and an environment of 6 give 6, counted in months because Mierka is set to Mesiace.
            If pDO <= pVP Then
                oDefP.Interval = pDO
            Else
                oDefP.Interval = pVP
            End If
            oDefP.Mierka = eMierka.Mesiace
            ' Priestor and VplyvProstredia are copied only when the location editor holds a value,
            ' not merely the object.
            If Not SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue Is Nothing Then
                oDefP.Priestor = cPriestor
                oDefP.VplyvProstredia = oVplyvProstredia
            End If
            oDefP.ZariadenieElektricke = CType(Me.EditObject, tVtzZariadenieElektricke)

            CType(Me.EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok.Add(oDefP)
            ' The user chooses whether PrehliadkaJedna runs now or later through the harmonogram
            ' button.
            If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.",
                          MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.Yes Then
                DatoveFunkcieVtz.PrehliadkaJedna(Me.EditObject, Nothing)
            End If
        Else
            Info.Oznam("Nie je definovaný druh objektu alebo vplyv prostredia !")
        End If
    End Sub

    ''' <summary>
    ''' Harmonogram button handler. It validates in order: type, unique evidence number, no live
    ''' definitions, group, and code-list rows. Each failed check shows a message and stops.
    ''' </summary>
    Private Sub TlacidloDefiniciaPrehliadok()

        Dim XpcDefiniciaPrehliadok As XPCollectionSun
        Dim eTEZ As EnumTypCiselnika

        If DataSpolFun.MaHodnotu(Me.SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
            eTEZ = CInt(Me.SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue)
            If DataSpolFun.MaHodnotu(eTEZ) Then
                Dim xProkol As XPCollectionSun(Of tDefiniciaPrehliadky) = New XPCollectionSun(Of tDefiniciaPrehliadky)(CType(Me.EditObject, DevExpress.Xpo.PersistentBase).Session,
                        CType(Me.EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok)
                Dim xNoDeleted_DefinciaPrehliadok As New XPCollectionSun(Of tDefiniciaPrehliadky)(CType(Me.EditObject, DevExpress.Xpo.PersistentBase).Session, False)
                ' The same duplicate evidence-number check that BeforeSave uses, run here before
                ' anything is generated.
                If Not CType(Me.EditObject, tZariadenie).ValidaciaDuplicityStlpca("EvidencneCislo", Nothing, False, Nothing) Then
                    Info.Vystraha("Duplicitné evidenčné číslo!")
                    Return
                End If
                ' Only definitions not marked deleted count as existing.
                For Each itemDp As tDefiniciaPrehliadky In xProkol
                    If Not itemDp.IsDeleted Then xNoDeleted_DefinciaPrehliadok.Add(itemDp)
                Next
                ' Count is used as a Boolean, so any non-zero count stops, and the button never
                ' adds a second set of definitions.
                If xNoDeleted_DefinciaPrehliadok.Count Then
                    Info.Oznam("POZOR, definíciu prehliadok už máte vygenerovanú. Ak chcete ešte raz generovať definíciu, vymažte existujúcu.")
                    Return
                End If
                Dim oSkupinaVtz As tSkupinaVtz = CType(Me.EditObject, tVtzZariadenieElektricke).Skupina
                ' A group is required, because the code list is filtered by its Oid.
                If oSkupinaVtz Is Nothing Then
                    Info.Oznam("POZOR, nemáte vyplnený 'Skupina/druh'.")
                    Return
                Else
                    ' Rows must match the electrical kind, the type's enum name and the group Oid.
                    XpcDefiniciaPrehliadok = New XPCollectionSun(CType(Me.EditObject, DevExpress.Xpo.PersistentBase).Session, GetType(tCisDefiniciePrehliadky),
                                                                 CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.Oid = ?", EnumDruhVtz.Elektrické, eTEZ.ToString, oSkupinaVtz.Oid))
                End If
                If XpcDefiniciaPrehliadok.Count > 0 Then
                    ' Location-based types get the code-list rows without the EI and CYREZA/
                    ' groups, then one location-based definition from the "EI" row for a
                    ' switchboard or the "CYREZA/A" row otherwise. Other types take every row, and
                    ' the user is asked about generation.
                    If EditZariadenieVtz.UdajePodlaUmiestnenia(Me.SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
                        VypocetDefiniciiPrehliadok(XpcDefiniciaPrehliadok, False)

                        'pre rozvodna skrine a jej prepojeny skrine a suvisiace prislusenstva pri generovani prehliadky suvisiacich vybram hodnoty dane v tabulke prehliadok pre cyreza/a tu osetrujem rozvody, pri ostatnych je tu staticka hodnoda 1 / 4 tak preto to takto riesim
                        If eTEZ = EnumTypCiselnika.ElektrickyRozvadzac Then
                            VypocetDefiniciiPrehliadokElektrickyRozvod(CType(Me.EditUnitOfWork, Session).FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVtz.Elektrické, eTEZ.ToString, "EI")))
                        Else
                            VypocetDefiniciiPrehliadokElektrickyRozvod(CType(Me.EditUnitOfWork, Session).FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVtz.Elektrické, eTEZ.ToString, "CYREZA/A")))
                        End If
                    Else
                        VypocetDefiniciiPrehliadok(XpcDefiniciaPrehliadok, True)
                    End If
                Else
                    ' Shown when the code list has no row for this type and group.
                    Info.Oznam("Chýba záznam v číselníku definícií prehliadok pre skupinu " & oSkupinaVtz.SkupinaKod.ToString)
                End If
            Else
                Info.Oznam("Typ elektrického zariadenia nie je definovaný !")
            End If

        End If
    End Sub


    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        TlacidloDefiniciaPrehliadok()
    End Sub
#End Region

    ''' <summary>
    ''' Save hook. A duplicate evidence number cancels the save before base processing. Otherwise
    ''' definitions are generated when the device has a DatumZaradenia, a type and a group but no
    ''' live definitions, and the save continues.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved


        If Not CType(Me.EditObject, tZariadenie).ValidaciaDuplicityStlpca("EvidencneCislo", Nothing, False, Nothing) Then
            Info.Vystraha("Duplicitné evidenčné číslo!")
            Return OdpovedPredSaved.Cancel

        End If

        MyBase.BeforeSave(TypSave)

        ' Date.MinValue counts as no date. Without a date or a type, no definitions are generated
        ' on save.
        If EditObjectZariadenie.DatumZaradenia <> Date.MinValue AndAlso DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
            Dim eTez As EnumTypCiselnika = CType(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue, EnumTypCiselnika)
            If DataSpolFun.MaHodnotu(eTez) Then
                Dim xProkol As XPCollectionSun(Of tDefiniciaPrehliadky) = New XPCollectionSun(Of tDefiniciaPrehliadky)(CType(Me.EditObject, DevExpress.Xpo.PersistentBase).Session,
                        CType(Me.EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok)
                Dim xNoDeleted_DefinciaPrehliadok As New XPCollectionSun(Of tDefiniciaPrehliadky)(CType(Me.EditObject, DevExpress.Xpo.PersistentBase).Session, False)
                For Each itemDp As tDefiniciaPrehliadky In xProkol
                    If Not itemDp.IsDeleted Then xNoDeleted_DefinciaPrehliadok.Add(itemDp)
                Next
                'ak este nie sú definovane prehliadky, tak ich vygeneruje
                If xNoDeleted_DefinciaPrehliadok.Count = 0 Then

                    ' Without a group nothing is generated, and the save continues silently.
                    Dim oSkupinaVtz As tSkupinaVtz = CType(Me.EditObject, tVtzZariadenieElektricke).Skupina
                    'zariadenie musi mat vyplnenu skupinu

                    If oSkupinaVtz IsNot Nothing Then
                        Dim XpcDefiniciaPrehliadok As XPCollectionSun
                        XpcDefiniciaPrehliadok = New XPCollectionSun(CType(Me.EditObject, DevExpress.Xpo.PersistentBase).Session, GetType(tCisDefiniciePrehliadky),
                                                                     CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.Oid = ?", EnumDruhVtz.Elektrické, eTez.ToString, oSkupinaVtz.Oid))
                        If XpcDefiniciaPrehliadok.Count > 0 Then
                            If EditZariadenieVtz.UdajePodlaUmiestnenia(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
                                VypocetDefiniciiPrehliadok(XpcDefiniciaPrehliadok, False)

                                ' Unlike the button path, the location, its object kind and its
                                ' environment are checked first, so the warnings in
                                ' VypocetDefiniciiPrehliadokElektrickyRozvod do not appear during
                                ' save. If any is missing, only the filtered code-list rows are
                                ' added.
                                Dim oUmiestnenie As tUmiestnenie = CType(Me.EditObject, tVtzZariadenieElektricke).UmiestnenieObjekt
                                If Not oUmiestnenie Is Nothing Then
                                    Dim oDruhObjektu As tDruhObjektu = oUmiestnenie.DruhObjektu
                                    Dim oVplyvProstredia As tVplyvProstredia = oUmiestnenie.VplyvProstredia
                                    If (Not oDruhObjektu Is Nothing) And (Not oVplyvProstredia Is Nothing) Then
                                        If eTez = EnumTypCiselnika.ElektrickyRozvadzac Then
                                            VypocetDefiniciiPrehliadokElektrickyRozvod(CType(Me.EditUnitOfWork, Session).FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVtz.Elektrické, eTez.ToString, "EI")))
                                        Else
                                            VypocetDefiniciiPrehliadokElektrickyRozvod(CType(Me.EditUnitOfWork, Session).FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVtz.Elektrické, eTez.ToString, "CYREZA/A")))
                                        End If
                                    End If
                                End If
                            Else
                                ' Types not based on location take every code-list row, and the
                                ' user is asked about generating inspections.
                                VypocetDefiniciiPrehliadok(XpcDefiniciaPrehliadok, True)
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' The save proceeds even when no definitions could be generated.
        Return OdpovedPredSaved.Normal
    End Function

    ''' <summary>
    ''' Runs when the harmonogram grid rows change. The type, group and location editors are enabled
    ''' while the device has no definitions or the Evdafen setting is on, and disabled otherwise.
    ''' </summary>
    Public Sub EditElektricke_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu

        If Me.EditObject IsNot Nothing Then

            Dim XpcDefiniciaPrehliadok As XPCollectionSun
            XpcDefiniciaPrehliadok = CType(Me.EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok
            ' Once definitions exist, the type, the group and, for location-based types, the
            ' location are locked, because the definitions were derived from them. The Evdafen
            ' setting keeps them editable.
            If XpcDefiniciaPrehliadok.Count < 1 OrElse AplikaciaData.SpolocneAppData.Evdafen Then
                SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.Enabled = True
            Else
                SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.Enabled = False
            End If
            ' The location editor is touched only for location-based types. For other types its
            ' enabled state stays as set elsewhere, for example by NovyZaznam.
            If EditZariadenieVtz.UdajePodlaUmiestnenia(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
                If Not XpcDefiniciaPrehliadok Is Nothing Then
                    If XpcDefiniciaPrehliadok.Count < 1 OrElse AplikaciaData.SpolocneAppData.Evdafen Then
                        SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = True
                    Else
                        SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
                    End If
                End If
            End If
            If Not XpcDefiniciaPrehliadok Is Nothing Then
                If XpcDefiniciaPrehliadok.Count < 1 OrElse AplikaciaData.SpolocneAppData.Evdafen Then
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
                Else
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Layout upgrades are delegated to the base LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub
End Class

End Namespace
