Option Compare Text
#Region "Imports"
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
#End Region
Public Class EditZdvihacieUTZ
    Inherits EditZariadenieBaseUTZ

#Region "Private Variables"
    ''' <summary>
    ''' The panel is created with the form so that its ZmenaRiadkovGridu event can be handled below
    ''' for the whole form's life.
    ''' </summary>
    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadokUTZ


#End Region

#Region "Public Properties"

    ''' <summary>
    ''' CType throws InvalidCastException when EditObject is not a tUtzZariadenieZdvihacie. Every
    ''' member that uses this property relies on that type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As Data.tUtzZariadenieZdvihacie
        Get
            Return CType(Me.EditObject, tUtzZariadenieZdvihacie)
        End Get
    End Property


#End Region

#Region "Init Form"
    ''' <summary>
    ''' Inicializacia data controls a premennych.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.new(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            ' Bindings and defaults are set only through this constructor and only at run time.
            ' The parameterless constructor leaves the form unbound.
            InitProperties()
        End If
    End Sub
    Private Sub InitProperties()
        ' DruhUtz must be set before binding, and it must match the value the group filter below
        ' uses. Otherwise the device could carry a group of another kind.
        CType(EditObject, tZariadenie).DruhUtz = EnumDruhUTZ.Zdvíhacie
        oPomocnyObjekt = EnumDruhUTZ.Zdvíhacie
        BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(Me.BTextEditEANEvidencneCislo, tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(Me.BTextEditNazov, tZariadenie.Fields.Nazov.PropertyName)
        BindXpoTextEdit(Me.BTextEditVyrobneCislo, tZariadenie.Fields.SerioveCislo.PropertyName)
        ' The group list is limited to groups of the same DruhUtz as this form's device.
        BindXpoLookup(Me.BLookUpEditXnoSkupina, "SkupinaKod", New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaUtz), CriteriaOperator.Parse("DruhUtz = ?", EnumDruhUTZ.Zdvíhacie)), "SkupinaUtz!", tSkupinaUtz.Fields.SkupinaKod.PropertyName, tSkupinaUtz.Fields.SkupinaNazov.PropertyName)
        BindXpoDateEdit(Me.BDateEditDatumZaradenia, tZariadenieBase.Fields.DatumZaradenia.PropertyName)
        'Organizacia
        BindXpoGridLookup(Me.BGridLookUpEditXnoOrganizacia, tOrganizaciaBase.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", New String() {tOrganizaciaBase.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        'Prevadzky
        BindXpoGridLookup(Me.BGridLookUpEditXnoPrevadzka, tOrganizaciaBase.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), "Prevadzka!", New String() {tOrganizaciaBase.Fields.Nazov.PropertyName}, 0)
        'Umiestnenie
        BindXpoLookup(Me.BLookUpEditXnoUmiestnenie, "Popis", New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", tUmiestnenie.Fields.Popis.PropertyName)
        BindXpoTextEdit(Me.BTextEditRokVyroby, tZariadenieBase.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(Me.BTextEditVyrobca, tUtzZariadenieZdvihacie.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(Me.BTextEditTypoveOznacenie, tUtzZariadenieZdvihacie.Fields.TypoveOznacenie.PropertyName)
        BindXpoTextEdit(Me.BTextEditPopisZariadenia, tUtzZariadenieZdvihacie.Fields.Popis.PropertyName)
        BindXpoLookup(Me.BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), "Technik!", tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName)
        BindXpoLookup(Me.BLookUpEditXnoStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), "Stav!", tStavZariadenia.Fields.Nazov.PropertyName)
        BindXpoCheckEdit(Me.BCheckEditVyhovujePrevadzke, tUtzZariadenieZdvihacie.Fields.VyhovujePrevadzke.PropertyName)

        ' Inicializujeme panel
        ' Nastavujeme ho tu, lebo je potrebne ho nastavit aj podla zadaneho vstupneho objektu a udajov v nom
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        ' The panel is bound to the device's DefiniciePrehliadok collection, the same collection
        ' the schedule button fills.
        panelHarmonogram.InitAsChildEdit(EditObject, tZariadenie.Fields.DefiniciePrehliadok.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility


        ' Both pages share one visibility key with the schedule button hidden on load, so the
        ' inspection module shows or hides all three together.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("UtzModulyPrehliadky")


    End Sub

#End Region

#Region "Init Tabulku Podla Mena"

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        ' Pages are matched by control Name, so renaming a tab page in the designer silently drops
        ' its content.
        Dim sMenoXtraTabPage As String = page.Name
        If sMenoXtraTabPage = Me.BXtraTabPageTechnickeParametre.Name Then
            ' Na prvej TabPage sa nachadza user kontrol
            Dim TechParam As New TechParamZdvihacieUTZ
            page.AddUserControl(TechParam, Nothing)
            ' tento usercontrol tu bindujeme, lebo ho potrebujeme mat naplneny aj v Tabulke Skupiny Zariadeni
            Me.BindXpoTextEdit(TechParam.BCalcEditNosnost, tUtzZariadenieZdvihacie.Fields.Nosnost.PropertyName)
            Me.BindXpoTextEdit(TechParam.BCalcEditZdvih, tUtzZariadenieZdvihacie.Fields.Zdvih.PropertyName)
            Me.BindXpoTextEdit(TechParam.BCalcEditMenovitaRychlost, tUtzZariadenieZdvihacie.Fields.MenovitaRychlost.PropertyName)
            Me.BindXpoTextEdit(TechParam.BCalcEditRozpatieVylozenie, tUtzZariadenieZdvihacie.Fields.RozpatieVylozenie.PropertyName)
            Me.BindXpoTextEdit(TechParam.BTextEditOvladanie, tUtzZariadenieZdvihacie.Fields.Ovladanie.PropertyName)
            Me.BindXpoTextEdit(TechParam.BTextEditDruhPohonu, tUtzZariadenieZdvihacie.Fields.DruhPohonu.PropertyName)
        ElseIf sMenoXtraTabPage = Me.BXtraTabPageBezpecnostnePrislusenstvo.Name Then
            Dim PanelGrid As New uPanelGrid
            page.AddPanel(PanelGrid, LayNew)
            PanelGrid.InitAsChildEdit(EditObject, tZariadenie.Fields.BezpecnostnePrislusenstva.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf sMenoXtraTabPage = Me.BXtraTabPagePrehliadky.Name Then
            Dim extendPanelGridPrehliadkyUzivatela As New uPanelGridPrehliadkyUTZ
            page.AddPanel(extendPanelGridPrehliadkyUzivatela, LayNew)
            extendPanelGridPrehliadkyUzivatela.InitAsChildEdit(EditObject, tZariadenie.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf sMenoXtraTabPage = Me.BXtraTabPagePoruchy.Name Then
            Dim panelGridPoruchyUTZ As New uPanelGridPoruchyUTZ
            page.AddPanel(panelGridPoruchyUTZ, LayNew)
            panelGridPoruchyUTZ.InitAsChildEdit(EditObject, tZariadenie.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf sMenoXtraTabPage = Me.BXtraTabPagePrilohy.Name Then
            Dim extendPanelGridFilePriloha As New uPanelGridFileEcoSun
            page.AddPanel(extendPanelGridFilePriloha, LayNew)
            extendPanelGridFilePriloha.InitAsChildEdit(EditObject, tZariadenie.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf sMenoXtraTabPage = Me.BXtraTabPagePoznamky.Name Then
            Dim RTFpanelPoznamky As New RTFpanel
            page.AddUserControl(RTFpanelPoznamky, Nothing)
            Me.BindXpoRtfPanel(RTFpanelPoznamky, tZariadenie.Fields.Poznamka.PropertyName)
        ElseIf sMenoXtraTabPage = Me.BXtraTabPageHarmonogram.Name Then
            ' The schedule panel is already added and bound in InitProperties. Adding it again
            ' here would put a second panel on the page.
            Return
        ElseIf sMenoXtraTabPage = Me.BXtraTabPageObsluha.Name Then
            Dim extendGridObsluhaUTZ As New uPanelGridObsluhaUTZ
            page.AddPanel(extendGridObsluhaUTZ, LayNew)
            extendGridObsluhaUTZ.InitAsChildEdit(EditObject, tZariadenie.Fields.ObsluhaZariadenia.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        End If
    End Sub
#End Region

#Region "Formova Udalos"
    Private Sub EditPlynove_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            NovyZaznam()
            ' This commits the values NovyZaznam pushed into the controls to the bound object.
            Me.BindingContext(EditCollection).EndCurrentEdit()
            ' Whether these items are hidden is decided in the base class.
            MyBase.SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
            MyBase.SkryLayoutItemForButton(BSimpleButtonHarmonogramPrehliadok, LayoutControlItemTlacidloHarmonogram, "UtzModulyPrehliadky")
        End If
    End Sub

    ''' <summary>
    ''' POdla toho ci je vyplneny ParentObject ho toVypina.
    ''' </summary>
    Private Sub NovyZaznam()
        ' Defaults are taken from the parent only for a new record, and only when the parent is a
        ' tUmiestnenie. Any other parent type leaves both lookups free.
        If (MyBase.EditMod = EditMod.Novy) Then
            UcStyriEditTlacitka1.NovyKopia = True
            If Me.ParentObject IsNot Nothing Then
                If TypeOf Me.ParentObject Is tUmiestnenie Then
                    Me.EditObjectZariadenie.Organizacia = CType(Me.ParentObject, tUmiestnenie).Organizacia
                    ' Setting the organisation first fires EditValueChanged. That filters the
                    ' location lookup to this organisation before the location is assigned. Both
                    ' lookups are then disabled, so a device created from a location stays under
                    ' that location's organisation.
                    BGridLookUpEditXnoOrganizacia.EditValue = Me.EditObjectZariadenie.Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False
                    Me.EditObjectZariadenie.UmiestnenieObjekt = Me.ParentObject
                    BLookUpEditXnoUmiestnenie.EditValue = Me.EditObjectZariadenie.UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The base creates the new record first, then the parent defaults are reapplied to it.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        BTextEditEANEvidencneCislo.Focus()
    End Sub

    ''' <summary>
    ''' Zmena organizacie
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub

    ''' <summary>
    ''' Pri Lookupoch pre Prev/Pracovisko/Umiestnenie nastavim filter, aby offeroval zadania len z dalej uvedenej Org.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        ' Filter pre Prevadzky
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BGridLookUpEditXnoPrevadzka, Me.BGridLookUpEditXnoOrganizacia)
        ' Filter pre Umiestnenie
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BLookUpEditXnoUmiestnenie, Me.BGridLookUpEditXnoOrganizacia)
    End Sub
    ''' <summary>
    ''' The title is rebuilt from the start on each call, so repeated changes do not stack. Parts
    ''' are appended only for lookups that have a value, for example "Zariadenie / Org A / Location
    ''' 2".
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        Dim oTOrganizacia As Data.tOrganizacia
        Dim oTPrevadzka As Data.tPrevadzka
        Dim tUmiestnenie As Data.tUmiestnenie
        If DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoOrganizacia.EditValue) Then
            ' Set Organizacia
            oTOrganizacia = CType(Me.BGridLookUpEditXnoOrganizacia.EditValue, Data.tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, oTOrganizacia.Nazov)
        End If
        If DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoPrevadzka.EditValue) Then
            ' Set Prevadzka
            oTPrevadzka = CType(Me.BGridLookUpEditXnoPrevadzka.EditValue, Data.tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, oTPrevadzka.Nazov)
        End If
        If DataSpolFun.MaHodnotu(Me.BLookUpEditXnoUmiestnenie.EditValue) Then
            tUmiestnenie = CType(Me.BLookUpEditXnoUmiestnenie.EditValue, Data.tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, tUmiestnenie.Popis)
        End If
    End Sub
    ''' <summary>
    ''' Skrytie podrobnosti 
    ''' </summary>
    Private Sub PopisSchopny()
        ' In view mode the caption is always plain. Otherwise it turns red with a warning icon
        ' when the device is not fit for operation, and names the missing inspection when
        ' TrebaPrehliadku is set.
        Dim oZariadenie As tUtzZariadenieZdvihacie = Me.EditObjectZariadenie
        If MyBase.EditMod <> EditMod.Zobraz Then
            If oZariadenie.PrevadzkySchopne = True Then
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                GroupPodrobnosti.CaptionImage = Nothing
            Else
                If oZariadenie.TrebaPrehliadku = True Then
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

    Private Sub EditPlynove_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

#End Region
#Region "Button Harmonogram"
    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHarmonogramPrehliadok.Click
        ' The definitions are generated from the device's current SkupinaUtz into its
        ' DefiniciePrehliadok. Changing the group afterwards is blocked by the row-count handler
        ' below.
        SpolocneFunkcieUtz.GenerujDefiniciePrehliadok(Me.EditObject, "ZariadenieZdvihacie", Me.EditObjectZariadenie.SkupinaUtz, Me.EditObjectZariadenie.DefiniciePrehliadok)
    End Sub
#End Region
    ''' <summary>
    ''' The group lookup stays editable only while the device has no inspection definitions. Once
    ''' the schedule has rows, the group that produced them is locked. If the collection is Nothing,
    ''' the current Enabled state is left as it is.
    ''' </summary>
    Public Sub EditElektricke_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If Me.EditObject IsNot Nothing Then
            Dim zoznamhDefiniciePluchy As XPCollectionSun = Me.EditObjectZariadenie.DefiniciePrehliadok
            If zoznamhDefiniciePluchy IsNot Nothing Then
                If zoznamhDefiniciePluchy.Count < 1 Then
                    Me.BLookUpEditXnoSkupina.Enabled = True
                Else
                    Me.BLookUpEditXnoSkupina.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The layout upgrade is delegated to the base reset, so saved layouts follow the base class
    ''' rules.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
