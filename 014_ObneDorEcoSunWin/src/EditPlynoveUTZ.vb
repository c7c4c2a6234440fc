Option Compare Text
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Public Class EditPlynoveUTZ
    Inherits EditZariadenieBaseUTZ
    ''' <summary>
    ''' Typed view of EditObject. The cast throws if the edit object is of another type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tUtzZariadeniePlynove
        Get
            Return CType(EditObject, tUtzZariadeniePlynove)
        End Get
    End Property

    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadokUTZ

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' In design mode the edit object and unit of work are not used, so binding is skipped. The
        ' parameterless constructor never binds.
        If Systemove.IsDesignMode Then Exit Sub
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' The kind is set before binding because the group lookup below lists only groups of this
        ' same kind.
        CType(EditObject, tZariadenie).DruhUtz = EnumDruhUTZ.Plynové
        oPomocnyObjekt = EnumDruhUTZ.Plynové

        BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo))
        BindXpoTextEdit(BTextEditEANEvidencneCislo, NameOf(tZariadenie.EvidencneCislo))
        BindXpoTextEdit(BTextEditNazov, NameOf(tZariadenie.Nazov))
        BindXpoTextEdit(BTextEditVyrobneCislo, NameOf(tZariadenie.SerioveCislo))
        BindXpoLookup(BLookUpEditXnoSkupina, NameOf(tZariadenie.SkupinaKod), New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaUtz), CriteriaOperator.Parse(NameOf(tSkupinaUtz.DruhUtz) & " = ?", EnumDruhUTZ.Plynové)), NameOf(tZariadenie.SkupinaUtz) & "!", {NameOf(tSkupinaUtz.SkupinaKod), NameOf(tSkupinaUtz.SkupinaNazov)})
        BindXpoDateEdit(BDateEditDatumZaradenia, NameOf(tZariadenie.DatumZaradenia))
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, NameOf(tOrganizacia.Nazov), New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), NameOf(tZariadenie.Organizacia) & "!", {NameOf(tOrganizacia.Nazov), tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, NameOf(tPrevadzka.Nazov), New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), NameOf(tZariadenie.Prevadzka) & "!", {NameOf(tPrevadzka.Nazov)}, 0)
        BindXpoLookup(BLookUpEditXnoUmiestnenie, NameOf(tUmiestnenie.Popis), New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), NameOf(tZariadenie.UmiestnenieObjekt) & "!", {NameOf(tUmiestnenie.Popis)})
        BindXpoTextEdit(BTextEditRokVyroby, NameOf(tZariadenie.RokVyroby))
        BindXpoTextEdit(BTextEditVyrobca, NameOf(tZariadenie.Vyrobca))
        BindXpoTextEdit(BTextEditTypoveOznacenie, NameOf(tZariadenie.TypoveOznacenie))
        BindXpoTextEdit(BTextEditPopisZariadenia, NameOf(tZariadenie.Popis))
        BindXpoLookup(BLookUpEditXnoZodpovedny, NameOf(tUzivatel.LoginMeno), New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), NameOf(tZariadenie.Technik) & "!", {NameOf(tUzivatel.LoginMeno), NameOf(tUzivatel.Priezvisko), NameOf(tUzivatel.Meno)})
        BindXpoLookup(BLookUpEditXnoStav, NameOf(tStavZariadenia.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), NameOf(tZariadenie.Stav) & "!", {NameOf(tStavZariadenia.Nazov)})
        BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, NameOf(tZariadenie.VyhovujePrevadzke))

        '------------------------harmonogram prehliadok------------------------------
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        ' The schedule panel is built when the form is constructed, not on first tab activation,
        ' so its ZmenaRiadkovGridu event is wired before the user opens the tab.
        panelHarmonogram.InitAsChildEdit(EditObject, NameOf(tZariadenie.DefiniciePrehliadok), Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Inspections and faults share the same access right, so both tabs are shown or hidden
        ' together.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost(NameOf(PristupoveUcty.UtzModulyPrehliadky))
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost(NameOf(PristupoveUcty.UtzModulyPrehliadky))
    End Sub

    ''' <summary>
    ''' Tab contents are created on first activation of each page. Pages are matched by Name, and
    ''' Option Compare Text makes that comparison case-insensitive.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim NamePage As String = page.Name
        If NamePage = BXtraTabPageTechnickeParametre.Name Then
            Dim UControlTechPar = New TechParamPlynoveUTZ
            page.AddUserControl(UControlTechPar, Nothing)
            BindXpoTextEdit(UControlTechPar.BTextEditDruhPlynu, NameOf(tUtzZariadeniePlynove.DruhPlynu))
            BindXpoTextEdit(UControlTechPar.BCalcEditNajvyssiPracovnyTlak, NameOf(tUtzZariadeniePlynove.MaxPrevTlak))
            BindXpoTextEdit(UControlTechPar.BCalcEditPrietokPlynu, NameOf(tUtzZariadeniePlynove.PrietokPlynu))
            BindXpoTextEdit(UControlTechPar.BCalcEditDlzkaPlynovodu, NameOf(tUtzZariadeniePlynove.DlzkaPlynovodu))
            BindXpoTextEdit(UControlTechPar.BCalcEditVykon, NameOf(tUtzZariadeniePlynove.Vykon))
            BindXpoTextEdit(UControlTechPar.BTextEditObsahChladiva, NameOf(tUtzZariadeniePlynove.ObsahChladiva))
        ElseIf NamePage = BXtraTabPageBezpecnostnePrislusenstvo.Name Then
            Dim pnlBezpecnostnePrislusenstvo As New uPanelGrid
            page.AddPanel(pnlBezpecnostnePrislusenstvo, LayNew)
            pnlBezpecnostnePrislusenstvo.InitAsChildEdit(EditObject, NameOf(tZariadenie.BezpecnostnePrislusenstva), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf NamePage = BXtraTabPagePrehliadky.Name Then
            Dim pnlPrehliadky As New uPanelGridPrehliadkyUTZ
            page.AddPanel(pnlPrehliadky, LayNew)
            pnlPrehliadky.InitAsChildEdit(EditObject, NameOf(tZariadenie.Prehliadky), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf NamePage = BXtraTabPagePoruchy.Name Then
            Dim pnlPoruchy As New uPanelGridPoruchyUTZ
            page.AddPanel(pnlPoruchy, LayNew)
            pnlPoruchy.InitAsChildEdit(EditObject, NameOf(tZariadenie.Poruchy), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf NamePage = BXtraTabPagePrilohy.Name Then
            Dim gridPrilohy As New uPanelGridFileEcoSun
            page.AddPanel(gridPrilohy, LayNew)
            gridPrilohy.InitAsChildEdit(EditObject, NameOf(tZariadenie.Prilohy), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf NamePage = BXtraTabPagePoznamky.Name Then
            Dim pnlRtf = New RTFpanel
            page.AddUserControl(pnlRtf, Nothing)
            BindXpoRtfPanel(pnlRtf, NameOf(tZariadenie.Poznamka))

        ElseIf NamePage = BXtraTabPageHarmonogram.Name Then
            ' The schedule panel is already added in InitProperties, so this page needs no lazy
            ' setup. Building it here would add a second panel.
            Exit Sub

        ElseIf NamePage = BXtraTabPageObsluha.Name Then
            Dim gridObsluha As New uPanelGridObsluhaUTZ
            page.AddPanel(gridObsluha, LayNew)
            gridObsluha.InitAsChildEdit(EditObject, NameOf(tZariadenie.ObsluhaZariadenia), Nothing, AplikaciaWin, True, Nothing, True)
        End If
    End Sub

    Private Sub EditPlynove_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        NovyZaznam()
        ' Commits the values NovyZaznam put on the edit object into the current binding, so the
        ' controls show them.
        BindingContext.Item(EditCollection).EndCurrentEdit()

        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
        ' The schedule button follows the same access right as the inspections tab.
        SkryLayoutItemForButton(BSimpleButtonHarmonogramPrehliadok, LayoutControlItemTlacidloHarmonogram, NameOf(PristupoveUcty.UtzModulyPrehliadky))
    End Sub

    Private Sub NovyZaznam()
        ' Defaults apply only to new records opened from a tUmiestnenie. Organisation and location
        ' are copied from it and locked. Other parent types leave both fields free.
        If EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            UcStyriEditTlacitka1.NovyKopia = True
            If Not ParentObject Is Nothing Then
                If TypeOf ParentObject Is tUmiestnenie Then
                    ' Organisation is set before location because changing the organisation lookup
                    ' re-filters the location lookup by organisation. The location assigned next
                    ' then falls inside that filter.
                    CType(EditObject, tUtzZariadeniePlynove).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tUtzZariadeniePlynove).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False
                    CType(EditObject, tUtzZariadeniePlynove).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tUtzZariadeniePlynove).UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The base creates the fresh object first. Parent defaults are then applied again to it, and
    ''' focus returns to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        Call MyBase.BarKlikNovy()
        NovyZaznam()
        BTextEditEANEvidencneCislo.Focus()

    End Sub

    ''' <summary>
    ''' An organisation change narrows the operation and location choices to that organisation and
    ''' rebuilds the caption.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub
    ''' <summary>
    ''' The caption is rebuilt from scratch each time. Only parts that have a value are appended,
    ''' e.g. "Zariadenie / Org A / Plant 1 / Hall 2", or "Zariadenie / Org A" when only the
    ''' organisation is set.
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim UcOrganizacia As tOrganizacia = BGridLookUpEditXnoOrganizacia.EditValue
            Me.Text = $"{Me.Text} / {UcOrganizacia.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim UcPrevadzka As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
            Me.Text = $"{Me.Text} / {UcPrevadzka.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim UcUmiestnenie As tUmiestnenie = BLookUpEditXnoUmiestnenie.EditValue
            Me.Text = $"{Me.Text} / {UcUmiestnenie.Popis}"
        End If
    End Sub
    ''' <summary>
    ''' In browse mode the caption is always plain. Otherwise a device that is not fit for operation
    ''' gets a red caption with an icon, and the text also mentions the missing inspection when
    ''' TrebaPrehliadku is true.
    ''' </summary>
    Private Sub PopisSchopny()
        If EditMod <> ObneDor.Fw.Win.EditMod.Prehliadanie Then
            If CType(EditObject, tUtzZariadeniePlynove).PrevadzkySchopne Then
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                GroupPodrobnosti.CaptionImage = Nothing
            Else
                If CType(EditObject, tUtzZariadeniePlynove).TrebaPrehliadku Then
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
                Else
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
                End If
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
                GroupPodrobnosti.CaptionImage = My.Resources.Resources.zmeskane
            End If
        Else
            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        End If
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        PopisSchopny()
    End Sub

    ''' <summary>
    ''' The fitness caption is recomputed both when the form is first shown and whenever FormLoad
    ''' runs.
    ''' </summary>
    Private Sub EditPlynove_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        If Systemove.IsDesignMode Then Exit Sub
        PopisSchopny()
    End Sub
    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonHarmonogramPrehliadok.Click
        ' Inspection definitions are generated from the chosen gas group into the device's own
        ' definition collection.
        SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(EditObject, NameOf(EnumDruhUTZ.Plynové), CType(EditObject, tZariadenie).SkupinaUtz, CType(EditObject, tUtzZariadeniePlynove).DefiniciePrehliadok)
    End Sub
    ''' <summary>
    ''' The group lookup stays editable only while the device has no inspection definitions. Once at
    ''' least one exists, the group is locked. If the collection is Nothing, the current Enabled
    ''' state is kept.
    ''' </summary>
    Public Sub EditElektricke_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject IsNot Nothing Then
            Dim DefiniciePrehliadokColection As XPCollectionSun = CType(EditObject, tUtzZariadeniePlynove).DefiniciePrehliadok
            If DefiniciePrehliadokColection IsNot Nothing Then
                If DefiniciePrehliadokColection.Count < 1 Then
                    BLookUpEditXnoSkupina.Enabled = True
                Else
                    BLookUpEditXnoSkupina.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
