' Edit form for a pressure-type VTZ equipment record: it binds the record's general, detail,
' technical-parameter, connected-equipment and price fields to subform editors, and fills its tabs
' with child grids over the record's collections. The constructor sets the record's kind to
' Tlakové and builds every binding before Load runs. Load then applies parent defaults to a new
' record and fixes which layout items show. Organization and establishment changes coming from the
' general subform refilter the dependent lookups and rebuild the window title, and under a shared
' application flag they derive a registration number from the organization ID. The inspection
' schedule panel is attached during construction and its row changes lock or unlock the group
' lookup, while the other tabs are filled in the PageInit handler.
Imports System.ComponentModel
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Vtz
''' <summary>
''' Specialises the shared equipment editor for pressure equipment. Every data property reaches the
''' record through EditObject, which the code casts to tVtzZariadenieTlakove or tZariadenie as
''' needed.
''' </summary>
Public Class EditTlakoveVTZ
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Created with the form and declared WithEvents, so its ZmenaRiadkovGridu event can drive the
    ''' group-lookup lock further down, unlike the tab panels that are built in PageInit.
    ''' </summary>
    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadok
    ''' <summary>
    ''' Only assigned when the billing module is visible; it stays Nothing otherwise, so any new
    ''' code using it must check for that.
    ''' </summary>
    Dim panelCena As subFormCena

    ''' <summary>
    ''' Typed view of EditObject; DirectCast throws if the edit object is of another type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieTlakove
        Get
            Return DirectCast(EditObject, tVtzZariadenieTlakove)
        End Get
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Bindings and lookups are only built at runtime; in the designer the form keeps just its
        ' layout.
        If Not Systemove.IsDesignMode Then InitProperties()

        ' Runs after InitProperties, so the field ends up holding the edit object instead of the
        ' enum value assigned there.
        oPomocnyObjekt = DirectCast(EditObject, tVtzZariadenieTlakove)
    End Sub

    Private Sub InitProperties()

        ' The kind is set before any binding, so the lookups below that filter on DruhVtz =
        ' Tlakové match the record being edited.
        DirectCast(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Tlakové
        oPomocnyObjekt = EnumDruhVTZ.Tlakové

        ' The EAN editor is initialised with the unit of work, entity type and property before it
        ' is bound to the same property.
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(Me.EditUnitOfWork, GetType(tZariadenie), "EvidencneCislo")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, "EvidencneCislo")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, "Nazov")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, "SerioveCislo")
        ' Lookups take a display member, a data source, the bound property and the columns to
        ' list; the trailing '!' is XPO's notation for binding the referenced object itself rather
        ' than its key. Groups are limited to those of the pressure kind.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, "SkupinaKod", New XPCollectionSun(Me.EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Tlakové)), "Skupina!", New String() {"SkupinaKod", "SkupinaNazov"})
        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, "DatumZaradenia")
        ' Organization and establishment use grid lookups over a server collection source; the
        ' organization list also shows the full postal address column.
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, "Nazov", New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", New String() {"Nazov", tOrganizaciaBase.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, "Nazov", New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tPrevadzka)), "Prevadzka!", New String() {"Nazov"}, 0)
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, "Popis", New XPCollectionSun(Me.EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", New String() {"Popis"})
        ' The list of responsible persons comes from valid users narrowed by a criteria built from
        ' the global VtzZodpovedni setting.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, DataSpolfunSelneRix.DajCriteriaZodpovedni(CType(Me.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VtzZodpovedni)), "Technik!", New String() {"LoginMeno", "Priezvisko", "Meno"})
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tStavZariadenia)), "Stav!", New String() {"Nazov"})
        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, tZariadenie.Fields.VyhovujePrevadzke.PropertyName)


        ' Each sub-initialiser binds one subform; they only add bindings, so their order among
        ' themselves does not matter.
        InitPodrobnosti()
        InitTechnickeParametre()
        InitPripojeneZariadenia()
        InitCena()

        ' The schedule panel is attached and bound to DefiniciePrehliadok here, which is why
        ' PageInit leaves the Harmonogram case empty.
        BXtraTabPageHarmonogram.AddPanel(Me.panelHarmonogram, Me.LayNew)
        Me.panelHarmonogram.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.DefiniciePrehliadok), Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub InitPodrobnosti()
        ' Detail fields are bound by NameOf, so renaming a property on tZariadenie breaks the
        ' build rather than the binding.
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditRokVyroby, NameOf(tZariadenie.RokVyroby))
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditVyrobca, NameOf(tZariadenie.Vyrobca))
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditTypoveOznacenie, NameOf(tZariadenie.TypoveOznacenie))
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditPopisZariadenia, NameOf(tZariadenie.Popis))
        ' Measurement kinds and technical parameter kinds are filtered to the pressure kind, just
        ' like the group lookup.
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhMerania, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Tlakové)), "DruhMerania!", New String() {"Nazov"})
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Tlakové)), "DruhTechnickehoParametra!", New String() {"Nazov"})
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhZariadenia, "Popis", New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhZariadeniaTlakove)), "DruhZariadeniaTlakove!", New String() {"Popis"})
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditOsvedcenie, "Osvedcenie")
    End Sub

    Private Sub InitTechnickeParametre()
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditVyhrevnaPlocha, NameOf(tVtzZariadenieTlakove.VyhrevnaPlocha))

        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditVykon, NameOf(tVtzZariadenieTlakove.Vykon))
        ' Power is shown and edited with the mask "##0.00", so 12.5 displays as 12.50, and
        ' Precision 2 keeps the calc editor to two decimals.
        TechParamTlakoveVTZ1.BCalcEditVykon.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamTlakoveVTZ1.BCalcEditVykon.Properties.Mask.EditMask = "##0.00"
        TechParamTlakoveVTZ1.BCalcEditVykon.Properties.Precision = 2

        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditTeplNaplVody, NameOf(tVtzZariadenieTlakove.TeplNaplVody))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditVystupnaTeplota, NameOf(tVtzZariadenieTlakove.VystupnaTeplota))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BTextEditDruhPaliva, NameOf(tVtzZariadenieTlakove.DruhPaliva))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditVnutornyObjem, NameOf(tVtzZariadenieTlakove.PlastObjem))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditNajvyssiPracovnyTlak, NameOf(tVtzZariadenieTlakove.PlastNajvPracTlak))
        ' Pressures use three decimals: a value of 1.6 displays as 1.600 under the mask "##0.000".
        TechParamTlakoveVTZ1.BCalcEditNajvyssiPracovnyTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamTlakoveVTZ1.BCalcEditNajvyssiPracovnyTlak.Properties.Mask.EditMask = "##0.000"
        TechParamTlakoveVTZ1.BCalcEditNajvyssiPracovnyTlak.Properties.Precision = 3

        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditSkusobnyTlak, NameOf(tVtzZariadenieTlakove.PlastSkusobnyTlak))
        TechParamTlakoveVTZ1.BCalcEditSkusobnyTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamTlakoveVTZ1.BCalcEditSkusobnyTlak.Properties.Mask.EditMask = "##0.000"
        TechParamTlakoveVTZ1.BCalcEditSkusobnyTlak.Properties.Precision = 3

        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditPracTeplotaNajnizsia, NameOf(tVtzZariadenieTlakove.PlastPracTeplotaNajnizsia))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditPracTeplotaNajvyssia, NameOf(tVtzZariadenieTlakove.PlastPracTeplotaNajvyssia))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditNajPracPretlak, NameOf(tVtzZariadenieTlakove.PotSysNajnPracPretlak))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditNajvPracTeplota, NameOf(tVtzZariadenieTlakove.PotSysNajvPracTeplota))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditSkusPretlak, NameOf(tVtzZariadenieTlakove.PotSysSkusPretlak))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditVypocPretlak, NameOf(tVtzZariadenieTlakove.PotSysVypocPretlak))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditMenovitaSvetlost, NameOf(tVtzZariadenieTlakove.PotSysMenovitaSvetlost))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditVykonCerpadla, NameOf(tVtzZariadenieTlakove.VykonCerpadla))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BCalcEditDlzkaPotrubia, NameOf(tVtzZariadenieTlakove.PotSysDlzkaPotrubia))
        BindXpoTextEdit(TechParamTlakoveVTZ1.BTextEditPracovnaLatka, NameOf(tVtzZariadenieTlakove.PotSysPracovnaLatka))
    End Sub

    ''' <summary>
    ''' Only the electrical device reference is bound here; Load hides the crane-track and
    ''' pressure-vessel items of the same subform.
    ''' </summary>
    Private Sub InitPripojeneZariadenia()
        BindXpoLookup(SubFormPripojeneZariadenia1.BLookUpEditXnoElektrickeZariadenie, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tVtzZariadenieElektricke)), "ZariadenieElektricke!", New String() {"Nazov", "SerioveCislo"})
    End Sub

    ''' <summary>
    ''' Adds a control to the price group with a hidden label and fills the item's client area; for
    ''' pole = "panelCena" the item is named "LaypanelCena" and its text is "panelCena".
    ''' </summary>
    Private Function CreateLayoutItem(pole As String, ctrl As Control) As LayoutControlItem
        Dim item As LayoutControlItem = LayoutControlGroupCena.AddItem(pole, ctrl)
        item.Text = pole
        item.Name = "Lay" & pole
        item.FillControlToClientArea = True
        item.TextVisible = False
        Return item
    End Function

    Private Sub InitCena()

        ' The price group and its panel exist only when the VtzModulyFakturacia visibility is on.
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
            LayoutControlGroupCena.Visibility = LayoutVisibility.Always

            panelCena = New subFormCena()
            CreateLayoutItem("panelCena", panelCena)
            BindXpoTextEdit(panelCena.BCalcEditCena, "Cena")
            BindXpoTextEdit(panelCena.BCalcEditCelkovaCena, "CelkovaCena")
            ' The total price is bound but disabled, so it is shown and not typed in.
            panelCena.BCalcEditCelkovaCena.Enabled = False
            BindXpoCheckEdit(panelCena.BCheckEditNezobrazovatCenu, "NezobrazovatCenu")
        Else
            LayoutControlGroupCena.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Inspections and faults tabs follow the visibility of their modules.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPoruchy")
    End Sub

    ''' <summary>
    ''' Each tab's content is created here by matching the page name, then bound as a child editor
    ''' of EditObject over the collection property named in the call.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim prehliadky = New uPanelGridPrehliadky
                prehliadky.Name = "uPanelGridPrehliadky_Polozky"
                prehliadky.DC_Postfix = "Polozky"
                page.AddPanel(prehliadky, LayNew)
                prehliadky.InitAsChildEdit(EditObject, tZariadenie.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePoruchy.Name
                Dim odporuchy = New uPanelGridPorucha
                page.AddPanel(odporuchy, LayNew)
                odporuchy.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieBase.Poruchy), Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePrilohy.Name
                Dim prilohy As New uPanelGridFileSelneRix
                page.AddPanel(prilohy, LayNew)
                prilohy.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieBase.Prilohy), Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePoznamky.Name
                ' Notes are a rich-text panel added as a user control and bound straight to the
                ' Poznamka property instead of a child grid.
                Dim rtf As New RTFpanel
                page.AddUserControl(rtf, Nothing)
                BindXpoRtfPanel(rtf, NameOf(tVtzZariadenieBase.Poznamka))
            Case BXtraTabPageHarmonogram.Name

            Case BXtraTabPagePolozkyZariadenia.Name
                Dim polZar = New uPanelGridPolozkyZariadenia
                page.AddPanel(polZar, LayNew)
                polZar.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.Polozky), Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageTechnickeParametre.Name
                Dim teParam = New uPanelGridTechnickeParametre
                page.AddPanel(teParam, LayNew)
                teParam.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieBase.TechnickeParametre), Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim pisBez As New uPanelGrid
                page.AddPanel(pisBez, LayNew)
                pisBez.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieBase.BezpecnostnePrislusenstva), Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageDokumentacia.Name
                Dim dokTech = New uPanelGridZoznamDokumentacie
                page.AddPanel(dokTech, LayNew)
                dokTech.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieBase.ZoznamDokumentacie), Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageObsluha.Name
                Dim obsluha = New uPanelGridObsluhaVTZ
                page.AddPanel(obsluha, LayNew)
                obsluha.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieBase.ObsluhaZariadenia), Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageMaterial.Name
                Dim material = New uPanelGridMaterial
                ' These properties are set before the panel is added and initialised as a child
                ' editor over PolFS.
                material.RokProperty = "RokPolFS"
                material.DC_Postfix = "material"
                material.ZakazEdit = True

                page.AddPanel(material, LayNew)
                material.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.PolFS), Nothing, AplikaciaWin, True, Nothing, True)

        End Select

    End Sub

    Private Sub EditTlakoveVTZ_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' In the designer there is no record, so none of the data-dependent setup runs.
        If Systemove.IsDesignMode Then
            Return
        End If

        ' NovyZaznam may write the organization and location into the editors; EndCurrentEdit then
        ' pushes pending edits from the bound controls into the current item of EditCollection.
        NovyZaznam()
        BindingContext(EditCollection).EndCurrentEdit()

        ' The subform's title item is shown only when the user's PruhNadpis setting is Subform.
        If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.Subform Then
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Always
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Tlakové zariadenie"
        Else
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Never
        End If


        SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
        ' The schedule button and its layout item depend on the VtzModulyPrehliadky visibility.
        SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram,
                         "VtzModulyPrehliadky")

        ' Same rule as InitCena; both places must change together or the price group and its panel
        ' can get out of step.
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
            LayoutControlGroupCena.Visibility = LayoutVisibility.Always
        Else
            LayoutControlGroupCena.Visibility = LayoutVisibility.Never
        End If

        ' InitProperties has set the kind to Tlakové, so unless it changes before Load the Else
        ' branch runs: connected equipment shown, electrical kind hidden.
        If DirectCast(EditObjectZariadenie.DruhVtz, EnumDruhVTZ) = EnumDruhVTZ.Elektrické Then
            LayoutControlGroupPripojeneZariadenia.Visibility = LayoutVisibility.Never
            SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = LayoutVisibility.Always
        Else
            LayoutControlGroupPripojeneZariadenia.Visibility = LayoutVisibility.Always
            SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = LayoutVisibility.Never
        End If

        ' These items belong to other equipment kinds and are always hidden for pressure
        ' equipment.
        SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = LayoutVisibility.Never

        SubFormPripojeneZariadenia1.LayoutControlItemElektrickeZariadenie.Visibility = LayoutVisibility.Always
        SubFormPripojeneZariadenia1.LayoutControlItemZeriavovaDraha.Visibility = LayoutVisibility.Never
        SubFormPripojeneZariadenia1.LayoutControlItemTlakovaNadoba.Visibility = LayoutVisibility.Never


        ' The switchboard items tab is hidden and also removed from the tab control, so PageInit
        ' never meets it.
        BXtraTabPagePolozkyRozvadzaca.Visibility = False
        BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)
    End Sub

    Private Sub NovyZaznam()
        ' Only a new record gets parent defaults; editing an existing one leaves its values as
        ' loaded.
        If EditMod <> ObneDor.Fw.Win.EditMod.elNovy Then Return

        UcStyriEditTlacitka1.NovyKopia = True

        ' Without a parent only the NovyKopia flag is set.
        If ParentObject Is Nothing Then Return
        ' When created from a location, the organization and location are copied from that parent,
        ' written into the editors and then locked, so the new equipment stays under that
        ' location.
        If TypeOf (ParentObject) Is tUmiestnenie Then
            DirectCast(EditObject, tVtzZariadenieTlakove).Organizacia = DirectCast(ParentObject, tUmiestnenie).Organizacia
            SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = DirectCast(EditObject, tVtzZariadenieTlakove).Organizacia
            SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False
            DirectCast(EditObject, tVtzZariadenieTlakove).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
            SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = DirectCast(EditObject, tVtzZariadenieTlakove).UmiestnenieObjekt
            SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' The base creates the next new record first; parent defaults are then applied again and focus
    ''' goes to the registration number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()
    End Sub

    ''' <summary>
    ''' A change of establishment refilters the location lookup by organization and establishment
    ''' and rebuilds the title.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As System.Object, e As System.EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub


    ''' <summary>
    ''' Filters the establishment and location lookups by the new organization, updates the title
    ''' and may fill in the registration number.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As System.Object, e As System.EventArgs) _
        Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        'Kod ktory sa vykona ked sa vybere organizacia

        NastavLookupyPodlaOrganizacie()
        SetFormText()

        ' ak je aplikacia prisposobena, tak na zaklade ID organizacie dopln evidencne cislo
        If CType(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Dalveria AndAlso
           DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) AndAlso
           Not DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.
                                     EditValue) Then

            ' This only runs when the Dalveria setting is on, an organization is chosen and the
            ' registration number is still empty, so a number the user typed is never replaced.
            Dim org = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)

            ' No organization ID means no number is derived.
            If org.IdOrganizacie IsNot Nothing Then

                Dim cislo As String = String.Empty
                Dim jePrvyNenulovy As Boolean = False

                ' Digits are collected from the first non-zero digit onward, at most four of them:
                ' an ID "00123456" gives "1234", and "0012" gives "12".
                For indexZnak As Integer = 0 To org.IdOrganizacie.Length - 1

                    ' Only the characters '1' to '9' start the collection, so leading zeros are
                    ' skipped.
                    If org.IdOrganizacie(indexZnak) > "0"c AndAlso Not org.IdOrganizacie(indexZnak) > "9"c Then
                        jePrvyNenulovy = True
                    End If

                    If jePrvyNenulovy Then

                        cislo &= VratCislo(org.IdOrganizacie(indexZnak))

                        If cislo.Length = 4 Then
                            Exit For
                        End If

                    End If
                Next


                ' The organization is written to the record too, so record and editor agree before
                ' the number is completed.
                EditObjectZariadenie.Organizacia = CType(
                                                        SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.
                                                            EditValue,
                                                        tOrganizacia)
                EditObjectZariadenie.EvidencneCislo = cislo
                SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo

                ' The prefix is passed with the entity type and property that hold registration
                ' numbers; a non-Nothing result replaces the prefix, otherwise the prefix stays.
                Dim doplneneCislo As String =
                        DataSpolFun.DoplnEanOver(EditUnitOfWork,
                                                 SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue.ToString,
                                                 Nothing,
                                                 New Tuple(Of Type, String)() _
                                                     {New Tuple(Of Type, String)(GetType(tZariadenie),
                                                                                 NameOf(tZariadenie.
                                                                                     EvidencneCislo))})

                If doplneneCislo IsNot Nothing Then
                    EditObjectZariadenie.EvidencneCislo = CStr(doplneneCislo)
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                End If
            End If
        End If
    End Sub

    Private Function VratCislo(znak As Char) As Char
        ' A digit '0' to '9' is returned as it is.
        If znak >= "0"c AndAlso Not znak > "9"c Then
            Return znak
        Else
            Return CChar(String.Empty)
        End If
    End Function

    ''' <summary>
    ''' The establishment and location lookups are filtered by the chosen organization.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' The title is built from the filled editors in the order organization, establishment,
    ''' location: with organization "OrgA" and location "Hall 2" it reads "Zariadenie / OrgA / Hall
    ''' 2".
    ''' </summary>
    Private Sub SetFormText()

        Me.Text = "Zariadenie"

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim org As tOrganizacia = DirectCast(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, org.Nazov)
        End If

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim pre As tPrevadzka = DirectCast(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, pre.Nazov)
        End If

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim uml As tUmiestnenie = DirectCast(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, uml.Popis)
        End If

    End Sub


    Private Sub PopisSchopny()
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As System.Object, e As System.EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditTlakoveVTZ_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode Then Return
        PopisSchopny()
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As System.Object, e As System.EventArgs) _
        Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        ' Inspection definitions are generated from the record's group into its
        ' DefiniciePrehliadok collection, which is the collection shown in the schedule panel.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieTlakove", DirectCast(EditObject, tZariadenie).Skupina, DirectCast(EditObject, tVtzZariadenieTlakove).DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' The group lookup is locked once schedule rows exist, because the rows were generated from
    ''' the group. Only the Evdafen setting keeps it editable.
    ''' </summary>
    Public Sub EditTlakoveVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        ' Without an edit object the lookup state is left as it is.
        If EditObject Is Nothing Then Return

        Dim coll As XPCollectionSun = DirectCast(EditObject, tVtzZariadenieTlakove).DefiniciePrehliadok

        ' A missing collection leaves the lookup state unchanged.
        If coll Is Nothing Then Return

        ' Once every schedule row is gone the group can be chosen again.
        If coll.Count < 1 Then
            SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
            Return
        End If

        If AplikaciaData.SpolocneAppData.Evdafen Then
            SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
        Else
            SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Layout upgrades are handed to the base class's reset routine.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As System.Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
