' Edits one pressure-type equipment record and its child collections. The constructor tags the
' edited object as pressure equipment and binds the sub-form editors to its properties through the
' base class Bind helpers. The two panel fields are bound there too, so their editors are wired
' before PageInit attaches them to a tab. PageInit creates the panel for a page by matching the
' page name. Load applies new-record defaults from a parent location and module-based visibility.
' Changing the organization or establishment refilters the dependent lookups and rebuilds the
' caption, and under one application flag it also derives the evidence number from the
' organization id.
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class EditTlakoveVTZV3
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Public and WithEvents so the grid-rows-changed handler near the end of the class can lock
    ''' the group lookup. This panel is added to its tab in InitProperties, which is why PageInit
    ''' leaves the schedule page empty.
    ''' </summary>
    Public WithEvents panelHarmonogram As uPanelGridHarmonogramPrehliadok = New uPanelGridHarmonogramPrehliadok

    ''' <summary>
    ''' Created once with the form; InitPripojeneZariadeniaV3 binds its lookup in the constructor,
    ''' and PageInit only attaches this same instance to its page.
    ''' </summary>
    Private ReadOnly panelPripojeneZariadenia As New subFormPripojeneZariadeniaV3
    ''' <summary>
    ''' Its detail, technical-parameter and price editors are bound in InitProperties, so edits made
    ''' there reach the object even though PageInit adds the panel itself later.
    ''' </summary>
    Private ReadOnly panelTechParamTlakove As New TechParamTlakoveVTZV3

    ''' <summary>
    ''' Returns EditObject typed as the pressure equipment; it is used wherever pressure-specific
    ''' members such as DefiniciePrehliadok or Skupina are needed.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieTlakove
        Get
            Return EditObject
        End Get
    End Property
    ''' <summary>
    ''' Runs only InitializeComponent and creates no bindings, which leaves the form usable by the
    ''' designer.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The parameters go to the base class, which supplies EditObject and EditUnitOfWork.
    ''' InitProperties relies on both.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        ' In design mode the bindings are skipped because they need application data and a unit of
        ' work.
        If Not Systemove.IsDesignMode Then InitProperties()

        ' Runs after InitProperties, so it replaces the enum value assigned there; after
        ' construction oPomocnyObjekt always holds the edited object.
        oPomocnyObjekt = EditObject

    End Sub

    Private Sub InitProperties()
        ' Sets the kind on the object before any editor is bound, so the record is tagged as
        ' pressure equipment regardless of user input.
        DirectCast(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Tlakové
        oPomocnyObjekt = EnumDruhVTZ.Tlakové

        InicializujNahladObrazkaZariadenia()

        'napojenie na TextEditEVcislo s ID zariadenia
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), "EvidencneCislo")
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, NameOf(tZariadenie.EvidencneCislo))

        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, NameOf(tVtzZariadenieTlakove.Nazov))
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditRokVyroby, NameOf(tVtzZariadenieTlakove.RokVyroby))
        ' Manufacturer lookup queries organizations with a "New(Oid)" projection. Like the other
        ' reference properties in this file, it is bound through the member name followed by "!".
        BindSearchLookUpEditLinq(SubFormZariadenieVTZ1.BTextEditVyrobca, NameOf(tOrganizacia.Nazov), New QueryHelper(GetQuery(Of tOrganizacia)(), Nothing, "New(Oid)"), NameOf(tVtzZariadenieTlakove.CisVyrobca) & "!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, NameOf(tVtzZariadenieTlakove.SerioveCislo))

        ' Parameterized criteria limit the group list to pressure-kind groups, so groups of other
        ' equipment kinds cannot be chosen.
        Dim col As New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), DevExpress.Data.Filtering.CriteriaOperator.Parse(NameOf(tSkupinaVtzBase.DruhVtz) & " = ?", EnumDruhVTZ.Tlakové))
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, NameOf(tSkupinaVtzBase.SkupinaKod), col, NameOf(tVtzZariadenieTlakove.Skupina) & "!", {NameOf(tSkupinaVtzBase.SkupinaKod), NameOf(tSkupinaVtzBase.SkupinaNazov)})
        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, NameOf(tVtzZariadenieTlakove.DatumZaradenia))

        ' Organization and establishment use server-mode sources. NastavLookupyPodlaOrganizacie
        ' later filters the establishment lookup by the chosen organization.
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, NameOf(tOrganizacia.Nazov), New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), NameOf(tVtzZariadenieTlakove.Organizacia) & "!", {NameOf(tOrganizacia.Nazov), tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName})
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, NameOf(tPrevadzka.Nazov), New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), NameOf(tVtzZariadenieTlakove.Prevadzka) & "!", {NameOf(tPrevadzka.Nazov)})
        ' Locations are loaded unfiltered here; the organization and establishment change handlers
        ' narrow this lookup afterwards.
        Dim col2 As New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie))
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, NameOf(tUmiestnenieBase.Popis), col2, NameOf(tVtzZariadenieTlakove.UmiestnenieObjekt) & "!", {NameOf(tUmiestnenieBase.Popis)})

        ' The responsible-user lookup offers only valid users matching the global VtzZodpovedni
        ' setting, stored as the Technik property.
        Dim crZodpovedni = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, NameOf(tUzivatel.LoginMeno), DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, crZodpovedni), NameOf(tZariadenie.Technik) & "!", {NameOf(tUzivatel.LoginMeno), NameOf(tUzivatel.Priezvisko), NameOf(tUzivatel.Meno)})

        Dim colstav As New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia))
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, NameOf(tStavZariadenia.Nazov), colstav, NameOf(tZariadenie.Stav) & "!", {NameOf(tStavZariadenia.Nazov)})

        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, tZariadenie.Fields.VyhovujePrevadzke.PropertyName)

        ' The four Init helpers bind editors that live inside the panel fields, before those
        ' panels are placed on any tab.
        InitPodrobnosti()

        InitTechnickeParametre()

        InitPripojeneZariadeniaV3()


        InitCena()

        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        ' The schedule grid edits the DefiniciePrehliadok collection of the same object, in the
        ' same unit of work as the rest of the form.
        panelHarmonogram.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.DefiniciePrehliadok), , AplikaciaWin)
    End Sub

    Private Sub InitPripojeneZariadeniaV3()
        ' Makes the connected-devices panel editable rather than read-only.
        panelPripojeneZariadenia.LenPrezeranie = False
        ' Only the electrical-device link is bound for pressure equipment; Load hides the other
        ' two link rows on this panel.
        BindXpoLookup(panelPripojeneZariadenia.BLookUpEditXnoElektrickeZariadenie, NameOf(tVtzZariadenieElektricke.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieElektricke)), NameOf(tVtzZariadenieTlakove.ZariadenieElektricke) & "!", {NameOf(tVtzZariadenieElektricke.Nazov), NameOf(tVtzZariadenieElektricke.SerioveCislo)})
    End Sub

    Private Sub InitPodrobnosti()
        With panelTechParamTlakove.SubFormPodrobnosti1
            BindXpoTextEdit(.BTextEditTypoveOznacenie, NameOf(tVtzZariadenieTlakove.TypoveOznacenie))
            BindXpoTextEdit(.BTextEditPopisZariadenia, NameOf(tVtzZariadenieTlakove.Popis))

            ' Measurement kinds and technical-parameter kinds are both limited to the pressure
            ' kind, using the same criteria pattern as the group lookup.
            Dim col As New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), DevExpress.Data.Filtering.CriteriaOperator.Parse(NameOf(tDruhMerania.DruhVtz) & " = ?", EnumDruhVTZ.Tlakové))
            BindXpoLookup(.BLookUpEditXnoDruhMerania, NameOf(tDruhMerania.Nazov), col, NameOf(tZariadenie.DruhMerania) & "!", {NameOf(tDruhMerania.Nazov)})

            Dim col2 As New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), DevExpress.Data.Filtering.CriteriaOperator.Parse(NameOf(tDruhTechnickehoParametra.DruhVtz) & " = ?", EnumDruhVTZ.Tlakové))
            BindXpoLookup(.BLookUpEditXnoTechnickeParametre, NameOf(tDruhTechnickehoParametra.Nazov), col2, NameOf(tZariadenie.DruhTechnickehoParametra) & "!", {NameOf(tDruhTechnickehoParametra.Nazov)})

            BindXpoLookup(.BLookUpEditXnoDruhZariadenia, NameOf(tDruhZariadeniaTlakove.Popis), New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaTlakove)), NameOf(tVtzZariadenieTlakove.DruhZariadeniaTlakove) & "!", {NameOf(tDruhZariadeniaTlakove.Popis)})

            BindXpoTextEdit(.BTextEditOsvedcenie, NameOf(tVtzZariadenieTlakove.Osvedcenie))
        End With

    End Sub

    Private Sub InitTechnickeParametre()
        With panelTechParamTlakove.TechParamTlakoveVTZ1
            BindXpoTextEdit(.BCalcEditVyhrevnaPlocha, NameOf(tVtzZariadenieTlakove.VyhrevnaPlocha))
            BindXpoTextEdit(.BCalcEditVykon, NameOf(tVtzZariadenieTlakove.Vykon))
            ' Output shows two decimals, so 12.5 displays as 12.50; the mask also serves as the
            ' display format.
            .BCalcEditVykon.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditVykon.Properties.Mask.EditMask = "##0.00"
            .BCalcEditVykon.Properties.Precision = 2
            BindXpoTextEdit(.BCalcEditTeplNaplVody, NameOf(tVtzZariadenieTlakove.TeplNaplVody))
            BindXpoTextEdit(.BCalcEditVystupnaTeplota, NameOf(tVtzZariadenieTlakove.VystupnaTeplota))

            ' NameOf yields only the member name, so this binds to "DruhPaliva" on the edited
            ' object even though it names tZariadenieTlakove.
            BindXpoTextEdit(.BTextEditDruhPaliva, NameOf(tZariadenieTlakove.DruhPaliva))

            BindXpoTextEdit(.BCalcEditVnutornyObjem, NameOf(tVtzZariadenieTlakove.PlastObjem))
            BindXpoTextEdit(.BCalcEditNajvyssiPracovnyTlak, NameOf(tVtzZariadenieTlakove.PlastNajvPracTlak))
            ' Pressures show three decimals, so 1.6 displays as 1.600. The test pressure below
            ' uses the same setup.
            .BCalcEditNajvyssiPracovnyTlak.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditNajvyssiPracovnyTlak.Properties.Mask.EditMask = "##0.000"
            .BCalcEditNajvyssiPracovnyTlak.Properties.Precision = 3
            BindXpoTextEdit(.BCalcEditSkusobnyTlak, NameOf(tVtzZariadenieTlakove.PlastSkusobnyTlak))
            .BCalcEditSkusobnyTlak.Properties.Mask.UseMaskAsDisplayFormat = True
            .BCalcEditSkusobnyTlak.Properties.Mask.EditMask = "##0.000"
            .BCalcEditSkusobnyTlak.Properties.Precision = 3
            BindXpoTextEdit(.BCalcEditPracTeplotaNajnizsia, NameOf(tVtzZariadenieTlakove.PlastPracTeplotaNajnizsia))
            BindXpoTextEdit(.BCalcEditPracTeplotaNajvyssia, NameOf(tVtzZariadenieTlakove.PlastPracTeplotaNajvyssia))

            BindXpoTextEdit(.BCalcEditNajPracPretlak, NameOf(tVtzZariadenieTlakove.PotSysNajnPracPretlak))
            BindXpoTextEdit(.BCalcEditNajvPracTeplota, NameOf(tVtzZariadenieTlakove.PotSysNajvPracTeplota))
            BindXpoTextEdit(.BCalcEditSkusPretlak, NameOf(tVtzZariadenieTlakove.PotSysSkusPretlak))
            BindXpoTextEdit(.BCalcEditVypocPretlak, NameOf(tVtzZariadenieTlakove.PotSysVypocPretlak))
            BindXpoTextEdit(.BCalcEditMenovitaSvetlost, NameOf(tVtzZariadenieTlakove.PotSysMenovitaSvetlost))
            BindXpoTextEdit(.BCalcEditVykonCerpadla, NameOf(tVtzZariadenieTlakove.VykonCerpadla))
            BindXpoTextEdit(.BCalcEditDlzkaPotrubia, NameOf(tVtzZariadenieTlakove.PotSysDlzkaPotrubia))
            BindXpoTextEdit(.BTextEditPracovnaLatka, NameOf(tVtzZariadenieTlakove.PotSysPracovnaLatka))
        End With
    End Sub

    ''' <summary>
    ''' The price block is bound only when the invoicing module is visible. Load repeats the same
    ''' visibility check, so both places must stay in step.
    ''' </summary>
    Private Sub InitCena()
        With panelTechParamTlakove.SubFormCena1
            If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
                panelTechParamTlakove.LayoutControlItemCena.Visibility = LayoutVisibility.Always
                BindXpoTextEdit(.BCalcEditCena, NameOf(tZariadenie.Cena))
                BindXpoTextEdit(.BCalcEditCelkovaCena, NameOf(tZariadenie.CelkovaCena))
                ' The total price is bound for display but disabled, so users cannot type into it.
                .BCalcEditCelkovaCena.Enabled = False
                BindXpoCheckEdit(.BCheckEditNezobrazovatCenu, NameOf(tZariadenie.NezobrazovatCenu))
            Else
                panelTechParamTlakove.LayoutControlItemCena.Visibility = LayoutVisibility.Never
            End If
        End With
    End Sub


    ''' <summary>
    ''' Hides the inspections and faults tabs when their modules are not visible to the application.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPoruchy")
    End Sub

    ''' <summary>
    ''' Pages are told apart by name, and each case creates and initializes the panel for its page.
    ''' Pages without content here get nothing.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim PageName As String = page.Name

        Select Case PageName
            Case BXtraTabPagePrehliadky.Name
                ' Name and DC_Postfix are set before AddPanel and InitAsChildEdit, so the panel
                ' carries them from the start.
                Dim uPanelGridPrehliadky As New uPanelGridPrehliadkyV3 With {.Name = "uPanelGridPrehliadky_Polozky", .DC_Postfix = "Polozky"}
                page.AddPanel(uPanelGridPrehliadky, LayNew)
                ' Rows of the inspections grid open in EditPrehliadkaVTZV3. The other grids pass
                ' no edit form type.
                uPanelGridPrehliadky.InitAsChildEdit(EditObject, NameOf(tZariadenieTlakove.Prehliadky), GetType(EditPrehliadkaVTZV3), AplikaciaWin)

            Case BXtraTabPagePoruchy.Name
                Dim uPanelGridPoruchy As New uPanelGridPorucha

                page.AddPanel(uPanelGridPoruchy, LayNew)

                uPanelGridPoruchy.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.Poruchy), , AplikaciaWin)

            Case BXtraTabPageNedostatky.Name
                Dim uPanelZoznamNedostatkov As New uPanelGridZoznamNedostatkovV3()
                page.AddPanel(uPanelZoznamNedostatkov, LayNew)
                uPanelZoznamNedostatkov.InitAsChildEdit(EditObject, AplikaciaWin)

            Case BXtraTabPagePrilohy.Name
                Dim uPanelPrilohy As New uPanelGridFileEcoSun
                page.AddPanel(uPanelPrilohy, LayNew)
                uPanelPrilohy.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.Prilohy), , AplikaciaWin)

            Case BXtraTabPagePoznamky.Name
                Dim f As New RTFpanel()
                page.AddUserControl(f, Nothing)
                BindXpoRtfPanel(f, NameOf(tZariadenie.Poznamka))
            ' Deliberately empty: the schedule panel was already added in InitProperties.
            Case BXtraTabPageHarmonogram.Name
            Case BXtraTabPagePolozkyZariadenia.Name
                Dim uPanelGridPolozkyZariadenia As New uPanelGridPolozkyZariadenia
                page.AddPanel(uPanelGridPolozkyZariadenia, LayNew)
                uPanelGridPolozkyZariadenia.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.Polozky), , AplikaciaWin)
            Case BXtraTabPageTechnickeParametre.Name
                ' Attaches the field instance whose editors were bound in the constructor; only
                ' its technical-parameters grid is initialized here.
                page.AddUserControl(panelTechParamTlakove, LayNew)
                panelTechParamTlakove.UPanelGridTechnickeParametre1.InitAsChildEdit(EditObject, NameOf(tZariadenie.TechnickeParametre), , AplikaciaWin)
            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim uPanelBezpecnostnePrislusenstvo As New uPanelGrid
                page.AddPanel(uPanelBezpecnostnePrislusenstvo, LayNew)

                uPanelBezpecnostnePrislusenstvo.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.BezpecnostnePrislusenstva), , AplikaciaWin)
            Case BXtraTabPageDokumentacia.Name
                Dim uPanelGridDokumentacia As New uPanelGridZoznamDokumentacie
                page.AddPanel(uPanelGridDokumentacia, LayNew)
                uPanelGridDokumentacia.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.ZoznamDokumentacie), , AplikaciaWin)

            Case BXtraTabPageObsluha.Name
                Dim uPanelGridObsluhaVTZ As New uPanelGridObsluhaVTZ
                page.AddPanel(uPanelGridObsluhaVTZ, LayNew)
                uPanelGridObsluhaVTZ.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.ObsluhaZariadenia), , AplikaciaWin)
            Case BXtraTabPageMaterial.Name
                Dim panelMaterial As New uPanelGridMaterial
                ' The material grid is read-only (ZakazEdit), and its year property and postfix
                ' are configured before it is added and initialized over PolFS.
                panelMaterial.RokProperty = "RokPolFS"
                panelMaterial.DC_Postfix = "material"
                panelMaterial.ZakazEdit = True
                page.AddPanel(panelMaterial, LayNew)
                panelMaterial.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieTlakove.PolFS), , AplikaciaWin)

            Case BXtraTabPagePripojeneZariadenia.Name
                ' The already-bound field panel is attached as is, with no further initialization.
                page.AddUserControl(panelPripojeneZariadenia, LayNew)

        End Select



    End Sub

    Private Sub EditTlakoveVTZ_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            ' NovyZaznam may set organization and location for a new record. EndCurrentEdit then
            ' pushes the pending binding edits of EditCollection's current item.
            NovyZaznam()
            BindingContext(EditCollection).EndCurrentEdit()

            ' The "Tlakové zariadenie" header row is shown only for the separated-line title style
            ' in the user's settings.
            If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.SeparovanyCiara Then
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Always
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Tlakové zariadenie"
            Else
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Never
            End If

            SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)

            SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, "VtzModulyPrehliadky")

            ' Same rule as InitCena; repeated here at load time.
            If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
                panelTechParamTlakove.LayoutControlItemCena.Visibility = LayoutVisibility.Always
            Else
                panelTechParamTlakove.LayoutControlItemCena.Visibility = LayoutVisibility.Never
            End If

            'pripojené zariadenia
            panelPripojeneZariadenia.LayoutControlItemElektrickeZariadenie.Visibility = LayoutVisibility.Always
            ' Crane-runway and pressure-vessel links do not apply here, so only the electrical
            ' link row stays visible.
            panelPripojeneZariadenia.LayoutControlItemZeriavovaDraha.Visibility = LayoutVisibility.Never
            panelPripojeneZariadenia.LayoutControlItemTlakovaNadoba.Visibility = LayoutVisibility.Never

            'prepojenie s rozvadzacom
            BXtraTabPagePolozkyRozvadzaca.Visibility = False
            ' The switchboard-items tab is hidden and then removed from the control entirely, and
            ' PageInit has no case for it.
            BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)
        End If
    End Sub


    ''' <summary>
    ''' Only in new-record mode. When the form was opened from a location, organization and location
    ''' are copied from it and their editors are locked. Each value is written both to the object
    ''' and to the editor's EditValue, so the screen shows it at once. Load and BarKlikNovy both
    ''' call this.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = Fw.Win.EditMod.emNew Then

            UcStyriEditTlacitka1.NovyKopia = True


            If ParentObject IsNot Nothing AndAlso TypeOf ParentObject Is tUmiestnenie Then
                DirectCast(EditObject, tZariadenie).Organizacia = DirectCast(ParentObject, tUmiestnenie).Organizacia
                SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = DirectCast(EditObject, tZariadenie).Organizacia
                SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False

                DirectCast(EditObject, tVtzZariadenieTlakove).UmiestnenieObjekt = DirectCast(ParentObject, tUmiestnenie)
                SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = DirectCast(EditObject, tVtzZariadenieTlakove).UmiestnenieObjekt
                SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the base creates the new record, the image preview is rebuilt for it, parent defaults
    ''' are applied again, and focus moves to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        InicializujNahladObrazkaZariadenia()
        NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()

    End Sub

    ''' <summary>
    ''' Changing the establishment refilters locations by organization and establishment, then
    ''' rebuilds the caption.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub

    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        NastavLookupyPodlaOrganizacie()
        SetFormText()

        ' Ak je tu doplnená organizácia doplň EAN
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Dalveria AndAlso DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) AndAlso Not DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue) Then

            Dim vlastnikOrgan As tOrganizacia = SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue
            If vlastnikOrgan.IdOrganizacie IsNot Nothing Then
                Dim stringCislo As String = String.Empty
                Dim zacalZapisovat As Boolean = False
                ' Copying starts at the first digit 1–9, which skips leading zeros. After that,
                ' digits are appended, other characters add nothing, and the loop stops at four
                ' digits. Example: "00123456" gives "1234"; "SK0012-3" gives "123"; an id without
                ' a nonzero digit gives an empty string.
                For i = 0 To vlastnikOrgan.IdOrganizacie.Length - 1
                    If vlastnikOrgan.IdOrganizacie(i) > "0"c AndAlso vlastnikOrgan.IdOrganizacie(i) <= "9"c Then
                        zacalZapisovat = True
                    End If
                    If zacalZapisovat Then
                        stringCislo &= VratCislo(vlastnikOrgan.IdOrganizacie(i))
                        If stringCislo.Length = 4 Then Exit For
                    End If
                Next
                ' The organization and the derived prefix are written to the object and mirrored
                ' into the editor before DoplnEanOver reads the editor value.
                EditObjectZariadenie.Organizacia = SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue
                EditObjectZariadenie.EvidencneCislo = stringCislo
                SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo

                ' Passes the prefix together with the type and property where evidence numbers are
                ' stored. If the result is Nothing, the prefix from the loop stays as the number.
                Dim generovaneEan As String = DataSpolFun.DoplnEanOver(EditUnitOfWork, SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue.ToString, Nothing, New Tuple(Of Type, String)(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo)))
                If generovaneEan IsNot Nothing Then
                    EditObjectZariadenie.EvidencneCislo = generovaneEan
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the digit as a one-character string, and an empty string for anything else, so the
    ''' caller can append the result without a separate check.
    ''' </summary>
    Private Function VratCislo(ByVal znak As Char) As String
        If znak >= "0"c AndAlso znak <= "9"c Then Return znak
        Return String.Empty
    End Function

    ''' <summary>
    ''' Establishment and location are both filtered by the chosen organization.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Builds "Zariadenie / organization / establishment / location" and skips each empty part;
    ''' with organization A and location B only, the caption is "Zariadenie / A / B".
    ''' </summary>
    Private Sub SetFormText()
        Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim vlastnikOrgan As tOrganizacia = SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue
            Text = $"{Text} / {vlastnikOrgan.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim vlastnikPrevadzka As tPrevadzka = SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue
            Text = $"{Text} / {vlastnikPrevadzka.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim mojeUmiestnenie As tUmiestnenie = SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue
            Text = $"{Text} / {mojeUmiestnenie.Popis}"
        End If
    End Sub

    Private Sub PopisSchopny()

    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditTlakoveVTZ_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    ''' <summary>
    ''' The FormLoad override also rebuilds the image preview for the current object.
    ''' </summary>
    Public Overrides Sub FormLoad()
        PopisSchopny()
        InicializujNahladObrazkaZariadenia()
    End Sub

    ''' <summary>
    ''' The main image is editable only when an object exists, it is not save-blocked, the form is
    ''' not in view mode and the save button is enabled.
    ''' </summary>
    Private Sub InicializujNahladObrazkaZariadenia()
        SubFormZariadenieVTZ1.InicializujHlavnyObrazok(EditObjectZariadenie, EditUnitOfWork, EditObjectZariadenie IsNot Nothing AndAlso Not EditObjectZariadenie.ZakazanySave AndAlso EditMod <> Fw.Win.EditMod.emView AndAlso BarButtonItemUloz.Enabled)
    End Sub

    ''' <summary>
    ''' Generates inspection definitions from the selected group into DefiniciePrehliadok; the
    ''' rows-changed handler below locks the group once any exist.
    ''' </summary>
    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok

        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieTlakove", EditObjectZariadenie.Skupina, EditObjectZariadenie.DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' Locks the group lookup once any inspection definitions exist, because the schedule button
    ''' generates them from the selected group. The Evdafen flag keeps the lookup editable. When
    ''' the collection is Nothing, the enabled state is left as it was.
    ''' </summary>
    Public Sub EditTlakoveVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject IsNot Nothing Then
            If EditObjectZariadenie.DefiniciePrehliadok IsNot Nothing Then
                If EditObjectZariadenie.DefiniciePrehliadok.Count < 1 Then
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
                Else
                    If AplikaciaData.SpolocneAppData.Evdafen Then
                        SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
                    Else
                        SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Forwards layout upgrades to the base reset helper.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
