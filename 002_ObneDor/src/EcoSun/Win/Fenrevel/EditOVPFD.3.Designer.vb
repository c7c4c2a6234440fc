Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
	Partial Public Class EditOVPFD
		Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

		<System.Diagnostics.DebuggerStepThrough()>
		Private Sub InitializeComponentPart2()
			Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ObneDor.EcoSun.Win.Fenrevel.EditOVPFD))
			Me.BLookUpEditXnoVlastnaAdresa.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BLookUpEditXnoVlastnaAdresa, "BLookUpEditXnoVlastnaAdresa")
			Me.BLookUpEditXnoVlastnaAdresa.MenuManager = Me.BarManagerEdit
			Me.BLookUpEditXnoVlastnaAdresa.Name = "BLookUpEditXnoVlastnaAdresa"
			Me.BLookUpEditXnoVlastnaAdresa.NoCriteriaAutoHodnota = False
			Me.BLookUpEditXnoVlastnaAdresa.NoUpAndDown = True
			Me.BLookUpEditXnoVlastnaAdresa.ParentObject = Nothing
			Me.BLookUpEditXnoVlastnaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVlastnaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BLookUpEditXnoVlastnaAdresa.StyleController = Me.BLayoutControl1
			Me.BLookUpEditXnoVlastnaAdresa.VypniEditTlacitka = False
			Me.BLookUpEditXnoVlastnaAdresa.VypniGridTlacitko = False
			Me.BLookUpEditXnoVlastnaAdresa.VypniNovy = False
			Me.BLookUpEditXnoVlastnaAdresa.VypniTriBodkyTlacitka = False
			Me.BCalcEditZaloha.EnterIndex = 0
			Me.BCalcEditZaloha.EnterStop = False
			Me.BCalcEditZaloha.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BCalcEditZaloha, "BCalcEditZaloha")
			Me.BCalcEditZaloha.MenuManager = Me.BarManagerEdit
			Me.BCalcEditZaloha.Name = "BCalcEditZaloha"
			Me.BCalcEditZaloha.NemenitDisabledColor = False
			Me.BCalcEditZaloha.NezobrazovatKalkulacku = True
			Me.BCalcEditZaloha.NezobrazovatNulu = False
			Me.BCalcEditZaloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZaloha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BCalcEditZaloha.StyleController = Me.BLayoutControl1
			Me.BCalcEditZaloha.ZobrazovatNulyZaDesCiarkou = False
			Me.BCalcEditZalohaPercento.EnterIndex = 0
			Me.BCalcEditZalohaPercento.EnterStop = False
			Me.BCalcEditZalohaPercento.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BCalcEditZalohaPercento, "BCalcEditZalohaPercento")
			Me.BCalcEditZalohaPercento.MenuManager = Me.BarManagerEdit
			Me.BCalcEditZalohaPercento.Name = "BCalcEditZalohaPercento"
			Me.BCalcEditZalohaPercento.NemenitDisabledColor = False
			Me.BCalcEditZalohaPercento.NezobrazovatKalkulacku = True
			Me.BCalcEditZalohaPercento.NezobrazovatNulu = False
			Me.BCalcEditZalohaPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZalohaPercento.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BCalcEditZalohaPercento.StyleController = Me.BLayoutControl1
			Me.BCalcEditZalohaPercento.ZobrazovatNulyZaDesCiarkou = False
			Me.BCheckEditPociatocnyStav.EnterIndex = 0
			Me.BCheckEditPociatocnyStav.EnterStop = False
			Me.BCheckEditPociatocnyStav.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BCheckEditPociatocnyStav, "BCheckEditPociatocnyStav")
			Me.BCheckEditPociatocnyStav.MenuManager = Me.BarManagerEdit
			Me.BCheckEditPociatocnyStav.Name = "BCheckEditPociatocnyStav"
			Me.BCheckEditPociatocnyStav.Properties.Caption = resources.GetString("BCheckEditPociatocnyStav.Properties.Caption")
			Me.BCheckEditPociatocnyStav.StyleController = Me.BLayoutControl1
			Me.BCheckEditZadatVelicinyManualne.EnterIndex = 0
			Me.BCheckEditZadatVelicinyManualne.EnterStop = False
			Me.BCheckEditZadatVelicinyManualne.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BCheckEditZadatVelicinyManualne, "BCheckEditZadatVelicinyManualne")
			Me.BCheckEditZadatVelicinyManualne.MenuManager = Me.BarManagerEdit
			Me.BCheckEditZadatVelicinyManualne.Name = "BCheckEditZadatVelicinyManualne"
			Me.BCheckEditZadatVelicinyManualne.Properties.Caption = resources.GetString("BCheckEditZadatVelicinyManualne.Properties.Caption")
			Me.BCheckEditZadatVelicinyManualne.StyleController = Me.BLayoutControl1
			Me.BCalcEditPlocha.EnterIndex = 0
			Me.BCalcEditPlocha.EnterStop = False
			Me.BCalcEditPlocha.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BCalcEditPlocha, "BCalcEditPlocha")
			Me.BCalcEditPlocha.MenuManager = Me.BarManagerEdit
			Me.BCalcEditPlocha.Name = "BCalcEditPlocha"
			Me.BCalcEditPlocha.NemenitDisabledColor = False
			Me.BCalcEditPlocha.NezobrazovatKalkulacku = True
			Me.BCalcEditPlocha.NezobrazovatNulu = False
			Me.BCalcEditPlocha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPlocha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BCalcEditPlocha.StyleController = Me.BLayoutControl1
			Me.BCalcEditPlocha.ZobrazovatNulyZaDesCiarkou = False
			Me.BCalcEditHmotnost.EnterIndex = 0
			Me.BCalcEditHmotnost.EnterStop = False
			Me.BCalcEditHmotnost.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BCalcEditHmotnost, "BCalcEditHmotnost")
			Me.BCalcEditHmotnost.MenuManager = Me.BarManagerEdit
			Me.BCalcEditHmotnost.Name = "BCalcEditHmotnost"
			Me.BCalcEditHmotnost.NemenitDisabledColor = False
			Me.BCalcEditHmotnost.NezobrazovatKalkulacku = True
			Me.BCalcEditHmotnost.NezobrazovatNulu = False
			Me.BCalcEditHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHmotnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BCalcEditHmotnost.StyleController = Me.BLayoutControl1
			Me.BCalcEditHmotnost.ZobrazovatNulyZaDesCiarkou = False
			Me.BButtonEditMail.BSearchLookUpEditOrganizacia = Nothing
			Me.BButtonEditMail.EditForm = Nothing
			Me.BButtonEditMail.EnterIndex = 0
			Me.BButtonEditMail.EnterStop = False
			Me.BButtonEditMail.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BButtonEditMail, "BButtonEditMail")
			Me.BButtonEditMail.MenuManager = Me.BarManagerEdit
			Me.BButtonEditMail.Name = "BButtonEditMail"
			Me.BButtonEditMail.NoUpAndDown = True
			Me.BButtonEditMail.Properties.Appearance.Options.UseTextOptions = True
			Me.BButtonEditMail.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
			Me.BButtonEditMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
			Me.BButtonEditMail.StyleController = Me.BLayoutControl1
			Me.BButtonEditMail.VypniTriBodkyTlacitka = False
			Me.BImageComboBoxEditStavOBJ.EnterIndex = 0
			Me.BImageComboBoxEditStavOBJ.EnterStop = False
			Me.BImageComboBoxEditStavOBJ.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BImageComboBoxEditStavOBJ, "BImageComboBoxEditStavOBJ")
			Me.BImageComboBoxEditStavOBJ.MenuManager = Me.BarManagerEdit
			Me.BImageComboBoxEditStavOBJ.Name = "BImageComboBoxEditStavOBJ"
			Me.BImageComboBoxEditStavOBJ.NoUpAndDown = True
			Me.BImageComboBoxEditStavOBJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditStavOBJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BImageComboBoxEditStavOBJ.StyleController = Me.BLayoutControl1
			Me.BLookUpEditAkcia.DajLenPrezeranie = False
			Me.BLookUpEditAkcia.EditValueObject = Nothing
			Me.BLookUpEditAkcia.EnterIndex = 0
			Me.BLookUpEditAkcia.EnterStop = False
			Me.BLookUpEditAkcia.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BLookUpEditAkcia, "BLookUpEditAkcia")
			Me.BLookUpEditAkcia.MenuManager = Me.BarManagerEdit
			Me.BLookUpEditAkcia.Name = "BLookUpEditAkcia"
			Me.BLookUpEditAkcia.NoCriteriaAutoHodnota = False
			Me.BLookUpEditAkcia.NoUpAndDown = True
			Me.BLookUpEditAkcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditAkcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BLookUpEditAkcia.StyleController = Me.BLayoutControl1
			Me.BLookUpEditAkcia.VypniTriBodkyTlacitka = False
			Me.BTextEditVS_OBJV.EnterIndex = 0
			Me.BTextEditVS_OBJV.EnterStop = False
			Me.BTextEditVS_OBJV.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BTextEditVS_OBJV, "BTextEditVS_OBJV")
			Me.BTextEditVS_OBJV.MenuManager = Me.BarManagerEdit
			Me.BTextEditVS_OBJV.Name = "BTextEditVS_OBJV"
			Me.BTextEditVS_OBJV.NoUpAndDown = True
			Me.BTextEditVS_OBJV.ReadOnlyKeepNormalColors = True
			Me.BTextEditVS_OBJV.StyleController = Me.BLayoutControl1
			Me.BGridLookUpEditXnoAdresaDorucenia.DajLenPrezeranie = False
			Me.BGridLookUpEditXnoAdresaDorucenia.DetailMember = Nothing
			Me.BGridLookUpEditXnoAdresaDorucenia.EditValueObject = Nothing
			Me.BGridLookUpEditXnoAdresaDorucenia.EnterIndex = 0
			Me.BGridLookUpEditXnoAdresaDorucenia.EnterStop = False
			Me.BGridLookUpEditXnoAdresaDorucenia.Funkcie = Nothing
			Me.BGridLookUpEditXnoAdresaDorucenia.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BGridLookUpEditXnoAdresaDorucenia, "BGridLookUpEditXnoAdresaDorucenia")
			Me.BGridLookUpEditXnoAdresaDorucenia.MenuManager = Me.BarManagerEdit
			Me.BGridLookUpEditXnoAdresaDorucenia.Name = "BGridLookUpEditXnoAdresaDorucenia"
			Me.BGridLookUpEditXnoAdresaDorucenia.NoCriteriaAutoHodnota = False
			Me.BGridLookUpEditXnoAdresaDorucenia.NoUpAndDown = True
			Me.BGridLookUpEditXnoAdresaDorucenia.ParentObject = Nothing
			Me.BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BGridLookUpEditXnoAdresaDorucenia.StyleController = Me.BLayoutControl1
			Me.BGridLookUpEditXnoAdresaDorucenia.VypniEditTlacitka = False
			Me.BGridLookUpEditXnoAdresaDorucenia.VypniGridTlacitko = False
			Me.BGridLookUpEditXnoAdresaDorucenia.VypniNovy = False
			Me.BGridLookUpEditXnoAdresaDorucenia.VypniTriBodkyTlacitka = False
			Me.BCheckEditFiltKartLenZaDodavatela.EnterIndex = 0
			Me.BCheckEditFiltKartLenZaDodavatela.EnterStop = False
			Me.BCheckEditFiltKartLenZaDodavatela.HodnotaAutomatickyPamatat = True
			resources.ApplyResources(Me.BCheckEditFiltKartLenZaDodavatela, "BCheckEditFiltKartLenZaDodavatela")
			Me.BCheckEditFiltKartLenZaDodavatela.MenuManager = Me.BarManagerEdit
			Me.BCheckEditFiltKartLenZaDodavatela.Name = "BCheckEditFiltKartLenZaDodavatela"
			Me.BCheckEditFiltKartLenZaDodavatela.Properties.Caption = resources.GetString("BCheckEditFiltKartLenZaDodavatela.Properties.Caption")
			Me.BCheckEditFiltKartLenZaDodavatela.StyleController = Me.BLayoutControl1
			Me.BImageComboDphVypocet.EnterIndex = 0
			Me.BImageComboDphVypocet.EnterStop = False
			Me.BImageComboDphVypocet.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BImageComboDphVypocet, "BImageComboDphVypocet")
			Me.BImageComboDphVypocet.MenuManager = Me.BarManagerEdit
			Me.BImageComboDphVypocet.Name = "BImageComboDphVypocet"
			Me.BImageComboDphVypocet.NoUpAndDown = True
			Me.BImageComboDphVypocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboDphVypocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BImageComboDphVypocet.StyleController = Me.BLayoutControl1
			Me.BXtraTabControlOV.AllowDrop = True
			resources.ApplyResources(Me.BXtraTabControlOV, "BXtraTabControlOV")
			Me.BXtraTabControlOV.Name = "BXtraTabControlOV"
			Me.BXtraTabControlOV.NoRestoreFromStorage = False
			Me.BXtraTabControlOV.SelectedTabPage = Me.BXtraTabPolozky
			Me.BXtraTabControlOV.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPolozky, Me.BXtraTabSumar, Me.BXtraTabDPH, Me.BXtraTabPageUhrady, Me.BXtraTabPoznamka, Me.BXtraTabPrilohy, Me.BXtraTabDokladyFS, Me.BXtraTabDalsie, Me.BXtraTabTexty, Me.BXtraTabPageUlohy})
			Me.BXtraTabControlOV.TabStop = False
			Me.BXtraTabPolozky.ImageOptions.Image = My.Resources.Resources.pol
			Me.BXtraTabPolozky.Name = "BXtraTabPolozky"
			Me.BXtraTabPolozky.PageVisibleByUser = True
			Me.BXtraTabPolozky.PageVisibleOnFirstStart = True
			Me.BXtraTabPolozky.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabPolozky, "BXtraTabPolozky")
			Me.BXtraTabPolozky.Visibility = True
			Me.BXtraTabSumar.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
			Me.BXtraTabSumar.Name = "BXtraTabSumar"
			Me.BXtraTabSumar.PageVisibleByUser = True
			Me.BXtraTabSumar.PageVisibleOnFirstStart = True
			Me.BXtraTabSumar.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabSumar, "BXtraTabSumar")
			Me.BXtraTabSumar.Visibility = True
			Me.BXtraTabDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
			Me.BXtraTabDPH.Name = "BXtraTabDPH"
			Me.BXtraTabDPH.PageVisibleByUser = True
			Me.BXtraTabDPH.PageVisibleOnFirstStart = False
			Me.BXtraTabDPH.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabDPH, "BXtraTabDPH")
			Me.BXtraTabDPH.Visibility = True
			Me.BXtraTabPageUhrady.ImageOptions.Image = My.Resources.Resources.uhrady_prijate
			Me.BXtraTabPageUhrady.Name = "BXtraTabPageUhrady"
			Me.BXtraTabPageUhrady.PageVisibleByUser = True
			Me.BXtraTabPageUhrady.PageVisibleOnFirstStart = True
			Me.BXtraTabPageUhrady.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabPageUhrady, "BXtraTabPageUhrady")
			Me.BXtraTabPageUhrady.Visibility = True
			Me.BXtraTabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
			Me.BXtraTabPoznamka.Name = "BXtraTabPoznamka"
			Me.BXtraTabPoznamka.PageVisibleByUser = True
			Me.BXtraTabPoznamka.PageVisibleOnFirstStart = True
			Me.BXtraTabPoznamka.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabPoznamka, "BXtraTabPoznamka")
			Me.BXtraTabPoznamka.Visibility = True
			Me.BXtraTabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
			Me.BXtraTabPrilohy.Name = "BXtraTabPrilohy"
			Me.BXtraTabPrilohy.PageVisibleByUser = True
			Me.BXtraTabPrilohy.PageVisibleOnFirstStart = False
			Me.BXtraTabPrilohy.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabPrilohy, "BXtraTabPrilohy")
			Me.BXtraTabPrilohy.Visibility = True
			Me.BXtraTabDokladyFS.ImageOptions.Image = My.Resources.Resources.faktury
			Me.BXtraTabDokladyFS.Name = "BXtraTabDokladyFS"
			Me.BXtraTabDokladyFS.PageVisibleByUser = True
			Me.BXtraTabDokladyFS.PageVisibleOnFirstStart = False
			Me.BXtraTabDokladyFS.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabDokladyFS, "BXtraTabDokladyFS")
			Me.BXtraTabDokladyFS.Visibility = True
			Me.BXtraTabDalsie.ImageOptions.Image = My.Resources.Resources.template_16x16
			Me.BXtraTabDalsie.Name = "BXtraTabDalsie"
			Me.BXtraTabDalsie.PageVisibleByUser = True
			Me.BXtraTabDalsie.PageVisibleOnFirstStart = False
			Me.BXtraTabDalsie.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabDalsie, "BXtraTabDalsie")
			Me.BXtraTabDalsie.Visibility = True
			Me.BXtraTabTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
			Me.BXtraTabTexty.Name = "BXtraTabTexty"
			Me.BXtraTabTexty.PageVisibleByUser = True
			Me.BXtraTabTexty.PageVisibleOnFirstStart = True
			Me.BXtraTabTexty.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabTexty, "BXtraTabTexty")
			Me.BXtraTabTexty.Visibility = True
			Me.BXtraTabPageUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
			Me.BXtraTabPageUlohy.Name = "BXtraTabPageUlohy"
			Me.BXtraTabPageUlohy.PageVisibleByUser = True
			Me.BXtraTabPageUlohy.PageVisibleOnFirstStart = True
			Me.BXtraTabPageUlohy.RefreshPanelDataOnDeactivate = False
			resources.ApplyResources(Me.BXtraTabPageUlohy, "BXtraTabPageUlohy")
			Me.BXtraTabPageUlohy.Visibility = True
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
			Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
			Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
			Me.ButtonEditKurz.VypniTriBodkyTlacitka = False
			Me.BTextEditCMCelkom.EnterIndex = 0
			Me.BTextEditCMCelkom.EnterMoveNextControl = True
			Me.BTextEditCMCelkom.EnterStop = False
			Me.BTextEditCMCelkom.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BTextEditCMCelkom, "BTextEditCMCelkom")
			Me.BTextEditCMCelkom.MenuManager = Me.BarManagerEdit
			Me.BTextEditCMCelkom.Name = "BTextEditCMCelkom"
			Me.BTextEditCMCelkom.NemenitDisabledColor = False
			Me.BTextEditCMCelkom.NezobrazovatKalkulacku = True
			Me.BTextEditCMCelkom.NezobrazovatNulu = True
			Me.BTextEditCMCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontSizeDelta"), Integer)
			Me.BTextEditCMCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
			Me.BTextEditCMCelkom.Properties.Appearance.Options.UseFont = True
			Me.BTextEditCMCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
			Me.BTextEditCMCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
			Me.BTextEditCMCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCMCelkom.Properties.Mask.EditMask")
			Me.BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
			Me.BTextEditCMCelkom.Properties.ReadOnly = True
			Me.BTextEditCMCelkom.StyleController = Me.BLayoutControl1
			Me.BTextEditCMCelkom.TabStop = False
			Me.BTextEditCMCelkom.ZobrazovatNulyZaDesCiarkou = False
			Me.BTextEditCMZaklad.EnterIndex = 0
			Me.BTextEditCMZaklad.EnterMoveNextControl = True
			Me.BTextEditCMZaklad.EnterStop = False
			Me.BTextEditCMZaklad.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BTextEditCMZaklad, "BTextEditCMZaklad")
			Me.BTextEditCMZaklad.MenuManager = Me.BarManagerEdit
			Me.BTextEditCMZaklad.Name = "BTextEditCMZaklad"
			Me.BTextEditCMZaklad.NemenitDisabledColor = False
			Me.BTextEditCMZaklad.NezobrazovatKalkulacku = True
			Me.BTextEditCMZaklad.NezobrazovatNulu = True
			Me.BTextEditCMZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontSizeDelta"), Integer)
			Me.BTextEditCMZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
			Me.BTextEditCMZaklad.Properties.Appearance.Options.UseFont = True
			Me.BTextEditCMZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
			Me.BTextEditCMZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
			Me.BTextEditCMZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditCMZaklad.Properties.Mask.EditMask")
			Me.BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
			Me.BTextEditCMZaklad.Properties.ReadOnly = True
			Me.BTextEditCMZaklad.StyleController = Me.BLayoutControl1
			Me.BTextEditCMZaklad.TabStop = False
			Me.BTextEditCMZaklad.ZobrazovatNulyZaDesCiarkou = False
			Me.BTextEditCelkom.EnterIndex = 0
			Me.BTextEditCelkom.EnterMoveNextControl = True
			Me.BTextEditCelkom.EnterStop = False
			Me.BTextEditCelkom.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BTextEditCelkom, "BTextEditCelkom")
			Me.BTextEditCelkom.MenuManager = Me.BarManagerEdit
			Me.BTextEditCelkom.Name = "BTextEditCelkom"
			Me.BTextEditCelkom.NemenitDisabledColor = False
			Me.BTextEditCelkom.NezobrazovatKalkulacku = True
			Me.BTextEditCelkom.NezobrazovatNulu = False
			Me.BTextEditCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontSizeDelta"), Integer)
			Me.BTextEditCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
			Me.BTextEditCelkom.Properties.Appearance.Options.UseFont = True
			Me.BTextEditCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
			Me.BTextEditCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
			Me.BTextEditCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCelkom.Properties.Mask.EditMask")
			Me.BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
			Me.BTextEditCelkom.Properties.ReadOnly = True
			Me.BTextEditCelkom.StyleController = Me.BLayoutControl1
			Me.BTextEditCelkom.TabStop = False
			Me.BTextEditCelkom.ZobrazovatNulyZaDesCiarkou = False
			Me.BTextEditZaklad.EnterIndex = 0
			Me.BTextEditZaklad.EnterMoveNextControl = True
			Me.BTextEditZaklad.EnterStop = False
			Me.BTextEditZaklad.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BTextEditZaklad, "BTextEditZaklad")
			Me.BTextEditZaklad.MenuManager = Me.BarManagerEdit
			Me.BTextEditZaklad.Name = "BTextEditZaklad"
			Me.BTextEditZaklad.NemenitDisabledColor = False
			Me.BTextEditZaklad.NezobrazovatKalkulacku = True
			Me.BTextEditZaklad.NezobrazovatNulu = False
			Me.BTextEditZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontSizeDelta"), Integer)
			Me.BTextEditZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
			Me.BTextEditZaklad.Properties.Appearance.Options.UseFont = True
			Me.BTextEditZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
			Me.BTextEditZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
			Me.BTextEditZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditZaklad.Properties.Mask.EditMask")
			Me.BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
			Me.BTextEditZaklad.Properties.ReadOnly = True
			Me.BTextEditZaklad.StyleController = Me.BLayoutControl1
			Me.BTextEditZaklad.TabStop = False
			Me.BTextEditZaklad.ZobrazovatNulyZaDesCiarkou = False
			Me.BSearchLookUpEditLinqOsoba.CriteriaIgnorovat = False
			Me.BSearchLookUpEditLinqOsoba.DajLenPrezeranie = False
			Me.BSearchLookUpEditLinqOsoba.DetailMember = Nothing
			Me.BSearchLookUpEditLinqOsoba.EditValueObject = Nothing
			Me.BSearchLookUpEditLinqOsoba.EnterIndex = 0
			Me.BSearchLookUpEditLinqOsoba.EnterMoveNextControl = True
			Me.BSearchLookUpEditLinqOsoba.EnterStop = False
			Me.BSearchLookUpEditLinqOsoba.Funkcie = Nothing
			Me.BSearchLookUpEditLinqOsoba.HodnotaAutomatickyPamatat = False
			Me.BSearchLookUpEditLinqOsoba.LinqIFSource = Nothing
			resources.ApplyResources(Me.BSearchLookUpEditLinqOsoba, "BSearchLookUpEditLinqOsoba")
			Me.BSearchLookUpEditLinqOsoba.Name = "BSearchLookUpEditLinqOsoba"
			Me.BSearchLookUpEditLinqOsoba.NoUpAndDown = True
			Me.BSearchLookUpEditLinqOsoba.OknoZVonka = False
			Me.BSearchLookUpEditLinqOsoba.ParentObject = Nothing
			Me.BSearchLookUpEditLinqOsoba.Properties.AllowMouseWheel = False
			Me.BSearchLookUpEditLinqOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
			Me.BSearchLookUpEditLinqOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
			Me.BSearchLookUpEditLinqOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
			Me.BSearchLookUpEditLinqOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
			Me.BSearchLookUpEditLinqOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BSearchLookUpEditLinqOsoba.Properties.NullText = resources.GetString("BSearchLookUpEditLinqOsoba.Properties.NullText")
			Me.BSearchLookUpEditLinqOsoba.Properties.PopupView = Me.BSearchLookUpEditLinqPripad1View
			Me.BSearchLookUpEditLinqOsoba.StyleController = Me.BLayoutControl1
			Me.BSearchLookUpEditLinqOsoba.View = Nothing
			Me.BSearchLookUpEditLinqOsoba.VypniEditTlacitka = False
			Me.BSearchLookUpEditLinqOsoba.VypniTriBodkyTlacitka = False
			Me.BSearchLookUpEditLinqOsoba.ZapniPictureButtons = False
			Me.BSearchLookUpEditLinqPripad1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
			Me.BSearchLookUpEditLinqPripad1View.Name = "BSearchLookUpEditLinqPripad1View"
			Me.BSearchLookUpEditLinqPripad1View.OptionsSelection.EnableAppearanceFocusedCell = False
			Me.BSearchLookUpEditLinqPripad1View.OptionsView.ShowGroupPanel = False
			Me.BSearchLookUpEditLinqOsoba2.CriteriaIgnorovat = False
			Me.BSearchLookUpEditLinqOsoba2.DajLenPrezeranie = False
			Me.BSearchLookUpEditLinqOsoba2.DetailMember = Nothing
			Me.BSearchLookUpEditLinqOsoba2.EditValueObject = Nothing
			Me.BSearchLookUpEditLinqOsoba2.EnterIndex = 0
			Me.BSearchLookUpEditLinqOsoba2.EnterMoveNextControl = True
			Me.BSearchLookUpEditLinqOsoba2.EnterStop = False
			Me.BSearchLookUpEditLinqOsoba2.Funkcie = Nothing
			Me.BSearchLookUpEditLinqOsoba2.HodnotaAutomatickyPamatat = False
			Me.BSearchLookUpEditLinqOsoba2.LinqIFSource = Nothing
			resources.ApplyResources(Me.BSearchLookUpEditLinqOsoba2, "BSearchLookUpEditLinqOsoba2")
			Me.BSearchLookUpEditLinqOsoba2.Name = "BSearchLookUpEditLinqOsoba2"
			Me.BSearchLookUpEditLinqOsoba2.NoUpAndDown = True
			Me.BSearchLookUpEditLinqOsoba2.OknoZVonka = False
			Me.BSearchLookUpEditLinqOsoba2.ParentObject = Nothing
			Me.BSearchLookUpEditLinqOsoba2.Properties.AllowMouseWheel = False
			Me.BSearchLookUpEditLinqOsoba2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
			Me.BSearchLookUpEditLinqOsoba2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
			Me.BSearchLookUpEditLinqOsoba2.Properties.AppearanceDisabled.Options.UseForeColor = True
			Me.BSearchLookUpEditLinqOsoba2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
			Me.BSearchLookUpEditLinqOsoba2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqOsoba2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BSearchLookUpEditLinqOsoba2.Properties.NullText = resources.GetString("BSearchLookUpEditLinqOsoba2.Properties.NullText")
			Me.BSearchLookUpEditLinqOsoba2.Properties.PopupView = Me.BSearchLookUpEditLinqPripad1View1
			Me.BSearchLookUpEditLinqOsoba2.StyleController = Me.BLayoutControl1
			Me.BSearchLookUpEditLinqOsoba2.View = Nothing
			Me.BSearchLookUpEditLinqOsoba2.VypniEditTlacitka = False
			Me.BSearchLookUpEditLinqOsoba2.VypniTriBodkyTlacitka = False
			Me.BSearchLookUpEditLinqOsoba2.ZapniPictureButtons = False
			Me.BSearchLookUpEditLinqPripad1View1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
			Me.BSearchLookUpEditLinqPripad1View1.Name = "BSearchLookUpEditLinqPripad1View1"
			Me.BSearchLookUpEditLinqPripad1View1.OptionsSelection.EnableAppearanceFocusedCell = False
			Me.BSearchLookUpEditLinqPripad1View1.OptionsView.ShowGroupPanel = False
			Me.BCalcEditKoeficient1.EnterIndex = 0
			Me.BCalcEditKoeficient1.EnterStop = False
			Me.BCalcEditKoeficient1.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BCalcEditKoeficient1, "BCalcEditKoeficient1")
			Me.BCalcEditKoeficient1.Name = "BCalcEditKoeficient1"
			Me.BCalcEditKoeficient1.NemenitDisabledColor = False
			Me.BCalcEditKoeficient1.NezobrazovatKalkulacku = True
			Me.BCalcEditKoeficient1.NezobrazovatNulu = False
			Me.BCalcEditKoeficient1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoeficient1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BCalcEditKoeficient1.StyleController = Me.BLayoutControl1
			Me.BCalcEditKoeficient1.ZobrazovatNulyZaDesCiarkou = False
			Me.BCalcEditKoeficient2.EnterIndex = 0
			Me.BCalcEditKoeficient2.EnterStop = False
			Me.BCalcEditKoeficient2.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BCalcEditKoeficient2, "BCalcEditKoeficient2")
			Me.BCalcEditKoeficient2.Name = "BCalcEditKoeficient2"
			Me.BCalcEditKoeficient2.NemenitDisabledColor = False
			Me.BCalcEditKoeficient2.NezobrazovatKalkulacku = True
			Me.BCalcEditKoeficient2.NezobrazovatNulu = False
			Me.BCalcEditKoeficient2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoeficient2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BCalcEditKoeficient2.StyleController = Me.BLayoutControl1
			Me.BCalcEditKoeficient2.ZobrazovatNulyZaDesCiarkou = False
			Me.bCheckButtonZadavatVMene.EnterMoveNextControl = True
			resources.ApplyResources(Me.bCheckButtonZadavatVMene, "bCheckButtonZadavatVMene")
			Me.bCheckButtonZadavatVMene.Name = "bCheckButtonZadavatVMene"
			Me.bCheckButtonZadavatVMene.StyleController = Me.BLayoutControl1
			Me.BLookUpEditMena.DajLenPrezeranie = False
			Me.BLookUpEditMena.EditValueObject = Nothing
			Me.BLookUpEditMena.EnterIndex = 0
			Me.BLookUpEditMena.EnterMoveNextControl = True
			Me.BLookUpEditMena.EnterStop = False
			Me.BLookUpEditMena.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BLookUpEditMena, "BLookUpEditMena")
			Me.BLookUpEditMena.MenuManager = Me.BarManagerEdit
			Me.BLookUpEditMena.Name = "BLookUpEditMena"
			Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
			Me.BLookUpEditMena.NoUpAndDown = True
			Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
			Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
			Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
			Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BLookUpEditMena.Properties.NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
			Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
			Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
			Me.BLookUpEditUcetFA.DajLenPrezeranie = False
			Me.BLookUpEditUcetFA.EditValueObject = Nothing
			Me.BLookUpEditUcetFA.EnterIndex = 0
			Me.BLookUpEditUcetFA.EnterMoveNextControl = True
			Me.BLookUpEditUcetFA.EnterStop = False
			Me.BLookUpEditUcetFA.HodnotaAutomatickyPamatat = False
			resources.ApplyResources(Me.BLookUpEditUcetFA, "BLookUpEditUcetFA")
			Me.BLookUpEditUcetFA.MenuManager = Me.BarManagerEdit
			Me.BLookUpEditUcetFA.Name = "BLookUpEditUcetFA"
			Me.BLookUpEditUcetFA.NoCriteriaAutoHodnota = False
			Me.BLookUpEditUcetFA.NoUpAndDown = True
			Me.BLookUpEditUcetFA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
			Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
			Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.Options.UseForeColor = True
			Me.BLookUpEditUcetFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
			Me.BLookUpEditUcetFA.Properties.NullText = resources.GetString("BLookUpEditUcetFA.Properties.NullText")
			Me.BLookUpEditUcetFA.StyleController = Me.BLayoutControl1
			Me.BLookUpEditUcetFA.VypniTriBodkyTlacitka = False
			Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
		End Sub

	End Class
End Namespace
