' Edits one electrical equipment record: text, date, check and lookup editors are bound to the
' edited object's properties, and tab pages are filled with child grids or controls when they are
' initialized. The parameterized constructor calls InitProperties, which sets the equipment kind,
' binds the editors and adds the inspection-schedule panel up front. On Load, a new record created
' under a location takes that location's organization and location. A change of organization
' refilters the dependent lookups and rebuilds the window title. Row changes in the schedule panel
' lock or unlock the group lookup.
Option Compare Text

Imports DevExpress.XtraEditors.TextEdit
Imports ObneDor.Fw.Pom
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Public Class EditElektrickeUTZ
    Inherits EditZariadenieBaseUTZ

    ''' <summary>
    ''' Declared WithEvents so EditElektricke_ZmenaRiadkovGridu can handle its row-change event. It
    ''' is created with the form and added to its tab in InitProperties, not in PageInit.
    ''' </summary>
    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadokUTZ

#Region "Props"
    ''' <summary>
    ''' Returns EditObject through an implicit conversion, so it fails at run time if the edited
    ''' object is not a tUtzZariadenieElektricke.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tUtzZariadenieElektricke
        Get
            Return EditObject
        End Get
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Builds only the controls, with no bindings, so the form can be opened without edit
    ''' parameters.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base constructor receives the edit parameters before the controls exist. InitProperties
    ''' is skipped in design mode because it needs the edit unit of work.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub
#End Region


#Region "Methods"



    ''' <summary>
    ''' Runs once, from the parameterized constructor. It sets the equipment kind and then binds
    ''' every header editor to the edited object.
    ''' </summary>
    Private Sub InitProperties()

        CType(EditObject, tZariadenie).DruhUtz = EnumDruhUTZ.Elektrické
        oPomocnyObjekt = EnumDruhUTZ.Elektrické

        ' The evidence-number editor is given the unit of work, the type and the property before
        ' it is bound.
        BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), "EvidencneCislo")
        BindXpoTextEdit(BTextEditEANEvidencneCislo, "EvidencneCislo")

        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditVyrobneCislo, "SerioveCislo")
        ' The group lookup lists only groups whose DruhUtz equals the electrical kind, using a
        ' parameterized criterion. The second array holds the columns shown in the dropdown.
        BindXpoLookup(BLookUpEditXnoSkupina, "SkupinaKod", New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaUtz), CriteriaOperator.Parse("DruhUtz = ?", New Object() {EnumDruhUTZ.Elektrické})), "SkupinaUtz!", New String() {"SkupinaKod", "SkupinaNazov"})

        BindXpoDateEdit(BDateEditDatumZaradenia, "DatumZaradenia")

        ' Organization and Prevadzka use server-mode collection sources, while the other lookups
        ' load full collections.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", New String() {"Nazov", tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), "Prevadzka!", New String() {"Nazov"}, 0)
        BindXpoLookup(BLookUpEditXnoUmiestnenie, "Popis", New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", New String() {"Popis"})


        BindXpoTextEdit(BTextEditRokVyroby, "RokVyroby")
        BindXpoTextEdit(BTextEditVyrobca, "Vyrobca")

        BindXpoTextEdit(BTextEditTypoveOznacenie, "TypoveOznacenie")
        BindXpoTextEdit(BTextEditPopisZariadenia, "Popis")

        BindXpoLookup(BLookUpEditXnoZodpovedny, "LoginMeno", New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), "Technik!", New String() {"LoginMeno", "Priezvisko", "Meno"})
        BindXpoLookup(BLookUpEditXnoStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), "Stav!", New String() {"Nazov"})


        BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")

        ' Added here rather than in PageInit, so the panel exists even if its tab is never opened.
        ' The Harmonogram case in PageInit is therefore empty.
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        ' Edits the DefiniciePrehliadok child collection of the same EditObject.
        panelHarmonogram.InitAsChildEdit(EditObject, "DefiniciePrehliadok", Nothing, AplikaciaWin, True, Nothing, True)

    End Sub


    ''' <summary>
    ''' Shows or hides the inspection and fault tabs according to the application visibility keys.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("UtzModulyPoruchy")
    End Sub

    ''' <summary>
    ''' Handles PageInit for each tab by its name. Each case creates a new control, adds it to the
    ''' page and binds it either to a child collection of EditObject or to its properties.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit

        Select Case page.Name

            Case BXtraTabPageTechnickeParametre.Name
                Dim ucTechnicke = New TechParamElektrickeUTZ
                page.AddUserControl(ucTechnicke, Nothing)

                ' The technical fields are bound only when this tab is initialized, through the
                ' same binding helpers as the header fields.
                BindXpoTextEdit(ucTechnicke.BCalcEditPrikonVykon, "PrikonVykon")
                BindXpoTextEdit(ucTechnicke.BCalcEditMenoviteNapatie, "MenoviteNapatie")
                BindXpoTextEdit(ucTechnicke.BCalcEditPrud, "Prud")
                BindXpoTextEdit(ucTechnicke.BTextEditKrytie, "Krytie")
                BindXpoTextEdit(ucTechnicke.BTextEditTriedaOchrany, "TriedaOchrany")
                BindXpoTextEdit(ucTechnicke.BTextEditSkupinaCYREZA, "SkupinaCYREZA")


            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim panel As New uPanelGrid
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePrehliadky.Name
                Dim panel As New uPanelGridPrehliadkyUTZ
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "Prehliadky", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePoruchy.Name
                Dim panel As New uPanelGridPoruchyUTZ
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "Poruchy", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePrilohy.Name
                Dim panel As New uPanelGridFileEcoSun
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePoznamky.Name
                Dim control As New RTFpanel
                page.AddUserControl(control, Nothing)
                BindXpoRtfPanel(control, "Poznamka")

            Case BXtraTabPageHarmonogram.Name
                '' tento je na zaciatku


            Case BXtraTabPageObsluha.Name
                Dim panel As New uPanelGridObsluhaUTZ
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)

        End Select

    End Sub

    ''' <summary>
    ''' In design mode nothing runs. Otherwise the new-record defaults are applied, pending edits on
    ''' the EditCollection binding are committed, the Prevadzka field is hidden, and the schedule
    ''' button is hidden according to the "UtzModulyPrehliadky" key.
    ''' </summary>
    Private Sub EditPlynove_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            NovyZaznam()
            Me.BindingContext.Item(EditCollection).EndCurrentEdit()
            SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)

            SkryLayoutItemForButton(BSimpleButtonHarmonogramPrehliadok, LayoutControlItemTlacidloHarmonogram, "UtzModulyPrehliadky")

        End If

    End Sub

    ''' <summary>
    ''' Acts only in Novy mode. It always sets NovyKopia. Organization and location are filled only
    ''' when the parent is a tUmiestnenie; for example, a parent of another type leaves both fields
    ''' editable and empty.
    ''' </summary>
    Private Sub NovyZaznam()

        If EditMod = Fw.Win.EditMod.Novy Then
            UcStyriEditTlacitka1.NovyKopia = True

            If ParentObject Is Nothing Then Exit Sub

            If TypeOf ParentObject Is tUmiestnenie Then
                CType(EditObject, tUtzZariadenieElektricke).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                ' Setting EditValue as well as the property keeps the editor in step. It also
                ' raises EditValueChanged, which refilters the lookups and updates the title.
                BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tUtzZariadenieElektricke).Organizacia

                ' Both fields are disabled, so a record created from a location stays tied to that
                ' location and its organization.
                BGridLookUpEditXnoOrganizacia.Enabled = False

                CType(EditObject, tUtzZariadenieElektricke).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tUtzZariadenieElektricke).UmiestnenieObjekt

                BLookUpEditXnoUmiestnenie.Enabled = False

            End If


        End If

    End Sub

    ''' <summary>
    ''' After the base class starts a new record, the parent defaults are applied again and focus
    ''' moves to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()

        NovyZaznam()
        BTextEditEANEvidencneCislo.Focus()

    End Sub


#Region "Nastavenie lookupov"
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()

        ' Both the Prevadzka and Umiestnenie lookups are filtered by the organization now
        ' selected.
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)

    End Sub

    ''' <summary>
    ''' Starts from "Zariadenie" and appends each lookup that has a value. For example, organization
    ''' "A", no Prevadzka and location "B" give "Zariadenie / A / B".
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"

        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim organizacia As tOrganizacia = CType(BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, organizacia.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prevadzka As tPrevadzka = CType(BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, prevadzka.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie As tUmiestnenie = CType(BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, umiestnenie.Popis)
        End If

    End Sub

#End Region

#Region "Popisok pre nespravne prevadzkovatelne"

    ''' <summary>
    ''' Sets the details group caption. In Mazanie mode the caption is always neutral. Otherwise,
    ''' equipment that is not operable gets red text and an image, and the text also mentions a
    ''' missed inspection when TrebaPrehliadku is true.
    ''' </summary>
    Private Sub PopisSchopny()
        If EditMod <> Fw.Win.EditMod.Mazanie Then
            If CType(EditObject, tUtzZariadenieElektricke).PrevadzkySchopne Then
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                GroupPodrobnosti.CaptionImage = Nothing
            Else
                If CType(EditObject, tUtzZariadenieElektricke).TrebaPrehliadku Then
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
                Else
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
                End If
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
                GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
            End If
        Else
            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        End If
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    ''' <summary>
    ''' Refreshes the caption once the form is shown, again skipped in design mode.
    ''' </summary>
    Private Sub EditPlynove_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    ''' <summary>
    ''' This override of the base FormLoad recomputes the caption.
    ''' </summary>
    Public Overrides Sub FormLoad()

        PopisSchopny()

    End Sub

#End Region

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHarmonogramPrehliadok.Click
        ' Generates inspection definitions from the equipment's group into its DefiniciePrehliadok
        ' collection, under the "ZariadenieElektricke" key.
        SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieElektricke", CType(EditObject, tUtzZariadenieElektricke).SkupinaUtz, CType(EditObject, tUtzZariadenieElektricke).DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' The group lookup stays enabled only while no definitions exist. For example, a count of 0
    ''' enables it and a count of 3 disables it, so the group cannot change while definitions depend
    ''' on it. If EditObject or the collection is Nothing, the state is left unchanged.
    ''' </summary>
    Public Sub EditElektricke_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If Not EditObject Is Nothing Then
            Dim vyhovujucich As XPCollectionSun = CType(EditObject, tUtzZariadenieElektricke).DefiniciePrehliadok
            If Not vyhovujucich Is Nothing Then
                If vyhovujucich.Count < 1 Then
                    BLookUpEditXnoSkupina.Enabled = True
                Else
                    BLookUpEditXnoSkupina.Enabled = False

                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Layout upgrades are passed to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)

    End Sub
End Class
