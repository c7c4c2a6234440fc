Namespace EcoSun.Win.Fenrevel
Partial Class EditPE
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPE))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BCheckEditPriznak2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriznak2, "BCheckEditPriznak2")
        Me.BCheckEditPriznak2.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPriznak2.Name = "BCheckEditPriznak2"
        Me.BCheckEditPriznak2.Properties.Caption = resources.GetString("BCheckEditPriznak2.Properties.Caption")
        Me.BCheckEditPriznak2.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloObj.EnterIndex = 0
        Me.BTextEditCisloObj.EnterStop = False
        Me.BTextEditCisloObj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloObj, "BTextEditCisloObj")
        Me.BTextEditCisloObj.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloObj.Name = "BTextEditCisloObj"
        Me.BTextEditCisloObj.NoUpAndDown = True
        Me.BTextEditCisloObj.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloObj.StyleController = Me.BLayoutControl1
        Me.BCalcEditCasNarocnost.EnterIndex = 0
        Me.BCalcEditCasNarocnost.EnterStop = False
        Me.BCalcEditCasNarocnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCasNarocnost, "BCalcEditCasNarocnost")
        Me.BCalcEditCasNarocnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCasNarocnost.Name = "BCalcEditCasNarocnost"
        Me.BCalcEditCasNarocnost.NemenitDisabledColor = False
        Me.BCalcEditCasNarocnost.NezobrazovatKalkulacku = True
        Me.BCalcEditCasNarocnost.NezobrazovatNulu = False
        Me.BCalcEditCasNarocnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCasNarocnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCasNarocnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditCasNarocnost.ZobrazovatNulyZaDesCiarkou = False
        Me.BLookUpEditChystal.DajLenPrezeranie = False
        Me.BLookUpEditChystal.EditValueObject = Nothing
        Me.BLookUpEditChystal.EnterIndex = 0
        Me.BLookUpEditChystal.EnterStop = False
        Me.BLookUpEditChystal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditChystal, "BLookUpEditChystal")
        Me.BLookUpEditChystal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditChystal.Name = "BLookUpEditChystal"
        Me.BLookUpEditChystal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditChystal.NoUpAndDown = True
        Me.BLookUpEditChystal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditChystal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditChystal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditChystal.VypniTriBodkyTlacitka = False
        Me.BLookUpEditKontroloval.DajLenPrezeranie = False
        Me.BLookUpEditKontroloval.EditValueObject = Nothing
        Me.BLookUpEditKontroloval.EnterIndex = 0
        Me.BLookUpEditKontroloval.EnterStop = False
        Me.BLookUpEditKontroloval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKontroloval, "BLookUpEditKontroloval")
        Me.BLookUpEditKontroloval.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditKontroloval.Name = "BLookUpEditKontroloval"
        Me.BLookUpEditKontroloval.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKontroloval.NoUpAndDown = True
        Me.BLookUpEditKontroloval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKontroloval.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKontroloval.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKontroloval.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.BDateEditUhradaColnemuUradu, "BDateEditUhradaColnemuUradu")
        Me.BDateEditUhradaColnemuUradu.EnterIndex = 0
        Me.BDateEditUhradaColnemuUradu.EnterStop = False
        Me.BDateEditUhradaColnemuUradu.HodnotaAutomatickyPamatat = False
        Me.BDateEditUhradaColnemuUradu.MenuManager = Me.BarManagerEdit
        Me.BDateEditUhradaColnemuUradu.Name = "BDateEditUhradaColnemuUradu"
        Me.BDateEditUhradaColnemuUradu.NoUpAndDown = True
        Me.BDateEditUhradaColnemuUradu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditUhradaColnemuUradu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditUhradaColnemuUradu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditUhradaColnemuUradu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditUhradaColnemuUradu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditUhradaColnemuUradu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditUhradaColnemuUradu.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPripojitDL.EnterIndex = 0
        Me.BSimpleButtonPripojitDL.EnterMoveNextControl = False
        Me.BSimpleButtonPripojitDL.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPripojitDL, "BSimpleButtonPripojitDL")
        Me.BSimpleButtonPripojitDL.Name = "BSimpleButtonPripojitDL"
        Me.BSimpleButtonPripojitDL.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPripojitDL.StyleController = Me.BLayoutControl1
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.EnterIndex = 0
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.EnterStop = False
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenerovatKorekcnePolozkyPreDPH, "BCheckEditGenerovatKorekcnePolozkyPreDPH")
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.MenuManager = Me.BarManagerEdit
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.Name = "BCheckEditGenerovatKorekcnePolozkyPreDPH"
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.Properties.Caption = resources.GetString("BCheckEditGenerovatKorekcnePolozkyPreDPH.Properties.Caption")
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkonto.EnterIndex = 0
        Me.BCalcEditSkonto.EnterStop = False
        Me.BCalcEditSkonto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSkonto, "BCalcEditSkonto")
        Me.BCalcEditSkonto.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSkonto.Name = "BCalcEditSkonto"
        Me.BCalcEditSkonto.NemenitDisabledColor = False
        Me.BCalcEditSkonto.NezobrazovatKalkulacku = True
        Me.BCalcEditSkonto.NezobrazovatNulu = False
        Me.BCalcEditSkonto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSkonto.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSkonto.Properties.ReadOnly = True
        Me.BCalcEditSkonto.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkonto.ZobrazovatNulyZaDesCiarkou = False
        Me.BImageComboBoxEditSkontoDatum.EnterIndex = 0
        Me.BImageComboBoxEditSkontoDatum.EnterStop = False
        Me.BImageComboBoxEditSkontoDatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditSkontoDatum, "BImageComboBoxEditSkontoDatum")
        Me.BImageComboBoxEditSkontoDatum.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditSkontoDatum.Name = "BImageComboBoxEditSkontoDatum"
        Me.BImageComboBoxEditSkontoDatum.NoUpAndDown = True
        Me.BImageComboBoxEditSkontoDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditSkontoDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditSkontoDatum.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriUhradeXDni.EnterIndex = 0
        Me.BCalcEditPriUhradeXDni.EnterStop = False
        Me.BCalcEditPriUhradeXDni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriUhradeXDni, "BCalcEditPriUhradeXDni")
        Me.BCalcEditPriUhradeXDni.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPriUhradeXDni.Name = "BCalcEditPriUhradeXDni"
        Me.BCalcEditPriUhradeXDni.NemenitDisabledColor = False
        Me.BCalcEditPriUhradeXDni.NezobrazovatKalkulacku = True
        Me.BCalcEditPriUhradeXDni.NezobrazovatNulu = False
        Me.BCalcEditPriUhradeXDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPriUhradeXDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPriUhradeXDni.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriUhradeXDni.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditPercentoSkonta.EnterIndex = 0
        Me.BCalcEditPercentoSkonta.EnterStop = False
        Me.BCalcEditPercentoSkonta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoSkonta, "BCalcEditPercentoSkonta")
        Me.BCalcEditPercentoSkonta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPercentoSkonta.Name = "BCalcEditPercentoSkonta"
        Me.BCalcEditPercentoSkonta.NemenitDisabledColor = False
        Me.BCalcEditPercentoSkonta.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoSkonta.NezobrazovatNulu = False
        Me.BCalcEditPercentoSkonta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoSkonta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoSkonta.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoSkonta.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDateEditDatumNadobudnutia, "BDateEditDatumNadobudnutia")
        Me.BDateEditDatumNadobudnutia.EnterIndex = 0
        Me.BDateEditDatumNadobudnutia.EnterStop = False
        Me.BDateEditDatumNadobudnutia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNadobudnutia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumNadobudnutia.Name = "BDateEditDatumNadobudnutia"
        Me.BDateEditDatumNadobudnutia.NoUpAndDown = True
        Me.BDateEditDatumNadobudnutia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNadobudnutia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNadobudnutia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNadobudnutia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNadobudnutia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNadobudnutia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNadobudnutia.StyleController = Me.BLayoutControl1
        Me.BCheckEditNeponukatVPrikazochNaUhradu.EnterIndex = 0
        Me.BCheckEditNeponukatVPrikazochNaUhradu.EnterStop = False
        Me.BCheckEditNeponukatVPrikazochNaUhradu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeponukatVPrikazochNaUhradu, "BCheckEditNeponukatVPrikazochNaUhradu")
        Me.BCheckEditNeponukatVPrikazochNaUhradu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeponukatVPrikazochNaUhradu.Name = "BCheckEditNeponukatVPrikazochNaUhradu"
        Me.BCheckEditNeponukatVPrikazochNaUhradu.Properties.Caption = resources.GetString("BCheckEditNeponukatVPrikazochNaUhradu.Properties.Caption")
        Me.BCheckEditNeponukatVPrikazochNaUhradu.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditFormaUhrady.EnterIndex = 0
        Me.BImageComboBoxEditFormaUhrady.EnterStop = False
        Me.BImageComboBoxEditFormaUhrady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFormaUhrady, "BImageComboBoxEditFormaUhrady")
        Me.BImageComboBoxEditFormaUhrady.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditFormaUhrady.Name = "BImageComboBoxEditFormaUhrady"
        Me.BImageComboBoxEditFormaUhrady.NoUpAndDown = True
        Me.BImageComboBoxEditFormaUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFormaUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFormaUhrady.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKrajinaPovodu.DajLenPrezeranie = False
        Me.BLookUpEditXpcKrajinaPovodu.EditValueObject = Nothing
        Me.BLookUpEditXpcKrajinaPovodu.EnterIndex = 0
        Me.BLookUpEditXpcKrajinaPovodu.EnterStop = False
        Me.BLookUpEditXpcKrajinaPovodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKrajinaPovodu, "BLookUpEditXpcKrajinaPovodu")
        Me.BLookUpEditXpcKrajinaPovodu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcKrajinaPovodu.Name = "BLookUpEditXpcKrajinaPovodu"
        Me.BLookUpEditXpcKrajinaPovodu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKrajinaPovodu.NoUpAndDown = True
        Me.BLookUpEditXpcKrajinaPovodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKrajinaPovodu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKrajinaPovodu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKrajinaPovodu.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcIntraDodacie.DajLenPrezeranie = False
        Me.BLookUpEditXpcIntraDodacie.EditValueObject = Nothing
        Me.BLookUpEditXpcIntraDodacie.EnterIndex = 0
        Me.BLookUpEditXpcIntraDodacie.EnterStop = False
        Me.BLookUpEditXpcIntraDodacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcIntraDodacie, "BLookUpEditXpcIntraDodacie")
        Me.BLookUpEditXpcIntraDodacie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcIntraDodacie.Name = "BLookUpEditXpcIntraDodacie"
        Me.BLookUpEditXpcIntraDodacie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcIntraDodacie.NoUpAndDown = True
        Me.BLookUpEditXpcIntraDodacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcIntraDodacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcIntraDodacie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcIntraDodacie.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcIntraRegion.DajLenPrezeranie = False
        Me.BLookUpEditXpcIntraRegion.EditValueObject = Nothing
        Me.BLookUpEditXpcIntraRegion.EnterIndex = 0
        Me.BLookUpEditXpcIntraRegion.EnterStop = False
        Me.BLookUpEditXpcIntraRegion.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcIntraRegion, "BLookUpEditXpcIntraRegion")
        Me.BLookUpEditXpcIntraRegion.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcIntraRegion.Name = "BLookUpEditXpcIntraRegion"
        Me.BLookUpEditXpcIntraRegion.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcIntraRegion.NoUpAndDown = True
        Me.BLookUpEditXpcIntraRegion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcIntraRegion.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcIntraRegion.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcIntraRegion.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcIntraDruhObchodu.DajLenPrezeranie = False
        Me.BLookUpEditXpcIntraDruhObchodu.EditValueObject = Nothing
        Me.BLookUpEditXpcIntraDruhObchodu.EnterIndex = 0
        Me.BLookUpEditXpcIntraDruhObchodu.EnterStop = False
        Me.BLookUpEditXpcIntraDruhObchodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcIntraDruhObchodu, "BLookUpEditXpcIntraDruhObchodu")
        Me.BLookUpEditXpcIntraDruhObchodu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcIntraDruhObchodu.Name = "BLookUpEditXpcIntraDruhObchodu"
        Me.BLookUpEditXpcIntraDruhObchodu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcIntraDruhObchodu.NoUpAndDown = True
        Me.BLookUpEditXpcIntraDruhObchodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcIntraDruhObchodu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcIntraDruhObchodu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcIntraDruhObchodu.VypniTriBodkyTlacitka = False
        Me.BTextEditClenskyStat.EnterIndex = 0
        Me.BTextEditClenskyStat.EnterStop = False
        Me.BTextEditClenskyStat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditClenskyStat, "BTextEditClenskyStat")
        Me.BTextEditClenskyStat.MenuManager = Me.BarManagerEdit
        Me.BTextEditClenskyStat.Name = "BTextEditClenskyStat"
        Me.BTextEditClenskyStat.NoUpAndDown = True
        Me.BTextEditClenskyStat.Properties.ReadOnly = True
        Me.BTextEditClenskyStat.ReadOnlyKeepNormalColors = True
        Me.BTextEditClenskyStat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDopravaIntrastat.DajLenPrezeranie = False
        Me.BLookUpEditXpcDopravaIntrastat.EditValueObject = Nothing
        Me.BLookUpEditXpcDopravaIntrastat.EnterIndex = 0
        Me.BLookUpEditXpcDopravaIntrastat.EnterStop = False
        Me.BLookUpEditXpcDopravaIntrastat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDopravaIntrastat, "BLookUpEditXpcDopravaIntrastat")
        Me.BLookUpEditXpcDopravaIntrastat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDopravaIntrastat.Name = "BLookUpEditXpcDopravaIntrastat"
        Me.BLookUpEditXpcDopravaIntrastat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDopravaIntrastat.NoUpAndDown = True
        Me.BLookUpEditXpcDopravaIntrastat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDopravaIntrastat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDopravaIntrastat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDopravaIntrastat.VypniTriBodkyTlacitka = False
        Me.BCheckEditFiltKartLenZaDodavatela.EnterIndex = 0
        Me.BCheckEditFiltKartLenZaDodavatela.EnterStop = False
        Me.BCheckEditFiltKartLenZaDodavatela.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditFiltKartLenZaDodavatela, "BCheckEditFiltKartLenZaDodavatela")
        Me.BCheckEditFiltKartLenZaDodavatela.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFiltKartLenZaDodavatela.Name = "BCheckEditFiltKartLenZaDodavatela"
        Me.BCheckEditFiltKartLenZaDodavatela.Properties.Caption = resources.GetString("BCheckEditFiltKartLenZaDodavatela.Properties.Caption")
        Me.BCheckEditFiltKartLenZaDodavatela.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditICO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditICO.Properties.Buttons1"), CType(resources.GetObject("BTextEditICO.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditICO.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditICO.Properties.Buttons6"), resources.GetObject("BTextEditICO.Properties.Buttons7"), CType(resources.GetObject("BTextEditICO.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditICO.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditFaktAdresa.DajLenPrezeranie = False
        Me.BGridLookUpEditFaktAdresa.DetailMember = Nothing
        Me.BGridLookUpEditFaktAdresa.EditValueObject = Nothing
        Me.BGridLookUpEditFaktAdresa.EnterIndex = 0
        Me.BGridLookUpEditFaktAdresa.EnterStop = False
        Me.BGridLookUpEditFaktAdresa.Funkcie = Nothing
        Me.BGridLookUpEditFaktAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditFaktAdresa, "BGridLookUpEditFaktAdresa")
        Me.BGridLookUpEditFaktAdresa.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditFaktAdresa.Name = "BGridLookUpEditFaktAdresa"
        Me.BGridLookUpEditFaktAdresa.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditFaktAdresa.NoUpAndDown = True
        Me.BGridLookUpEditFaktAdresa.ParentObject = Nothing
        Me.BGridLookUpEditFaktAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditFaktAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditFaktAdresa.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditFaktAdresa.VypniEditTlacitka = False
        Me.BGridLookUpEditFaktAdresa.VypniGridTlacitko = False
        Me.BGridLookUpEditFaktAdresa.VypniNovy = False
        Me.BGridLookUpEditFaktAdresa.VypniTriBodkyTlacitka = False
        Me.BTextEditVS_DL.EnterIndex = 0
        Me.BTextEditVS_DL.EnterStop = False
        Me.BTextEditVS_DL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS_DL, "BTextEditVS_DL")
        Me.BTextEditVS_DL.MenuManager = Me.BarManagerEdit
        Me.BTextEditVS_DL.Name = "BTextEditVS_DL"
        Me.BTextEditVS_DL.NoUpAndDown = True
        Me.BTextEditVS_DL.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS_DL.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditDatumP, "BDateEditDatumP")
        Me.BDateEditDatumP.EnterIndex = 70
        Me.BDateEditDatumP.EnterStop = True
        Me.BDateEditDatumP.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumP.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumP.Name = "BDateEditDatumP"
        Me.BDateEditDatumP.NoUpAndDown = True
        Me.BDateEditDatumP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumP.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumP.StyleController = Me.BLayoutControl1
        Me.BImageComboDphVypocet.EnterIndex = 0
        Me.BImageComboDphVypocet.EnterStop = False
        Me.BImageComboDphVypocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboDphVypocet, "BImageComboDphVypocet")
        Me.BImageComboDphVypocet.MenuManager = Me.BarManagerEdit
        Me.BImageComboDphVypocet.Name = "BImageComboDphVypocet"
        Me.BImageComboDphVypocet.NoUpAndDown = True
        Me.BImageComboDphVypocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboDphVypocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboDphVypocet.StyleController = Me.BLayoutControl1
        Me.BCheckEditDph68D.EnterIndex = 0
        Me.BCheckEditDph68D.EnterStop = False
        Me.BCheckEditDph68D.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDph68D, "BCheckEditDph68D")
        Me.BCheckEditDph68D.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDph68D.Name = "BCheckEditDph68D"
        Me.BCheckEditDph68D.Properties.Caption = resources.GetString("BCheckEditDph68D.Properties.Caption")
        Me.BCheckEditDph68D.StyleController = Me.BLayoutControl1
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPageSumarDph, Me.TabPageDPH, Me.BXtraTabPageUhrady, Me.TabPageKontaciaFA, Me.TabPageKontaciaSkl, Me.TabPageON, Me.TabPageObjednavky, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty, Me.TabPageSarze, Me.TabPagePozicie, Me.TabPageDodacieListy})
        Me.XtraTabControl1.TabStop = False
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
        Me.TabPagePolozky.Visibility = True
        Me.TabPageSumarDph.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
        Me.TabPageSumarDph.Name = "TabPageSumarDph"
        Me.TabPageSumarDph.PageVisibleByUser = True
        Me.TabPageSumarDph.PageVisibleOnFirstStart = True
        Me.TabPageSumarDph.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSumarDph, "TabPageSumarDph")
        Me.TabPageSumarDph.Visibility = True
        Me.TabPageDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.TabPageDPH.Name = "TabPageDPH"
        Me.TabPageDPH.PageVisibleByUser = True
        Me.TabPageDPH.PageVisibleOnFirstStart = True
        Me.TabPageDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDPH, "TabPageDPH")
        Me.TabPageDPH.Visibility = True
        Me.BXtraTabPageUhrady.ImageOptions.Image = My.Resources.Resources.uhrady_prijate
        Me.BXtraTabPageUhrady.Name = "BXtraTabPageUhrady"
        Me.BXtraTabPageUhrady.PageVisibleByUser = True
        Me.BXtraTabPageUhrady.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUhrady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageUhrady, "BXtraTabPageUhrady")
        Me.BXtraTabPageUhrady.Visibility = True
        Me.TabPageKontaciaFA.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontaciaFA.Name = "TabPageKontaciaFA"
        Me.TabPageKontaciaFA.PageVisibleByUser = True
        Me.TabPageKontaciaFA.PageVisibleOnFirstStart = True
        Me.TabPageKontaciaFA.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontaciaFA, "TabPageKontaciaFA")
        Me.TabPageKontaciaFA.Visibility = True
        Me.TabPageKontaciaSkl.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontaciaSkl.Name = "TabPageKontaciaSkl"
        Me.TabPageKontaciaSkl.PageVisibleByUser = True
        Me.TabPageKontaciaSkl.PageVisibleOnFirstStart = True
        Me.TabPageKontaciaSkl.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontaciaSkl, "TabPageKontaciaSkl")
        Me.TabPageKontaciaSkl.Visibility = True
        Me.TabPageON.ImageOptions.Image = My.Resources.Resources.obnak
        Me.TabPageON.Name = "TabPageON"
        Me.TabPageON.PageVisibleByUser = True
        Me.TabPageON.PageVisibleOnFirstStart = True
        Me.TabPageON.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageON, "TabPageON")
        Me.TabPageON.Visibility = True
        Me.TabPageObjednavky.ImageOptions.Image = My.Resources.Resources.objv
        Me.TabPageObjednavky.Name = "TabPageObjednavky"
        Me.TabPageObjednavky.PageVisibleByUser = True
        Me.TabPageObjednavky.PageVisibleOnFirstStart = True
        Me.TabPageObjednavky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageObjednavky, "TabPageObjednavky")
        Me.TabPageObjednavky.Visibility = True
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = True
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        Me.TabPageTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTexty.Name = "TabPageTexty"
        Me.TabPageTexty.PageVisibleByUser = True
        Me.TabPageTexty.PageVisibleOnFirstStart = True
        Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageTexty, "TabPageTexty")
        Me.TabPageTexty.Visibility = True
        Me.TabPageSarze.ImageOptions.Image = My.Resources.Resources.converttorange_16x16
        Me.TabPageSarze.Name = "TabPageSarze"
        Me.TabPageSarze.PageVisibleByUser = True
        Me.TabPageSarze.PageVisibleOnFirstStart = False
        Me.TabPageSarze.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSarze, "TabPageSarze")
        Me.TabPageSarze.Visibility = True
        Me.TabPagePozicie.ImageOptions.Image = My.Resources.Resources.SkladPozicia
        Me.TabPagePozicie.Name = "TabPagePozicie"
        Me.TabPagePozicie.PageVisibleByUser = True
        Me.TabPagePozicie.PageVisibleOnFirstStart = True
        Me.TabPagePozicie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePozicie, "TabPagePozicie")
        Me.TabPagePozicie.Visibility = True
        Me.TabPageDodacieListy.Name = "TabPageDodacieListy"
        Me.TabPageDodacieListy.PageVisibleByUser = True
        Me.TabPageDodacieListy.PageVisibleOnFirstStart = True
        Me.TabPageDodacieListy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDodacieListy, "TabPageDodacieListy")
        Me.TabPageDodacieListy.Visibility = True
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditPopis.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPopis.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditPopis.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurzDPH.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurzDPH.CheckEditCM = Nothing
        Me.ButtonEditKurzDPH.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurzDPH.EditForm = Nothing
        Me.ButtonEditKurzDPH.EnterIndex = 0
        Me.ButtonEditKurzDPH.EnterStop = False
        Me.ButtonEditKurzDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditKurzDPH, "ButtonEditKurzDPH")
        Me.ButtonEditKurzDPH.LookUpEditMena = Nothing
        Me.ButtonEditKurzDPH.MenaKurzu = Nothing
        Me.ButtonEditKurzDPH.MenuManager = Me.BarManagerEdit
        Me.ButtonEditKurzDPH.Name = "ButtonEditKurzDPH"
        Me.ButtonEditKurzDPH.NeaktualizujKurz = False
        Me.ButtonEditKurzDPH.NoUpAndDown = True
        Me.ButtonEditKurzDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.ButtonEditKurzDPH.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurzDPH.VypniTriBodkyTlacitka = False
        Me.ButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurz.CheckEditCM = Nothing
        Me.ButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurz.EditForm = Nothing
        Me.ButtonEditKurz.EnterIndex = 0
        Me.ButtonEditKurz.EnterStop = False
        Me.ButtonEditKurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditKurz, "ButtonEditKurz")
        Me.ButtonEditKurz.LookUpEditMena = Nothing
        Me.ButtonEditKurz.MenaKurzu = Nothing
        Me.ButtonEditKurz.MenuManager = Me.BarManagerEdit
        Me.ButtonEditKurz.Name = "ButtonEditKurz"
        Me.ButtonEditKurz.NeaktualizujKurz = False
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpPartner.CriteriaIgnorovat = False
        Me.BSearchLookUpPartner.DajLenPrezeranie = False
        Me.BSearchLookUpPartner.DetailMember = Nothing
        Me.BSearchLookUpPartner.EditValueObject = Nothing
        Me.BSearchLookUpPartner.EnterIndex = 0
        Me.BSearchLookUpPartner.EnterMoveNextControl = True
        Me.BSearchLookUpPartner.EnterStop = False
        Me.BSearchLookUpPartner.Funkcie = Nothing
        Me.BSearchLookUpPartner.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpPartner.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpPartner, "BSearchLookUpPartner")
        Me.BSearchLookUpPartner.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpPartner.Name = "BSearchLookUpPartner"
        Me.BSearchLookUpPartner.NoUpAndDown = True
        Me.BSearchLookUpPartner.OknoZVonka = False
        Me.BSearchLookUpPartner.ParentObject = Nothing
        CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
    End Sub

End Class
End Namespace
