' Edits one electric device record (tVtzZariadenieElektricke) with DevExpress editors bound to
' EditObject inside EditUnitOfWork. The constructor binds the subform editors. Grids for child
' collections are created only when their tab page is initialized, except the harmonogram panel,
' which exists from the start. Changing the type combo triggers SetTEZ, which rebinds the group,
' measurement and technical-parameter lookups to catalogs filtered by that type. The chosen group
' then decides which catalog inspection definitions the harmonogram button or BeforeSave turn into
' tDefiniciaPrehliadky rows, and every harmonogram grid change re-decides whether the type, group
' and location editors stay editable.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Vtz
''' <summary>
''' The form gets its data through the EditDetailParametre constructor; the parameterless
''' constructor only runs the designer initialization and binds nothing.
''' </summary>
Public Class EditElektrickeVTZ
    ''' <summary>
    ''' Created together with the field, so InitProperties can put it on the harmonogram page before
    ''' that page is ever initialized; its ZmenaRiadkovGridu event drives the editor locking at the
    ''' end of the class.
    ''' </summary>
    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadok
    ''' <summary>
    ''' Stays Nothing unless InitCena finds the invoicing module visible and the price permission
    ''' granted.
    ''' </summary>
    Dim panelCena As subFormCena

    ''' <summary>
    ''' Typed view of EditObject; the conversion assumes the edited object is a
    ''' tVtzZariadenieElektricke, as the cast in the parameterized constructor does too.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieElektricke
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte akùkoåvek inú inicializáciu po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' InitProperties runs only outside design mode, so in the designer the editors stay unbound.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        ' Toto volanie je vyžadované Windows Form Designerom.
        MyBase.New(EDP)
        InitializeComponent()
        ' Pridajte akùkoåvek inú inicializáciu po volaní InitializeComponent().
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
        oPomocnyObjekt = CType(EditObject, tVtzZariadenieElektricke)
    End Sub

    ''' <summary>
    ''' The kind is set on the edited object before any binding, so the catalog queries below, all
    ''' filtered by EnumDruhVTZ.Elektrické, match it, and the Load handler later finds DruhVtz =
    ''' Elektrické. The trailing "!" in lookup member names is the XPO notation for the referenced
    ''' object itself, so each lookup writes a persistent object into EditObject rather than a key.
    ''' </summary>
    Private Sub InitProperties()
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Elektrické
        oPomocnyObjekt = EnumDruhVTZ.Elektrické
        '------------------------
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, tZariadenieBase.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, tZariadenieBase.Fields.Nazov.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, tZariadenieBase.Fields.SerioveCislo.PropertyName)
        ' The type chosen in this combo is what SetTEZ, TlacidloDefiniciaPrehliadok and BeforeSave
        ' read back from its EditValue.
        SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.SetParams(Me, tVtzZariadenieElektricke.Fields.TypZariadeniaElektricke.PropertyName, GetType(EnumTypCiselnika), False)
        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, tZariadenieBase.Fields.DatumZaradenia.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditPrevadzkovatel, "Prevadzkovatel")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditInventarneCislo, "InventarneCislo")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditUmiestnenieText, tZariadenie.Fields.UmiestnenieText.PropertyName)

        ' The string array names the tOrganizacia properties given to the lookup as columns, here
        ' the name and the full postal address.
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, "Nazov",
                                                       New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                          "Organizacia!",
                          New String() {tOrganizacia.Fields.Nazov.PropertyName,
                        tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, "Nazov",
                                                       New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
                          "Prevadzka!",
                          New String() {tPrevadzka.Fields.Nazov.PropertyName}, 0)
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, "Popis",
                                                   New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)),
                      "UmiestnenieObjekt!",
                      New String() {tUmiestnenie.Fields.Popis.PropertyName})
        ' Only valid users that match the criterion built from the global VtzZodpovedni setting
        ' are offered as the responsible person.
        Dim crit As CriteriaOperator = DataSpolfunSelneRix.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VtzZodpovedni)
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName,
                                                   DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, crit),
                      "Technik!",
                      New String() {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, "Nazov",
                                                   New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)),
                      "Stav!",
                      New String() {tStavZariadenia.Fields.Nazov.PropertyName})
        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, tVtzZariadenieElektricke.Fields.VyhovujePrevadzke.PropertyName)
        '-----------------------
        InitPodrobnosti()
        '-----------------------
        InitTechnickeParametre()
        '-----------------------
        InitCena()
        '-----------------------
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        ' The harmonogram panel is bound to DefiniciePrehliadok here, up front, which is why
        ' PageInit returns early for that page.
        panelHarmonogram.InitAsChildEdit(EditObject, "DefiniciePrehliadok", Nothing, AplikaciaWin, True, Nothing, True)
    End Sub
    ''' <summary>
    ''' Binds the detail subform; its DruhMerania and TechnickeParametre lookups are bound later by
    ''' SetTEZ because their lists depend on the selected type.
    ''' </summary>
    Private Sub InitPodrobnosti()
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditRokVyroby, tZariadenieBase.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditVyrobca, tZariadenieBase.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditTypoveOznacenie, tZariadenieBase.Fields.TypoveOznacenie.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditPopisZariadenia, tZariadenieBase.Fields.Popis.PropertyName)
        SubFormPodrobnosti1.BImageComboBoxEditPrivod.SetParams(Me, tVtzZariadenieElektricke.Fields.Privod.PropertyName, GetType(enumPrivod), False)
    End Sub

    ''' <summary>
    ''' These fields are bound by literal property names, so renaming a property on the edited class
    ''' means changing the strings here as well.
    ''' </summary>
    Private Sub InitTechnickeParametre()
        BindXpoTextEdit(TechParamElektrickeVTZ1.BCalcEditPrikonVykon, "PrikonVykon")
        BindXpoTextEdit(TechParamElektrickeVTZ1.BCalcEditMenoviteNapatie, "MenoviteNapatie")
        BindXpoTextEdit(TechParamElektrickeVTZ1.BCalcEditPrud, "Prud")
        BindXpoTextEdit(TechParamElektrickeVTZ1.BTextEditKrytie, "Krytie")
        BindXpoTextEdit(TechParamElektrickeVTZ1.BTextEditBleskozvodSustava, "BleskSustava")
        BindXpoTextEdit(TechParamElektrickeVTZ1.BTextEditHladinaOchrany, "HladinaOchrany")
        BindXpoTextEdit(TechParamElektrickeVTZ1.BTextEditTriedaOchrany, "TriedaOchrany")
    End Sub

    ''' <summary>
    ''' Adds ctrl to the price group and names the item "Lay" plus pole; for "panelCena" the item
    ''' becomes LaypanelCena. The caption is set to pole but hidden, and the control fills the whole
    ''' item.
    ''' </summary>
    Private Function CreateLayoutItem(pole As String, ctrl As Control) As DevExpress.XtraLayout.LayoutControlItem
        Dim lay As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroupCena.AddItem(pole, ctrl)
        lay.Text = pole
        lay.Name = "Lay" + pole
        lay.FillControlToClientArea = True
        lay.TextVisible = False
        CreateLayoutItem = lay
    End Function

    Private Sub InitCena()
        ' Both conditions must hold: the invoicing module must be visible and the current user
        ' must have Povoleny access to ZobrazitCenyVTZ. Otherwise the group is hidden and no price
        ' panel or bindings are created.
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") AndAlso AplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = ePristup.Povoleny Then
            LayoutControlGroupCena.Visibility = LayoutVisibility.Always
            panelCena = New subFormCena()
            CreateLayoutItem("panelCena", panelCena)
            BindXpoTextEdit(panelCena.BCalcEditCena, "Cena")
            BindXpoTextEdit(panelCena.BCalcEditCelkovaCena, "CelkovaCena")
            ' CelkovaCena is bound but disabled, so it only displays the stored value.
            panelCena.BCalcEditCelkovaCena.Enabled = False
            BindXpoCheckEdit(panelCena.BCheckEditNezobrazovatCenu, "NezobrazovatCenu")
        Else
            LayoutControlGroupCena.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' The inspections and faults tabs follow their module visibility switches.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPoruchy")
    End Sub
    ''' <summary>
    ''' Builds a tab's content when the page is initialized, binding a grid panel to the child
    ''' collection of EditObject named by the string argument; each string must match a collection
    ''' property of the edited object. Pages not matched by any case get no content here.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim panel As New uPanelGridPrehliadky
                ' Name and DC_Postfix are set before AddPanel and InitAsChildEdit, so the panel
                ' carries them from its first initialization.
                panel.Name = "uPanelGridPrehliadky_PolozkyElektricke"
                panel.DC_Postfix = "PolozkyElektricke"
                page.AddPanel(panel, LayNew)  'LayNew
                panel.InitAsChildEdit(EditObject, "Prehliadky", Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePoruchy.Name
                Dim panel As New uPanelGridPorucha
                page.AddPanel(panel, LayNew)  'LayNew
                panel.InitAsChildEdit(EditObject, "Poruchy", Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePrilohy.Name
                Dim panel As New uPanelGridFileSelneRix
                page.AddPanel(panel, LayNew)  'LayNew
                panel.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePoznamky.Name
                Dim panel As New RTFpanel
                ' Notes get an RTF panel bound directly to the Poznamka field instead of a child
                ' collection grid.
                page.AddUserControl(panel, Nothing)
                BindXpoRtfPanel(panel, "Poznamka")
            Case BXtraTabPageHarmonogram.Name
                ' The harmonogram page already holds the panel added in InitProperties; returning
                ' here keeps that single panel.
                Exit Sub
            Case BXtraTabPagePolozkyZariadenia.Name
                Dim panel As New uPanelGridPolozkyZariadenia
                page.AddPanel(panel, LayNew)  'LayNew
                panel.InitAsChildEdit(EditObject, "PolozkyZariadenia", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePolozkyRozvadzaca.Name
                Dim panel As New uPanelGridPolozkyRozvadzaca
                page.AddPanel(panel, LayNew)  'LayNew
                panel.InitAsChildEdit(EditObject, "PolozkyRozvadzaca", Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageTechnickeParametre.Name
                Dim panel As New uPanelGridTechnickeParametre
                page.AddPanel(panel, LayNew)  'LayNew
                panel.InitAsChildEdit(EditObject, "TechnickeParametre", Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageBezpecnostnePrislusenstvo.Name   'Bezpecnostne prislusenstvo
                Dim panel As New uPanelGrid
                page.AddPanel(panel, LayNew)  'LayNew
                ' This page uses the generic uPanelGrid bound to BezpecnostnePrislusenstva.
                panel.InitAsChildEdit(EditObject, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageDokumentacia.Name
                Dim panel As New uPanelGridZoznamDokumentacie
                page.AddPanel(panel, LayNew)  'LayNew
                panel.InitAsChildEdit(EditObject, "ZoznamDokumentacie", Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageObsluha.Name
                Dim panel As New uPanelGridObsluhaVTZ
                page.AddPanel(panel, LayNew)  'LayNew
                panel.InitAsChildEdit(EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageMaterial.Name
                Dim panel As New uPanelGridMaterial
                ' DC_Postfix, RokProperty and ZakazEdit are all set before InitAsChildEdit; the
                ' panel reads its rows from the PolFS collection.
                panel.DC_Postfix = "material"
                panel.RokProperty = "RokPolFS"
                panel.ZakazEdit = True
                page.AddPanel(panel, LayNew)  'LayNew
                panel.InitAsChildEdit(EditObject, "PolFS", Nothing, AplikaciaWin, True, Nothing, True)
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every change of the type combo and does nothing while the combo is empty. With a
    ''' type chosen, the group, measurement-kind and technical-parameter lookups are rebuilt against
    ''' catalogs filtered by the electric kind and by the type's enum name as a string, so Vytahy is
    ''' compared as "Vytahy".
    ''' </summary>
    Private Sub SetTEZ()
        If MaHodnotu(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
            Dim typ As EnumTypCiselnika = CType(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue, EnumTypCiselnika)
            If MaHodnotu(typ) Then
                'Nastav skupinu/druh
                SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.DataBindings.Clear()
                SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Properties.Columns.Clear()
                Dim co As XPCollectionSun
                co = New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, typ.ToString))
                BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, co,
                              tVtzZariadenieElektricke.Fields.Skupina.PropertyName + "!",
                              New String() {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})

                'Technik je podla umiestnenia ak ma mat.
                If EditZariadenieVtz.UdajePodlaUmiestnenia(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
                    ' For location-based types the group is preselected: Vytahy gets the group
                    ' with code EI and every other such type gets CYREZA/A. FindObject returns
                    ' Nothing when no group with that code exists for the type, which leaves the
                    ' lookup empty.
                    If typ = EnumTypCiselnika.Vytahy Then
                        SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.EditValue = EditUnitOfWork.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ?", EnumDruhVTZ.Elektrické, typ.ToString, "EI"))
                    Else
                        SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.EditValue = EditUnitOfWork.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ?", EnumDruhVTZ.Elektrické, typ.ToString, "CYREZA/A"))
                    End If
                    ' The PolozkyRozvadzaca tab is visible only for location-based types and
                    ' hidden for all others.
                    BXtraTabPagePolozkyRozvadzaca.Visibility = True
                Else
                    BXtraTabPagePolozkyRozvadzaca.Visibility = False
                End If

                ' Measurement kinds and technical-parameter kinds are narrowed by the same kind
                ' and type filter as the groups.
                SubFormPodrobnosti1.BLookUpEditXnoDruhMerania.DataBindings.Clear()
                SubFormPodrobnosti1.BLookUpEditXnoDruhMerania.Properties.Columns.Clear()
                Dim coDM As XPCollectionSun
                coDM = New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, typ.ToString))
                BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, coDM,
                              tVtzZariadenieElektricke.Fields.DruhMerania.PropertyName + "!",
                              New String() {tDruhMerania.Fields.Nazov.PropertyName})

                SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre.DataBindings.Clear()
                SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre.Properties.Columns.Clear()
                Dim coDT As XPCollectionSun
                coDT = New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, typ.ToString))
                BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre, tDruhTechnickehoParametra.Fields.Nazov.PropertyName, coDT,
                              "DruhTechnickehoParametra!",
                              New String() {tDruhTechnickehoParametra.Fields.Nazov.PropertyName})
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any change of the type recomputes the type-dependent lookups.
    ''' </summary>
    Private Sub DruhuElektrickehoZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaDruhuElektrickehoZariadenia
        SetTEZ()
    End Sub


    ''' <summary>
    ''' Runs after the constructor's bindings exist. NovyZaznam fills the parent defaults first,
    ''' then EndCurrentEdit pushes pending editor values into EditObject before the visibility
    ''' checks below read it.
    ''' </summary>
    Private Sub EditElektrickeVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            NovyZaznam()
            BindingContext(EditCollection).EndCurrentEdit()   'na zapis do EditObject
            ' The title strip item is shown only when the user's PruhNadpis setting is Zariadenie.
            If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.Zariadenie Then
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Always
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Elektrické zariadenie"
            Else
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Never
            End If
            ' SkryLayoutItem decides about the prevadzka row, and SkryLayoutItemForButton ties the
            ' harmonogram button row to the VtzModulyPrehliadky module.
            SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
            SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, "VtzModulyPrehliadky")
            If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then LayoutControlGroupCena.Visibility = LayoutVisibility.Always Else LayoutControlGroupCena.Visibility = LayoutVisibility.Never
            ' InitProperties sets DruhVtz to Elektrické at runtime, so this branch hides
            ' LayoutControlGroupPripojeneZariadenia; the group would show only for another kind.
            If EditObjectZariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
                LayoutControlGroupPripojeneZariadenia.Visibility = LayoutVisibility.Never
            Else
                LayoutControlGroupPripojeneZariadenia.Visibility = LayoutVisibility.Always
            End If
            ' These three items are hidden unconditionally on this form.
            SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = LayoutVisibility.Never
            SubFormPodrobnosti1.LayoutControlItemDruhZariadenia.Visibility = LayoutVisibility.Never
            SubFormPodrobnosti1.LayoutControlItemOsvedcenie.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Acts only for a new record. When the form was opened from a location (ParentObject is a
    ''' tUmiestnenie), the record takes that location and its organization, and both lookups are
    ''' disabled so the values stay tied to the parent. Any other parent leaves the fields
    ''' untouched.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = Fw.Win.EditMod.eNew Then
            UcStyriEditTlacitka1.NovyKopia = True
            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is tUmiestnenie Then
                    EditObjectZariadenie.Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = EditObjectZariadenie.Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False
                    EditObjectZariadenie.UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = EditObjectZariadenie.UmiestnenieObjekt
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The base call starts the new record; NovyZaznam then reapplies the parent location defaults,
    ''' and focus moves to the evidence number field.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()
    End Sub
    ''' <summary>
    ''' A prevadzka change refilters the location lookup by organization and prevadzka together,
    ''' then rebuilds the caption.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub
    ''' <summary>
    ''' An organization change refilters the prevadzka and location lookups, then rebuilds the
    ''' caption.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        NastavLookupyPodlaOrganizacie()
        SetFormText()
        ' The number is filled in only for Dalveria data, once an organization is chosen, and only
        ' while the evidence number is still empty, so a number the user typed is never
        ' overwritten.
        If CType(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Dalveria AndAlso MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) AndAlso Not MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue) Then
            Dim org As tOrganizacia = SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue
            If org.IdOrganizacie IsNot Nothing Then
                Dim cislo As String = String.Empty
                Dim isCislo As Boolean = False
                ' Collection of digits starts at the first character of IdOrganizacie in the range
                ' "1" to "9". After that, every digit counts, zeros included, non-digits are
                ' dropped because VratCislo maps them to the null character, and the loop stops at
                ' four digits. Example: "AB0123X45" starts at '1' and gives "1234". An Id without
                ' such a character leaves cislo empty.
                For i = 0 To org.IdOrganizacie.Length - 1
                    If org.IdOrganizacie(i) > "0" AndAlso org.IdOrganizacie(i) <= "9" Then isCislo = True
                    If isCislo Then
                        Dim znak As Char = VratCislo(org.IdOrganizacie(i))
                        If znak <> ControlChars.NullChar Then cislo += znak
                        If cislo.Length = 4 Then Exit For
                    End If
                Next
                ' The digits are written to the object and to the editor first. DoplnEanOver then
                ' gets that value together with the tZariadenie.EvidencneCislo column; a
                ' non-Nothing result replaces the number, otherwise the bare digits stay.
                Dim ean As String
                EditObjectZariadenie.Organizacia = SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue
                EditObjectZariadenie.EvidencneCislo = cislo
                SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                ean = DataSpolFun.DoplnEanOver(EditUnitOfWork, SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue, Nothing,
                                               New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo"))
                If ean IsNot Nothing Then
                    EditObjectZariadenie.EvidencneCislo = ean
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the digit itself. For any other character it returns the null character, which is
    ''' what String.Empty becomes when assigned to a Char under VB conversion, and the caller tests
    ''' for ControlChars.NullChar.
    ''' </summary>
    Private Function VratCislo(ByVal znak As Char) As Char
        If znak >= "0" AndAlso znak <= "9" Then
            VratCislo = znak
        Else
            VratCislo = String.Empty
        End If
    End Function

    ''' <summary>
    ''' The prevadzka and location lookups are both narrowed to the selected organization.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub
    ''' <summary>
    ''' The caption starts as "Zariadenie" and each filled lookup appends " / " and its name, giving
    ''' for example "Zariadenie / Org / Prev / Miesto"; an empty lookup adds nothing, not even a
    ''' separator.
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        If MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim org As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, org.Nazov)
        End If
        If MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prevadzka As tPrevadzka = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, prevadzka.Nazov)
        End If
        If MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie As tUmiestnenie = CType(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, umiestnenie.Popis)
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

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub


    ''' <summary>
    ''' Turns each catalog entry of collDP into a tDefiniciaPrehliadky in EditObject's session,
    ''' copies the interval and the scale (months when the catalog leaves Mierka empty) and links it
    ''' to the record. With lGenerovatPrehliadkySOtazkou True the user is asked whether to generate
    ''' inspections now; with False PrehliadkaJedna runs without asking.
    ''' </summary>
    Private Sub VypocetDefiniciiPrehliadok(collDP As XPCollectionSun, lGenerovatPrehliadkySOtazkou As Boolean)
        Dim objDP As tDefiniciaPrehliadky
        ' When the user is not asked, groups EI and CYREZA/... are skipped here. The callers that
        ' pass False then add the EI or CYREZA/A definition through
        ' VypocetDefiniciiPrehliadokElektrickyRozvod, so these groups are not added twice.
        For Each itemDefinicia As tCisDefiniciePrehliadky In collDP

            '----------Vynimka-- "CYREZA/A"-----
            If Not lGenerovatPrehliadkySOtazkou AndAlso ((itemDefinicia.SkupinaVtz.SkupinaKod = "EI") Or (itemDefinicia.SkupinaVtz.SkupinaKod.StartsWith("CYREZA/"))) Then Continue For
            '----------Vynimka-- "CYREZA/A"-----
            objDP = New tDefiniciaPrehliadky(EditObject.Session)
            ' When the flag is False, the skip test above reads SkupinaVtz.SkupinaKod of every
            ' entry, so each entry must have a group; when it is True, AndAlso stops before that
            ' read.
            objDP.Definicia = itemDefinicia
            objDP.Interval = itemDefinicia.Interval
            If MaHodnotu(itemDefinicia.Mierka) Then objDP.Mierka = itemDefinicia.Mierka Else objDP.Mierka = eMierka.Mesiace
            objDP.ZariadenieElektricke = EditObject
            EditObjectZariadenie.DefiniciePrehliadok.Add(objDP)
        Next
        ' With False, generation here runs before the caller adds the EI or CYREZA/A definition,
        ' and VypocetDefiniciiPrehliadokElektrickyRozvod then asks separately about generating.
        If lGenerovatPrehliadkySOtazkou Then
            If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.", MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.Yes Then
                DatoveFunkcieVtz.PrehliadkaJedna(EditObject, Nothing)
            End If
        Else
            DatoveFunkcieVtz.PrehliadkaJedna(EditObject, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Builds one definition from a single catalog entry, with the interval taken from the record's
    ''' location. The location is reloaded first so DruhObjektu and VplyvProstredia come from the
    ''' stored values and not from the cached object. Without a location the user is warned and
    ''' nothing is added.
    ''' </summary>
    Private Sub VypocetDefiniciiPrehliadokElektrickyRozvod(itemDefinicia As tCisDefiniciePrehliadky)
        Dim objDP As tDefiniciaPrehliadky
        Dim druhObjektu As tDruhObjektu
        Dim vplyvProstredia As tVplyvProstredia
        Dim priestor As String
        Dim umiestnenie As tUmiestnenie = EditObjectZariadenie.UmiestnenieObjekt
        If umiestnenie IsNot Nothing Then
            umiestnenie.Reload()
            druhObjektu = umiestnenie.DruhObjektu
            vplyvProstredia = umiestnenie.VplyvProstredia
            priestor = umiestnenie.Popis
        Else
            Info.Vystraha("Nie je definované umiestnenie (objekt) !")
            Exit Sub
        End If
        objDP = New tDefiniciaPrehliadky(EditObject.Session)
        objDP.Definicia = itemDefinicia
        ' The interval is the shorter of the two, always in months: a DruhObjektu interval of 36
        ' and a VplyvProstredia interval of 24 give 24. If either one is missing, the user is told
        ' and no definition is added to the record.
        If druhObjektu IsNot Nothing And vplyvProstredia IsNot Nothing Then
            Dim dobaDO As Integer = druhObjektu.Interval
            Dim dobaVP As Integer = vplyvProstredia.Interval
            If dobaDO <= dobaVP Then
                objDP.Interval = dobaDO
            Else
                objDP.Interval = dobaVP
            End If
            objDP.Mierka = eMierka.Mesiace
            ' Priestor and VplyvProstredia are copied only when the location lookup holds a value.
            If SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue IsNot Nothing Then
                objDP.Priestor = priestor
                objDP.VplyvProstredia = vplyvProstredia
            End If
            objDP.ZariadenieElektricke = EditObject
            EditObjectZariadenie.DefiniciePrehliadok.Add(objDP)
            ' Unlike the catalog loop with the flag False, this path always asks before generating
            ' inspections.
            If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.", MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.Yes Then
                DatoveFunkcieVtz.PrehliadkaJedna(EditObject, Nothing)
            End If
        Else
            Info.Oznam("Nie je definovaný druh objektu alebo vplyv prostredia !")
        End If
    End Sub

    ''' <summary>
    ''' Handler of the harmonogram button. It stops on a duplicate evidence number, on existing
    ''' non-deleted definitions or on a missing group. Otherwise it loads the catalog definitions
    ''' for kind, type and group Oid. Location-based types get the catalog set without the EI and
    ''' CYREZA groups plus one location-derived definition; other types get the whole set and a
    ''' prompt. An empty type combo does nothing.
    ''' </summary>
    Private Sub TlacidloDefiniciaPrehliadok()
        If MaHodnotu(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
            Dim typ As EnumTypCiselnika = CType(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue, EnumTypCiselnika)
            If MaHodnotu(typ) Then
                Dim collEX As New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, EditObjectZariadenie.DefiniciePrehliadok)
                Dim coTM As XPCollectionSun
                Dim collTM As New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, False)
                If Not EditObjectZariadenie.ValidaciaDuplicityStlpca(tZariadenie.Fields.EvidencneCislo.PropertyName, Nothing, False, Nothing) Then
                    Info.Vystraha("Duplicitné evidenčné číslo!")
                    Return
                End If
                ' Entries marked IsDeleted are ignored, so once the user has deleted the previous
                ' definitions, generation can run again.
                For Each itemD As tDefiniciaPrehliadky In collEX
                    If Not itemD.IsDeleted Then collTM.Add(itemD)
                Next

                If collTM.Count <> 0 Then
                    Info.Oznam("POZOR, definíciu prehliadok už máte vygenerovanú. Ak chcete ešte raz generovať definíciu, vymažte existujúcu.")
                    Exit Sub
                End If
                '
                Dim skupina As tSkupinaVtz = EditObjectZariadenie.Skupina
                If skupina Is Nothing Then
                    Info.Oznam("POZOR, nemáte vyplnený 'Skupina/druh'.")
                Else
                    coTM = New XPCollectionSun(EditObject.Session, GetType(tCisDefiniciePrehliadky),
                                               CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.Oid = ?",
                                                           EnumDruhVTZ.Elektrické, typ.ToString, skupina.Oid))
                    If coTM.Count > 0 Then
                        '--pre elektricke moze technik vyplnit a stlacit tlacidlo definicia preliadok
                        If EditZariadenieVtz.UdajePodlaUmiestnenia(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
                            VypocetDefiniciiPrehliadok(coTM, False)
                            If typ = EnumTypCiselnika.Vytahy Then
                                ' Lifts use group code EI and other location-based types use
                                ' CYREZA/A. These are the same codes that SetTEZ preselects and that
                                ' the loop in VypocetDefiniciiPrehliadok skips.
                                VypocetDefiniciiPrehliadokElektrickyRozvod(EditUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVTZ.Elektrické, typ.ToString, "EI")))
                            Else
                                VypocetDefiniciiPrehliadokElektrickyRozvod(EditUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVTZ.Elektrické, typ.ToString, "CYREZA/A")))
                            End If
                        Else
                            VypocetDefiniciiPrehliadok(coTM, True)
                        End If
                    Else
                        ' The message shows the group code, which identifies the catalog entry
                        ' that is missing.
                        Info.Oznam("Chýba záznam v číselníku definícií prehliadok pre skupinu " + skupina.SkupinaKod.ToString)
                    End If
                End If
            Else
                Info.Oznam("Typ elektrického zariadenia nie je definovaný !")
            End If
        End If
    End Sub

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        TlacidloDefiniciaPrehliadok()
    End Sub

    ''' <summary>
    ''' Cancels the save on a duplicate evidence number before anything else. Otherwise, when the
    ''' record has a DatumZaradenia, a type and a group but no non-deleted definitions, it generates
    ''' them the same way the button does, so any save of such a record creates them. Missing pieces
    ''' skip generation silently and the save continues.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        If Not EditObjectZariadenie.ValidaciaDuplicityStlpca(tZariadenie.Fields.EvidencneCislo.PropertyName, Nothing, False, Nothing) Then
            Info.Vystraha("Duplicitné evidenčné číslo!")
            Return OdpovedPredSaved.Zrusit
        End If
        Dim coTM As XPCollectionSun
        MyBase.BeforeSave(TypSave)
        ' DatumZaradenia compared with Nothing means compared with the Date default, so an unset
        ' date skips all generation.
        If EditObjectZariadenie.DatumZaradenia <> Nothing Then
            If MaHodnotu(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
                Dim typ As EnumTypCiselnika = CType(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue, EnumTypCiselnika)
                If MaHodnotu(typ) Then
                    Dim collEX As New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, EditObjectZariadenie.DefiniciePrehliadok)
                    Dim collTM As New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, False)
                    For Each itemD As tDefiniciaPrehliadky In collEX
                        If Not itemD.IsDeleted Then collTM.Add(itemD)
                    Next
                    If collTM.Count = 0 Then
                        Dim skupina As tSkupinaVtz = EditObjectZariadenie.Skupina
                        If skupina IsNot Nothing Then
                            coTM = New XPCollectionSun(EditObject.Session, GetType(tCisDefiniciePrehliadky),
                                                       CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.Oid = ?",
                                                               EnumDruhVTZ.Elektrické, typ.ToString, skupina.Oid))
                            If coTM.Count > 0 Then
                                '--pre elektricke moze technik vyplnit a stlacit tlacidlo definicia preliadok
                                If EditZariadenieVtz.UdajePodlaUmiestnenia(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
                                    VypocetDefiniciiPrehliadok(coTM, False)

                                    '---generovat ine preliadky
                                    Dim umiestnenie As tUmiestnenie = EditObjectZariadenie.UmiestnenieObjekt
                                    ' Unlike the button, the location-derived definition is added
                                    ' only when the location has both DruhObjektu and
                                    ' VplyvProstredia, so the warnings of the rozvod method do not
                                    ' appear during save; it still asks about generating.
                                    If umiestnenie IsNot Nothing Then
                                        Dim druhObjektu As tDruhObjektu = umiestnenie.DruhObjektu
                                        Dim vplyvProstredia As tVplyvProstredia = umiestnenie.VplyvProstredia

                                        If druhObjektu IsNot Nothing And vplyvProstredia IsNot Nothing Then
                                            '---generovat --elektricky rozvod
                                            If typ = EnumTypCiselnika.Vytahy Then
                                                VypocetDefiniciiPrehliadokElektrickyRozvod(EditUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVTZ.Elektrické, typ.ToString, "EI")))
                                            Else
                                                VypocetDefiniciiPrehliadokElektrickyRozvod(EditUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVTZ.Elektrické, typ.ToString, "CYREZA/A")))
                                            End If

                                        End If

                                    End If

                                Else 'ine elektr. zariadenia
                                    ' Other types get the full catalog set together with the
                                    ' generation prompt.
                                    VypocetDefiniciiPrehliadok(coTM, True)
                                End If
                            End If
                        End If
                    End If
                    '--------
                End If
            End If

        End If
        ' Every path that passes the duplicate check ends with Pokracovat.
        BeforeSave = OdpovedPredSaved.Pokracovat
    End Function

    ''' <summary>
    ''' After the harmonogram grid changes, the type, the group and, for location-based types, the
    ''' location are locked once definitions exist, because the definitions were derived from these
    ''' values. Under Evdafen they stay editable.
    ''' </summary>
    Sub EditElektricke_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        ' Without an edited object nothing is toggled.
        If EditObject IsNot Nothing Then
            Dim coDP As XPCollectionSun = EditObjectZariadenie.DefiniciePrehliadok
            If (coDP.Count < 1) OrElse (AplikaciaData.SpolocneAppData.Evdafen) Then
                SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.Enabled = True
            Else
                SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.Enabled = False
            End If
            ' The location editor is toggled only for location-based types; for other types its
            ' Enabled state stays as set elsewhere, for example by NovyZaznam.
            If EditZariadenieVtz.UdajePodlaUmiestnenia(SubFormZariadenieVTZ1.BImageComboBoxEditDruhElektrickehoZariadenia.EditValue) Then
                If (coDP IsNot Nothing) Then
                    If (coDP.Count < 1) OrElse (AplikaciaData.SpolocneAppData.Evdafen) Then
                        SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = True
                    Else
                        SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
                    End If
                End If
            End If
            If coDP IsNot Nothing Then
                If (coDP.Count < 1) OrElse (AplikaciaData.SpolocneAppData.Evdafen) Then
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
                Else
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Layout upgrades of the form's layout control are handed to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
