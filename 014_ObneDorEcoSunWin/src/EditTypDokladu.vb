#Region " Imports "

Imports DevExpress.Export
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports
Imports DevExpress.XtraRichEdit
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports System.Collections.Generic

#End Region

Partial Public Class EditTypDokladu

    Inherits _frmEditDetail

#Region "Designer"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTypDokladu))
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDphVykazovat)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenNajcastejsie)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelVrchny)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditVydavatZaCenu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditCisRad2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditProtiTyp)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditCisRad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhUctDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphVypocet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSplatnost)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelSpodny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNulovu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZakladnu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhUctDokladuFA)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeuctovatSkl)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeuctovatFA)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSablona1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSablona2)
        Me.BLayoutControl1.Controls.Add(Me.BEditReport2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPokladna)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControl1.Controls.Add(Me.LookUpEditOSSstat)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSchvalovanie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZaokruhlovanieDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZaokruhlovanieDokladCM)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNovyTrvalaObjednavka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSpecialnyUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSpecDruhUctDokl)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditObjNerobitRezervaciu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZaokruhlitBlocekPodlaFenrevel)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDokladPreFV, Me.BLayoutControlItemEshop})
        Me.BLayoutControl1.LayoutVersion = "7"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(0, 295, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditXpcDokladPreFV
        '
        Me.BLookUpEditXpcDokladPreFV.DajLenPrezeranie = False
        Me.BLookUpEditXpcDokladPreFV.EditValueObject = Nothing
        Me.BLookUpEditXpcDokladPreFV.EnterIndex = 0
        Me.BLookUpEditXpcDokladPreFV.EnterStop = False
        Me.BLookUpEditXpcDokladPreFV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDokladPreFV, "BLookUpEditXpcDokladPreFV")
        Me.BLookUpEditXpcDokladPreFV.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDokladPreFV.Name = "BLookUpEditXpcDokladPreFV"
        Me.BLookUpEditXpcDokladPreFV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDokladPreFV.NoUpAndDown = True
        CType(Me.BLookUpEditXpcDokladPreFV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDokladPreFV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDokladPreFV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDokladPreFV.VypniTriBodkyTlacitka = False
        '
        'BCheckEditEshop
        '
        Me.BCheckEditEshop.EnterIndex = 0
        Me.BCheckEditEshop.EnterStop = False
        Me.BCheckEditEshop.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEshop, "BCheckEditEshop")
        Me.BCheckEditEshop.MenuManager = Me.BarManagerEdit
        Me.BCheckEditEshop.Name = "BCheckEditEshop"
        Me.BCheckEditEshop.Properties.Caption = resources.GetString("BCheckEditEshop.Properties.Caption")
        Me.BCheckEditEshop.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu
        '
        Me.BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu.EnterIndex = 0
        Me.BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu.EnterStop = False
        Me.BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu, "BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu")
        Me.BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu.Name = "BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu"
        Me.BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu.Properties.Caption = resources.GetString("BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu.Properties.Caption")
        Me.BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUplPrenosDP
        '
        Me.BCheckEditUplPrenosDP.EnterIndex = 0
        Me.BCheckEditUplPrenosDP.EnterStop = False
        Me.BCheckEditUplPrenosDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUplPrenosDP, "BCheckEditUplPrenosDP")
        Me.BCheckEditUplPrenosDP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUplPrenosDP.Name = "BCheckEditUplPrenosDP"
        Me.BCheckEditUplPrenosDP.Properties.Caption = resources.GetString("BCheckEditUplPrenosDP.Properties.Caption")
        Me.BCheckEditUplPrenosDP.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit25ods6
        '
        Me.BCheckEdit25ods6.EnterIndex = 0
        Me.BCheckEdit25ods6.EnterStop = False
        Me.BCheckEdit25ods6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit25ods6, "BCheckEdit25ods6")
        Me.BCheckEdit25ods6.MenuManager = Me.BarManagerEdit
        Me.BCheckEdit25ods6.Name = "BCheckEdit25ods6"
        Me.BCheckEdit25ods6.Properties.Caption = resources.GetString("BCheckEdit25ods6.Properties.Caption")
        Me.BCheckEdit25ods6.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCPvlastna
        '
        Me.BCheckEditCPvlastna.EnterIndex = 0
        Me.BCheckEditCPvlastna.EnterStop = False
        Me.BCheckEditCPvlastna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCPvlastna, "BCheckEditCPvlastna")
        Me.BCheckEditCPvlastna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditCPvlastna.Name = "BCheckEditCPvlastna"
        Me.BCheckEditCPvlastna.Properties.Caption = resources.GetString("BCheckEditCPvlastna.Properties.Caption")
        Me.BCheckEditCPvlastna.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditBlockySkenovanie
        '
        Me.BLookUpEditBlockySkenovanie.DajLenPrezeranie = False
        Me.BLookUpEditBlockySkenovanie.EditValueObject = Nothing
        Me.BLookUpEditBlockySkenovanie.EnterIndex = 0
        Me.BLookUpEditBlockySkenovanie.EnterStop = False
        Me.BLookUpEditBlockySkenovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditBlockySkenovanie, "BLookUpEditBlockySkenovanie")
        Me.BLookUpEditBlockySkenovanie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditBlockySkenovanie.Name = "BLookUpEditBlockySkenovanie"
        Me.BLookUpEditBlockySkenovanie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditBlockySkenovanie.NoUpAndDown = True
        CType(Me.BLookUpEditBlockySkenovanie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditBlockySkenovanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditBlockySkenovanie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditBlockySkenovanie.VypniTriBodkyTlacitka = False
        '
        'BCheckEditNeuctovatUhradyFa
        '
        Me.BCheckEditNeuctovatUhradyFa.EnterIndex = 0
        Me.BCheckEditNeuctovatUhradyFa.EnterStop = False
        Me.BCheckEditNeuctovatUhradyFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeuctovatUhradyFa, "BCheckEditNeuctovatUhradyFa")
        Me.BCheckEditNeuctovatUhradyFa.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeuctovatUhradyFa.Name = "BCheckEditNeuctovatUhradyFa"
        Me.BCheckEditNeuctovatUhradyFa.Properties.Caption = resources.GetString("BCheckEditNeuctovatUhradyFa.Properties.Caption")
        Me.BCheckEditNeuctovatUhradyFa.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoVlastnaAdresa
        '
        Me.BLookUpEditXnoVlastnaAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoVlastnaAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoVlastnaAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoVlastnaAdresa.EnterIndex = 0
        Me.BLookUpEditXnoVlastnaAdresa.EnterStop = False
        Me.BLookUpEditXnoVlastnaAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoVlastnaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVlastnaAdresa, "BLookUpEditXnoVlastnaAdresa")
        Me.BLookUpEditXnoVlastnaAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVlastnaAdresa.Name = "BLookUpEditXnoVlastnaAdresa"
        Me.BLookUpEditXnoVlastnaAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVlastnaAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoVlastnaAdresa.ParentObject = Nothing
        CType(Me.BLookUpEditXnoVlastnaAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVlastnaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVlastnaAdresa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVlastnaAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoVlastnaAdresa.VypniGridTlacitko = False
        Me.BLookUpEditXnoVlastnaAdresa.VypniNovy = False
        Me.BLookUpEditXnoVlastnaAdresa.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditSkontoDatum
        '
        Me.BImageComboBoxEditSkontoDatum.EnterIndex = 0
        Me.BImageComboBoxEditSkontoDatum.EnterStop = False
        Me.BImageComboBoxEditSkontoDatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditSkontoDatum, "BImageComboBoxEditSkontoDatum")
        Me.BImageComboBoxEditSkontoDatum.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditSkontoDatum.Name = "BImageComboBoxEditSkontoDatum"
        Me.BImageComboBoxEditSkontoDatum.NoUpAndDown = True
        CType(Me.BImageComboBoxEditSkontoDatum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditSkontoDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditSkontoDatum.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNapocitatDoBilancie
        '
        Me.BCheckEditNapocitatDoBilancie.EnterIndex = 0
        Me.BCheckEditNapocitatDoBilancie.EnterStop = False
        Me.BCheckEditNapocitatDoBilancie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNapocitatDoBilancie, "BCheckEditNapocitatDoBilancie")
        Me.BCheckEditNapocitatDoBilancie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNapocitatDoBilancie.Name = "BCheckEditNapocitatDoBilancie"
        Me.BCheckEditNapocitatDoBilancie.Properties.Caption = resources.GetString("BCheckEditNapocitatDoBilancie.Properties.Caption")
        Me.BCheckEditNapocitatDoBilancie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPoVybaveniObjMoznostZmenitOrg
        '
        Me.BCheckEditPoVybaveniObjMoznostZmenitOrg.EnterIndex = 0
        Me.BCheckEditPoVybaveniObjMoznostZmenitOrg.EnterStop = False
        Me.BCheckEditPoVybaveniObjMoznostZmenitOrg.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPoVybaveniObjMoznostZmenitOrg, "BCheckEditPoVybaveniObjMoznostZmenitOrg")
        Me.BCheckEditPoVybaveniObjMoznostZmenitOrg.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPoVybaveniObjMoznostZmenitOrg.Name = "BCheckEditPoVybaveniObjMoznostZmenitOrg"
        Me.BCheckEditPoVybaveniObjMoznostZmenitOrg.Properties.Caption = resources.GetString("BCheckEditPoVybaveniObjMoznostZmenitOrg.Properties.Caption")
        Me.BCheckEditPoVybaveniObjMoznostZmenitOrg.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeulozitDokladBezNapojeniaNaObjednavku
        '
        Me.BCheckEditNeulozitDokladBezNapojeniaNaObjednavku.EnterIndex = 0
        Me.BCheckEditNeulozitDokladBezNapojeniaNaObjednavku.EnterStop = False
        Me.BCheckEditNeulozitDokladBezNapojeniaNaObjednavku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeulozitDokladBezNapojeniaNaObjednavku, "BCheckEditNeulozitDokladBezNapojeniaNaObjednavku")
        Me.BCheckEditNeulozitDokladBezNapojeniaNaObjednavku.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeulozitDokladBezNapojeniaNaObjednavku.Name = "BCheckEditNeulozitDokladBezNapojeniaNaObjednavku"
        Me.BCheckEditNeulozitDokladBezNapojeniaNaObjednavku.Properties.Caption = resources.GetString("BCheckEditNeulozitDokladBezNapojeniaNaObjednavku.Properties.Caption")
        Me.BCheckEditNeulozitDokladBezNapojeniaNaObjednavku.StyleController = Me.BLayoutControl1
        '
        'RtFpanelText1
        '
        resources.ApplyResources(Me.RtFpanelText1, "RtFpanelText1")
        Me.RtFpanelText1.Name = "RtFpanelText1"
        Me.RtFpanelText1.ParentPanel = Nothing
        Me.RtFpanelText1.SablonaKluc = Nothing
        '
        'BCalcEditPriUhradeXDni
        '
        Me.BCalcEditPriUhradeXDni.EnterIndex = 0
        Me.BCalcEditPriUhradeXDni.EnterStop = False
        Me.BCalcEditPriUhradeXDni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriUhradeXDni, "BCalcEditPriUhradeXDni")
        Me.BCalcEditPriUhradeXDni.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPriUhradeXDni.Name = "BCalcEditPriUhradeXDni"
        Me.BCalcEditPriUhradeXDni.NemenitDisabledColor = False
        Me.BCalcEditPriUhradeXDni.NezobrazovatKalkulacku = True
        Me.BCalcEditPriUhradeXDni.NezobrazovatNulu = False
        CType(Me.BCalcEditPriUhradeXDni.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPriUhradeXDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPriUhradeXDni.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriUhradeXDni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPercentoSkonta
        '
        Me.BCalcEditPercentoSkonta.EnterIndex = 0
        Me.BCalcEditPercentoSkonta.EnterStop = False
        Me.BCalcEditPercentoSkonta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoSkonta, "BCalcEditPercentoSkonta")
        Me.BCalcEditPercentoSkonta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPercentoSkonta.Name = "BCalcEditPercentoSkonta"
        Me.BCalcEditPercentoSkonta.NemenitDisabledColor = False
        Me.BCalcEditPercentoSkonta.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoSkonta.NezobrazovatNulu = False
        CType(Me.BCalcEditPercentoSkonta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoSkonta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoSkonta.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoSkonta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditVyraditzMajetku
        '
        Me.BCheckEditVyraditzMajetku.EnterIndex = 0
        Me.BCheckEditVyraditzMajetku.EnterStop = False
        Me.BCheckEditVyraditzMajetku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyraditzMajetku, "BCheckEditVyraditzMajetku")
        Me.BCheckEditVyraditzMajetku.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyraditzMajetku.Name = "BCheckEditVyraditzMajetku"
        Me.BCheckEditVyraditzMajetku.Properties.Caption = resources.GetString("BCheckEditVyraditzMajetku.Properties.Caption")
        Me.BCheckEditVyraditzMajetku.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZaraditDoMajetku
        '
        Me.BCheckEditZaraditDoMajetku.EnterIndex = 0
        Me.BCheckEditZaraditDoMajetku.EnterStop = False
        Me.BCheckEditZaraditDoMajetku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZaraditDoMajetku, "BCheckEditZaraditDoMajetku")
        Me.BCheckEditZaraditDoMajetku.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZaraditDoMajetku.Name = "BCheckEditZaraditDoMajetku"
        Me.BCheckEditZaraditDoMajetku.Properties.Caption = resources.GetString("BCheckEditZaraditDoMajetku.Properties.Caption")
        Me.BCheckEditZaraditDoMajetku.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepovolitDL
        '
        Me.BCheckEditNepovolitDL.EnterIndex = 0
        Me.BCheckEditNepovolitDL.EnterStop = False
        Me.BCheckEditNepovolitDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepovolitDL, "BCheckEditNepovolitDL")
        Me.BCheckEditNepovolitDL.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepovolitDL.Name = "BCheckEditNepovolitDL"
        Me.BCheckEditNepovolitDL.Properties.Caption = resources.GetString("BCheckEditNepovolitDL.Properties.Caption")
        Me.BCheckEditNepovolitDL.StyleController = Me.BLayoutControl1
        '
        'BTextEditMailovaAdresa
        '
        Me.BTextEditMailovaAdresa.EnterIndex = 0
        Me.BTextEditMailovaAdresa.EnterStop = False
        Me.BTextEditMailovaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMailovaAdresa, "BTextEditMailovaAdresa")
        Me.BTextEditMailovaAdresa.MenuManager = Me.BarManagerEdit
        Me.BTextEditMailovaAdresa.Name = "BTextEditMailovaAdresa"
        Me.BTextEditMailovaAdresa.NoUpAndDown = True
        Me.BTextEditMailovaAdresa.ReadOnlyKeepNormalColors = True
        Me.BTextEditMailovaAdresa.StyleController = Me.BLayoutControl1
        '
        'BTextEditMenoPreMail
        '
        Me.BTextEditMenoPreMail.EnterIndex = 0
        Me.BTextEditMenoPreMail.EnterStop = False
        Me.BTextEditMenoPreMail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMenoPreMail, "BTextEditMenoPreMail")
        Me.BTextEditMenoPreMail.MenuManager = Me.BarManagerEdit
        Me.BTextEditMenoPreMail.Name = "BTextEditMenoPreMail"
        Me.BTextEditMenoPreMail.NoUpAndDown = True
        Me.BTextEditMenoPreMail.ReadOnlyKeepNormalColors = True
        Me.BTextEditMenoPreMail.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPovinneHS
        '
        Me.BCheckEditPovinneHS.EnterIndex = 0
        Me.BCheckEditPovinneHS.EnterStop = False
        Me.BCheckEditPovinneHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPovinneHS, "BCheckEditPovinneHS")
        Me.BCheckEditPovinneHS.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPovinneHS.Name = "BCheckEditPovinneHS"
        Me.BCheckEditPovinneHS.Properties.Caption = resources.GetString("BCheckEditPovinneHS.Properties.Caption")
        Me.BCheckEditPovinneHS.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVirtualnyDoklad
        '
        Me.BCheckEditVirtualnyDoklad.EnterIndex = 0
        Me.BCheckEditVirtualnyDoklad.EnterStop = False
        Me.BCheckEditVirtualnyDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVirtualnyDoklad, "BCheckEditVirtualnyDoklad")
        Me.BCheckEditVirtualnyDoklad.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVirtualnyDoklad.Name = "BCheckEditVirtualnyDoklad"
        Me.BCheckEditVirtualnyDoklad.Properties.Caption = resources.GetString("BCheckEditVirtualnyDoklad.Properties.Caption")
        Me.BCheckEditVirtualnyDoklad.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNovyVyraditZoSkladu
        '
        Me.BCheckEditNovyVyraditZoSkladu.EnterIndex = 0
        Me.BCheckEditNovyVyraditZoSkladu.EnterStop = False
        Me.BCheckEditNovyVyraditZoSkladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNovyVyraditZoSkladu, "BCheckEditNovyVyraditZoSkladu")
        Me.BCheckEditNovyVyraditZoSkladu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNovyVyraditZoSkladu.Name = "BCheckEditNovyVyraditZoSkladu"
        Me.BCheckEditNovyVyraditZoSkladu.Properties.Caption = resources.GetString("BCheckEditNovyVyraditZoSkladu.Properties.Caption")
        Me.BCheckEditNovyVyraditZoSkladu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeuplatnovatRezimDphKomodita
        '
        Me.BCheckEditNeuplatnovatRezimDphKomodita.EnterIndex = 0
        Me.BCheckEditNeuplatnovatRezimDphKomodita.EnterStop = False
        Me.BCheckEditNeuplatnovatRezimDphKomodita.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditNeuplatnovatRezimDphKomodita, "BCheckEditNeuplatnovatRezimDphKomodita")
        Me.BCheckEditNeuplatnovatRezimDphKomodita.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeuplatnovatRezimDphKomodita.Name = "BCheckEditNeuplatnovatRezimDphKomodita"
        Me.BCheckEditNeuplatnovatRezimDphKomodita.Properties.Caption = resources.GetString("BCheckEditNeuplatnovatRezimDphKomodita.Properties.Caption")
        Me.BCheckEditNeuplatnovatRezimDphKomodita.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNemenitVydajPodlaKomponentara
        '
        Me.BCheckEditNemenitVydajPodlaKomponentara.EnterIndex = 0
        Me.BCheckEditNemenitVydajPodlaKomponentara.EnterStop = False
        Me.BCheckEditNemenitVydajPodlaKomponentara.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNemenitVydajPodlaKomponentara, "BCheckEditNemenitVydajPodlaKomponentara")
        Me.BCheckEditNemenitVydajPodlaKomponentara.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNemenitVydajPodlaKomponentara.Name = "BCheckEditNemenitVydajPodlaKomponentara"
        Me.BCheckEditNemenitVydajPodlaKomponentara.Properties.Caption = resources.GetString("BCheckEditNemenitVydajPodlaKomponentara.Properties.Caption")
        Me.BCheckEditNemenitVydajPodlaKomponentara.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrenosPoznOrg
        '
        Me.BCheckEditPrenosPoznOrg.EnterIndex = 0
        Me.BCheckEditPrenosPoznOrg.EnterStop = False
        Me.BCheckEditPrenosPoznOrg.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrenosPoznOrg, "BCheckEditPrenosPoznOrg")
        Me.BCheckEditPrenosPoznOrg.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPrenosPoznOrg.Name = "BCheckEditPrenosPoznOrg"
        Me.BCheckEditPrenosPoznOrg.Properties.Caption = resources.GetString("BCheckEditPrenosPoznOrg.Properties.Caption")
        Me.BCheckEditPrenosPoznOrg.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSaldoInaPohladavkaZavazok
        '
        Me.BCheckEditSaldoInaPohladavkaZavazok.EnterIndex = 0
        Me.BCheckEditSaldoInaPohladavkaZavazok.EnterStop = False
        Me.BCheckEditSaldoInaPohladavkaZavazok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSaldoInaPohladavkaZavazok, "BCheckEditSaldoInaPohladavkaZavazok")
        Me.BCheckEditSaldoInaPohladavkaZavazok.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSaldoInaPohladavkaZavazok.Name = "BCheckEditSaldoInaPohladavkaZavazok"
        Me.BCheckEditSaldoInaPohladavkaZavazok.Properties.Caption = resources.GetString("BCheckEditSaldoInaPohladavkaZavazok.Properties.Caption")
        Me.BCheckEditSaldoInaPohladavkaZavazok.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeuplatnitSpotrebnuDan
        '
        Me.BCheckEditNeuplatnitSpotrebnuDan.EnterIndex = 0
        Me.BCheckEditNeuplatnitSpotrebnuDan.EnterStop = False
        Me.BCheckEditNeuplatnitSpotrebnuDan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeuplatnitSpotrebnuDan, "BCheckEditNeuplatnitSpotrebnuDan")
        Me.BCheckEditNeuplatnitSpotrebnuDan.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeuplatnitSpotrebnuDan.Name = "BCheckEditNeuplatnitSpotrebnuDan"
        Me.BCheckEditNeuplatnitSpotrebnuDan.Properties.Caption = resources.GetString("BCheckEditNeuplatnitSpotrebnuDan.Properties.Caption")
        Me.BCheckEditNeuplatnitSpotrebnuDan.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZakazGenerovatDLFA
        '
        Me.BCheckEditZakazGenerovatDLFA.EnterIndex = 0
        Me.BCheckEditZakazGenerovatDLFA.EnterStop = False
        Me.BCheckEditZakazGenerovatDLFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZakazGenerovatDLFA, "BCheckEditZakazGenerovatDLFA")
        Me.BCheckEditZakazGenerovatDLFA.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZakazGenerovatDLFA.Name = "BCheckEditZakazGenerovatDLFA"
        Me.BCheckEditZakazGenerovatDLFA.Properties.Caption = resources.GetString("BCheckEditZakazGenerovatDLFA.Properties.Caption")
        Me.BCheckEditZakazGenerovatDLFA.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZakazGenerovatDL
        '
        Me.BCheckEditZakazGenerovatDL.EnterIndex = 0
        Me.BCheckEditZakazGenerovatDL.EnterStop = False
        Me.BCheckEditZakazGenerovatDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZakazGenerovatDL, "BCheckEditZakazGenerovatDL")
        Me.BCheckEditZakazGenerovatDL.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZakazGenerovatDL.Name = "BCheckEditZakazGenerovatDL"
        Me.BCheckEditZakazGenerovatDL.Properties.Caption = resources.GetString("BCheckEditZakazGenerovatDL.Properties.Caption")
        Me.BCheckEditZakazGenerovatDL.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZakazCezShop
        '
        Me.BCheckEditZakazCezShop.EnterIndex = 0
        Me.BCheckEditZakazCezShop.EnterStop = False
        Me.BCheckEditZakazCezShop.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZakazCezShop, "BCheckEditZakazCezShop")
        Me.BCheckEditZakazCezShop.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZakazCezShop.Name = "BCheckEditZakazCezShop"
        Me.BCheckEditZakazCezShop.Properties.Caption = resources.GetString("BCheckEditZakazCezShop.Properties.Caption")
        Me.BCheckEditZakazCezShop.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriUhradeGenerovatZavazok
        '
        Me.BCheckEditPriUhradeGenerovatZavazok.EnterIndex = 0
        Me.BCheckEditPriUhradeGenerovatZavazok.EnterStop = False
        Me.BCheckEditPriUhradeGenerovatZavazok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriUhradeGenerovatZavazok, "BCheckEditPriUhradeGenerovatZavazok")
        Me.BCheckEditPriUhradeGenerovatZavazok.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPriUhradeGenerovatZavazok.Name = "BCheckEditPriUhradeGenerovatZavazok"
        Me.BCheckEditPriUhradeGenerovatZavazok.Properties.Caption = resources.GetString("BCheckEditPriUhradeGenerovatZavazok.Properties.Caption")
        Me.BCheckEditPriUhradeGenerovatZavazok.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeponukatDoPreddavkov
        '
        Me.BCheckEditNeponukatDoPreddavkov.EnterIndex = 0
        Me.BCheckEditNeponukatDoPreddavkov.EnterStop = False
        Me.BCheckEditNeponukatDoPreddavkov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeponukatDoPreddavkov, "BCheckEditNeponukatDoPreddavkov")
        Me.BCheckEditNeponukatDoPreddavkov.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeponukatDoPreddavkov.Name = "BCheckEditNeponukatDoPreddavkov"
        Me.BCheckEditNeponukatDoPreddavkov.Properties.Caption = resources.GetString("BCheckEditNeponukatDoPreddavkov.Properties.Caption")
        Me.BCheckEditNeponukatDoPreddavkov.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditVlastnyBU
        '
        Me.BLookUpEditVlastnyBU.DajLenPrezeranie = False
        Me.BLookUpEditVlastnyBU.EditValueObject = Nothing
        Me.BLookUpEditVlastnyBU.EnterIndex = 0
        Me.BLookUpEditVlastnyBU.EnterStop = False
        Me.BLookUpEditVlastnyBU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVlastnyBU, "BLookUpEditVlastnyBU")
        Me.BLookUpEditVlastnyBU.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVlastnyBU.Name = "BLookUpEditVlastnyBU"
        Me.BLookUpEditVlastnyBU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVlastnyBU.NoUpAndDown = True
        CType(Me.BLookUpEditVlastnyBU.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVlastnyBU.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVlastnyBU.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVlastnyBU.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditProtiSklad
        '
        Me.BLookUpEditProtiSklad.DajLenPrezeranie = False
        Me.BLookUpEditProtiSklad.EditValueObject = Nothing
        Me.BLookUpEditProtiSklad.EnterIndex = 0
        Me.BLookUpEditProtiSklad.EnterMoveNextControl = True
        Me.BLookUpEditProtiSklad.EnterStop = False
        Me.BLookUpEditProtiSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditProtiSklad, "BLookUpEditProtiSklad")
        Me.BLookUpEditProtiSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditProtiSklad.Name = "BLookUpEditProtiSklad"
        Me.BLookUpEditProtiSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditProtiSklad.NoUpAndDown = True
        CType(Me.BLookUpEditProtiSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditProtiSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditProtiSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditProtiSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditProtiSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditProtiSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditProtiSklad.Properties.NullText")
        Me.BLookUpEditProtiSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditProtiSklad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditSklad
        '
        Me.BLookUpEditSklad.DajLenPrezeranie = False
        Me.BLookUpEditSklad.EditValueObject = Nothing
        Me.BLookUpEditSklad.EnterIndex = 0
        Me.BLookUpEditSklad.EnterMoveNextControl = True
        Me.BLookUpEditSklad.EnterStop = False
        Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSklad, "BLookUpEditSklad")
        Me.BLookUpEditSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        CType(Me.BLookUpEditSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditSklad.Properties.NullText")
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'BCheckEditBezhotovostna
        '
        Me.BCheckEditBezhotovostna.EnterIndex = 0
        Me.BCheckEditBezhotovostna.EnterStop = False
        Me.BCheckEditBezhotovostna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditBezhotovostna, "BCheckEditBezhotovostna")
        Me.BCheckEditBezhotovostna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditBezhotovostna.Name = "BCheckEditBezhotovostna"
        Me.BCheckEditBezhotovostna.Properties.Caption = resources.GetString("BCheckEditBezhotovostna.Properties.Caption")
        Me.BCheckEditBezhotovostna.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepozivat
        '
        Me.BCheckEditNepozivat.EnterIndex = 0
        Me.BCheckEditNepozivat.EnterStop = False
        Me.BCheckEditNepozivat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepozivat, "BCheckEditNepozivat")
        Me.BCheckEditNepozivat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepozivat.Name = "BCheckEditNepozivat"
        Me.BCheckEditNepozivat.Properties.Caption = resources.GetString("BCheckEditNepozivat.Properties.Caption")
        Me.BCheckEditNepozivat.StyleController = Me.BLayoutControl1
        '
        'LookUpEditDphSadzbaZakladna
        '
        Me.LookUpEditDphSadzbaZakladna.DajLenPrezeranie = False
        Me.LookUpEditDphSadzbaZakladna.EditValueObject = Nothing
        Me.LookUpEditDphSadzbaZakladna.EnterIndex = 0
        Me.LookUpEditDphSadzbaZakladna.EnterStop = False
        Me.LookUpEditDphSadzbaZakladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.LookUpEditDphSadzbaZakladna, "LookUpEditDphSadzbaZakladna")
        Me.LookUpEditDphSadzbaZakladna.MenuManager = Me.BarManagerEdit
        Me.LookUpEditDphSadzbaZakladna.Name = "LookUpEditDphSadzbaZakladna"
        Me.LookUpEditDphSadzbaZakladna.NoCriteriaAutoHodnota = False
        Me.LookUpEditDphSadzbaZakladna.NoUpAndDown = True
        CType(Me.LookUpEditDphSadzbaZakladna.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("LookUpEditDphSadzbaZakladna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.LookUpEditDphSadzbaZakladna.StyleController = Me.BLayoutControl1
        Me.LookUpEditDphSadzbaZakladna.VypniTriBodkyTlacitka = False
        '
        'LookUpEditDphSadzbaZnizena
        '
        Me.LookUpEditDphSadzbaZnizena.DajLenPrezeranie = False
        Me.LookUpEditDphSadzbaZnizena.EditValueObject = Nothing
        Me.LookUpEditDphSadzbaZnizena.EnterIndex = 0
        Me.LookUpEditDphSadzbaZnizena.EnterStop = False
        Me.LookUpEditDphSadzbaZnizena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.LookUpEditDphSadzbaZnizena, "LookUpEditDphSadzbaZnizena")
        Me.LookUpEditDphSadzbaZnizena.MenuManager = Me.BarManagerEdit
        Me.LookUpEditDphSadzbaZnizena.Name = "LookUpEditDphSadzbaZnizena"
        Me.LookUpEditDphSadzbaZnizena.NoCriteriaAutoHodnota = False
        Me.LookUpEditDphSadzbaZnizena.NoUpAndDown = True
        CType(Me.LookUpEditDphSadzbaZnizena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("LookUpEditDphSadzbaZnizena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.LookUpEditDphSadzbaZnizena.StyleController = Me.BLayoutControl1
        Me.LookUpEditDphSadzbaZnizena.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZakladnu2
        '
        Me.BLookUpEditZakladnu2.DajLenPrezeranie = False
        Me.BLookUpEditZakladnu2.EditValueObject = Nothing
        Me.BLookUpEditZakladnu2.EnterIndex = 0
        Me.BLookUpEditZakladnu2.EnterStop = False
        Me.BLookUpEditZakladnu2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZakladnu2, "BLookUpEditZakladnu2")
        Me.BLookUpEditZakladnu2.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZakladnu2.Name = "BLookUpEditZakladnu2"
        Me.BLookUpEditZakladnu2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZakladnu2.NoUpAndDown = True
        CType(Me.BLookUpEditZakladnu2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZakladnu2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZakladnu2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZakladnu2.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcMena
        '
        Me.BLookUpEditXpcMena.DajLenPrezeranie = False
        Me.BLookUpEditXpcMena.EditValueObject = Nothing
        Me.BLookUpEditXpcMena.EnterIndex = 0
        Me.BLookUpEditXpcMena.EnterStop = False
        Me.BLookUpEditXpcMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMena, "BLookUpEditXpcMena")
        Me.BLookUpEditXpcMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcMena.Name = "BLookUpEditXpcMena"
        Me.BLookUpEditXpcMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMena.NoUpAndDown = True
        CType(Me.BLookUpEditXpcMena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMena.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditFormaUhrady
        '
        Me.BImageComboBoxEditFormaUhrady.EnterIndex = 0
        Me.BImageComboBoxEditFormaUhrady.EnterStop = False
        Me.BImageComboBoxEditFormaUhrady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFormaUhrady, "BImageComboBoxEditFormaUhrady")
        Me.BImageComboBoxEditFormaUhrady.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditFormaUhrady.Name = "BImageComboBoxEditFormaUhrady"
    End Sub

#End Region

End Class
