' Edits one gas-type technical device record. The constructor binds editors on several sub-forms
' to properties of EditObject through the inherited BindXpo helpers, and it filters lists that
' have a kind column to the gas kind. Load then applies visibility settings. For a new record
' created under a placement, Load also fills and locks the organization and placement. Tab pages
' get their grids only when the tab control raises PageInit, except the schedule panel, which is
' attached during construction. Choosing an organization refilters the dependent lookups, rebuilds
' the window title and may derive an evidence number from the organization identifier.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Vtz
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
''' <summary>
''' Relies on EditZariadenieBase for EditObject, EditUnitOfWork, AplikaciaData and the binding
''' helpers. EditObject is cast both to tZariadenie and to tVtzZariadeniePlynove, so those casts
''' only succeed when it is a tVtzZariadeniePlynove.
''' </summary>
Public Class EditPlynoveVTZ
    Inherits EditZariadenieBase
#Region "KONSTRUKTOR"
    ''' <summary>
    ''' Builds the controls without binding anything, because InitProperties runs only from the
    ''' parameterized constructor.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' EDP goes to the base first, so EditObject and EditUnitOfWork are in place before
    ''' InitProperties reads them.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
        ' Runs after InitProperties, so this assignment replaces the enum value stored there, and
        ' the field ends up holding the edited object.
        oPomocnyObjekt = CType(EditObject, tVtzZariadeniePlynove)
    End Sub
#End Region

#Region "[INIT]"
    ''' <summary>
    ''' Fixes the device kind to gas before any binding. It then binds the general sub-form, the
    ''' details, the technical parameters, the connected device and the price panel, and finally
    ''' attaches the inspection schedule grid. The kind is written on every construction, for new
    ''' and existing records alike.
    ''' </summary>
    Private Sub InitProperties()
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Plynové
        oPomocnyObjekt = EnumDruhVTZ.Plynové

        ' Prepares the evidence-number editor with the unit of work, the entity type and the
        ' property name before it is bound on the next line.
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, tZariadenie.Fields.Nazov.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, tZariadenie.Fields.SerioveCislo.PropertyName)
        ' Only groups whose DruhVtz equals the gas kind are offered. CriteriaOperator.Parse fills
        ' the ? placeholder with the enum value, so the criterion compares DruhVtz to Plynové. The
        ' choice is stored on the Skupina reference, with SkupinaKod as the display member.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, "SkupinaKod", _
                      New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse(tSkupinaVtz.Fields.DruhVtz.PropertyName & " = ?", EnumDruhVTZ.Plynové)), _
                       tZariadenie.Fields.Skupina.FieldName & "!", "SkupinaKod", "SkupinaNazov")
        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, tZariadenie.Fields.DatumZaradenia.PropertyName)

        ' Organizations come from a server-mode collection source, and the grid shows the name and
        ' full postal address columns.
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, _
                      tOrganizaciaBase.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tZariadenie.Fields.Organizacia.FieldName & "!", New String() {tOrganizaciaBase.Fields.Nazov.PropertyName, _
                      tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        ' Operations are bound the same way but show only the name column. This lookup is later
        ' narrowed to the chosen organization.
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, _
                      tOrganizaciaBase.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tZariadenie.Fields.Prevadzka.FieldName & "!", New String() {tOrganizaciaBase.Fields.Nazov.PropertyName}, 0)
        ' Placements are listed unfiltered here. NastavLookupyPodlaOrganizacie and
        ' NastavLookupyPodlaOrganizacieAPrevadzky narrow them after an organization or operation
        ' change.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, _
                       tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), tZariadenie.Fields.UmiestnenieObjekt.FieldName + "!", tUmiestnenie.Fields.Popis.PropertyName)
        ' The responsible-person criterion is built from the global VtzZodpovedni setting. This
        ' needs AplikaciaData to be an AplikaciaDataEcosun, otherwise the CType cast throws.
        Dim zodpovedni As CriteriaOperator = ObneDor.EcoSun.Data.DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        ' Lists the users returned by XpColPlatniUzivatelia for that criterion and stores the
        ' choice on Technik, displaying login, surname and first name.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, tZariadenie.Fields.Technik.Fields.LoginMeno.PropertyName, DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, zodpovedni), tZariadenie.Fields.Technik.FieldName & "!", tZariadenie.Fields.Technik.Fields.LoginMeno.PropertyName, tZariadenie.Fields.Technik.Fields.Priezvisko.PropertyName, tZariadenie.Fields.Technik.Fields.Meno.PropertyName)
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, tZariadenie.Fields.Stav.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tZariadenie.Fields.Stav.FieldName + "!", tStavZariadenia.Fields.Nazov.PropertyName)
        ' Bound by a literal property name rather than a Fields constant, so renaming
        ' VyhovujePrevadzke is not caught at compile time.
        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")

        InitPodrobnosti()
        InitTechnickeParametre()
        InitPripojeneZariadenia()
        InitCena()

        ' The schedule panel is attached here rather than in PageInit, which is why that page has
        ' nothing to fill. It edits the DefiniciePrehliadok collection of EditObject.
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        panelHarmonogram.InitAsChildEdit(EditObject, tZariadenie.Fields.DefiniciePrehliadok.PropertyName, Nothing, AplikaciaWin)
    End Sub

    ''' <summary>
    ''' Binds the details sub-form. Measurement kinds and technical parameter kinds are limited to
    ''' the gas kind, while gas device kinds are listed without a filter.
    ''' </summary>
    Private Sub InitPodrobnosti()
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditRokVyroby, tZariadenie.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditVyrobca, tZariadenie.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditTypoveOznacenie, tZariadenie.Fields.TypoveOznacenie.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditPopisZariadenia, tZariadenie.Fields.Popis.PropertyName)
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse(tDruhMerania.Fields.DruhVtz.PropertyName & " = ?", EnumDruhVTZ.Plynové)), _
                      tZariadenie.Fields.DruhMerania.FieldName + "!", tDruhMerania.Fields.Nazov.PropertyName)
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre, tDruhTechnickehoParametra.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse(tDruhTechnickehoParametra.Fields.DruhVtz.PropertyName & " = ?", EnumDruhVTZ.Plynové)), _
                      tZariadenie.Fields.DruhTechnickehoParametra.FieldName + "!", tDruhTechnickehoParametra.Fields.Nazov.PropertyName)
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhZariadenia, tDruhZariadeniaPlynove.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaPlynove)), _
                      tVtzZariadeniePlynove.Fields.DruhZariadeniaPlynove.FieldName & "!", tDruhZariadeniaPlynove.Fields.Popis.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditOsvedcenie, tZariadenie.Fields.Osvedcenie.PropertyName)
    End Sub

    ''' <summary>
    ''' Binds the gas technical parameters. Each masked numeric editor gets a mask and a Precision
    ''' that agree, so the decimals shown match the decimals kept: two for pressures, power, volume
    ''' and similar values, one for temperatures, and none for boiler electric input.
    ''' UseMaskAsDisplayFormat keeps the masked form visible when the editor is not focused, so a
    ''' stored 7 under ##0.00 shows as 7.00.
    ''' </summary>
    Private Sub InitTechnickeParametre()
        ' These first three editors, and those for DlzkaPlynovodu and ObsahChladiva, get no mask
        ' or precision and keep the defaults of their controls.
        BindXpoTextEdit(TechParamPlynoveVTZ1.BTextEditDruhPlynu, tVtzZariadeniePlynove.Fields.DruhPlynu.PropertyName)
        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditPretlakPlynu, tVtzZariadeniePlynove.Fields.PretlakPlynu.PropertyName)
        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditPrietokPlynu, tVtzZariadeniePlynove.Fields.PrietokPlynu.PropertyName)

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditPrikon, tVtzZariadeniePlynove.Fields.Prikon.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditPrikon.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditPrikon.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditPrikon.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditVykon, tVtzZariadeniePlynove.Fields.Vykon.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditVykon.Properties.Mask.UseMaskAsDisplayFormat = True
        ' Vykon uses a wider integer pattern than Prikon but the same two decimals; MnozVyrobPary
        ' below is set up the same way.
        TechParamPlynoveVTZ1.BCalcEditVykon.Properties.Mask.EditMask = "### ##0.00"
        TechParamPlynoveVTZ1.BCalcEditVykon.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditDlzkaPlynovodu, tVtzZariadeniePlynove.Fields.DlzkaPlynovodu.PropertyName)
        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditObsahChladiva, tVtzZariadeniePlynove.Fields.ObsahChladiva.PropertyName)

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditVykon80_60St, tVtzZariadeniePlynove.Fields.Vykon80a60St.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditVykon80_60St.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditVykon80_60St.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditVykon80_60St.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditVykon40_30St, tVtzZariadeniePlynove.Fields.Vykon40a30St.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditVykon40_30St.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditVykon40_30St.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditVykon40_30St.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditMnozVyrobPary, tVtzZariadeniePlynove.Fields.MnozVyrobPary.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditMnozVyrobPary.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditMnozVyrobPary.Properties.Mask.EditMask = "### ##0.00"
        TechParamPlynoveVTZ1.BCalcEditMnozVyrobPary.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditElPrikonKotla, tVtzZariadeniePlynove.Fields.ElPrikonKotla.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditElPrikonKotla.Properties.Mask.UseMaskAsDisplayFormat = True
        ' Boiler electric input takes whole numbers only: with mask ##0 and Precision 0, a stored
        ' 7 shows as 7.
        TechParamPlynoveVTZ1.BCalcEditElPrikonKotla.Properties.Mask.EditMask = "##0"
        TechParamPlynoveVTZ1.BCalcEditElPrikonKotla.Properties.Precision = 0

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditMaxPrevTlak, tVtzZariadeniePlynove.Fields.MaxPrevTlak.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditMaxPrevTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditMaxPrevTlak.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditMaxPrevTlak.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditMaxPrevTeplota, tVtzZariadeniePlynove.Fields.MaxPrevTeplota.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditMaxPrevTeplota.Properties.Mask.UseMaskAsDisplayFormat = True
        ' Temperatures keep one decimal: with mask ##0.0 and Precision 1, a stored 7 shows as 7.0.
        ' The other temperature editors below follow the same pattern.
        TechParamPlynoveVTZ1.BCalcEditMaxPrevTeplota.Properties.Mask.EditMask = "##0.0"
        TechParamPlynoveVTZ1.BCalcEditMaxPrevTeplota.Properties.Precision = 1

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditMinTeplotaNapVody, tVtzZariadeniePlynove.Fields.MinTeplotaNapVody.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditMinTeplotaNapVody.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditMinTeplotaNapVody.Properties.Mask.EditMask = "##0.0"
        TechParamPlynoveVTZ1.BCalcEditMinTeplotaNapVody.Properties.Precision = 1

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditVystupnaTeplotaPary, tVtzZariadeniePlynove.Fields.VystupnaTeplotaPary.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditVystupnaTeplotaPary.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditVystupnaTeplotaPary.Properties.Mask.EditMask = "##0.0"
        TechParamPlynoveVTZ1.BCalcEditVystupnaTeplotaPary.Properties.Precision = 1

        ' Enum-backed fields are set up through SetParams with this form, the property name and
        ' the enum type, instead of a BindXpo call. Palivo and DruhZemnehoPlynu below work the
        ' same way.
        TechParamPlynoveVTZ1.BImageComboBoxEditPracovneMedium.SetParams(Me, tVtzZariadeniePlynove.Fields.PracovneMedium.PropertyName, GetType(EnumPracovneMedium), False)

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditObjem, tVtzZariadeniePlynove.Fields.Objem.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditObjem.Properties.Mask.UseMaskAsDisplayFormat = True
        ' Volume has a wider integer part than most pressures, still with two decimals.
        TechParamPlynoveVTZ1.BCalcEditObjem.Properties.Mask.EditMask = "## ##0.00"
        TechParamPlynoveVTZ1.BCalcEditObjem.Properties.Precision = 2

        TechParamPlynoveVTZ1.BImageComboBoxEditPalivo.SetParams(Me, tVtzZariadeniePlynove.Fields.Palivo.PropertyName, GetType(EnumPalivo), False)

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditTlakPlynuNadoby, tVtzZariadeniePlynove.Fields.TlakPlynuNadoby.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditTlakPlynuNadoby.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditTlakPlynuNadoby.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditTlakPlynuNadoby.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditIstenie, tVtzZariadeniePlynove.Fields.Istenie.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditIstenie.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditIstenie.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditIstenie.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditPrevTlak, tVtzZariadeniePlynove.Fields.PrevTlak.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditPrevTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditPrevTlak.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditPrevTlak.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditPrevTeplotaOd, tVtzZariadeniePlynove.Fields.PrevTeplotaOd.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditPrevTeplotaOd.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditPrevTeplotaOd.Properties.Mask.EditMask = "##0.0"
        TechParamPlynoveVTZ1.BCalcEditPrevTeplotaOd.Properties.Precision = 1

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditPrevTeplotaDo, tVtzZariadeniePlynove.Fields.PrevTeplotaDo.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditPrevTeplotaDo.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditPrevTeplotaDo.Properties.Mask.EditMask = "##0.0"
        TechParamPlynoveVTZ1.BCalcEditPrevTeplotaDo.Properties.Precision = 1

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditVstupnyPretlakPlynu, tVtzZariadeniePlynove.Fields.VstupnyPretlakPlynu.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditVstupnyPretlakPlynu.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditVstupnyPretlakPlynu.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditVstupnyPretlakPlynu.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditSkusobnyTlak, tVtzZariadeniePlynove.Fields.SkusobnyTlak.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditSkusobnyTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditSkusobnyTlak.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditSkusobnyTlak.Properties.Precision = 2

        TechParamPlynoveVTZ1.BImageComboBoxEditDruhZemnehoPlynu.SetParams(Me, tVtzZariadeniePlynove.Fields.DruhZemnehoPlynu.PropertyName, GetType(EnumDruhZemnehoPlynu), False)

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditMernaHmotnost, tVtzZariadeniePlynove.Fields.MernaHmotnost.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditMernaHmotnost.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditMernaHmotnost.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditMernaHmotnost.Properties.Precision = 2

        BindXpoTextEdit(TechParamPlynoveVTZ1.BCalcEditVyhrevnost, tVtzZariadeniePlynove.Fields.Vyhrevnost.PropertyName)
        TechParamPlynoveVTZ1.BCalcEditVyhrevnost.Properties.Mask.UseMaskAsDisplayFormat = True
        TechParamPlynoveVTZ1.BCalcEditVyhrevnost.Properties.Mask.EditMask = "##0.00"
        TechParamPlynoveVTZ1.BCalcEditVyhrevnost.Properties.Precision = 2

        ' The last two are plain text editors bound without masks.
        BindXpoTextEdit(TechParamPlynoveVTZ1.BTextEditVybusnaKoncentracia, tVtzZariadeniePlynove.Fields.VybusnaKoncentracia.PropertyName)
        BindXpoTextEdit(TechParamPlynoveVTZ1.BTextEditPrevadzkovyTlak, tVtzZariadeniePlynove.Fields.PrevadzkovyTlak.PropertyName)
    End Sub

    ''' <summary>
    ''' Binds one connected-device lookup: electrical devices, shown by name and serial number and
    ''' stored on ZariadenieElektricke. Load shows only this item among the connected-device layout
    ''' items.
    ''' </summary>
    Private Sub InitPripojeneZariadenia()
        BindXpoLookup(SubFormPripojeneZariadenia1.BLookUpEditXnoElektrickeZariadenie, tVtzZariadenieElektricke.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieElektricke)), tVtzZariadeniePlynove.Fields.ZariadenieElektricke.FieldName & "!", tVtzZariadenieElektricke.Fields.Nazov.PropertyName, tVtzZariadenieElektricke.Fields.SerioveCislo.PropertyName)
    End Sub

    ''' <summary>
    ''' Adds ctrl to the price group under the caption pole and names the item Lay plus pole, so
    ''' panelCena gives LaypanelCena. It also stretches the control over the item and hides the
    ''' caption, so only the embedded control is visible.
    ''' </summary>
    Private Function CreateLayoutItem(ByVal pole As String, ByVal ctrl As Control) As DevExpress.XtraLayout.LayoutControlItem
        Dim lay As DevExpress.XtraLayout.LayoutControlItem
        lay = LayoutControlGroupCena.AddItem(pole, ctrl)
        lay.Text = pole
        lay.Name = "Lay" + pole
        lay.FillControlToClientArea = True
        lay.TextVisible = False
        Return lay
    End Function

    ''' <summary>
    ''' Stays Nothing when the invoicing module is hidden, since InitCena creates it only in the
    ''' visible branch.
    ''' </summary>
    Dim panelCena As subFormCena
    ''' <summary>
    ''' The price panel is created and bound only when the VtzModulyFakturacia visibility is on.
    ''' Otherwise the group is hidden and no price field of EditObject is attached to a control.
    ''' </summary>
    Private Sub InitCena()
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
            LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            panelCena = New subFormCena
            CreateLayoutItem("panelCena", panelCena)
            BindXpoTextEdit(panelCena.BCalcEditCena, tVtzZariadenieTechnickeParametreBase.Fields.Cena.PropertyName)
            BindXpoTextEdit(panelCena.BCalcEditCelkovaCena, tVtzZariadenieTechnickeParametreBase.Fields.CelkovaCena.PropertyName)
            ' CelkovaCena is shown but disabled, so the user enters only Cena and the hide-price
            ' flag.
            panelCena.BCalcEditCelkovaCena.Enabled = False
            BindXpoCheckEdit(panelCena.BCheckEditNezobrazovatCenu, tVtzZariadenieTechnickeParametreBase.Fields.NezobrazovatCenu.PropertyName)
        Else
            LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

#End Region

#Region "xtratabcontrol"
    ''' <summary>
    ''' Handles the tab control's InitVisibility event. The inspections and failures pages follow
    ''' the module visibility settings; the other pages keep their designer visibility.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPoruchy")

    End Sub
    ''' <summary>
    ''' Fills the page passed in the PageInit event, matching it by control name. Each case creates
    ''' a grid panel, adds it with LayNew and attaches it to a child collection of EditObject named
    ''' by a property string. Pages not listed here, and the schedule page, get no content from this
    ''' handler.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim uPanel As New uPanelGridPrehliadky
                ' Name and DC_Postfix are set before AddPanel and InitAsChildEdit, so the panel
                ' already carries them when it is added and attached.
                uPanel.Name = "uPanelGridPrehliadky_Polozky"
                uPanel.DC_Postfix = "Polozky"
                page.AddPanel(uPanel, LayNew)
                uPanel.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin)

            Case BXtraTabPagePoruchy.Name
                Dim uPanel As New uPanelGridPorucha
                page.AddPanel(uPanel, LayNew)
                uPanel.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin)

            Case BXtraTabPagePrilohy.Name
                Dim uPanel As New uPanelGridFileEcoSun
                page.AddPanel(uPanel, LayNew)
                uPanel.InitAsChildEdit(EditObject, tVtzZariadenieBase.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin)

            Case BXtraTabPagePoznamky.Name
                ' Notes use a rich-text control bound directly to Poznamka instead of a child
                ' collection.
                Dim ucRTFPanel As New RTFpanel
                page.AddUserControl(ucRTFPanel)
                BindXpoRtfPanel(ucRTFPanel, tZariadenie.Fields.Poznamka.PropertyName)

            Case BXtraTabPageHarmonogram.Name
                'nie je potrebne naplnat
            Case BXtraTabPagePolozkyZariadenia.Name
                Dim uPanel As New uPanelGridPolozkyZariadenia
                page.AddPanel(uPanel, LayNew)
                uPanel.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.Polozky.PropertyName, Nothing, AplikaciaWin)
            Case BXtraTabPageTechnickeParametre.Name
                Dim uPanel As New uPanelGridTechnickeParametre
                page.AddPanel(uPanel, LayNew)
                uPanel.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.TechnickeParametre.PropertyName, Nothing, AplikaciaWin)
            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim uPanel As New uPanelGrid
                page.AddPanel(uPanel, LayNew)
                uPanel.InitAsChildEdit(EditObject, tVtzZariadenieElektricke.Fields.BezpecnostnePrislusenstva.PropertyName, Nothing, AplikaciaWin)
            Case BXtraTabPageDokumentacia.Name
                Dim uPanel As New uPanelGridZoznamDokumentacie
                page.AddPanel(uPanel, LayNew)
                uPanel.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin)

            Case BXtraTabPageObsluha.Name
                Dim uPanel As New uPanelGridObsluhaVTZ
                page.AddPanel(uPanel, LayNew)
                uPanel.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.ObsluhaZariadenia.PropertyName, Nothing, AplikaciaWin)
            Case BXtraTabPageMaterial.Name
                ' The material grid reads the PolFS collection, with RokPolFS as its year property
                ' and ZakazEdit set to True before it is added.
                Dim uPanel As New uPanelGridMaterial
                uPanel.RokProperty = "RokPolFS"
                uPanel.DC_Postfix = "material"
                uPanel.ZakazEdit = True
                page.AddPanel(uPanel, LayNew)
                uPanel.InitAsChildEdit(EditObject, "PolFS", Nothing, AplikaciaWin)

        End Select
    End Sub


    ''' <summary>
    ''' Typed view of EditObject. The cast throws if EditObject is not a tVtzZariadeniePlynove, so
    ''' callers can use gas-specific members directly.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadeniePlynove
        Get
            Return CType(EditObject, tVtzZariadeniePlynove)
        End Get
    End Property

#End Region


#Region "update rozhranie Fw"

    ''' <summary>
    ''' Skipped in design mode. First the new-record defaults are applied, and EndCurrentEdit
    ''' commits pending editor values at the current binding position of EditCollection. Then layout
    ''' items are shown or hidden according to user and module settings.
    ''' </summary>
    Private Sub EditPlynoveVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            NovyZaznam()
            Me.BindingContext(EditCollection).EndCurrentEdit()
            ' The caption item reading Plynové zariadenie appears only when the user's PruhNadpis
            ' setting is Zobraz.
            If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = Fw.Data.ePruhNadpis.Zobraz Then
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Plynové zariadenie"
            Else
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
            ' Visibility of the operation lookup and the schedule button is delegated to base
            ' helpers; the button follows the VtzModulyPrehliadky setting.
            SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
            SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, "VtzModulyPrehliadky")

            ' Applies again, from the same setting, the price group visibility chosen in InitCena,
            ' this time during Load.
            If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
                LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' For electrical devices this hides the connected-device group and shows the
            ' electrical-kind item. Every other kind, including gas as set in InitProperties,
            ' shows the group and hides that item.
            If EditObjectZariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
                LayoutControlGroupPripojeneZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                LayoutControlGroupPripojeneZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            SubFormPripojeneZariadenia1.LayoutControlItemElektrickeZariadenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            SubFormPripojeneZariadenia1.LayoutControlItemZeriavovaDraha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            SubFormPripojeneZariadenia1.LayoutControlItemTlakovaNadoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' The switchboard items page is hidden and then removed from TabPages, so it does not
            ' appear on this form.
            BXtraTabPagePolozkyRozvadzaca.Visibility = False
            BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)
        End If
    End Sub

    ''' <summary>
    ''' Acts only in new-record mode, where it turns on NovyKopia of the button bar. When the parent
    ''' is a tUmiestnenie, it copies that placement and its organization onto the record, writes
    ''' them into the lookups and disables both, so the device stays under that parent. Any other
    ''' parent type, or no parent, leaves the lookups open.
    ''' </summary>
    Sub NovyZaznam()
        If EditMod = EditMod.NovyZaznam Then
            UcStyriEditTlacitka1.NovyKopia = True
            If Not ParentObject Is Nothing Then
                If TypeOf ParentObject Is tUmiestnenie Then
                    EditObjectZariadenie.Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = EditObjectZariadenie.Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False

                    CType(EditObject, tVtzZariadeniePlynove).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzZariadeniePlynove).UmiestnenieObjekt
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' After the base creates the new record, the parent defaults are applied again and focus moves
    ''' to the evidence number editor.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()
    End Sub


#End Region

#Region "-AKTUALIZACIA FORM TEXT-"

    ''' <summary>
    ''' Raised by the general sub-form when the operation changes. Placements are refiltered by
    ''' organization and operation, and then the title is rebuilt from the current lookup values.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As System.EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' Raised when the organization changes. It refilters operations and placements, rebuilds the
    ''' title, and then may fill the evidence number.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As System.EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        NastavLookupyPodlaOrganizacie()
        SetFormText()

        ' A number is generated only when the Dalveria flag is on, an organization is chosen and
        ' the evidence number is still empty, so a number typed by hand is never overwritten.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Dalveria AndAlso DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) AndAlso Not DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue) Then

            Dim zvolenaOrganizacia As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            ' An organization without an identifier leaves the evidence number empty.
            If zvolenaOrganizacia.IdOrganizacie Is Nothing Then Exit Sub

            ' Starting at the first digit from 1 to 9, this copies characters of the identifier,
            ' so leading zeros are skipped. It stops once four characters are collected. For
            ' example, 00123456 gives 1234 and 0012 gives 12, while an identifier with no digit
            ' above zero leaves the string empty.
            Dim retazec As String = String.Empty
            Dim jeNula As Boolean = False
            For i As Integer = 0 To zvolenaOrganizacia.IdOrganizacie.Length - 1
                If zvolenaOrganizacia.IdOrganizacie(i) > "0"c AndAlso zvolenaOrganizacia.IdOrganizacie(i) <= "9"c Then jeNula = True
                If jeNula Then
                    retazec = retazec & VratCislo(zvolenaOrganizacia.IdOrganizacie(i))
                    If retazec.Length = 4 Then Exit For
                End If
            Next

            ' The organization and the derived number are written to the record, and the editor is
            ' then refreshed from the record value.
            EditObjectZariadenie.Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            EditObjectZariadenie.EvidencneCislo = retazec
            SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo

            ' DoplnEanOver receives the derived number together with the entity type and property
            ' it belongs to. A non-Nothing result replaces the number in both the record and the
            ' editor; a Nothing result keeps the digits derived above.
            Dim vystup = DataSpolFun.DoplnEanOver(EditUnitOfWork, SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue, Nothing, New Tuple(Of System.Type, String)(GetType(tZariadenie), tZariadenie.Fields.EvidencneCislo.PropertyName))
            If vystup IsNot Nothing Then
                EditObjectZariadenie.EvidencneCislo = vystup
                SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
            End If

        End If
    End Sub

    ''' <summary>
    ''' Zero counts as a digit here, unlike in the caller's start test, so zeros after the first
    ''' nonzero digit are kept: 001020 yields 1020.
    ''' </summary>
    Private Function VratCislo(ByVal znak As Char) As Char
        If znak >= "0"c AndAlso znak <= "9"c Then
            Return znak
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Narrows both the operation and the placement lookups to the organization currently selected.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Rebuilds the title from Zariadenie plus each filled lookup, in the order organization,
    ''' operation, placement, joined by slashes. Organization A with placement C and no operation
    ''' gives Zariadenie / A / C.
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim organizacia As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, organizacia.Nazov)

        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prevadzka As tPrevadzka = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, prevadzka.Nazov)

        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie As tUmiestnenie = CType(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, umiestnenie.Popis)
        End If
    End Sub

    ''' <summary>
    ''' Empty for the gas kind, so its calls from Shown, FormLoad and the check handler change
    ''' nothing.
    ''' </summary>
    Private Sub PopisSchopny()
        'plynove zariadnie nie je
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As System.Object, e As System.EventArgs)
        PopisSchopny()

    End Sub

    Private Sub EditPlynoveVTZ_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        If Not Fw.Base.Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Override of the base FormLoad hook; for this form it only calls PopisSchopny.
    ''' </summary>
    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

    ''' <summary>
    ''' Definitions are generated from the current group into DefiniciePrehliadok. Once they exist,
    ''' the group lookup is locked unless Evdafen is set.
    ''' </summary>
    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        ' Passes the record, the fixed kind key ZariadeniePlynove, the current group and the
        ' definition collection to the shared generator.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadeniePlynove", CType(EditObject, tZariadenie).Skupina, CType(EditObject, tVtzZariadeniePlynove).DefiniciePrehliadok)
    End Sub

#Region "REAGOVANIE NA ZMENU V PANELOCH"
    ''' <summary>
    ''' The field initializer runs right after the base constructor and before the constructor body,
    ''' so the panel already exists when InitProperties adds it to the schedule page. WithEvents
    ''' lets the handler below receive its row changes.
    ''' </summary>
    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadok

    ''' <summary>
    ''' Runs when rows of the schedule grid change and re-evaluates whether the group lookup stays
    ''' editable. Nothing happens when there is no EditObject.
    ''' </summary>
    Public Sub EditPlynoveVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject IsNot Nothing Then
            Dim Definicia As XPCollectionSun = CType(EditObject, tVtzZariadeniePlynove).DefiniciePrehliadok
            If Definicia IsNot Nothing Then
                ' The group can be changed only while no inspection definitions exist, because the
                ' definitions are generated from the group. The Evdafen flag lifts this lock. A
                ' Nothing collection leaves the lookup as it was.
                If Definicia.Count < 1 Then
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
#End Region


#Region "layout upgrade button"
    ''' <summary>
    ''' Layout upgrades of the main layout control are passed to the base LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
#End Region
End Class
End Namespace
