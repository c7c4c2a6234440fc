' Provides an edit form for a tUtzKontajner record, built on EditZariadenieBaseUTZ. The
' constructor sets the record's DruhUtz to Kontajnery and binds each editor to a property of
' EditObject. On load, a new record opened under a tUmiestnenie parent gets its Organizacia and
' location pre-filled and locked. Tab panels are created lazily in PageInit, except the
' Harmonogram panel, whose row changes decide whether the Skupina lookup stays editable. Option
' Compare Text makes string comparisons such as the page-name Select Case case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditKontajnerUTZ
    Inherits EditZariadenieBaseUTZ


    Public ReadOnly Property EditObjectZariadenie As ObneDor.EcoSun.Data.tUtzKontajner
        Get
            ' CType yields Nothing when EditObject is Nothing and throws when EditObject holds a
            ' type that is not tUtzKontajner.
            Return CType(EditObject, tUtzKontajner)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The design-mode return skips InitProperties, so the designer never binds editors or builds
    ''' data collections against EditUnitOfWork.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)

        MyBase.New(EDP)
        InitializeComponent()

        ' nezobrazovať dizajnéri 
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Return
        End If

        InitProperties()


    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent because every statement uses designer-created controls.
    ''' It writes DruhUtz on EditObject before any binding, so the record's kind is fixed even if
    ''' the user never touches a field.
    ''' </summary>
    Private Sub InitProperties()


        CType(Me.EditObject, tZariadenie).DruhUtz = EnumDruhUTZ.Kontajnery
        oPomocnyObjekt = EnumDruhUTZ.Kontajnery

        ' The EAN editor is initialised with the unit of work, type tZariadenie and property
        ' EvidencneCislo before it is bound to that property.
        Me.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), "EvidencneCislo")

        BindXpoTextEdit(Me.BTextEditEANEvidencneCislo, "EvidencneCislo")
        BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
        BindXpoTextEdit(Me.BTextEditVyrobneCislo, "SerioveCislo")
        ' The Skupina list is filtered with the same EnumDruhUTZ.Kontajnery value assigned to
        ' DruhUtz above, so only groups of this kind are offered.
        BindXpoLookup(Me.BLookUpEditXnoSkupina, "SkupinaKod",
                    New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaUtz), CriteriaOperator.Parse("DruhUtz = ?", EnumDruhUTZ.Kontajnery)), "SkupinaUtz!", New String() {"SkupinaKod", "SkupinaNazov"})

        BindXpoDateEdit(BDateEditDatumZaradenia, "DatumZaradenia")

        ' Organizacia and Prevadzka use server-mode collection sources, while Skupina,
        ' Umiestnenie, Technik and Stav use XPCollectionSun lists.
        BindXpoGridLookup(Me.BGridLookUpEditXnoOrganizacia, "Nazov",
                            New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", New String() {"Nazov", tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)


        BindXpoGridLookup(Me.BGridLookUpEditXnoPrevadzka, "Nazov",
                            New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), "Prevadzka!", New String() {"Nazov"}, 0)


        BindXpoLookup(Me.BLookUpEditXnoUmiestnenie, "Popis",
                    New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", New String() {"Popis"})

        BindXpoTextEdit(Me.BTextEditRokVyroby, "RokVyroby")
        BindXpoTextEdit(Me.BTextEditVyrobca, "Vyrobca")
        BindXpoTextEdit(Me.BTextEditTypoveOznacenie, "TypoveOznacenie")
        BindXpoTextEdit(Me.BTextEditPopisZariadenia, "Popis")

        BindXpoLookup(Me.BLookUpEditXnoZodpovedny, "LoginMeno",
                New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), "Technik!", New String() {"LoginMeno", "Priezvisko", "Meno"})
        BindXpoLookup(Me.BLookUpEditXnoStav, "Nazov",
            New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), "Stav!", New String() {"Nazov"})
        BindXpoCheckEdit(Me.BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")


        ' The Harmonogram panel is attached here, not in PageInit, so its ZmenaRiadkovGridu event
        ' is wired from the start; its PageInit case is therefore empty.
        Me.BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        Me.panelHarmonogram.InitAsChildEdit(Me.EditObject, "DefiniciePrehliadok", Nothing, AplikaciaWin, True, Nothing, True)

    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        ' Both tabs are governed by the single setting key "UtzModulyPrehliadky", so they are
        ' shown or hidden together.
        Me.BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        Me.BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")

    End Sub

    ''' <summary>
    ''' Each page builds its panel on first init and binds it by property name on EditObject:
    ''' Prehliadky, Poruchy, Prilohy, or the RTF property Poznamka.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        Select Case page.Name

            Case Me.BXtraTabPagePrehliadky.Name

                Dim panel As New uPanelGridPrehliadkyUTZ
                page.AddPanel(panel, LayNew)

                panel.InitAsChildEdit(Me.EditObject, "Prehliadky", Nothing, AplikaciaWin, True, Nothing, True)

            Case Me.BXtraTabPagePoruchy.Name

                Dim panel As New uPanelGridPoruchyUTZ
                page.AddPanel(panel, LayNew)

                panel.InitAsChildEdit(Me.EditObject, "Poruchy", Nothing, AplikaciaWin, True, Nothing, True)

            Case Me.BXtraTabPagePrilohy.Name

                Dim panel As New uPanelGridFileEcoSun
                page.AddPanel(panel, LayNew)

                panel.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

            Case Me.BXtraTabPagePoznamky.Name

                Dim panelRtf As New RTFpanel

                page.AddUserControl(panelRtf, Nothing)
                Me.BindXpoRtfPanel(panelRtf, "Poznamka")

            Case Me.BXtraTabPageHarmonogram.Name

        End Select
    End Sub

    Private Sub EditPlynove_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Return
        End If

        ' Pre-filling runs before EndCurrentEdit so the values pushed into the bound editors are
        ' committed through the binding of EditCollection.
        Me.NovyZaznam()

        Me.BindingContext(Me.EditCollection).EndCurrentEdit()

        Me.SkryLayoutItem(Me.BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
        ' The button's layout item is hidden under the same "UtzModulyPrehliadky" key that
        ' controls the Prehliadky and Poruchy tabs.
        Me.SkryLayoutItemForButton(Me.BSimpleButtonHarmonogramPrehliadok, Me.LayoutControlItemTlacidloHarmonogram, "UtzModulyPrehliadky")

    End Sub
    ''' <summary>
    ''' Acts only when EditMod is 0. Example: a parent location L belonging to organization O gives
    ''' Organizacia = O and UmiestnenieObjekt = L, and both lookups are disabled. Setting the
    ''' Organizacia EditValue also fires its EditValueChanged handler, which filters the lookups and
    ''' rebuilds the title.
    ''' </summary>
    Private Sub NovyZaznam()
        If Me.EditMod <> 0 Then
            Return
        End If

        Me.UcStyriEditTlacitka1.NovyKopia = True

        ' With EditMod 0 but no parent, only the NovyKopia flag is set and nothing is pre-filled.
        If ParentObject Is Nothing Then
            Return
        End If

        If TypeOf ParentObject Is tUmiestnenie Then

            Me.EditObjectZariadenie.Organizacia = CType(ParentObject, tUmiestnenie).Organizacia

            Me.BGridLookUpEditXnoOrganizacia.EditValue = Me.EditObjectZariadenie.Organizacia
            Me.BGridLookUpEditXnoOrganizacia.Enabled = False

            Me.EditObjectZariadenie.UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
            Me.BLookUpEditXnoUmiestnenie.EditValue = Me.EditObjectZariadenie.UmiestnenieObjekt
            Me.BLookUpEditXnoUmiestnenie.Enabled = False

        End If


    End Sub
    Public Overrides Sub BarKlikNovy()
        ' The base reset runs first so the pre-fill and the focus apply to the fresh record.
        MyBase.BarKlikNovy()

        Me.NovyZaznam()
        Me.BTextEditEANEvidencneCislo.Focus()

    End Sub
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged

        Me.NastavLookupyPodlaOrganizacie()

        Me.SetFormText()
    End Sub
    ''' <summary>
    ''' Prevadzka and Umiestnenie are both filtered by the currently selected Organizacia.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()

        SpolFunES.NastavFilterPodlaOrganizacie(Me.BGridLookUpEditXnoPrevadzka, Me.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BLookUpEditXnoUmiestnenie, Me.BGridLookUpEditXnoOrganizacia)

    End Sub
    ''' <summary>
    ''' Builds the title from the fixed text and appends each filled lookup in turn. Example: with
    ''' organization "A", no Prevadzka and a location described as "B", the title is "Zariadenie / A
    ''' / B".
    ''' </summary>
    Private Sub SetFormText()

        Me.Text = "Zariadenie"

        If DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoOrganizacia.EditValue) Then

            Dim rec = CType(Me.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, rec.Nazov)

        End If

        If DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoPrevadzka.EditValue) Then

            Dim rec = CType(Me.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, rec.Nazov)

        End If

        If DataSpolFun.MaHodnotu(Me.BLookUpEditXnoUmiestnenie.EditValue) Then

            Dim rec = CType(Me.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, rec.Popis)

        End If


    End Sub
    ''' <summary>
    ''' In history-view mode the caption is always neutral. Otherwise PrevadzkySchopne = False turns
    ''' it red with an image, and TrebaPrehliadku chooses the longer wording.
    ''' </summary>
    Private Sub PopisSchopny()

        If Not Me.EditMod = EditMod.PrezobrazenieHistorie Then
            If Me.EditObjectZariadenie.PrevadzkySchopne Then

                Me.GroupPodrobnosti.Text = "Podrobnosti"
                Me.GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                Me.GroupPodrobnosti.CaptionImage = Nothing

            Else

                If Me.EditObjectZariadenie.TrebaPrehliadku Then
                    Me.GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
                Else
                    Me.GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
                End If
                Me.GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
                Me.GroupPodrobnosti.CaptionImage = My.Resources.zmeskane

            End If
        Else
            Me.GroupPodrobnosti.Text = "Podrobnosti"
            Me.GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            Me.GroupPodrobnosti.CaptionImage = Nothing
        End If

    End Sub
    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)

        ' The caption is recomputed from the record's current flags.
        Me.PopisSchopny()

    End Sub
    Private Sub EditPlynove_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Return
        End If

        ' The caption is refreshed when the form is shown and again in the FormLoad override, so
        ' it matches the loaded record.
        Me.PopisSchopny()
    End Sub

    Public Overrides Sub FormLoad()

        Me.PopisSchopny()

    End Sub

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHarmonogramPrehliadok.Click

        ' Generates inspection definitions into the record's DefiniciePrehliadok from its current
        ' SkupinaUtz, passing the literal "Kontajner".
        SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(Me.EditObject, "Kontajner", Me.EditObjectZariadenie.SkupinaUtz, Me.EditObjectZariadenie.DefiniciePrehliadok)

    End Sub

    ''' <summary>
    ''' Runs whenever the Harmonogram grid's rows change. With 0 definitions Skupina is enabled;
    ''' with 3 it is disabled. A Nothing collection leaves the current state unchanged.
    ''' </summary>
    Public Sub EditElektricke_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu

        If Me.EditObject Is Nothing Then Return

        Dim Colllection As XPCollectionSun = Me.EditObjectZariadenie.DefiniciePrehliadok

        If Not Colllection Is Nothing Then
            If Colllection.Count < 1 Then
                'Ak nemá žiadne definicie tak možem editovať lookup Skupina
                Me.BLookUpEditXnoSkupina.Enabled = True
            Else
                'Ináč nemožem editovať lookup Skupina
                Me.BLookUpEditXnoSkupina.Enabled = False
            End If
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handed to the base reset routine.
        Me.LayoutUpgradeReset(sender, e)
    End Sub
End Class
