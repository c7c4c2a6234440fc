Option Compare Text

#Region " Imports "
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
#End Region


Public Class EditDopravneUTZ
    Inherits EditZariadenieBaseUTZ

#Region "Vlastnosti"

    Public ReadOnly Property EditObjectZariadenie As tUtzZariadenieDopravne
        Get
            Return EditObject
        End Get
    End Property

    Public WithEvents panelHarmonogram As uPanelGridHarmonogramPrehliadokUTZ = New uPanelGridHarmonogramPrehliadokUTZ


#End Region

#Region "Zivotny cyklus"

    ''' <summary>
    ''' No bindings are set up here; this constructor only builds the designer layout.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode = False Then
            InitProperties()
        End If


    End Sub

#End Region

#Region "Inicializacia & Inicializacia dat"

    Private Sub InitProperties()

        ' The kind is set before the bindings, and the group lookup below lists only groups of
        ' this same kind.
        EditObjectZariadenie.DruhUtz = EnumDruhUTZ.eDopravne
        oPomocnyObjekt = EnumDruhUTZ.eDopravne

        ' The EAN editor is initialised against tZariadenie.EvidencneCislo before it is bound.
        BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo))
        BindXpoTextEdit(BTextEditEANEvidencneCislo, "EvidencneCislo")

        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditVyrobneCislo, "SerioveCislo")
        BindXpoLookup(BLookUpEditXnoSkupina, "SkupinaKod", New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaUtz), CriteriaOperator.Parse("DruhUtz = ?", EnumDruhUTZ.eDopravne)),
                 "SkupinaUtz!", {"SkupinaKod", "SkupinaNazov"})
        BindXpoDateEdit(BDateEditDatumZaradenia, "DatumZaradenia")

        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                 "Organizacia!", {"Nazov", tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
                 "Prevadzka!", {"Nazov"}, 0)
        BindXpoLookup(BLookUpEditXnoUmiestnenie, "Popis", New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)),
                   "UmiestnenieObjekt!", {"Popis"})

        BindXpoTextEdit(BTextEditRokVyroby, "RokVyroby")
        BindXpoTextEdit(BTextEditVyrobca, "Vyrobca")
        BindXpoTextEdit(BTextEditTypoveOznacenie, "TypoveOznacenie")
        BindXpoTextEdit(BTextEditPopisZariadenia, "Popis")

        BindXpoLookup(BLookUpEditXnoZodpovedny, "LoginMeno", New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)),
                  "Technik!", {"LoginMeno", "Priezvisko", "Meno"})
        BindXpoLookup(BLookUpEditXnoStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)),
                   "Stav!", {"Nazov"})
        BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")

        '-definicie prehliadok
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        ' The panel edits the DefiniciePrehliadok collection of this record as a child list.
        panelHarmonogram.InitAsChildEdit(EditObject, "DefiniciePrehliadok", Nothing, AplikaciaWin, True, Nothing, True)

    End Sub

    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both tabs read the same visibility key, so they are shown or hidden together. The
        ' schedule button in the Load handler uses the same key.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
    End Sub


    ''' <summary>
    ''' Page content is created only when a page is initialised, not when the form opens.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPageTechnickeParametre.Name
                Dim control As New TechParamZdvihacieUTZ
                page.AddUserControl(control, Nothing)
                BindXpoTextEdit(control.BCalcEditNosnost, "Nosnost")
                BindXpoTextEdit(control.BCalcEditZdvih, "Zdvih")
                BindXpoTextEdit(control.BCalcEditMenovitaRychlost, "MenovitaRychlost")
                BindXpoTextEdit(control.BCalcEditRozpatieVylozenie, "RozpatieVylozenie")
                BindXpoTextEdit(control.BTextEditOvladanie, "Ovladanie")
                BindXpoTextEdit(control.BTextEditDruhPohonu, "DruhPohonu")


            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim control As New uPanelGrid
                page.AddPanel(control, LayNew)
                control.InitAsChildEdit(EditObject, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePrehliadky.Name
                Dim control As New uPanelGridPrehliadkyUTZ
                page.AddPanel(control, LayNew)
                control.InitAsChildEdit(EditObject, "Prehliadky", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePoruchy.Name
                Dim control As New uPanelGridPoruchyUTZ
                page.AddPanel(control, LayNew)
                control.InitAsChildEdit(EditObject, "Poruchy", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePrilohy.Name
                Dim control As New uPanelGridFileEcoSun
                page.AddPanel(control, LayNew)
                control.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePoznamky.Name
                Dim control As New RTFpanel
                page.AddUserControl(control, Nothing)
                BindXpoRtfPanel(control, "Poznamka")

            ' Nothing to build here, because InitProperties already added panelHarmonogram to this
            ' page so that its ZmenaRiadkovGridu event fires from the start.
            Case BXtraTabPageHarmonogram.Name

            Case BXtraTabPageObsluha.Name
                Dim control As New uPanelGridObsluhaUTZ
                page.AddPanel(control, LayNew)
                control.InitAsChildEdit(EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)

        End Select
    End Sub

    Private Sub EditPlynove_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        ' EndCurrentEdit pushes the values NovyZaznam put into the editors through the binding
        ' into the edited object.
        Me.NovyZaznam()
        Me.BindingContext(EditCollection).EndCurrentEdit()

        Me.SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
        Me.SkryLayoutItemForButton(BSimpleButtonHarmonogramPrehliadok, LayoutControlItemTlacidloHarmonogram,
                               "UtzModulyPrehliadky")
    End Sub

    Private Sub NovyZaznam()
        ' Runs only for a new record, so opening an existing record never overwrites its
        ' organisation or location.
        If EditMod <> ObneDor.Fw.Win.EditMod.lENMNovy Then Exit Sub
        UcStyriEditTlacitka1.NovyKopia = True

        ' When opened from a location, organisation and location are copied from it and both
        ' editors are locked. The organisation is assigned first because its EditValueChanged
        ' handler refilters the location lookup. The location is set only after that filter is in
        ' place.
        If Not ParentObject Is Nothing Then
            If TypeOf ParentObject Is tUmiestnenie Then
                Dim parent As tUmiestnenie = ParentObject
                EditObjectZariadenie.Organizacia = parent.Organizacia
                BGridLookUpEditXnoOrganizacia.EditValue = EditObjectZariadenie.Organizacia
                BGridLookUpEditXnoOrganizacia.Enabled = False

                EditObjectZariadenie.UmiestnenieObjekt = parent
                BLookUpEditXnoUmiestnenie.EditValue = EditObjectZariadenie.UmiestnenieObjekt
                BLookUpEditXnoUmiestnenie.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The base call creates the new record first, and NovyZaznam then fills it from the parent.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        BTextEditEANEvidencneCislo.Focus()
    End Sub

#End Region

#Region " Organizacia a prevadzka "

    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        ' The site and location lookups are filtered by the chosen organisation, so they must be
        ' refreshed on every change.
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Each part is appended only when it has a value. Example: organisation "A" and location "B"
    ''' with no site give "Zariadenie / A / B".
    ''' </summary>
    Private Sub SetFormText()

        Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim organizacia As tOrganizacia = BGridLookUpEditXnoOrganizacia.EditValue
            Text = String.Format("{0} / {1}", Text, organizacia.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prevadzka As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
            Text = String.Format("{0} / {1}", Text, prevadzka.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie As tUmiestnenie = BLookUpEditXnoUmiestnenie.EditValue
            Text = String.Format("{0} / {1}", Text, umiestnenie.Popis)
        End If

    End Sub


#End Region


#Region " Vyhovuje prevadzke "

    Private Sub PopisSchopny()
        ' In delete mode the caption always stays normal. Otherwise an unfit device gets a red
        ' caption and an icon, and the text also says whether an inspection is due.
        If EditMod = ObneDor.Fw.Win.EditMod.lENMvymazat OrElse EditObjectZariadenie.PrevadzkySchopne Then
            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = System.Drawing.Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        Else
            If EditObjectZariadenie.TrebaPrehliadku Then
                GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
            Else
                GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
            End If
            GroupPodrobnosti.AppearanceGroup.ForeColor = System.Drawing.Color.Red
            GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
        End If
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditPlynove_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode Then Exit Sub
        PopisSchopny()
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

#End Region

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHarmonogramPrehliadok.Click
        ' Inspection definitions are generated from the currently selected group into
        ' DefiniciePrehliadok.
        SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieDopravne", EditObjectZariadenie.SkupinaUtz, EditObjectZariadenie.DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' The group is locked while any inspection definition exists and unlocked at zero. If the
    ''' collection is Nothing, the editor keeps its current state.
    ''' </summary>
    Public Sub EditElektricke_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject IsNot Nothing Then
            Dim definicie = EditObjectZariadenie.DefiniciePrehliadok
            If definicie IsNot Nothing Then
                If definicie.Count < 1 Then
                    BLookUpEditXnoSkupina.Enabled = True
                Else
                    BLookUpEditXnoSkupina.Enabled = False
                End If
            End If

        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
