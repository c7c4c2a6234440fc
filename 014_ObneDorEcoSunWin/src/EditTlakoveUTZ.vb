' Edits a tUtzZariadenieTlakove record. The constructor that takes EditDetailParametre sets the
' record's kind to EnumDruhUTZ.Tlakové and binds the header controls to EditObject properties.
' Most tab pages are built only when BXtraTabControl1 raises PageInit for them. On Load, a new
' record opened from a tUmiestnenie parent gets that location and its organization preset and
' locked. Choosing an organization filters the Prevadzka and Umiestnenie lookups and rebuilds the
' caption, and the harmonogram panel's row-change event locks the group lookup once inspection
' definitions exist.
Option Compare Text
Imports System.Runtime.InteropServices
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Public Class EditTlakoveUTZ

    ''' <summary>
    ''' WithEvents lets this form handle the panel's ZmenaRiadkovGridu event. The panel is placed on
    ''' its tab in InitProperties, so PageInit has nothing to build for that page.
    ''' </summary>
    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadokUTZ

#Region "Property"

    ''' <summary>
    ''' DirectCast throws if EditObject is some other type, and it passes Nothing through unchanged.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie() As EcoSun.Data.tUtzZariadenieTlakove
        Get
            Return DirectCast(EditObject, EcoSun.Data.tUtzZariadenieTlakove)
        End Get
    End Property

#End Region

#Region "Konstruktory"

    ''' <summary>
    ''' This constructor only builds the controls; it binds nothing and skips InitProperties.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitProperties must run after InitializeComponent because it binds controls that
        ' InitializeComponent creates.
        If Systemove.IsDesignMode = False Then
            InitProperties()
        End If
    End Sub

#End Region

#Region "Nastav zdroje pre controly"

    Private Sub InitProperties()
        ' The cast to tZariadenie means EditObject must also be a tZariadenie for this assignment
        ' to work.
        CType(EditObject, tZariadenie).DruhUtz = EnumDruhUTZ.Tlakové
        oPomocnyObjekt = EnumDruhUTZ.Tlakové

        ' Zakladny popis zariadenia
        BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(EcoSun.Data.tZariadenie), "EvidencneCislo")
        BindXpoTextEdit(BTextEditEANEvidencneCislo, "EvidencneCislo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditVyrobneCislo, "SerioveCislo")

        ' Only tSkupinaUtz rows whose DruhUtz equals Tlakové are offered, which matches the kind
        ' assigned to the record above.
        BindXpoLookup(BLookUpEditXnoSkupina, "SkupinaKod", _
                                             New XPCollectionSun(EditUnitOfWork, _
                                                                GetType(tSkupinaUtz), _
                                                                CriteriaOperator.Parse("DruhUtz = ?", CType(EnumDruhUTZ.Tlakové, EnumDruhUTZ))),
                                                                "SkupinaUtz!", "SkupinaKod", "SkupinaNazov")
        BindXpoDateEdit(BDateEditDatumZaradenia, "DatumZaradenia")

        ' The organization grid lookup shows two columns, the name and the full postal address.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, "Nazov",
                          New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                          "Organizacia!", New String() {"Nazov", tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)

        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, "Nazov",
                                  New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
                                  "Prevadzka!", New String() {"Nazov"}, 0)

        BindXpoLookup(BLookUpEditXnoUmiestnenie, "Popis", _
                                           New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), _
                                           "UmiestnenieObjekt!", "Popis")
        BindXpoTextEdit(BTextEditRokVyroby, "RokVyroby")
        BindXpoTextEdit(BTextEditVyrobca, "Vyrobca")
        BindXpoTextEdit(BTextEditTypoveOznacenie, "TypoveOznacenie")
        BindXpoTextEdit(BTextEditPopisZariadenia, "Popis")
        BindXpoLookup(BLookUpEditXnoZodpovedny, "LoginMeno", _
                                                   New XPCollectionSun(EditUnitOfWork, GetType(Fw.Data.tUzivatel)),
                                                   "Technik!", "LoginMeno", "Priezvisko", "Meno")

        BindXpoLookup(BLookUpEditXnoStav, "Nazov", _
                                                   New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), _
                                                   "Stav!", "Nazov")
        BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")

        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        panelHarmonogram.InitAsChildEdit(EditObject, "DefiniciePrehliadok", Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

#Region "BXtraTabControl1"

    Private Sub BXtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both pages depend on the same "UtzModulyPrehliadky" key, which Load also uses for the
        ' harmonogram button.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        ' Option Compare Text makes these page-name matches case-insensitive. Technical parameters
        ' and notes are bound directly to this form's EditObject. The other pages get child-edit
        ' grids over the record's collection properties.
        Select Case page.Name
            Case BXtraTabPageTechnickeParametre.Name

                Dim userControlTechnickeParametre As New TechParamTlakoveUTZ
                page.AddUserControl(userControlTechnickeParametre, Nothing)
                BindXpoTextEdit(userControlTechnickeParametre.BCalcEditNajvyssiPracovnyTlak, "NajvyssiPracovnyTlak")
                BindXpoTextEdit(userControlTechnickeParametre.BCalcEditSkusobnyTlak, "SkusobnyTlak")
                BindXpoTextEdit(userControlTechnickeParametre.BCalcEditPracTeplotaNajnizsia, "PracTeplotaNajnizsia")
                BindXpoTextEdit(userControlTechnickeParametre.BCalcEditPracTeplotaNajvyssia, "PracTeplotaNajvyssia")
                BindXpoTextEdit(userControlTechnickeParametre.BCalcEditObjem, "Objem")

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim userControlBezPrislusenstvo As New uPanelGrid
                page.AddPanel(userControlBezPrislusenstvo, LayNew)
                userControlBezPrislusenstvo.InitAsChildEdit(EditObject, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePrehliadky.Name
                Dim userControlPrehliadky As New uPanelGridPrehliadkyUTZ
                page.AddPanel(userControlPrehliadky, LayNew)
                userControlPrehliadky.InitAsChildEdit(EditObject, "Prehliadky", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePoruchy.Name
                Dim userControlPoruchy As New uPanelGridPoruchyUTZ
                page.AddPanel(userControlPoruchy, LayNew)
                userControlPoruchy.InitAsChildEdit(EditObject, "Poruchy", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePrilohy.Name
                Dim userControlAttachments As New uPanelGridFileEcoSun
                page.AddPanel(userControlAttachments, LayNew)
                userControlAttachments.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)


            Case BXtraTabPagePoznamky.Name
                Dim userControlPoznamky As New Fw.Win.RTFpanel
                page.AddUserControl(userControlPoznamky, Nothing)
                BindXpoRtfPanel(userControlPoznamky, "Poznamka")


            ' This branch is empty on purpose, because panelHarmonogram was already added and
            ' initialised in InitProperties.
            Case BXtraTabPageHarmonogram.Name
            Case BXtraTabPageObsluha.Name
                Dim userControlObsluha As New uPanelGridObsluhaUTZ
                page.AddPanel(userControlObsluha, LayNew)
                userControlObsluha.InitAsChildEdit(EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
        End Select

    End Sub
#End Region

#End Region

#Region "LoadShown"

    Private Sub EditPlynove_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' NovyZaznam runs before EndCurrentEdit so that any preset values are committed to the
        ' current item of EditCollection.
        If Systemove.IsDesignMode = False Then
            NovyZaznam()

            BindingContext(EditCollection).EndCurrentEdit()

            SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
            ' The harmonogram button's layout item is handled under the same "UtzModulyPrehliadky"
            ' key that controls the inspection and fault tabs.
            SkryLayoutItemForButton(BSimpleButtonHarmonogramPrehliadok, LayoutControlItemTlacidloHarmonogram, "UtzModulyPrehliadky")

        End If
    End Sub

    ''' <summary>
    ''' This only acts in emNovy mode with a tUmiestnenie parent. Each value is written both to the
    ''' record and to the control, and then the control is disabled. Organization is set before
    ''' location because changing the organization's EditValue raises EditValueChanged, which
    ''' filters the location lookup to that organization.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = Fw.Win.EditMod.emNovy Then
            UcStyriEditTlacitka1.NovyKopia = True

            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is tUmiestnenie Then
                    EditObjectZariadenie.Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    BGridLookUpEditXnoOrganizacia.EditValue = EditObjectZariadenie.Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False
                    EditObjectZariadenie.UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    BLookUpEditXnoUmiestnenie.EditValue = EditObjectZariadenie.UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False

                End If
            End If
        End If
    End Sub

    Public Overrides Sub BarKlikNovy()

        ' The base call creates the new record. NovyZaznam then reapplies the parent presets,
        ' because a fresh record does not carry them.
        MyBase.BarKlikNovy()

        NovyZaznam()

        BTextEditEANEvidencneCislo.Focus()

    End Sub

    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged

        ' The filters are applied before the caption is rebuilt, so SetFormText reads the current
        ' lookup values.
        NastavLookupyPodlaOrganizacie()
        SetFormText()

    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()
        ' Prevadzka
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)

        'Umiestnenie
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Each lookup that has a value appends its own segment to the caption. For example,
    ''' organization "A", no prevadzka and location "B" give "Zariadenie / A / B". The direct
    ''' assignments from EditValue rely on implicit conversion to the typed variable.
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"

        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim organizacia As tOrganizacia = BGridLookUpEditXnoOrganizacia.EditValue
            Me.Text = $"{Me.Text} / {organizacia.Nazov}"
        End If

        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prevadzka As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
            Me.Text = $"{Me.Text} / {prevadzka.Nazov}"
        End If

        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie As tUmiestnenie = BLookUpEditXnoUmiestnenie.EditValue
            Me.Text = $"{Me.Text} / {umiestnenie.Popis}"
        End If

    End Sub

    Private Sub PopisSchopny()
        ' In emZobraz mode the caption stays neutral whatever the flags say. Otherwise, if
        ' PrevadzkySchopne is False and TrebaPrehliadku is True, the text becomes "Podrobnosti
        ' (neschopné prevádzky, nevykonaná prehliadka)" in red with the zmeskane image.
        If Not EditMod = Fw.Win.EditMod.emZobraz Then
            If EditObjectZariadenie.PrevadzkySchopne Then
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                GroupPodrobnosti.CaptionImage = Nothing
            Else
                If EditObjectZariadenie.TrebaPrehliadku Then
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

    Private Sub EditPlynove_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode = False Then
            ' This is refreshed again after the form is first shown, as well as from FormLoad.
            PopisSchopny()
        End If
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

#End Region

#Region "harmonogram prehliadok"

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHarmonogramPrehliadok.Click
        ' Definitions are generated from the record's current SkupinaUtz into its
        ' DefiniciePrehliadok collection.
        SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieTlakove", EditObjectZariadenie.SkupinaUtz, EditObjectZariadenie.DefiniciePrehliadok)
    End Sub

#End Region

#Region "zmena riadkov gridu"
    ''' <summary>
    ''' The group lookup stays editable only while there are no definitions. For example, a count of
    ''' 0 enables it and a count of 2 disables it. If EditObject or its collection is Nothing, the
    ''' lookup's state is left unchanged.
    ''' </summary>
    Public Sub EditElektricke_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject IsNot Nothing Then
            Dim definicie As XPCollectionSun = EditObjectZariadenie.DefiniciePrehliadok
            If definicie IsNot Nothing Then
                If definicie.Count < 1 Then
                    BLookUpEditXnoSkupina.Enabled = True
                Else
                    BLookUpEditXnoSkupina.Enabled = False
                End If
            End If
        End If
    End Sub
#End Region

#Region "zvacsenie EditLOK"

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' The layout upgrade is passed to LayoutUpgradeReset along with its sender and event
        ' arguments.
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region


End Class
