' Edit form for one tPrehliadka that belongs to a parent tZariadenie or tOrganizacia. The
' constructor links a new inspection to its parent. InitProperties binds the header subform, and
' the two tab controls build and bind each page in their PageInit handlers. A header button runs
' NastavDokoncenie, which switches Dokoncene and updates the header; on completion it may copy
' measurements and assign a revision-report number. BeforeSave fills the task fields, writes notes
' to the device items, updates the device state, recalculates terms and shifts replaced
' inspections. Shared helpers open revision reports and compute the next sequence number for a
' prefix.
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports System.Drawing
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Konstanty
Imports DevExpress.Xpo

Namespace EcoSun.Win.Vtz
''' <summary>
''' All edits go through the base form's EditObject, EditUnitOfWork and ParentObject. Subpanels are
''' plain fields, so the Init methods and handlers below reach their controls directly.
''' </summary>
Public Class EditPrehliadkaVTZV3

    ''' <summary>
    ''' These panels are declared WithEvents so that the Handles clauses below can subscribe to
    ''' their events. They exist from construction, so NovyZaznam, NastavFakturaciu and
    ''' OznaceniePrehliadky can set their controls whether or not a tab page has added them yet.
    ''' </summary>
    Dim WithEvents panelVykonaniePrehliadky As New subFormVykonaniePrehliadkyV3
    Dim WithEvents panelOdstranenieNedostatkov As New subFormOdstranenieNedostatkov
    Dim WithEvents panelReviznaSprava As New subFormReviznaSprava
    Dim WithEvents panelFakturacia As New subFormFakturacia
    Dim WithEvents panelVykonyPrac As New subFormVykonyPrac
    ''' <summary>
    ''' The work and defect grids are kept as fields because their row and edit-form events are
    ''' handled here. Other grid pages use local panels created in BXtraTabControl1_PageInit.
    ''' </summary>
    Dim WithEvents panelPrace As New uPanelGridPraca
    Dim WithEvents panelNedostatky As New uPanelGridNedostatok

    ''' <summary>
    ''' Typed view of the base EditObject, used by every binding and state change in this class.
    ''' </summary>
    Public ReadOnly Property EditObjectPrehliadka As tPrehliadka
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Druh VTZ pre prehliadku. Ak nie je u prehliadky naplnene, hlada sa zdedene (Zariadenie)
    ''' </summary>
    Public ReadOnly Property DruhVtz As EnumDruhVTZ
        Get
            ' The inspection's own value wins unless it is empty or its text is "0", which
            ' Enum.ToString gives for a zero value with no named member. Otherwise a parent that
            ' is not exactly tOrganizacia is cast to tZariadenie and supplies DruhVtz. With no
            ' parent, or with an organization parent, the enum's default value is returned.
            If MaHodnotu(EditObjectPrehliadka.DruhVtz) AndAlso EditObjectPrehliadka.DruhVtz.ToString <> "0" _
                Then
                Return EditObjectPrehliadka.DruhVtz
            Else
                If ParentObject IsNot Nothing AndAlso ParentObject.GetType IsNot GetType(tOrganizacia) _
                    Then
                    Return DirectCast(ParentObject, tZariadenie).DruhVtz
                Else
                    Return Nothing
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Designer constructor. Outside design mode it runs only the licence check; it binds nothing
    ''' because there is no EditDetailParametre to supply an object.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je potrebne pre navrhaca Win Form.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Systemove.IsDesignMode = False Then
            InitLicense()
        End If
    End Sub
    ''' <summary>
    ''' Runtime constructor. InitProperties runs before the parent link below, so the header
    ''' bindings and the DruhVtz-filtered lookup are built while a new inspection may still have no
    ''' Zariadenie. They rely on the DruhVtz property falling back to the parent.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je potrebne pre navrhaca Win Form.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode = False Then
            InitProperties()
            InitLicense()
        End If

        Me.BarBackgroundColor = BackColorPrehliadka

        ' Only a new inspection with no device yet is linked to its parent. Besides the generic
        ' Zariadenie, the typed reference that matches the parent's runtime type is also set.
        If EditObjectPrehliadka.Zariadenie Is Nothing _
        AndAlso Me.ParentObject IsNot Nothing _
        AndAlso EditObjectPrehliadka.NovyZaznam Then
            EditObjectPrehliadka.Zariadenie = Me.ParentObject

            ' Select Case compares Type objects for equality, so only these exact classes match. A
            ' parent of any other type, including a subclass, sets only Zariadenie above.
            Select Case Me.ParentObject.GetType
                Case GetType(tVtzZariadenieElektricke)
                    EditObjectPrehliadka.ZariadenieElektricke = DirectCast(Me.ParentObject, tVtzZariadenieElektricke)
                Case GetType(tVtzZariadenieDraha)
                    EditObjectPrehliadka.ZariadenieDraha = DirectCast(Me.ParentObject, tVtzZariadenieDraha)
                Case GetType(tVtzZariadenieHydrant)
                    EditObjectPrehliadka.ZariadenieHydrant = DirectCast(Me.ParentObject, tVtzZariadenieHydrant)
                Case GetType(tVtzZariadenieKalibracia)
                    EditObjectPrehliadka.ZariadenieKalibracia = DirectCast(Me.ParentObject, tVtzZariadenieKalibracia)
                Case GetType(tVtzZariadenieNezaradene)
                    EditObjectPrehliadka.ZariadenieNezaradene = DirectCast(Me.ParentObject, tVtzZariadenieNezaradene)
                Case GetType(tVtzZariadeniePHP)
                    EditObjectPrehliadka.ZariadeniePHP = DirectCast(Me.ParentObject, tVtzZariadeniePHP)
                Case GetType(tVtzZariadeniePlynove)
                    EditObjectPrehliadka.ZariadeniePlynove = DirectCast(Me.ParentObject, tVtzZariadeniePlynove)
                Case GetType(tVtzZariadenieTlakove)
                    EditObjectPrehliadka.ZariadenieTlakove = DirectCast(Me.ParentObject, tVtzZariadenieTlakove)
                Case GetType(tVtzZariadenieZdvihacie)
                    EditObjectPrehliadka.ZariadenieZdvihacie = DirectCast(Me.ParentObject, tVtzZariadenieZdvihacie)
                Case GetType(tVtzPoziarnyUzaver)
                    EditObjectPrehliadka.PoziarnyUzaver = DirectCast(Me.ParentObject, tVtzPoziarnyUzaver)
            End Select


        End If
    End Sub

    Private Sub InitLicense()
        ' Runs the shared licence count check for tPrehliadka records, passing the edit unit of
        ' work and this form.
        If (Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(Me.EditUnitOfWork, GetType(tPrehliadka), String.Empty, Me, "AppVtzDemo", 50, Nothing)) Then Exit Sub
    End Sub

    ''' <summary>
    ''' Inicializacia nastaveni v prehlade
    ''' </summary>
    Private Sub InitProperties()
        ' The TypeOf test guards the cast. The caption gets " k " plus CelyNazov only for a device
        ' parent; any other parent leaves just "Prehliadka".
        Dim popisZariadenia As String = If(TypeOf ParentObject Is tZariadenie, " k " + CType(ParentObject, tZariadenie)?.CelyNazov, "")
        Me.Text = "Prehliadka" + popisZariadenia

        ' Keeps the resolved DruhVtz in the base-class member oPomocnyObjekt.
        oPomocnyObjekt = DruhVtz

        'Bind subform
        Me.BindXpoTextEdit(SubFormPrehliadka1.BDateEditDatumPlan, NameOf(EditObjectPrehliadka.Termin))
        Dim objectCriteria As CriteriaOperator
        ' The responsible-user lookup is limited by criteria built from the global VtzZodpovedni
        ' setting. These criteria are passed with the edit unit of work to
        ' DataSpolFun.XpColPlatniUzivatelia.
        objectCriteria = DataSpolfunEcoSun.DajCriteriaZodpovedni(DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        Me.BindXpoLookup(SubFormPrehliadka1.BLookUpEditXnoZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, objectCriteria), NameOf(EditObjectPrehliadka.Zodpovedny) + "!", "LoginMeno")

        Me.BindXpoCheckEdit(SubFormPrehliadka1.BCheckEditKalendar, NameOf(EditObjectPrehliadka.Kalendar))
        Me.BindXpoCheckEdit(SubFormPrehliadka1.BCheckEditPripomienka, NameOf(EditObjectPrehliadka.JePripomienka))
        ' This binding is made directly rather than through a BindXpo helper.
        ' DataSourceUpdateMode.OnPropertyChanged writes PripomienkaTrvanie to the object on every
        ' editor change, not only on validation.
        SubFormPrehliadka1.DurationEditPrehliadka.DataBindings.Add(New Binding("EditValue", Me.EditObject, NameOf(EditObjectPrehliadka.PripomienkaTrvanie), True, DataSourceUpdateMode.OnPropertyChanged))

        ' Inspection kinds are filtered once, to those whose DruhVtz equals the value resolved at
        ' construction. A later change of the device kind does not refilter this list.
        Me.BindXpoLookup(SubFormPrehliadka1.BLookUpEditXnoDruhPrehliadky, "Nazov", New XPCollectionSun(Of tDruhPrehliadky)(Me.EditUnitOfWork, CriteriaOperator.Parse("DruhVtz = ? ", DruhVtz)), NameOf(EditObjectPrehliadka.DruhPrehliadky) + "!", "Nazov")

        Me.BindXpoLookup(SubFormPrehliadka1.BLookUpEditXnoVykonavatel, _
                        "Vykonavatel", _
                        New XPCollectionSun(Of tVykonavatelPrehliadky)(Me.EditUnitOfWork), _
                        NameOf(EditObjectPrehliadka.VykonavatelPrehliadky) + "!", _
                        "Vykonavatel")


        Me.BindXpoTextEdit(SubFormPrehliadka1.BTextEditPopisPrehliadky, NameOf(EditObjectPrehliadka.PopisPrehliadky))

        ' Fills the header caption from GetTitle and sets the completed or open texts once the
        ' bindings exist.
        OznaceniePrehliadky()

    End Sub

    ''' <summary>
    ''' Binds the execution page. It is called from BXtraTabControl2_PageInit after the panel has
    ''' been added to its page.
    ''' </summary>
    Private Sub InitVykonaniePrehliadky()

        'Filtrovanie LoginMeno pre Vykonal
        Dim xpcTmp As IQueryable(Of tUzivatel) = Me.GetQuery(Of tUzivatel)().Where(Function(uziv) uziv.Neplatny = False)
        'Filtrovanie zoznamu VykonalOsoba
        Dim tblZoznamVykonalOsoba As IQueryable(Of tOsoba) = Me.GetQuery(Of tOsoba)().Where(Function(os) Not String.IsNullOrEmpty(os.Priezvisko))

        ' SposobVykonavaniaPrehliadok narrows the person list. One mode keeps people of
        ' VlastnaOrganizacia, another keeps people with ReviznyTechnik set, and any other value
        ' keeps everyone with a non-empty Priezvisko.
        Dim di As tNastaveniaEcoSunGlobal = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global

        Select Case di.SposobVykonavaniaPrehliadok
            Case EnumSposobVykonavaniaPrehliadok.VykonavajuMelvetorDC
                tblZoznamVykonalOsoba = tblZoznamVykonalOsoba.Where(Function(x) x.Organizacia.Oid = di.VlastnaOrganizacia.Oid)
            Case EnumSposobVykonavaniaPrehliadok.VykonavajuRevizniTechnici
                tblZoznamVykonalOsoba = tblZoznamVykonalOsoba.Where(Function(x) x.ReviznyTechnik = True)
            Case Else
                'Ak ziadnu moznost vykonavania nebol vybrana, tak zobrazi zamestnancov vsetkych organizacii
        End Select

        ' Which of the two search lookups below is visible is decided in OznaceniePrehliadky and
        ' NastavDokoncenie from the same SposobVykonavaniaPrehliadok setting.
        Me.BindXpoTextEdit(panelVykonaniePrehliadky.BDateEditDatumVykonania, NameOf(EditObjectPrehliadka.Datum))

        'Zobrazenie zamestnancov vlastnej organizacie v zozname Vykonal
        Me.BindSearchLookUpEditLinq(panelVykonaniePrehliadky.BSearchLookUpEditLinqVykonal, "LoginMeno", xpcTmp, NameOf(EditObjectPrehliadka.Vykonal) + "!", {"LoginMeno", "Priezvisko", "Meno"}, 750, 0)
        'Zobrazenie oseb v zozname VykonalOsoba
        Me.BindSearchLookUpEditLinq(panelVykonaniePrehliadky.BSearchLookUpEditLinqVykonalOsoba, "CeleMeno", tblZoznamVykonalOsoba, NameOf(EditObjectPrehliadka.VykonalOsoba) + "!", {"PriezviskoMenoTitul", "Organizacia.Nazov"}, 750, 0)
        Me.BindXpoTextEdit(panelVykonaniePrehliadky.BTextEditPritomny, NameOf(EditObjectPrehliadka.Pritomny))
        Me.BindXpoLookup(panelVykonaniePrehliadky.BLookUpEditXnoStav, "Nazov", New XPCollectionSun(Of tStavZariadenia)(Me.EditUnitOfWork), NameOf(EditObjectPrehliadka.StavZariadenia) + "!", "Nazov")

        ' The radio group is not data-bound; its index comes from two flags, and Vyradene takes
        ' priority. Vyradene gives index 2; otherwise VyhovujePrevadzke False gives 1 and True
        ' gives 0. This is the inverse of the mapping in
        ' BRadioGroupCelkovyStav_SelectedIndexChanged, so both must change together.
        Dim Vyradene As Boolean = EditObjectPrehliadka.Vyradene
        Dim VyhovujePrevadzke As Boolean = EditObjectPrehliadka.VyhovujePrevadzke
        If Vyradene Then
            DirectCast(panelVykonaniePrehliadky.BRadioGroupCelkovyStav, DevExpress.XtraEditors.RadioGroup).SelectedIndex = 2
        Else
            If Not VyhovujePrevadzke Then
                DirectCast(panelVykonaniePrehliadky.BRadioGroupCelkovyStav, DevExpress.XtraEditors.RadioGroup).SelectedIndex = 1
            Else
                DirectCast(panelVykonaniePrehliadky.BRadioGroupCelkovyStav, DevExpress.XtraEditors.RadioGroup).SelectedIndex = 0
            End If
        End If

        Me.BindXpoTextEdit(panelVykonaniePrehliadky.BTextEditPopisStavu, NameOf(EditObjectPrehliadka.PopisStavu))

    End Sub

    Private Sub InitOdstranenieNedostatkov(panelOdstranenieNedostatkov As subFormOdstranenieNedostatkov)

        ' Both counters are also overwritten from the defect grid events, in
        ' panelNedostatky_ZmenaRiadku and panelNedostatky_ZmenaGriduZEditFormu.
        Me.BindXpoTextEdit(panelOdstranenieNedostatkov.BCalcEditPocetNedostatkov, NameOf(EditObjectPrehliadka.PocetNedostatkov))
        Me.BindXpoTextEdit(panelOdstranenieNedostatkov.BCalcEditPocetOdstrNedostatkov, NameOf(EditObjectPrehliadka.PocetOdstranenychNedostatkov))

    End Sub

    Private Sub InitReviznaSprava(panelReviznaSprava As subFormReviznaSprava)

        ' Unlike the other bindings this one uses EditCollection as its source and maps the radio
        ' group's SelectedIndex straight to TypReviznejSpravy. The order of the options in the
        ' panel must therefore match the stored values.
        panelReviznaSprava.BRadioGroupTypRevSpravy.DataBindings.Add(New Binding("SelectedIndex", Me.EditCollection, NameOf(tPrehliadka.TypReviznejSpravy), True))
        Me.BindXpoTextEdit(panelReviznaSprava.BTextEditKlucoveSlovo, NameOf(EditObjectPrehliadka.KlucoveSlovo))
        Me.BindXpoTextEdit(panelReviznaSprava.BTextEditCisloReviznejSpravy, NameOf(EditObjectPrehliadka.CisloRevSpravy))
        Me.BindXpoCheckEdit(panelReviznaSprava.BCheckEditKopirovPredch, NameOf(EditObjectPrehliadka.KopirovatRevSpravu))

    End Sub

    Private Sub InitFakturacia(panelFakturacia As subFormFakturacia)
        ' Whether the invoice fields or the note field is visible follows this checkbox, through
        ' NastavFakturaciu.
        Me.BindXpoCheckEdit(panelFakturacia.BCheckEditFakturacia, NameOf(EditObjectPrehliadka.Fakturacia))
        Me.BindXpoTextEdit(panelFakturacia.BTextEditCisloFaktury, NameOf(EditObjectPrehliadka.CisloFaktury))
        Me.BindXpoTextEdit(panelFakturacia.BCalcEditCena, NameOf(EditObjectPrehliadka.Cena))
        Me.BindXpoTextEdit(panelFakturacia.BMemoEditPoznamka, NameOf(EditObjectPrehliadka.FakturaciaPoznamka))
    End Sub


    Private Sub InitVykonyPrac(panelVykonyPrac As subFormVykonyPrac)
        Me.BindXpoTextEdit(panelVykonyPrac.BCalcEditPocetRevidovanychKusov, NameOf(EditObjectPrehliadka.PocetRevidovanychKusov))
        Me.BindXpoCheckEdit(panelVykonyPrac.BCheckEditPrvaPrehliadka, NameOf(EditObjectPrehliadka.PrvaPrehliadka))
        ' The two work totals use a numeric mask that is also used for display, so typed and shown
        ' values share one format. The pieces-per-hour editor is also written by the work grid
        ' handlers.
        Me.BindXpoTextEdit(panelVykonyPrac.BCalcEditPracaSpoluHod, NameOf(EditObjectPrehliadka.PracaSpoluHod))
        DirectCast(panelVykonyPrac.BCalcEditPracaSpoluHod.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        DirectCast(panelVykonyPrac.BCalcEditPracaSpoluHod.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "### ##0.##"
        Me.BindXpoTextEdit(panelVykonyPrac.BCalcEditPracaSpoluKsZaHod, NameOf(EditObjectPrehliadka.PracaSpoluKsZaHod))
        DirectCast(panelVykonyPrac.BCalcEditPracaSpoluKsZaHod.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        DirectCast(panelVykonyPrac.BCalcEditPracaSpoluKsZaHod.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "### ##0.##"
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Each tab page's visibility comes from a module switch read with DajViditelnost. Both
        ' measurement pages share the VtzModulyMerania switch.
        Me.BXtraTabPageVykazPrac.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyVykazyPrac")
        Me.BXtraTabPageNedostatky.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyNedostatky")
        Me.BXtraTabPageMerania.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyMerania")
        Me.BXtraTabPageMeraniaRozvadzac.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyMerania")
    End Sub

    ''' <summary>
    ''' Builds the content of the first tab control's pages. Each page is recognised by comparing
    ''' its Name with a designer page name, and a page not listed here gets no content.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim nazovStranky As String

        nazovStranky = page.Name
        If nazovStranky = Me.BXtraTabPagePolozkyZariadenia.Name Then
            Dim panel As New uPanelGridPolozkyZariadenia
            page.AddPanel(panel, LayNew)
            ' The items grid shows Polozky of the inspection's device. When the inspection has no
            ' device, it falls back to the parent object.
            Dim zariadenia As tZariadenie = EditObjectPrehliadka.Zariadenie

            If zariadenia Is Nothing Then
                zariadenia = ParentObject
            End If

            panel.InitAsChildEdit(zariadenia, NameOf(tZariadenie.Polozky), Nothing, Me.AplikaciaWin, True, Nothing, True)

        ElseIf nazovStranky = Me.BXtraTabPageVykazPrac.Name Then
            page.AddPanel(panelPrace, LayNew)
            ' NameOf(tUloha.Prace) yields only "Prace", so the grid binds that member of the
            ' inspection.
            panelPrace.InitAsChildEdit(EditObject, NameOf(tUloha.Prace), Nothing, Me.AplikaciaWin, True, Nothing, True)

        ElseIf nazovStranky = Me.BXtraTabPageNedostatky.Name Then
            panelNedostatky.Name = "uPanelGridNedostatok_" + "Polozky"
            panelNedostatky.DC_Postfix = "Polozky"
            page.AddPanel(panelNedostatky, LayNew)
            panelNedostatky.InitAsChildEdit(EditObject, NameOf(tPrehliadka.Nedostatky), Nothing, Me.AplikaciaWin, True, Nothing, True)

        ElseIf nazovStranky = Me.BXtraTabPageMerania.Name Then
            Dim panel As New uPanelGridMeranie
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, NameOf(tPrehliadka.Veliciny), Nothing, Me.AplikaciaWin, True, Nothing, True)

        ElseIf nazovStranky = Me.BXtraTabPageMeraniaRozvadzac.Name Then
            Dim panel As New uPanelGridMeranie
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, NameOf(tPrehliadka.MeraniaRozvadzaca), Nothing, Me.AplikaciaWin, True, Nothing, True)

        ElseIf nazovStranky = Me.BXtraTabPageKontroly.Name Then
            Dim panel As New uPanelGridKontrola
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, NameOf(tPrehliadka.Kontroly), Nothing, Me.AplikaciaWin, True, Nothing, True)

        ElseIf nazovStranky = Me.BXtraTabPagePrilohy.Name Then
            Dim panel As New uPanelGridFileEcoSun
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, NameOf(tPrehliadka.Prilohy), Nothing, Me.AplikaciaWin, True, Nothing, True)

        ElseIf nazovStranky = Me.BXtraTabPagePoznamky.Name Then
            ' Notes use a rich-text panel added as a user control and bound to Poznamka, not a
            ' grid.
            Dim panel As New RTFpanel
            page.AddUserControl(panel, Nothing)
            Me.BindXpoRtfPanel(panel, NameOf(tPrehliadka.Poznamka))

        End If
    End Sub

    ''' <summary>
    ''' Sets the visibility of the second tab control's pages from the module switches and the
    ''' user's access rights.
    ''' </summary>
    Private Sub BXtraTabControl2_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl2.InitVisibility
        Me.BXtraTabPageOdstranenieNedostatkov.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyNedostatky")
        Me.BXtraTabPageReviznaSprava.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy")

        ' Prices stay hidden for users whose ZobrazitCenyVTZ access is Zakazat, whatever the
        ' VtzModulyFakturacia switch says.
        If AplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = ePristup.Zakazat Then
            Me.BXtraTabPageFakturacia.Visibility = False
        Else
            Me.BXtraTabPageFakturacia.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyFakturacia")
        End If

        Me.BXtraTabPageVykonyPrac.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyVykonyPrac")
    End Sub

    ''' <summary>
    ''' Each page of the second tab control receives its WithEvents panel field. The matching Init
    ''' method then binds that panel to EditObjectPrehliadka.
    ''' </summary>
    Private Sub BXtraTabControl2_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl2.PageInit
        Dim nazovStranky As String

        nazovStranky = page.Name
        If nazovStranky = Me.BXtraTabPageVykonaniePrehliadky.Name Then
            page.AddUserControl(panelVykonaniePrehliadky, Nothing)
            InitVykonaniePrehliadky()
        ElseIf nazovStranky = Me.BXtraTabPageOdstranenieNedostatkov.Name Then
            page.AddUserControl(panelOdstranenieNedostatkov, Nothing)
            InitOdstranenieNedostatkov(panelOdstranenieNedostatkov)
        ElseIf nazovStranky = Me.BXtraTabPageReviznaSprava.Name Then
            page.AddUserControl(panelReviznaSprava, Nothing)
            InitReviznaSprava(panelReviznaSprava)
        ElseIf nazovStranky = Me.BXtraTabPageFakturacia.Name Then
            page.AddUserControl(panelFakturacia, Nothing)
            InitFakturacia(panelFakturacia)
        ElseIf nazovStranky = Me.BXtraTabPageVykonyPrac.Name Then
            page.AddUserControl(panelVykonyPrac, Nothing)
            InitVykonyPrac(panelVykonyPrac)
        End If
    End Sub

    ''' <summary>
    ''' Doplni polia prehliadky z nadradeneho zariadenia.
    ''' </summary>
    Private Sub FieldsFromParentZariadenie()
        Dim zariadenie As tZariadenie

        ' Called only for new records, from NovyZaznam. A parent of exact type tOrganizacia fills
        ' both organization fields. Any other parent is treated as a device, and its Organizacia
        ' and Prevadzka are copied only when present, so existing values stay otherwise.
        If (Me.ParentObject IsNot Nothing) AndAlso (Me.ParentObject.GetType Is GetType(tOrganizacia)) Then
            EditObjectPrehliadka.Organizacia = Me.ParentObject
            EditObjectPrehliadka.OrganizaciaPrehliadky = Me.ParentObject
        Else
            zariadenie = Me.ParentObject
            If (zariadenie Is Nothing) Then Exit Sub
            If (zariadenie.Organizacia IsNot Nothing) Then
                EditObjectPrehliadka.Organizacia = zariadenie.Organizacia
                EditObjectPrehliadka.OrganizaciaPrehliadky = zariadenie.Organizacia
            End If
            If (zariadenie.Prevadzka IsNot Nothing) Then _
                EditObjectPrehliadka.Prevadzka = zariadenie.Prevadzka
        End If
    End Sub

    ''' <summary>
    ''' NovyZaznam sets defaults and button states first. NastavFakturaciu then reads the invoice
    ''' checkbox, and the header caption's visibility follows the user's PruhNadpis preference.
    ''' </summary>
    Private Sub EditPrehliadky_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        NovyZaznam()
        NovyZaznamVNedostatkoch(EditObjectPrehliadka.Dokoncene)
        NastavFakturaciu()
        Dim pruhNadpis As ePruhNadpis
        pruhNadpis = AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis
        If pruhNadpis = ePruhNadpis.Vzdy Then
            SubFormPrehliadka1.LayoutControlItemOznaceniePrehliadky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            SubFormPrehliadka1.LayoutControlItemOznaceniePrehliadky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' For Hydrant devices the copy and unlock items of the revision-report panel are hidden,
        ' matching the separate report path in BSimpleButtonReviznaSprava_Click. Nothing is
        ' changed when the revision-report module is off.
        If AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy") Then
            If Not EditObjectPrehliadka.Zariadenie Is Nothing AndAlso EditObjectPrehliadka.Zariadenie.DruhVtz = EnumDruhVTZ.Hydrant Then
                panelReviznaSprava.LayoutControlItemKopirovatRS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                panelReviznaSprava.LayoutControlItemUnlock.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                panelReviznaSprava.LayoutControlItemKopirovatRS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelReviznaSprava.LayoutControlItemUnlock.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called at the start of BeforeSave, so the task fields are refilled on every save.
    ''' PlanAktivita is looked up by the constant STR_TypUlohyPrehliadkyVtz, Zadanie comes from
    ''' GetTitle and PopisUlohy copies PopisPrehliadky.
    ''' </summary>
    Private Sub NaplnPoliaUlohy()
        EditObjectPrehliadka.PlanAktivita = DatoveFunkcieEcoSun.GetTypAktivityByNazov(EcoSun.Data.Konstanty.STR_TypUlohyPrehliadkyVtz, EditUnitOfWork, True)
        EditObjectPrehliadka.Zadanie = GetTitle()
        EditObjectPrehliadka.PopisUlohy = EditObjectPrehliadka.PopisPrehliadky
    End Sub

    ''' <summary>
    ''' Only the Novy edit mode gets defaults. DruhVtz is written from the property, which falls
    ''' back to the parent device; CelyDen is set and the parent fields are copied. The
    ''' revision-report and unlock buttons are disabled for a new record and enabled in every other
    ''' mode.
    ''' </summary>
    Private Sub NovyZaznam()
        'Pri novom zazname nastavi
        If EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            EditObjectPrehliadka.DruhVtz = DruhVtz
            EditObjectPrehliadka.CelyDen = True
            FieldsFromParentZariadenie()
            If Not panelReviznaSprava Is Nothing Then
                panelReviznaSprava.BSimpleButtonReviznaSprava.Enabled = False
                panelReviznaSprava.BSimpleButtonUnlock.Enabled = False
            End If

        Else

            If Not panelReviznaSprava Is Nothing Then
                panelReviznaSprava.BSimpleButtonReviznaSprava.Enabled = True
                panelReviznaSprava.BSimpleButtonUnlock.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Naplni polozky popisu prehliadky
    ''' </summary>
    Private Function GetTitle() As String
        ' Builds the inspection title used for Zadanie, the header label, the reminder text and
        ' the item notes. In Zaldera mode it is the organization name, a space and
        ' PopisPrehliadky. Otherwise up to six parts are taken, in order, from the global settings
        ' VtzNazovPrehliadky1 to VtzNazovPrehliadky6.
        Dim oPomzariadenie As tZariadenie
        Dim titleInZaldera As String = String.Empty

        If (AplikaciaData.SpolocneAppData.Zaldera) Then
            titleInZaldera = If(EditObjectPrehliadka?.PopisPrehliadky IsNot Nothing, EditObjectPrehliadka.PopisPrehliadky, "")

            ' The organization name is put in front only when it is non-empty, giving "Nazov
            ' PopisPrehliadky". Without an organization the title is PopisPrehliadky alone, or an
            ' empty string when that is Nothing.
            If (EditObjectPrehliadka?.Organizacia?.Nazov.IsNotEmpty() = True) Then titleInZaldera = EditObjectPrehliadka.Organizacia.Nazov + " " + titleInZaldera
        Else

            ' The device comes from the inspection, or else from a tZariadenie parent. Otherwise
            ' it stays Nothing, and every device-based part below adds no text.
            If EditObjectPrehliadka.Zariadenie IsNot Nothing Then oPomzariadenie = EditObjectPrehliadka.Zariadenie Else If TypeOf ParentObject Is tZariadenie Then oPomzariadenie = ParentObject

            ' Worked example: slot 1 set to Prehliadka, slots 2 to 5 without a value, slot 6 set
            ' to Názov_zariadenia and separator "/". The result is "Prehliadka/" followed by the
            ' device name, because slots with no value add neither text nor separator.
            For j As Integer = 1 To 6
                Dim nazovPrehliadkyIndex = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.GetMemberValue("VtzNazovPrehliadky" + j.ToString)

                If DataSpolFun.MaHodnotu(nazovPrehliadkyIndex) Then
                    ' A filled setting is cast to enumUdajePrehliadky. For the kind and executor
                    ' parts, a linked DefiniciaPrehliadky is preferred over the inspection's own
                    ' fields.
                    Dim udajPrehliadky As enumUdajePrehliadky = CType(nazovPrehliadkyIndex, enumUdajePrehliadky)
                    Select Case udajPrehliadky
                        Case enumUdajePrehliadky.Prehliadka
                            titleInZaldera += "Prehliadka"
                        Case enumUdajePrehliadky.Druh_VTZ
                            If Not oPomzariadenie Is Nothing Then
                                titleInZaldera += oPomzariadenie.DruhVtz.ToString
                            End If
                        Case enumUdajePrehliadky.Druh_prehliadky
                            If Not EditObjectPrehliadka.DefiniciaPrehliadky Is Nothing Then
                                If Not EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky Is Nothing _
                                Then
                                    titleInZaldera += EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky.Nazov
                                End If
                            Else
                                If Not EditObjectPrehliadka.DruhPrehliadky Is Nothing Then titleInZaldera += EditObjectPrehliadka.DruhPrehliadky.Nazov
                            End If
                        Case enumUdajePrehliadky.Vykonávateľ_prehliadky
                            If Not EditObjectPrehliadka.DefiniciaPrehliadky Is Nothing Then
                                If Not EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky _
                                Is Nothing Then
                                    titleInZaldera += EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky.Vykonavatel
                                End If
                            Else
                                If Not EditObjectPrehliadka.VykonavatelPrehliadky Is Nothing Then _
                                    titleInZaldera += EditObjectPrehliadka.VykonavatelPrehliadky.Vykonavatel
                            End If
                        Case enumUdajePrehliadky.Evidenčné_číslo_zariadenia
                            If Not oPomzariadenie Is Nothing Then titleInZaldera += oPomzariadenie.EvidencneCislo
                        Case enumUdajePrehliadky.Názov_zariadenia
                            If Not oPomzariadenie Is Nothing Then titleInZaldera += oPomzariadenie.Nazov
                        Case enumUdajePrehliadky.Organizácia
                            If Not oPomzariadenie Is Nothing Then
                                If Not oPomzariadenie.Organizacia Is Nothing Then
                                    titleInZaldera += oPomzariadenie.Organizacia.Nazov
                                End If
                            End If
                    End Select

                    ' The separator follows every filled slot except slot 6 and except a slot set
                    ' to Nič. It is added even when the chosen part produced no text because its
                    ' source was Nothing.
                    If udajPrehliadky <> enumUdajePrehliadky.Nič _
                        AndAlso j <> 6 Then titleInZaldera += DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzOddelovacUdajov
                End If

            Next
        End If

        Return titleInZaldera
    End Function

    ''' <summary>
    ''' Shows the current state without changing it. A completed inspection shows its execution
    ''' fields: the Vykonal lookup when SposobVykonavaniaPrehliadok is zero, otherwise VykonalOsoba.
    ''' An open inspection hides both lookups' content. The header text, colour, separator and
    ''' button caption follow the same Dokoncene flag.
    ''' </summary>
    Public Sub OznaceniePrehliadky()
        SubFormPrehliadka1.LayoutControlItemOznaceniePrehliadky.Text = GetTitle()

        Dim dokoncene As Boolean = EditObjectPrehliadka.Dokoncene
        panelVykonaniePrehliadky.LayoutControlItemDatumVykonania.ContentVisible = dokoncene

        If dokoncene Then
            'VYKONAVATEL Lookup EDIT        
            If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobVykonavaniaPrehliadok = 0 Then
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Else
            panelVykonaniePrehliadky.BLayoutControlItemVykonal.ContentVisible = dokoncene
            panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.ContentVisible = dokoncene

        End If

        panelVykonaniePrehliadky.LayoutControlItemPritomny.ContentVisible = dokoncene
        panelVykonaniePrehliadky.LayoutControlItemStav.ContentVisible = dokoncene
        panelVykonaniePrehliadky.LayoutControlItemCelkovyStav.ContentVisible = dokoncene
        panelVykonaniePrehliadky.LayoutControlItemPopisStavu.ContentVisible = dokoncene

        If EditObjectPrehliadka.Dokoncene Then
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.Text = "Prehliadka je vykonaná"
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.AppearanceItemCaption.ForeColor = Color.Green
            SubFormPrehliadka1.BLabelControlZahlavieOddelovac.Text = "/"
            SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.ContentVisible = True
            SubFormPrehliadka1.BSimpleButton1.Text = "Zrušiť vykonanie prehliadky"
        Else
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.Text = "Prehliadka ešte nebola vykonaná"
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.AppearanceItemCaption.ForeColor = Color.Red
            SubFormPrehliadka1.BLabelControlZahlavieOddelovac.Text = String.Empty
            SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.ContentVisible = False
            SubFormPrehliadka1.BSimpleButton1.Text = "Vykonať prehliadku"
        End If
    End Sub

    ''' <summary>
    ''' Header labels are refreshed before the base FormLoad runs.
    ''' </summary>
    Public Overrides Sub FormLoad()
        OznaceniePrehliadky()
        MyBase.FormLoad()
    End Sub
    ''' <summary>
    ''' Called from BeforeSave when the reminder checkbox is ticked. The user's days-before setting
    ''' is made negative so AddDays counts back from Termin: 5 gives Termin minus 5 days, and 0 or a
    ''' negative setting gives 2 days before.
    ''' </summary>
    Private Sub PripravPripomienku()
        Dim trvanie As Integer = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzPrehliadkyPripPocDniPred

        ' Returns with no changes when DataSpolFun.MaHodnotu is true for the
        ' DurationEditPrehliadka control passed in.
        If DataSpolFun.MaHodnotu(SubFormPrehliadka1.DurationEditPrehliadka) Then Exit Sub

        If trvanie > 0 Then
            trvanie = trvanie * -1
        Else
            trvanie = -2
        End If

        ' Either branch leaves PripomienkaTermin equal to Termin shifted by trvanie days, so an
        ' earlier reminder date is replaced whenever Termin or the setting changed.
        If EditObjectPrehliadka.PripomienkaTermin = Nothing Then
            EditObjectPrehliadka.PripomienkaTermin = EditObjectPrehliadka.Termin.AddDays(trvanie)
        ElseIf Not EditObjectPrehliadka.PripomienkaTermin = EditObjectPrehliadka.Termin.AddDays(trvanie) Then
            EditObjectPrehliadka.PripomienkaTermin = EditObjectPrehliadka.Termin.AddDays(trvanie)
        End If

        ' The reminder text is set only once, as GetTitle wrapped in Title tags; a later change of
        ' the title does not update it.
        If EditObjectPrehliadka.Pripomienka Is Nothing Then
            EditObjectPrehliadka.Pripomienka = "<Title>" + GetTitle() + "</Title>"
        End If

    End Sub

    ''' <summary>
    ''' Always answers AnoSave. Every step before the return changes data in place, and device
    ''' changes made here are committed on their own.
    ''' </summary>
    Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved
        'Aktualizovanie poloziek vzoreho zariadenia
        Dim doZariaden As Boolean = False


        'Naplnenie povinnych poli
        NaplnPoliaUlohy()

        ' True for a new record or when Dokoncene or Datum changed. It is taken before the device
        ' and schedule updates below and passed to PosunTerminNahradenychPrehliadok as
        ' zmenaVykonania.
        doZariaden = (EditObjectPrehliadka.NovyZaznam OrElse EditObjectPrehliadka.PoleBoloZmenene(NameOf(tUloha.Dokoncene), Nothing)) OrElse (EditObjectPrehliadka.PoleBoloZmenene(NameOf(tPrehliadka.Datum), Nothing))

        ' Item notes are written at most once per inspection, because ZapisStavPoloziek sets
        ' ZapisanyStavPoloziek. It also needs a completed inspection whose device has at least one
        ' item.
        If (EditObjectPrehliadka.Dokoncene = True AndAlso EditObjectPrehliadka.ZapisanyStavPoloziek = False AndAlso Not EditObjectPrehliadka.Zariadenie Is Nothing AndAlso Not EditObjectPrehliadka.Zariadenie.Polozky Is Nothing AndAlso EditObjectPrehliadka.Zariadenie.Polozky.Count > 0) Then ZapisStavPoloziek()

        If (EditObjectPrehliadka.Dokoncene) Then NastavCelkovyStavZariadenia()

        'vypocitanie terminov dalsich prehliadok
        If ParentObject Is Nothing Then
            ' With no parent object the inspection itself is passed to
            ' DatoveFunkcieVtz.PrehliadkaJedna along with its device. Under a parent, only the
            ' device is passed.
            DatoveFunkcieVtz.PrehliadkaJedna(EditObjectPrehliadka.GetZariadenie, EditObjectPrehliadka)
        Else
            DatoveFunkcieVtz.PrehliadkaJedna(EditObjectPrehliadka.GetZariadenie, Nothing)
        End If
        ' Shifts the open replaced inspections after the terms have been recalculated.
        PosunTerminNahradenychPrehliadok(doZariaden)

        ' MaHodnotu guards the checkbox EditValue before it is compared with True, so an unset
        ' value skips the reminder.
        If DataSpolFun.MaHodnotu(SubFormPrehliadka1.BCheckEditPripomienka.EditValue) AndAlso SubFormPrehliadka1.BCheckEditPripomienka.EditValue = True Then PripravPripomienku()

        ' Refreshes the grid of the parent panel so it shows the values changed above.
        ParentPanel.RefreshGrid()
        Return OdpovedPredSaved.AnoSave
    End Function

    ''' <summary>
    ''' Layout upgrades are handed to the base class's LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Switches Dokoncene from the header button. The visibility lines use Not dokoncene because
    ''' the flag is read before the switch, so the panel already shows the state being entered.
    ''' OznaceniePrehliadky uses the flag directly for the current state.
    ''' </summary>
    Private Sub NastavDokoncenie(Optional Zmena As Boolean = False)
        Dim dokoncene As Boolean = EditObjectPrehliadka.Dokoncene

        panelVykonaniePrehliadky.LayoutControlItemDatumVykonania.ContentVisible = Not dokoncene

        If Not dokoncene Then
            'VYKONAVATEL Lookup EDIT        
            If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobVykonavaniaPrehliadok = 0 Then
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.ContentVisible = True
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.ContentVisible = False
            Else
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.ContentVisible = False
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.ContentVisible = True
            End If
        Else
            panelVykonaniePrehliadky.BLayoutControlItemVykonal.ContentVisible = Not dokoncene
            panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.ContentVisible = Not dokoncene

        End If

        panelVykonaniePrehliadky.LayoutControlItemPritomny.ContentVisible = Not dokoncene
        panelVykonaniePrehliadky.LayoutControlItemStav.ContentVisible = Not dokoncene
        panelVykonaniePrehliadky.LayoutControlItemCelkovyStav.ContentVisible = Not dokoncene
        panelVykonaniePrehliadky.LayoutControlItemPopisStavu.ContentVisible = Not dokoncene
        If Not EditObjectPrehliadka.Dokoncene Then
            EditObjectPrehliadka.Dokoncene = True
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.Text = "Prehliadka je vykonaná"
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.AppearanceItemCaption.ForeColor = Color.Green
            SubFormPrehliadka1.BLabelControlZahlavieOddelovac.Text = "/"
            SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.ContentVisible = True
            SubFormPrehliadka1.BSimpleButton1.Text = "Zrušiť vykonanie prehliadky"
            ' When an inspection becomes completed and VtzMeraniaPriVykonaniPrehliadky is on,
            ' measurements are copied from the device only if the inspection has none, so
            ' switching back and forth does not duplicate them. A revision-report number is then
            ' assigned if none exists.
            If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzMeraniaPriVykonaniPrehliadky Then
                If EditObjectPrehliadka.Veliciny.Count = 0 Then
                    DatoveFunkcieVtz.KopirujVsetkyMeraniaNaPrehliadku(EditObjectPrehliadka.Zariadenie, EditObjectPrehliadka)
                End If
            End If
            NastavCisloRevSpravy()
        Else
            EditObjectPrehliadka.Dokoncene = False
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.Text = "Prehliadka ešte nebola vykonaná"
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.AppearanceItemCaption.ForeColor = Color.Red
            SubFormPrehliadka1.BLabelControlZahlavieOddelovac.Text = String.Empty
            SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.ContentVisible = False
            SubFormPrehliadka1.BSimpleButton1.Text = "Vykonať prehliadku"
        End If
        NovyZaznamVNedostatkoch(EditObjectPrehliadka.Dokoncene)
    End Sub

    ''' <summary>
    ''' Handles the panel's ZmenaCelkovehoStavu event and writes the chosen overall state back to
    ''' the inspection.
    ''' </summary>
    Private Sub BRadioGroupCelkovyStav_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelVykonaniePrehliadky.ZmenaCelkovehoStavu


        ' Index 0 sets VyhovujePrevadzke and clears Vyradene, 1 clears both flags, and 2 sets
        ' Vyradene and clears VyhovujePrevadzke. Each index sets its header caption in green, red
        ' or dim grey; any other index changes nothing.
        Select Case DirectCast(panelVykonaniePrehliadky.BRadioGroupCelkovyStav, DevExpress.XtraEditors.RadioGroup).SelectedIndex
            Case 0
                EditObjectPrehliadka.Vyradene = False
                EditObjectPrehliadka.VyhovujePrevadzke = True
                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.Text = "Zariadenie vyhovuje prevádzke"
                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.AppearanceItemCaption.ForeColor = Color.Green
            Case 1
                EditObjectPrehliadka.Vyradene = False
                EditObjectPrehliadka.VyhovujePrevadzke = False
                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.Text = "Zariadenie nevyhovuje prevádzke"
                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.AppearanceItemCaption.ForeColor = Color.Red
            Case 2
                EditObjectPrehliadka.Vyradene = True
                EditObjectPrehliadka.VyhovujePrevadzke = False
                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.Text = "Zariadenie je vyradené z prevádzky"
                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.AppearanceItemCaption.ForeColor = Color.DimGray
        End Select


    End Sub

    ''' <summary>
    ''' The header button's TlacidloVykonatPrehliadku event runs the completion switch.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles SubFormPrehliadka1.TlacidloVykonatPrehliadku
        NastavDokoncenie(True)
    End Sub

    ''' <summary>
    ''' Posunie termin nahradzovaných prehliadok. 
    ''' Len z modálneho formu!!!
    ''' </summary>
    Private Sub PosunTerminNahradenychPrehliadok(Optional zmenaVykonania As Boolean = False)
        Dim zariadenie As tZariadenie
        Dim sort As SortProperty
        Dim definicie As XPCollectionSun(Of tCisDefiniciePrehliadky)
        Dim nahradeny As tNahradeniaPrehliadok = Nothing
        Dim nahradenePrehliadky As XPCollectionSun(Of tPrehliadka)
        Dim datumPrvej As Date

        Dim objekt = EditObjectPrehliadka
        ' Runs only for a completed inspection that has a Datum.
        If (objekt Is Nothing OrElse objekt.Dokoncene = False) OrElse (objekt.Datum = Nothing) Then Exit Sub

        ' It also needs a change: a new record, a changed Dokoncene or Datum, or a caller passing
        ' zmenaVykonania True as BeforeSave does.
        If (zmenaVykonania = False AndAlso objekt.NovyZaznam = False _
            AndAlso objekt.PoleBoloZmenene(NameOf(tUloha.Dokoncene), Nothing) = False _
            AndAlso objekt.PoleBoloZmenene(NameOf(tPrehliadka.Datum), Nothing) = False) Then Exit Sub

        zariadenie = objekt.Zariadenie
        If (zariadenie Is Nothing) Then Exit Sub

        ' The completion date is the base for every shifted term. Definitions are then loaded for
        ' the inspection's DruhVtz and the device's Skupina, matched through the SkupinaVtz
        ' member.
        datumPrvej = objekt.Datum

        'nacitanie vsetkych definicii pre danu skupinu
        definicie = New XPCollectionSun(Of tCisDefiniciePrehliadky)(objekt.Session, _
            CriteriaOperator.Parse( _
                String.Format("{0} = ? AND {1} = ?", NameOf(tCisDefiniciePrehliadky.DruhVtz), "SkupinaVtz"), _
                objekt.DruhVtz, zariadenie.Skupina))

        sort = New SortProperty(NameOf(tPrehliadka.Datum), DevExpress.Xpo.DB.SortingDirection.Ascending)

        ' Each definition of another inspection kind in the group is treated as replaced when a
        ' tNahradeniaPrehliadok row links this inspection's definition, as NadradenaDefinicia, to
        ' that definition. Nothing happens when the inspection has no DruhPrehliadky or no
        ' definition.
        For Each definicia In definicie

            If (Not IsNothing(objekt.DruhPrehliadky)) AndAlso (definicia.DruhPrehliadky.Nazov <> objekt.DruhPrehliadky.Nazov) Then
                If Not IsNothing(objekt.DefiniciaPrehliadky) AndAlso Not objekt.DefiniciaPrehliadky.Definicia Is Nothing Then

                    nahradeny = objekt.Session.FindObject(Of tNahradeniaPrehliadok)(CriteriaOperator.Parse( _
                        String.Format("{0} = ? AND {1} = ?", NameOf(tNahradeniaPrehliadok.NadradenaDefinicia), NameOf(tNahradeniaPrehliadok.NahradenaDefinicia)), _
                        objekt.DefiniciaPrehliadky.Definicia, definicia))
                    If Not nahradeny Is Nothing Then
                        nahradenePrehliadky = New XPCollectionSun(Of tPrehliadka)(objekt.Session, _
                            CriteriaOperator.Parse( _
                                String.Format("({0} = ? )", VtzHelper.GetColumnNameOfPrehliadka(zariadenie.ClassInfo.Table.Name, "prehliadkacolumnname")) + " AND DruhPrehliadky = ? AND Dokoncene = False", _
                            zariadenie, definicia.DruhPrehliadky), _
                            sort)
                        ' Every open inspection of the replaced kind gets Termin set to Datum plus
                        ' that definition's Interval in months; Interval 12 puts it one year after
                        ' Datum. Each one is saved in the inspection's session.
                        For Each prehliadka In nahradenePrehliadky
                            prehliadka.Termin = datumPrvej.AddMonths(definicia.Interval)
                            prehliadka.Save()
                        Next
                    End If
                    nahradeny = Nothing
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Refreshes the header again after the form is displayed. When a DefiniciaPrehliadky is
    ''' linked, the kind, executor and description editors are disabled, since GetTitle takes the
    ''' kind and executor from the definition.
    ''' </summary>
    Private Sub EditPrehliadka_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Systemove.IsDesignMode Then Exit Sub

        OznaceniePrehliadky()

        'Skrytie komponenty vyber definicie prehliadky
        If Not EditObjectPrehliadka.DefiniciaPrehliadky Is Nothing Then
            SubFormPrehliadka1.BLookUpEditXnoDruhPrehliadky.Enabled = False
            SubFormPrehliadka1.BLookUpEditXnoVykonavatel.Enabled = False
            SubFormPrehliadka1.BTextEditPopisPrehliadky.Enabled = False
        Else
            SubFormPrehliadka1.BLookUpEditXnoDruhPrehliadky.Enabled = True
            SubFormPrehliadka1.BLookUpEditXnoVykonavatel.Enabled = True
            SubFormPrehliadka1.BTextEditPopisPrehliadky.Enabled = True
        End If

    End Sub

    Private Sub NovyZaznamVNedostatkoch(lPovolitNovyZaznam As Boolean)

    End Sub

    ''' <summary>
    ''' An unshown RichTextBox is used to append plain text to each item's RTF note: the title, the
    ''' completion date and the item's Stav name when present.
    ''' </summary>
    Private Sub ZapisStavPoloziek()
        Dim pomkontextbox As New RichTextBox
        Dim pomPolozkyZariadenia As XPCollectionSun = EditObjectPrehliadka.Zariadenie.Polozky

        ' Each item is committed on its own with SaveAndCommit, apart from the inspection's save.
        For Each o As tZariadenie In pomPolozkyZariadenia
            pomkontextbox.Rtf = o.Poznamka
            pomkontextbox.AppendText(vbNewLine + GetTitle())
            pomkontextbox.AppendText(", Dátum dokončenia prehliadky : " + CType(EditObjectPrehliadka.Datum, String))
            If Not o.Stav Is Nothing Then pomkontextbox.AppendText(", Stav položky zariadenia : " + o.Stav.Nazov)

            o.Poznamka = pomkontextbox.Rtf
            o.SaveAndCommit()
        Next

        ' Marks the notes as written, so that BeforeSave does not append them again on a later
        ' save.
        EditObjectPrehliadka.ZapisanyStavPoloziek = True

    End Sub
    ''' <summary>
    ''' Assigns a number only when the revision-report module is on, no number exists and Datum is
    ''' set. For abbreviation P and a highest CisloRevSpravySort of 42, the result is "P-43/"
    ''' followed by the current year. The editor is set as well so that it shows the new number.
    ''' </summary>
    Private Sub NastavCisloRevSpravy()

        If AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy") Then
            If EditObjectPrehliadka.CisloRevSpravy Is Nothing AndAlso EditObjectPrehliadka.Datum <> Nothing Then
                Dim maxCisloRevSpravy As String
                ' The prefix passed to GetMaxStringByPrefix is the inspection's DruhVtzSkratka, so
                ' each kind keeps its own sequence.
                maxCisloRevSpravy = GetMaxStringByPrefix(GetType(tPrehliadka), "CisloRevSpravy", "CisloRevSpravySort", EditObjectPrehliadka.DruhVtzSkratka, AplikaciaData)
                maxCisloRevSpravy = EditObjectPrehliadka.DruhVtzSkratka + "-" + maxCisloRevSpravy + "/" + Year(Now).ToString
                EditObjectPrehliadka.CisloRevSpravy = maxCisloRevSpravy
                panelReviznaSprava.BTextEditCisloReviznejSpravy.EditValue = EditObjectPrehliadka.CisloRevSpravy
            End If
        End If
    End Sub

    ''' <summary>
    ''' The row is late-bound as Object, so Oid and Reload are resolved at run time. The inspection
    ''' is loaded by key into a new UnitOfWorkEcoSun for the report form, and the caller's row is
    ''' reloaded afterwards. With no row the form opens without data. In both cases it is shown only
    ''' when existujeRS is true.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravy(lViewGetRow As Object, oAplikaciaWin As AplikaciaWin)
        Dim oEditReviznaSprava As EditReviznaSprava

        If (lViewGetRow IsNot Nothing) Then
            Dim lUnitOfWork As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim oData As tPrehliadka = DirectCast(lUnitOfWork.GetObjectByKey(GetType(tPrehliadka), lViewGetRow.Oid), tPrehliadka)

            oEditReviznaSprava = New EditReviznaSprava(oAplikaciaWin, oData)
            lViewGetRow.Reload()

        Else

            oEditReviznaSprava = New EditReviznaSprava(oAplikaciaWin)
        End If

        If oEditReviznaSprava.existujeRS Then
            DirectCast(oEditReviznaSprava, Form).Show()
        End If
    End Sub

    ''' <summary>
    ''' Same as ZobrazRevizneSpravy, but the row itself is passed, so the report form works on the
    ''' caller's unit of work. The row must be an XPObjectObneDor.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravy_AktualnyUOW(lViewGetRow As Object, oAplikaciaWin As AplikaciaWin)
        Dim oEditReviznaSprava As EditReviznaSprava

        If (lViewGetRow IsNot Nothing) Then
            oEditReviznaSprava = New EditReviznaSprava(oAplikaciaWin, DirectCast(lViewGetRow, XPObjectObneDor))
        Else
            oEditReviznaSprava = New EditReviznaSprava(oAplikaciaWin)
        End If

        If oEditReviznaSprava.existujeRS Then
            DirectCast(oEditReviznaSprava, Form).Show()
        End If
    End Sub

    ''' <summary>
    ''' Chooses the report by the name of the inspection kind. Any other kind, or no kind, leaves
    ''' the report name empty.
    ''' </summary>
    Private Sub ZobrazReviznuSpravuPHP_AktualnyUOW(prehliadka As tPrehliadka, oAplikaciaWin As AplikaciaWin)
        Dim cestaReportu As String = String.Empty

        If Not prehliadka Is Nothing Then

            If Not prehliadka.DruhPrehliadky Is Nothing Then
                Select Case prehliadka.DruhPrehliadky.Nazov
                    Case "Pravidelná prehliadka"
                        cestaReportu = "rptReviznaSpravaPHP_PravidelnaPrehliadka"
                    Case "Tlaková skúška"
                        cestaReportu = "rptReviznaSpravaPHP_TlakovaSkuska"
                End Select
            End If
            Dim pomReport As ReportPrehladBase
            ' The report class comes from SpolocneAppWin.TypReportu and is built with Activator
            ' over this form's EditCollection, then shown as a preview.
            pomReport = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypReportu, _
                    AplikaciaWin.MainForm, Nothing, GetType(tPrehliadka), Me.EditCollection, cestaReportu, Me.Name.ToString, String.Empty, Nothing, False)
            pomReport.ShowPreviewReport(Nothing, Nothing, False)

        End If
    End Sub

    ''' <summary>
    ''' Handles the revision-report button of the panel.
    ''' </summary>
    Private Sub BSimpleButtonReviznaSprava_Click(sender As Object, e As EventArgs) Handles panelReviznaSprava.TlacidloReviznaSprava

        Dim openFormWin As Object
        openFormWin = Me
        ' Reports are opened only for completed inspections, and open ones get a warning. Hydrant
        ' devices use the fixed report path; others open the revision-report form on the current
        ' unit of work.
        If EditObjectPrehliadka.Dokoncene Then
            If Not EditObjectPrehliadka.Zariadenie Is Nothing AndAlso EditObjectPrehliadka.Zariadenie.DruhVtz = EnumDruhVTZ.Hydrant Then
                ZobrazReviznuSpravuPHP_AktualnyUOW(EditObjectPrehliadka, AplikaciaWin)
            Else
                EditPrehliadkaVTZV3.ZobrazRevizneSpravy_AktualnyUOW(EditObjectPrehliadka, AplikaciaWin)
            End If
        Else

            Info.Vystraha("Revíznu správu je možné vytvoriť len k vykonanej prehliadke !")

        End If
    End Sub
    ''' <summary>
    ''' Returns the next sequence number as text, with no padding. It uses a separate UnitOfWorkSun
    ''' that is disposed at the end of the Using block.
    ''' </summary>
    Public Shared Function GetMaxStringByPrefix(lTable As Type, lField As String, lFieldSort As String, lPrefix As String, AplikaciaData As AplikaciaData) As String
        Dim lMin As String = lPrefix + "00000"
        Dim vysledok As String

        Using lUnitOfWork As New UnitOfWorkSun(AplikaciaData)


            Dim MaxCislo As String = "Max(" & lFieldSort & ")"
            ' Evaluates Max(lFieldSort) over rows whose lField starts with lPrefix and whose sort
            ' key compares below 'a' and is at most five characters long.
            Dim pomresult As Object = lUnitOfWork.Evaluate(lTable, CriteriaOperator.Parse(MaxCislo), CriteriaOperator.Parse(String.Format("{0} like ? AND {1} < 'a' AND Len({1})<=5", lField, lFieldSort), lPrefix + "%"))

            ' No matching rows gives 0. A value CInt cannot parse also stays 0 through the empty
            ' Catch. Adding one then gives, for example, "43" from a maximum of "00042" and "1"
            ' from no rows.
            If pomresult Is Nothing Then pomresult = 0

            Dim stringis As String
            stringis = pomresult.ToString
            Dim cisl As Integer = 0

            Try
                cisl = CInt(stringis)
            Catch ex As Exception

            End Try
            cisl = cisl + 1

            vysledok = cisl.ToString
        End Using

        Return vysledok
    End Function

    ''' <summary>
    ''' Builds the next code as lPrefix plus a number. With no matching rows or a null maximum it
    ''' returns the starting code, for example "0001" after the prefix when PocetNul is 4.
    ''' </summary>
    Public Shared Function GetMaxFieldValueByPrefix(lTable As Type, lField As String, lPrefix As String, AplikaciaData As AplikaciaData, Optional PocetNul As Integer = 4, Optional PocetZnakovSprava As Integer = 0) As String
        Dim lMin As String = lPrefix + "1".PadLeft(PocetNul, "0"c)
        Dim vysledok As String = lMin

        Using lUnitOfWork As New UnitOfWorkSun(AplikaciaData)

            Using maxview As New XPView(lUnitOfWork, lTable)
                maxview.Criteria = CriteriaOperator.Parse(String.Format("{0} like ?", lField), lPrefix + "%")
                maxview.Properties.Add(New ViewProperty("MaxCislo", DevExpress.Xpo.SortDirection.None, String.Format("Max([{0}])", lField), False, True))

                If maxview Is Nothing Then Return (lMin)

                ' The first PocetNul characters of the maximum and its last PocetZnakovSprava
                ' characters are cut off. The rest is parsed, counted as 0 on failure, and
                ' incremented.
                If maxview.Count > 0 Then
                    If IsNothing(maxview(0)("MaxCislo")) Then Return (lMin)
                    Dim maxcislo As String = maxview(0)("MaxCislo").ToString
                    ' Example: prefix "AB", PocetNul 4, PocetZnakovSprava 0 and maximum "AB0007".
                    ' Substring(4) leaves "07", which parses to 7 and becomes 8.
                    maxcislo = maxcislo.Substring(PocetNul)
                    maxcislo = maxcislo.Substring(0, Len(maxcislo) - PocetZnakovSprava)
                    Dim cislo As Integer = 0
                    Try
                        cislo = CInt(maxcislo)
                    Catch ex As Exception

                    End Try
                    cislo = cislo + 1
                    ' Right keeps the last PocetNul characters, so 8 becomes "AB0008" and 12
                    ' becomes "AB0012".
                    vysledok = lPrefix & Strings.Right("000" + cislo.ToString, PocetNul)
                End If
            End Using

        End Using
        Return vysledok
    End Function
    ''' <summary>
    ''' Only a report in state Uzavretá is reopened, with a warning; any other state is left as it
    ''' is and no message is shown.
    ''' </summary>
    Private Sub BSimpleButtonUnlock_Click(sender As Object, e As EventArgs) Handles panelReviznaSprava.TlacidloUnlock

        If EditObjectPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
            EditObjectPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Otvorená
            Info.Vystraha("Revízna správa je sprístupnená pre editáciu !")

        End If
    End Sub

    ''' <summary>
    ''' Copies the defect count and the removed-defect count into the removal panel. With an empty
    ''' list the editors keep their previous values.
    ''' </summary>
    Public Sub panelNedostatky_ZmenaRiadku() Handles panelNedostatky.ZmenaRiadku
        Dim listNedostatky As XPCollectionSun

        listNedostatky = EditObjectPrehliadka.Nedostatky
        If listNedostatky Is Nothing Then Exit Sub

        If listNedostatky.Count > 0 Then
            panelOdstranenieNedostatkov.BCalcEditPocetNedostatkov.EditValue = listNedostatky.Count
            panelOdstranenieNedostatkov.BCalcEditPocetOdstrNedostatkov.EditValue = EditObjectPrehliadka.PocetOdstranenychNedostatkov
        End If
    End Sub
    ''' <summary>
    ''' Same update after a defect edit form closes, but only when it reports SaveStatus OK.
    ''' </summary>
    Private Sub panelNedostatky_ZmenaGriduZEditFormu(ByVal EditForm As System.Windows.Forms.Form, _
                                       ByVal PanelGrid As uPanelGrid, _
                                       ByVal EditObject As ObneDor.Fw.Data.XPObjectObneDor, _
                                       ByVal EditObjektCommited As Boolean, _
                                       ByVal SaveStatus As eSaveStatus) Handles panelNedostatky.ZmenaGriduZEditFormu
        Dim listNedostatky As XPCollectionSun

        If SaveStatus = eSaveStatus.OK Then

            listNedostatky = EditObjectPrehliadka.Nedostatky
            If listNedostatky Is Nothing Then Exit Sub

            If listNedostatky.Count > 0 Then

                panelOdstranenieNedostatkov.BCalcEditPocetNedostatkov.EditValue = listNedostatky.Count
                panelOdstranenieNedostatkov.BCalcEditPocetOdstrNedostatkov.EditValue = EditObjectPrehliadka.PocetOdstranenychNedostatkov
            End If

        End If
    End Sub

    ''' <summary>
    ''' Refreshes total hours and pieces per hour.
    ''' </summary>
    Public Sub panelPrace_ZmenaRiadku() Handles panelPrace.ZmenaRiadku
        Dim listPrace As XPCollectionSun(Of tPraca)

        listPrace = EditObjectPrehliadka.Prace
        If listPrace Is Nothing Then Exit Sub

        panelVykonyPrac.BCalcEditPracaSpoluHod.EditValue = EditObjectPrehliadka.PracaSpoluHod
        ' The division runs only for positive PracaSpoluHod, so 30 pieces in 7.5 hours gives 4.
        ' With zero hours the ratio editor keeps its previous value.
        If EditObjectPrehliadka.PracaSpoluHod > 0 Then
            panelVykonyPrac.BCalcEditPracaSpoluKsZaHod.EditValue = EditObjectPrehliadka.PocetRevidovanychKusov / EditObjectPrehliadka.PracaSpoluHod
        End If
    End Sub

    ''' <summary>
    ''' Same refresh after a work edit form has saved with status OK.
    ''' </summary>
    Private Sub panelPrace_ZmenaGriduZEditFormu(ByVal EditForm As System.Windows.Forms.Form, _
                                      ByVal PanelGrid As uPanelGrid, _
                                      ByVal EditObject As ObneDor.Fw.Data.XPObjectObneDor, _
                                      ByVal EditObjektCommited As Boolean, _
                                      ByVal SaveStatus As eSaveStatus) Handles panelPrace.ZmenaGriduZEditFormu

        Dim listPrace As XPCollectionSun(Of tPraca)

        If SaveStatus = eSaveStatus.OK Then

            listPrace = EditObjectPrehliadka.Prace
            If listPrace Is Nothing Then Exit Sub
            panelVykonyPrac.BCalcEditPracaSpoluHod.EditValue = EditObjectPrehliadka.PracaSpoluHod
            If EditObjectPrehliadka.PracaSpoluHod > 0 Then
                panelVykonyPrac.BCalcEditPracaSpoluKsZaHod.EditValue = EditObjectPrehliadka.PocetRevidovanychKusov / EditObjectPrehliadka.PracaSpoluHod
            End If

        End If
    End Sub

    ''' <summary>
    ''' Called from BeforeSave for a completed inspection. Every device change here is committed
    ''' directly with SaveAndCommit.
    ''' </summary>
    Private Sub NastavCelkovyStavZariadenia()
        Dim zariadenie As tZariadenie
        Dim prehliadky As XPCollectionSun(Of tPrehliadka)

        zariadenie = EditObjectPrehliadka.Zariadenie
        If (zariadenie Is Nothing) Then Exit Sub

        If EditObjectPrehliadka.Dokoncene Then


            'zmena stavu zariadenia pri dokončení prehliadky
            If EditObjectPrehliadka.Vyradene Then
                ' A retired device gets the state named by STR_ZariadenieVyradeneZPrevadzky, a
                ' cleared VyhovujePrevadzke and today's DatumVyradenia. The method then returns
                ' and skips the final pass below.
                Dim stav As tStavZariadenia = DatoveFunkcieEcoSun.GetStavZariadeniaByNazov(EcoSun.Data.Konstanty.STR_ZariadenieVyradeneZPrevadzky, EditUnitOfWork, True)
                zariadenie.Stav = stav
                zariadenie.SetMemberValue("VyhovujePrevadzke", False)
                zariadenie.DatumVyradenia = Today
                zariadenie.SaveAndCommit()

                Return
            End If

            ' A chosen StavZariadenia is copied together with the fit flag. When validation of the
            ' device's unit of work fails, the broken rules are shown and the device is not
            ' committed.
            If Not EditObjectPrehliadka.StavZariadenia Is Nothing Then
                'Def.stav.zariadenia= z prehliadky
                zariadenie.Stav = EditObjectPrehliadka.StavZariadenia
                zariadenie.SetMemberValue("VyhovujePrevadzke", EditObjectPrehliadka.VyhovujePrevadzke)
                If Not zariadenie.Uow.Validacia(eUowValidacia.Ulozenie, Nothing, False) Then
                    SpolFun.ZobrazitPorusenePravidla(zariadenie.Uow, "")
                Else
                    zariadenie.SaveAndCommit()
                End If
            End If

            'zmena stavu zariadenia pri nastavení popisu stavu
            If (Not String.IsNullOrEmpty(EditObjectPrehliadka.PopisStavu)) Then
                ' A non-empty PopisStavu is copied to the device and committed separately.
                zariadenie.SetMemberValue("PopisStavu", EditObjectPrehliadka.PopisStavu)
                zariadenie.SaveAndCommit()
            End If
        End If
        ' Final pass over the device's completed inspections that have VyhovujePrevadzke False,
        ' using the column resolved for the device's table.
        prehliadky = New XPCollectionSun(Of tPrehliadka)(zariadenie.Session, _
                            CriteriaOperator.Parse( _
                            String.Format("({0} = ? )", VtzHelper.GetColumnNameOfPrehliadka(zariadenie.ClassInfo.Table.Name, "prehliadkacolumnname")) + " AND VyhovujePrevadzke = False AND Dokoncene = True", _
                            zariadenie))

        ' If any such inspection exists while the device is marked True, the device is set False.
        ' Otherwise a device marked False is set True. Each change is committed.
        If prehliadky.Count > 0 AndAlso zariadenie.GetMemberValue("VyhovujePrevadzke") = True Then
            zariadenie.SetMemberValue("VyhovujePrevadzke", False)
            zariadenie.SaveAndCommit()
        Else
            If zariadenie.GetMemberValue("VyhovujePrevadzke") = False Then
                zariadenie.SetMemberValue("VyhovujePrevadzke", True)
                zariadenie.SaveAndCommit()
            End If
        End If

    End Sub

    ''' <summary>
    ''' CBool turns an EditValue of Nothing into False. A ticked box shows the invoice number, price
    ''' and spacer and hides the note; an unticked box does the reverse.
    ''' </summary>
    Private Sub NastavFakturaciu()
        If CBool(panelFakturacia.BCheckEditFakturacia.EditValue) Then
            panelFakturacia.LayoutControlItemCisloFaktury.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            panelFakturacia.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            panelFakturacia.EmptySpaceItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            panelFakturacia.LayoutControlItemPoznamka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            panelFakturacia.LayoutControlItemCisloFaktury.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            panelFakturacia.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            panelFakturacia.EmptySpaceItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            panelFakturacia.LayoutControlItemPoznamka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' Runs again whenever the panel raises ZmenaFakturacie.
    ''' </summary>
    Private Sub BCheckEditFakturacia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelFakturacia.ZmenaFakturacie
        NastavFakturaciu()
    End Sub

    ''' <summary>
    ''' Creates an EditVykonTechnika and asks it to compute the technician's output for this one
    ''' inspection; the form itself is not shown here.
    ''' </summary>
    Private Sub VypocetVykonuTechnika()
        Dim oEditVykonTechnika As New EditVykonTechnika(AplikaciaWin)
        oEditVykonTechnika.VypocitajVykonJednaPrehliadka(EditObjectPrehliadka)
    End Sub

    Private Sub BSimpleButtonVykonTechnika_Click(sender As Object, e As EventArgs) Handles panelVykonyPrac.TlacidloVykonTechnika
        VypocetVykonuTechnika()

    End Sub


End Class
End Namespace
