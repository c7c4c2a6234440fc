Namespace EcoSun.Win.Pam
Partial Class EditKmen
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKmen))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(884, 486)
        Me.LayoutControlGroup1.TextVisible = False
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatVrateniaOdvodovBPD)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDochodkovyVek)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatUplZmenyZdravStavu)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXnoPostovaAdresa)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditZdravStavOd)
        Me.BLayoutControl2.Controls.Add(Me.UPanelEditLabel1)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditHospodarskeStredisko)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditOSC)
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridOsvedcenieOsoba1)
        Me.BLayoutControl2.Controls.Add(Me.BGridLookUpEditOdborovyZvaz)
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridRodinnyPrislusnici1)
        Me.BLayoutControl2.Controls.Add(Me.BGridLookUpEditSocialnaPoistovna)
        Me.BLayoutControl2.Controls.Add(Me.BGridLookUpEditZdravotnaPoistovna)
        Me.BLayoutControl2.Controls.Add(Me.BEnumGridLookUpEditZdravotnyStav)
        Me.BLayoutControl2.Controls.Add(Me.BEnumGridLookUpEditPohlavie)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXnoHlBanUcet)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditDochodcaZrazky)
        Me.BLayoutControl2.Controls.Add(Me.bDateEditZaciatokSporeniaSOLLATRA)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditDniPredNastupom)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRokyPredNastupom)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditStatutar50Percent)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXnoMail)
        Me.BLayoutControl2.Controls.Add(Me.BLabel1)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditKodOdboduVzdelania)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditKodSkoly)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRokUkonceniaVzdelania)
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridZrazky1)
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridPracovnePomery)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditNajvyssieVzdelanieTR)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditHesloPaska)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRodneCisloZPCudzi)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditStatnaPrislusnost)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditNarodnost)
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPreukaz)
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridAdresaZamestnanca)
        Me.BLayoutControl2.Controls.Add(Me.BGridLookUpEditMiestoNarodenia)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditTitulZa)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditRodinnyStav)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumNarodenia)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRodneCislo)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRodnePriezvisko)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditObcianskyPreukaz)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditTitul)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPriezvisko)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditMeno)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem1})
        Me.BLayoutControl2.LayoutVersion = "4"
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(621, 348, 250, 350)
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        resources.ApplyResources(Me.BDateEditDatVrateniaOdvodovBPD, "BDateEditDatVrateniaOdvodovBPD")
        Me.BDateEditDatVrateniaOdvodovBPD.EnterIndex = 0
        Me.BDateEditDatVrateniaOdvodovBPD.EnterStop = False
        Me.BDateEditDatVrateniaOdvodovBPD.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatVrateniaOdvodovBPD.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatVrateniaOdvodovBPD.Name = "BDateEditDatVrateniaOdvodovBPD"
        Me.BDateEditDatVrateniaOdvodovBPD.NoUpAndDown = True
        Me.BDateEditDatVrateniaOdvodovBPD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatVrateniaOdvodovBPD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatVrateniaOdvodovBPD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatVrateniaOdvodovBPD.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatVrateniaOdvodovBPD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatVrateniaOdvodovBPD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatVrateniaOdvodovBPD.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.BDateEditDochodkovyVek, "BDateEditDochodkovyVek")
        Me.BDateEditDochodkovyVek.EnterIndex = 0
        Me.BDateEditDochodkovyVek.EnterStop = False
        Me.BDateEditDochodkovyVek.HodnotaAutomatickyPamatat = False
        Me.BDateEditDochodkovyVek.MenuManager = Me.BarManagerEdit
        Me.BDateEditDochodkovyVek.Name = "BDateEditDochodkovyVek"
        Me.BDateEditDochodkovyVek.NoUpAndDown = True
        Me.BDateEditDochodkovyVek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDochodkovyVek.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDochodkovyVek.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDochodkovyVek.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDochodkovyVek.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDochodkovyVek.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDochodkovyVek.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.BDateEditDatUplZmenyZdravStavu, "BDateEditDatUplZmenyZdravStavu")
        Me.BDateEditDatUplZmenyZdravStavu.EnterIndex = 0
        Me.BDateEditDatUplZmenyZdravStavu.EnterStop = False
        Me.BDateEditDatUplZmenyZdravStavu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUplZmenyZdravStavu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatUplZmenyZdravStavu.Name = "BDateEditDatUplZmenyZdravStavu"
        Me.BDateEditDatUplZmenyZdravStavu.NoUpAndDown = True
        Me.BDateEditDatUplZmenyZdravStavu.Properties.Appearance.ForeColor = CType(resources.GetObject("BDateEditDatUplZmenyZdravStavu.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatUplZmenyZdravStavu.Properties.Appearance.Options.UseForeColor = True
        Me.BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.BackColor = CType(resources.GetObject("BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.BackColor"), System.Drawing.Color)
        Me.BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatUplZmenyZdravStavu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUplZmenyZdravStavu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUplZmenyZdravStavu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUplZmenyZdravStavu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUplZmenyZdravStavu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUplZmenyZdravStavu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUplZmenyZdravStavu.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoPostovaAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoPostovaAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoPostovaAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoPostovaAdresa.EnterIndex = 0
        Me.BLookUpEditXnoPostovaAdresa.EnterMoveNextControl = True
        Me.BLookUpEditXnoPostovaAdresa.EnterStop = False
        Me.BLookUpEditXnoPostovaAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoPostovaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPostovaAdresa, "BLookUpEditXnoPostovaAdresa")
        Me.BLookUpEditXnoPostovaAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPostovaAdresa.Name = "BLookUpEditXnoPostovaAdresa"
        Me.BLookUpEditXnoPostovaAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPostovaAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoPostovaAdresa.ParentObject = Nothing
        Me.BLookUpEditXnoPostovaAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPostovaAdresa.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoPostovaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPostovaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPostovaAdresa.Properties.NullText = resources.GetString("BLookUpEditXnoPostovaAdresa.Properties.NullText")
        Me.BLookUpEditXnoPostovaAdresa.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoPostovaAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoPostovaAdresa.VypniGridTlacitko = False
        Me.BLookUpEditXnoPostovaAdresa.VypniNovy = False
        Me.BLookUpEditXnoPostovaAdresa.VypniTriBodkyTlacitka = True
        resources.ApplyResources(Me.BDateEditZdravStavOd, "BDateEditZdravStavOd")
        Me.BDateEditZdravStavOd.EnterIndex = 0
        Me.BDateEditZdravStavOd.EnterStop = False
        Me.BDateEditZdravStavOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditZdravStavOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditZdravStavOd.Name = "BDateEditZdravStavOd"
        Me.BDateEditZdravStavOd.NoUpAndDown = True
        Me.BDateEditZdravStavOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZdravStavOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZdravStavOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZdravStavOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZdravStavOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZdravStavOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZdravStavOd.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.UPanelEditLabel1, "UPanelEditLabel1")
        Me.UPanelEditLabel1.Name = "UPanelEditLabel1"
        Me.BLookUpEditHospodarskeStredisko.DajLenPrezeranie = False
        Me.BLookUpEditHospodarskeStredisko.EditValueObject = Nothing
        Me.BLookUpEditHospodarskeStredisko.EnterIndex = 0
        Me.BLookUpEditHospodarskeStredisko.EnterMoveNextControl = True
        Me.BLookUpEditHospodarskeStredisko.EnterStop = False
        Me.BLookUpEditHospodarskeStredisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHospodarskeStredisko, "BLookUpEditHospodarskeStredisko")
        Me.BLookUpEditHospodarskeStredisko.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHospodarskeStredisko.Name = "BLookUpEditHospodarskeStredisko"
        Me.BLookUpEditHospodarskeStredisko.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHospodarskeStredisko.NoUpAndDown = True
        Me.BLookUpEditHospodarskeStredisko.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHospodarskeStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHospodarskeStredisko.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHospodarskeStredisko.Properties.NullText = resources.GetString("BLookUpEditHospodarskeStredisko.Properties.NullText")
        Me.BLookUpEditHospodarskeStredisko.StyleController = Me.BLayoutControl2
        Me.BLookUpEditHospodarskeStredisko.VypniTriBodkyTlacitka = False
        Me.BTextEditOSC.EnterIndex = 0
        Me.BTextEditOSC.EnterMoveNextControl = True
        Me.BTextEditOSC.EnterStop = False
        Me.BTextEditOSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOSC, "BTextEditOSC")
        Me.BTextEditOSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditOSC.Name = "BTextEditOSC"
        Me.BTextEditOSC.NoUpAndDown = True
        Me.BTextEditOSC.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOSC.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditOSC.StyleController = Me.BLayoutControl2
        Me.UPanelGridOsvedcenieOsoba1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOsvedcenieOsoba1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOsvedcenieOsoba1.ChangeColumnsDict = Nothing
        Me.UPanelGridOsvedcenieOsoba1.DataObjectType = Nothing
        Me.UPanelGridOsvedcenieOsoba1.DataSource = Nothing
        Me.UPanelGridOsvedcenieOsoba1.DataTypeCollection = Nothing
        Me.UPanelGridOsvedcenieOsoba1.DC_Postfix = ""
        Me.UPanelGridOsvedcenieOsoba1.filteringUIContext = Nothing
        Me.UPanelGridOsvedcenieOsoba1.FormatColumnsDict = Nothing
        Me.UPanelGridOsvedcenieOsoba1.GridID = Nothing
        Me.UPanelGridOsvedcenieOsoba1.GridStatusBar = Nothing
        Me.UPanelGridOsvedcenieOsoba1.IsLinqDatasource = False
        Me.UPanelGridOsvedcenieOsoba1.jePrezeraciMod = False
        Me.UPanelGridOsvedcenieOsoba1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOsvedcenieOsoba1, "UPanelGridOsvedcenieOsoba1")
        Me.UPanelGridOsvedcenieOsoba1.MaSumary = False
        Me.UPanelGridOsvedcenieOsoba1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOsvedcenieOsoba1.Name = "UPanelGridOsvedcenieOsoba1"
        Me.UPanelGridOsvedcenieOsoba1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOsvedcenieOsoba1.NechcemNacitavatPohlady = False
        Me.UPanelGridOsvedcenieOsoba1.NechcemSpravuFiltrov = False
        Me.UPanelGridOsvedcenieOsoba1.NotSaveRestore = False
        Me.UPanelGridOsvedcenieOsoba1.oAplikaciaData = Nothing
        Me.UPanelGridOsvedcenieOsoba1.oAplikaciaWin = Nothing
        Me.UPanelGridOsvedcenieOsoba1.ObdobiePanelu = Nothing
        Me.UPanelGridOsvedcenieOsoba1.Oid = ""
        Me.UPanelGridOsvedcenieOsoba1.ParentPanel = Nothing
        Me.UPanelGridOsvedcenieOsoba1.PivotForm = Nothing
        Me.UPanelGridOsvedcenieOsoba1.PovolDragDropNaPaneli = False
        Me.UPanelGridOsvedcenieOsoba1.PriamaTlac = False
        Me.UPanelGridOsvedcenieOsoba1.QuickSearchEnabled = False
        Me.UPanelGridOsvedcenieOsoba1.RiadkovaEditacia = False
        Me.UPanelGridOsvedcenieOsoba1.RokVisible = False
        Me.UPanelGridOsvedcenieOsoba1.SchovavatTooBar = False
        Me.UPanelGridOsvedcenieOsoba1.SchovavatZalozku = False
        Me.UPanelGridOsvedcenieOsoba1.SpravcaRozlozeni = Nothing
        Me.UPanelGridOsvedcenieOsoba1.StlpcePostFix = Nothing
        Me.UPanelGridOsvedcenieOsoba1.StlpcePostFixPivot = Nothing
        Me.UPanelGridOsvedcenieOsoba1.Uow = Nothing
        Me.UPanelGridOsvedcenieOsoba1.UseQuickSearch = True
        Me.UPanelGridOsvedcenieOsoba1.ZakazKopia = False
        Me.UPanelGridOsvedcenieOsoba1.ZobrazitBarNadpis = True
        resources.ApplyResources(Me.BGridLookUpEditOdborovyZvaz, "BGridLookUpEditOdborovyZvaz")
        Me.BGridLookUpEditOdborovyZvaz.EditValueObject = Nothing
        Me.BGridLookUpEditOdborovyZvaz.EnterIndex = 0
        Me.BGridLookUpEditOdborovyZvaz.EnterMoveNextControl = True
        Me.BGridLookUpEditOdborovyZvaz.EnterStop = False
        Me.BGridLookUpEditOdborovyZvaz.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOdborovyZvaz.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditOdborovyZvaz.Name = "BGridLookUpEditOdborovyZvaz"
        Me.BGridLookUpEditOdborovyZvaz.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOdborovyZvaz.NoUpAndDown = False
        Me.BGridLookUpEditOdborovyZvaz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditOdborovyZvaz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditOdborovyZvaz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditOdborovyZvaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditOdborovyZvaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOdborovyZvaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditOdborovyZvaz.Properties.ImmediatePopup = True
        Me.BGridLookUpEditOdborovyZvaz.Properties.NullText = resources.GetString("BGridLookUpEditOdborovyZvaz.Properties.NullText")
        Me.BGridLookUpEditOdborovyZvaz.Properties.View = Me.GridView5
        Me.BGridLookUpEditOdborovyZvaz.StyleController = Me.BLayoutControl2
        Me.BGridLookUpEditOdborovyZvaz.VypniTriBodkyTlacitka = False
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.UPanelGridRodinnyPrislusnici1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRodinnyPrislusnici1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRodinnyPrislusnici1.ChangeColumnsDict = Nothing
        Me.UPanelGridRodinnyPrislusnici1.DataObjectType = Nothing
        Me.UPanelGridRodinnyPrislusnici1.DataSource = Nothing
        Me.UPanelGridRodinnyPrislusnici1.DataTypeCollection = Nothing
        Me.UPanelGridRodinnyPrislusnici1.DC_Postfix = ""
        Me.UPanelGridRodinnyPrislusnici1.filteringUIContext = Nothing
        Me.UPanelGridRodinnyPrislusnici1.FormatColumnsDict = Nothing
        Me.UPanelGridRodinnyPrislusnici1.GridID = Nothing
        Me.UPanelGridRodinnyPrislusnici1.GridStatusBar = Nothing
        Me.UPanelGridRodinnyPrislusnici1.IsLinqDatasource = False
        Me.UPanelGridRodinnyPrislusnici1.jePrezeraciMod = False
        Me.UPanelGridRodinnyPrislusnici1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridRodinnyPrislusnici1, "UPanelGridRodinnyPrislusnici1")
        Me.UPanelGridRodinnyPrislusnici1.MaSumary = False
        Me.UPanelGridRodinnyPrislusnici1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRodinnyPrislusnici1.Name = "UPanelGridRodinnyPrislusnici1"
        Me.UPanelGridRodinnyPrislusnici1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRodinnyPrislusnici1.NechcemNacitavatPohlady = False
        Me.UPanelGridRodinnyPrislusnici1.NechcemSpravuFiltrov = False
        Me.UPanelGridRodinnyPrislusnici1.NotSaveRestore = False
        Me.UPanelGridRodinnyPrislusnici1.oAplikaciaData = Nothing
        Me.UPanelGridRodinnyPrislusnici1.oAplikaciaWin = Nothing
        Me.UPanelGridRodinnyPrislusnici1.ObdobiePanelu = Nothing
        Me.UPanelGridRodinnyPrislusnici1.Oid = ""
        Me.UPanelGridRodinnyPrislusnici1.ParentPanel = Nothing
        Me.UPanelGridRodinnyPrislusnici1.PivotForm = Nothing
        Me.UPanelGridRodinnyPrislusnici1.PovolDragDropNaPaneli = False
        Me.UPanelGridRodinnyPrislusnici1.PriamaTlac = False
        Me.UPanelGridRodinnyPrislusnici1.QuickSearchEnabled = False
        Me.UPanelGridRodinnyPrislusnici1.RiadkovaEditacia = False
        Me.UPanelGridRodinnyPrislusnici1.RokVisible = False
        Me.UPanelGridRodinnyPrislusnici1.SchovavatTooBar = False
        Me.UPanelGridRodinnyPrislusnici1.SchovavatZalozku = False
        Me.UPanelGridRodinnyPrislusnici1.SpravcaRozlozeni = Nothing
        Me.UPanelGridRodinnyPrislusnici1.StlpcePostFix = Nothing
        Me.UPanelGridRodinnyPrislusnici1.StlpcePostFixPivot = Nothing
        Me.UPanelGridRodinnyPrislusnici1.Uow = Nothing
        Me.UPanelGridRodinnyPrislusnici1.UseQuickSearch = True
        Me.UPanelGridRodinnyPrislusnici1.ZakazKopia = False
        Me.UPanelGridRodinnyPrislusnici1.ZobrazitBarNadpis = True
        resources.ApplyResources(Me.BGridLookUpEditSocialnaPoistovna, "BGridLookUpEditSocialnaPoistovna")
        Me.BGridLookUpEditSocialnaPoistovna.EditValueObject = Nothing
        Me.BGridLookUpEditSocialnaPoistovna.EnterIndex = 0
        Me.BGridLookUpEditSocialnaPoistovna.EnterMoveNextControl = True
        Me.BGridLookUpEditSocialnaPoistovna.EnterStop = False
        Me.BGridLookUpEditSocialnaPoistovna.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditSocialnaPoistovna.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditSocialnaPoistovna.Name = "BGridLookUpEditSocialnaPoistovna"
        Me.BGridLookUpEditSocialnaPoistovna.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditSocialnaPoistovna.NoUpAndDown = False
        Me.BGridLookUpEditSocialnaPoistovna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditSocialnaPoistovna.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditSocialnaPoistovna.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditSocialnaPoistovna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditSocialnaPoistovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditSocialnaPoistovna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditSocialnaPoistovna.Properties.ImmediatePopup = True
        Me.BGridLookUpEditSocialnaPoistovna.Properties.NullText = resources.GetString("BGridLookUpEditSocialnaPoistovna.Properties.NullText")
        Me.BGridLookUpEditSocialnaPoistovna.Properties.View = Me.GridView4
        Me.BGridLookUpEditSocialnaPoistovna.StyleController = Me.BLayoutControl2
        Me.BGridLookUpEditSocialnaPoistovna.VypniTriBodkyTlacitka = False
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        resources.ApplyResources(Me.BGridLookUpEditZdravotnaPoistovna, "BGridLookUpEditZdravotnaPoistovna")
        Me.BGridLookUpEditZdravotnaPoistovna.EditValueObject = Nothing
        Me.BGridLookUpEditZdravotnaPoistovna.EnterIndex = 0
        Me.BGridLookUpEditZdravotnaPoistovna.EnterMoveNextControl = True
        Me.BGridLookUpEditZdravotnaPoistovna.EnterStop = False
        Me.BGridLookUpEditZdravotnaPoistovna.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditZdravotnaPoistovna.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditZdravotnaPoistovna.Name = "BGridLookUpEditZdravotnaPoistovna"
        Me.BGridLookUpEditZdravotnaPoistovna.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditZdravotnaPoistovna.NoUpAndDown = False
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditZdravotnaPoistovna.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZdravotnaPoistovna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.ImmediatePopup = True
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.NullText = resources.GetString("BGridLookUpEditZdravotnaPoistovna.Properties.NullText")
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.View = Me.GridView3
        Me.BGridLookUpEditZdravotnaPoistovna.StyleController = Me.BLayoutControl2
        Me.BGridLookUpEditZdravotnaPoistovna.VypniTriBodkyTlacitka = False
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        resources.ApplyResources(Me.BEnumGridLookUpEditZdravotnyStav, "BEnumGridLookUpEditZdravotnyStav")
        Me.BEnumGridLookUpEditZdravotnyStav.EnterIndex = 0
        Me.BEnumGridLookUpEditZdravotnyStav.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditZdravotnyStav.EnterStop = False
        Me.BEnumGridLookUpEditZdravotnyStav.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditZdravotnyStav.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditZdravotnyStav.Name = "BEnumGridLookUpEditZdravotnyStav"
        Me.BEnumGridLookUpEditZdravotnyStav.NoUpAndDown = True
        Me.BEnumGridLookUpEditZdravotnyStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditZdravotnyStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditZdravotnyStav.Properties.NullText = resources.GetString("BEnumGridLookUpEditZdravotnyStav.Properties.NullText")
        Me.BEnumGridLookUpEditZdravotnyStav.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.BEnumGridLookUpEditPohlavie, "BEnumGridLookUpEditPohlavie")
        Me.BEnumGridLookUpEditPohlavie.EnterIndex = 0
        Me.BEnumGridLookUpEditPohlavie.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPohlavie.EnterStop = False
        Me.BEnumGridLookUpEditPohlavie.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPohlavie.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditPohlavie.Name = "BEnumGridLookUpEditPohlavie"
        Me.BEnumGridLookUpEditPohlavie.NoUpAndDown = True
        Me.BEnumGridLookUpEditPohlavie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPohlavie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPohlavie.Properties.NullText = resources.GetString("BEnumGridLookUpEditPohlavie.Properties.NullText")
        Me.BEnumGridLookUpEditPohlavie.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoHlBanUcet.DajLenPrezeranie = False
        Me.BLookUpEditXnoHlBanUcet.DetailMember = Nothing
        Me.BLookUpEditXnoHlBanUcet.EditValueObject = Nothing
        Me.BLookUpEditXnoHlBanUcet.EnterIndex = 0
        Me.BLookUpEditXnoHlBanUcet.EnterMoveNextControl = True
        Me.BLookUpEditXnoHlBanUcet.EnterStop = False
        Me.BLookUpEditXnoHlBanUcet.Funkcie = Nothing
        Me.BLookUpEditXnoHlBanUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoHlBanUcet, "BLookUpEditXnoHlBanUcet")
        Me.BLookUpEditXnoHlBanUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoHlBanUcet.Name = "BLookUpEditXnoHlBanUcet"
        Me.BLookUpEditXnoHlBanUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoHlBanUcet.NoUpAndDown = True
        Me.BLookUpEditXnoHlBanUcet.ParentObject = Nothing
        Me.BLookUpEditXnoHlBanUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoHlBanUcet.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoHlBanUcet.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoHlBanUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoHlBanUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoHlBanUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoHlBanUcet.Properties.NullText = resources.GetString("BLookUpEditXnoHlBanUcet.Properties.NullText")
        Me.BLookUpEditXnoHlBanUcet.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoHlBanUcet.VypniEditTlacitka = False
        Me.BLookUpEditXnoHlBanUcet.VypniGridTlacitko = True
        Me.BLookUpEditXnoHlBanUcet.VypniNovy = False
        Me.BLookUpEditXnoHlBanUcet.VypniTriBodkyTlacitka = True
        Me.BCheckEditDochodcaZrazky.EnterIndex = 0
        Me.BCheckEditDochodcaZrazky.EnterMoveNextControl = True
        Me.BCheckEditDochodcaZrazky.EnterStop = False
        Me.BCheckEditDochodcaZrazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDochodcaZrazky, "BCheckEditDochodcaZrazky")
        Me.BCheckEditDochodcaZrazky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDochodcaZrazky.Name = "BCheckEditDochodcaZrazky"
        Me.BCheckEditDochodcaZrazky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditDochodcaZrazky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditDochodcaZrazky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDochodcaZrazky.Properties.Caption = resources.GetString("BCheckEditDochodcaZrazky.Properties.Caption")
        Me.BCheckEditDochodcaZrazky.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.bDateEditZaciatokSporeniaSOLLATRA, "bDateEditZaciatokSporeniaSOLLATRA")
        Me.bDateEditZaciatokSporeniaSOLLATRA.EnterIndex = 0
        Me.bDateEditZaciatokSporeniaSOLLATRA.EnterMoveNextControl = True
        Me.bDateEditZaciatokSporeniaSOLLATRA.EnterStop = False
        Me.bDateEditZaciatokSporeniaSOLLATRA.HodnotaAutomatickyPamatat = False
        Me.bDateEditZaciatokSporeniaSOLLATRA.MenuManager = Me.BarManagerEdit
        Me.bDateEditZaciatokSporeniaSOLLATRA.Name = "bDateEditZaciatokSporeniaSOLLATRA"
        Me.bDateEditZaciatokSporeniaSOLLATRA.NoUpAndDown = True
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditZaciatokSporeniaSOLLATRA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.Mask.EditMask = resources.GetString("bDateEditZaciatokSporeniaSOLLATRA.Properties.Mask.EditMask")
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditZaciatokSporeniaSOLLATRA.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.ShowWeekNumbers = True
        Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditZaciatokSporeniaSOLLATRA.StyleController = Me.BLayoutControl2
        Me.BTextEditDniPredNastupom.EnterIndex = 0
        Me.BTextEditDniPredNastupom.EnterMoveNextControl = True
        Me.BTextEditDniPredNastupom.EnterStop = False
        Me.BTextEditDniPredNastupom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDniPredNastupom, "BTextEditDniPredNastupom")
        Me.BTextEditDniPredNastupom.MenuManager = Me.BarManagerEdit
        Me.BTextEditDniPredNastupom.Name = "BTextEditDniPredNastupom"
        Me.BTextEditDniPredNastupom.NoUpAndDown = True
        Me.BTextEditDniPredNastupom.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDniPredNastupom.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDniPredNastupom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDniPredNastupom.ReadOnlyKeepNormalColors = True
        Me.BTextEditDniPredNastupom.StyleController = Me.BLayoutControl2
        Me.BTextEditRokyPredNastupom.EnterIndex = 0
        Me.BTextEditRokyPredNastupom.EnterMoveNextControl = True
        Me.BTextEditRokyPredNastupom.EnterStop = False
        Me.BTextEditRokyPredNastupom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokyPredNastupom, "BTextEditRokyPredNastupom")
        Me.BTextEditRokyPredNastupom.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokyPredNastupom.Name = "BTextEditRokyPredNastupom"
        Me.BTextEditRokyPredNastupom.NoUpAndDown = True
        Me.BTextEditRokyPredNastupom.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRokyPredNastupom.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRokyPredNastupom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRokyPredNastupom.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokyPredNastupom.StyleController = Me.BLayoutControl2
        Me.BCheckEditStatutar50Percent.EnterIndex = 0
        Me.BCheckEditStatutar50Percent.EnterMoveNextControl = True
        Me.BCheckEditStatutar50Percent.EnterStop = False
        Me.BCheckEditStatutar50Percent.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStatutar50Percent, "BCheckEditStatutar50Percent")
        Me.BCheckEditStatutar50Percent.MenuManager = Me.BarManagerEdit
        Me.BCheckEditStatutar50Percent.Name = "BCheckEditStatutar50Percent"
        Me.BCheckEditStatutar50Percent.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditStatutar50Percent.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditStatutar50Percent.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStatutar50Percent.Properties.Caption = resources.GetString("BCheckEditStatutar50Percent.Properties.Caption")
        Me.BCheckEditStatutar50Percent.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoMail.DajLenPrezeranie = False
        Me.BLookUpEditXnoMail.DetailMember = Nothing
        Me.BLookUpEditXnoMail.EditValueObject = Nothing
        Me.BLookUpEditXnoMail.EnterIndex = 0
        Me.BLookUpEditXnoMail.EnterMoveNextControl = True
        Me.BLookUpEditXnoMail.EnterStop = False
        Me.BLookUpEditXnoMail.Funkcie = Nothing
        Me.BLookUpEditXnoMail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMail, "BLookUpEditXnoMail")
        Me.BLookUpEditXnoMail.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMail.Name = "BLookUpEditXnoMail"
        Me.BLookUpEditXnoMail.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMail.NoUpAndDown = True
        Me.BLookUpEditXnoMail.ParentObject = Nothing
        Me.BLookUpEditXnoMail.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMail.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMail.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMail.Properties.NullText = resources.GetString("BLookUpEditXnoMail.Properties.NullText")
        Me.BLookUpEditXnoMail.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoMail.VypniEditTlacitka = False
        Me.BLookUpEditXnoMail.VypniGridTlacitko = True
        Me.BLookUpEditXnoMail.VypniNovy = False
        Me.BLookUpEditXnoMail.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        Me.BSearchLookUpEditKodOdboduVzdelania.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKodOdboduVzdelania.DajLenPrezeranie = False
        Me.BSearchLookUpEditKodOdboduVzdelania.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditKodOdboduVzdelania, "BSearchLookUpEditKodOdboduVzdelania")
        Me.BSearchLookUpEditKodOdboduVzdelania.EditValueObject = Nothing
        Me.BSearchLookUpEditKodOdboduVzdelania.EnterIndex = 0
        Me.BSearchLookUpEditKodOdboduVzdelania.EnterMoveNextControl = True
        Me.BSearchLookUpEditKodOdboduVzdelania.EnterStop = False
        Me.BSearchLookUpEditKodOdboduVzdelania.Funkcie = Nothing
        Me.BSearchLookUpEditKodOdboduVzdelania.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKodOdboduVzdelania.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKodOdboduVzdelania.Name = "BSearchLookUpEditKodOdboduVzdelania"
        Me.BSearchLookUpEditKodOdboduVzdelania.NoUpAndDown = True
        Me.BSearchLookUpEditKodOdboduVzdelania.OknoZVonka = False
        Me.BSearchLookUpEditKodOdboduVzdelania.ParentObject = Nothing
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditKodOdboduVzdelania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKodOdboduVzdelania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.NullText = resources.GetString("BSearchLookUpEditKodOdboduVzdelania.Properties.NullText")
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.View = Me.GridView2
        Me.BSearchLookUpEditKodOdboduVzdelania.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditKodOdboduVzdelania.VypniEditTlacitka = False
        Me.BSearchLookUpEditKodOdboduVzdelania.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKodOdboduVzdelania.ZapniPictureButtons = False
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.BSearchLookUpEditKodSkoly.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKodSkoly.DajLenPrezeranie = False
        Me.BSearchLookUpEditKodSkoly.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditKodSkoly, "BSearchLookUpEditKodSkoly")
        Me.BSearchLookUpEditKodSkoly.EditValueObject = Nothing
        Me.BSearchLookUpEditKodSkoly.EnterIndex = 0
        Me.BSearchLookUpEditKodSkoly.EnterMoveNextControl = True
        Me.BSearchLookUpEditKodSkoly.EnterStop = False
        Me.BSearchLookUpEditKodSkoly.Funkcie = Nothing
        Me.BSearchLookUpEditKodSkoly.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKodSkoly.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKodSkoly.Name = "BSearchLookUpEditKodSkoly"
        Me.BSearchLookUpEditKodSkoly.NoUpAndDown = True
        Me.BSearchLookUpEditKodSkoly.OknoZVonka = False
        Me.BSearchLookUpEditKodSkoly.ParentObject = Nothing
        Me.BSearchLookUpEditKodSkoly.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKodSkoly.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditKodSkoly.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditKodSkoly.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKodSkoly.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKodSkoly.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKodSkoly.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKodSkoly.Properties.NullText = resources.GetString("BSearchLookUpEditKodSkoly.Properties.NullText")
        Me.BSearchLookUpEditKodSkoly.Properties.View = Me.GridView1
        Me.BSearchLookUpEditKodSkoly.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditKodSkoly.VypniEditTlacitka = False
        Me.BSearchLookUpEditKodSkoly.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKodSkoly.ZapniPictureButtons = False
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.BTextEditRokUkonceniaVzdelania.EnterIndex = 0
        Me.BTextEditRokUkonceniaVzdelania.EnterMoveNextControl = True
        Me.BTextEditRokUkonceniaVzdelania.EnterStop = False
        Me.BTextEditRokUkonceniaVzdelania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokUkonceniaVzdelania, "BTextEditRokUkonceniaVzdelania")
        Me.BTextEditRokUkonceniaVzdelania.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokUkonceniaVzdelania.Name = "BTextEditRokUkonceniaVzdelania"
        Me.BTextEditRokUkonceniaVzdelania.NoUpAndDown = True
        Me.BTextEditRokUkonceniaVzdelania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRokUkonceniaVzdelania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRokUkonceniaVzdelania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRokUkonceniaVzdelania.Properties.Mask.AutoComplete = CType(resources.GetObject("BTextEditRokUkonceniaVzdelania.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.BTextEditRokUkonceniaVzdelania.Properties.Mask.EditMask = resources.GetString("BTextEditRokUkonceniaVzdelania.Properties.Mask.EditMask")
        Me.BTextEditRokUkonceniaVzdelania.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditRokUkonceniaVzdelania.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditRokUkonceniaVzdelania.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokUkonceniaVzdelania.StyleController = Me.BLayoutControl2
        Me.UPanelGridZrazky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZrazky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZrazky1.ChangeColumnsDict = Nothing
        Me.UPanelGridZrazky1.DataObjectType = Nothing
        Me.UPanelGridZrazky1.DataSource = Nothing
        Me.UPanelGridZrazky1.DataTypeCollection = Nothing
        Me.UPanelGridZrazky1.DC_Postfix = ""
        Me.UPanelGridZrazky1.filteringUIContext = Nothing
        Me.UPanelGridZrazky1.FormatColumnsDict = Nothing
        Me.UPanelGridZrazky1.GridID = Nothing
        Me.UPanelGridZrazky1.GridStatusBar = Nothing
        Me.UPanelGridZrazky1.IsLinqDatasource = False
        Me.UPanelGridZrazky1.jePrezeraciMod = False
        Me.UPanelGridZrazky1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZrazky1, "UPanelGridZrazky1")
        Me.UPanelGridZrazky1.MaSumary = False
        Me.UPanelGridZrazky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZrazky1.Name = "UPanelGridZrazky1"
        Me.UPanelGridZrazky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZrazky1.NechcemNacitavatPohlady = False
        Me.UPanelGridZrazky1.NechcemSpravuFiltrov = False
        Me.UPanelGridZrazky1.NotSaveRestore = False
        Me.UPanelGridZrazky1.oAplikaciaData = Nothing
        Me.UPanelGridZrazky1.oAplikaciaWin = Nothing
        Me.UPanelGridZrazky1.ObdobiePanelu = Nothing
        Me.UPanelGridZrazky1.Oid = ""
        Me.UPanelGridZrazky1.ParentPanel = Nothing
        Me.UPanelGridZrazky1.PivotForm = Nothing
        Me.UPanelGridZrazky1.PovolDragDropNaPaneli = False
        Me.UPanelGridZrazky1.PriamaTlac = False
        Me.UPanelGridZrazky1.QuickSearchEnabled = False
        Me.UPanelGridZrazky1.RiadkovaEditacia = False
        Me.UPanelGridZrazky1.RokVisible = False
        Me.UPanelGridZrazky1.SchovavatTooBar = False
        Me.UPanelGridZrazky1.SchovavatZalozku = False
        Me.UPanelGridZrazky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZrazky1.StlpcePostFix = Nothing
        Me.UPanelGridZrazky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZrazky1.Uow = Nothing
        Me.UPanelGridZrazky1.UseQuickSearch = True
        Me.UPanelGridZrazky1.ZakazKopia = False
        Me.UPanelGridZrazky1.ZobrazitBarNadpis = True
        Me.UPanelGridPracovnePomery.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPracovnePomery.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPracovnePomery.ChangeColumnsDict = Nothing
        Me.UPanelGridPracovnePomery.DataObjectType = Nothing
        Me.UPanelGridPracovnePomery.DataSource = Nothing
        Me.UPanelGridPracovnePomery.DataTypeCollection = Nothing
        Me.UPanelGridPracovnePomery.DC_Postfix = ""
        Me.UPanelGridPracovnePomery.filteringUIContext = Nothing
        Me.UPanelGridPracovnePomery.FormatColumnsDict = Nothing
        Me.UPanelGridPracovnePomery.GridID = Nothing
        Me.UPanelGridPracovnePomery.GridStatusBar = Nothing
        Me.UPanelGridPracovnePomery.IsLinqDatasource = False
        Me.UPanelGridPracovnePomery.jePrezeraciMod = False
        Me.UPanelGridPracovnePomery.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPracovnePomery, "UPanelGridPracovnePomery")
        Me.UPanelGridPracovnePomery.MaSumary = False
        Me.UPanelGridPracovnePomery.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPracovnePomery.Name = "UPanelGridPracovnePomery"
        Me.UPanelGridPracovnePomery.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPracovnePomery.NechcemNacitavatPohlady = False
        Me.UPanelGridPracovnePomery.NechcemSpravuFiltrov = False
        Me.UPanelGridPracovnePomery.NotSaveRestore = False
        Me.UPanelGridPracovnePomery.oAplikaciaData = Nothing
        Me.UPanelGridPracovnePomery.oAplikaciaWin = Nothing
        Me.UPanelGridPracovnePomery.ObdobiePanelu = Nothing
        Me.UPanelGridPracovnePomery.Oid = ""
        Me.UPanelGridPracovnePomery.ParentPanel = Nothing
        Me.UPanelGridPracovnePomery.PivotForm = Nothing
        Me.UPanelGridPracovnePomery.PovolDragDropNaPaneli = False
        Me.UPanelGridPracovnePomery.PriamaTlac = False
        Me.UPanelGridPracovnePomery.QuickSearchEnabled = False
        Me.UPanelGridPracovnePomery.RiadkovaEditacia = False
        Me.UPanelGridPracovnePomery.RokVisible = False
        Me.UPanelGridPracovnePomery.SchovavatTooBar = False
        Me.UPanelGridPracovnePomery.SchovavatZalozku = False
        Me.UPanelGridPracovnePomery.SpravcaRozlozeni = Nothing
        Me.UPanelGridPracovnePomery.StlpcePostFix = Nothing
        Me.UPanelGridPracovnePomery.StlpcePostFixPivot = Nothing
        Me.UPanelGridPracovnePomery.Uow = Nothing
        Me.UPanelGridPracovnePomery.UseQuickSearch = True
        Me.UPanelGridPracovnePomery.ZakazKopia = False
        Me.UPanelGridPracovnePomery.ZobrazitBarNadpis = True
        Me.BLookUpEditNajvyssieVzdelanieTR.DajLenPrezeranie = False
        Me.BLookUpEditNajvyssieVzdelanieTR.EditValueObject = Nothing
        Me.BLookUpEditNajvyssieVzdelanieTR.EnterIndex = 0
        Me.BLookUpEditNajvyssieVzdelanieTR.EnterMoveNextControl = True
        Me.BLookUpEditNajvyssieVzdelanieTR.EnterStop = False
        Me.BLookUpEditNajvyssieVzdelanieTR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNajvyssieVzdelanieTR, "BLookUpEditNajvyssieVzdelanieTR")
        Me.BLookUpEditNajvyssieVzdelanieTR.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditNajvyssieVzdelanieTR.Name = "BLookUpEditNajvyssieVzdelanieTR"
        Me.BLookUpEditNajvyssieVzdelanieTR.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNajvyssieVzdelanieTR.NoUpAndDown = True
        Me.BLookUpEditNajvyssieVzdelanieTR.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditNajvyssieVzdelanieTR.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditNajvyssieVzdelanieTR.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditNajvyssieVzdelanieTR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditNajvyssieVzdelanieTR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNajvyssieVzdelanieTR.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNajvyssieVzdelanieTR.Properties.NullText = resources.GetString("BLookUpEditNajvyssieVzdelanieTR.Properties.NullText")
        Me.BLookUpEditNajvyssieVzdelanieTR.StyleController = Me.BLayoutControl2
        Me.BLookUpEditNajvyssieVzdelanieTR.VypniTriBodkyTlacitka = False
        Me.BTextEditHesloPaska.EnterIndex = 0
        Me.BTextEditHesloPaska.EnterMoveNextControl = True
        Me.BTextEditHesloPaska.EnterStop = False
        Me.BTextEditHesloPaska.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHesloPaska, "BTextEditHesloPaska")
        Me.BTextEditHesloPaska.MenuManager = Me.BarManagerEdit
        Me.BTextEditHesloPaska.Name = "BTextEditHesloPaska"
        Me.BTextEditHesloPaska.NoUpAndDown = True
        Me.BTextEditHesloPaska.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHesloPaska.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditHesloPaska.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHesloPaska.ReadOnlyKeepNormalColors = True
        Me.BTextEditHesloPaska.StyleController = Me.BLayoutControl2
        Me.BTextEditRodneCisloZPCudzi.EnterIndex = 0
        Me.BTextEditRodneCisloZPCudzi.EnterMoveNextControl = True
        Me.BTextEditRodneCisloZPCudzi.EnterStop = False
        Me.BTextEditRodneCisloZPCudzi.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRodneCisloZPCudzi, "BTextEditRodneCisloZPCudzi")
        Me.BTextEditRodneCisloZPCudzi.MenuManager = Me.BarManagerEdit
        Me.BTextEditRodneCisloZPCudzi.Name = "BTextEditRodneCisloZPCudzi"
        Me.BTextEditRodneCisloZPCudzi.NoUpAndDown = True
        Me.BTextEditRodneCisloZPCudzi.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRodneCisloZPCudzi.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRodneCisloZPCudzi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRodneCisloZPCudzi.Properties.Mask.AutoComplete = CType(resources.GetObject("BTextEditRodneCisloZPCudzi.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.BTextEditRodneCisloZPCudzi.Properties.Mask.EditMask = resources.GetString("BTextEditRodneCisloZPCudzi.Properties.Mask.EditMask")
        Me.BTextEditRodneCisloZPCudzi.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditRodneCisloZPCudzi.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditRodneCisloZPCudzi.ReadOnlyKeepNormalColors = True
        Me.BTextEditRodneCisloZPCudzi.StyleController = Me.BLayoutControl2
        Me.BLookUpEditStatnaPrislusnost.DajLenPrezeranie = False
        Me.BLookUpEditStatnaPrislusnost.EditValueObject = Nothing
        Me.BLookUpEditStatnaPrislusnost.EnterIndex = 0
        Me.BLookUpEditStatnaPrislusnost.EnterMoveNextControl = True
        Me.BLookUpEditStatnaPrislusnost.EnterStop = False
        Me.BLookUpEditStatnaPrislusnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditStatnaPrislusnost, "BLookUpEditStatnaPrislusnost")
        Me.BLookUpEditStatnaPrislusnost.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStatnaPrislusnost.Name = "BLookUpEditStatnaPrislusnost"
        Me.BLookUpEditStatnaPrislusnost.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStatnaPrislusnost.NoUpAndDown = True
        Me.BLookUpEditStatnaPrislusnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditStatnaPrislusnost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditStatnaPrislusnost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditStatnaPrislusnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditStatnaPrislusnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditStatnaPrislusnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditStatnaPrislusnost.Properties.NullText = resources.GetString("BLookUpEditStatnaPrislusnost.Properties.NullText")
        Me.BLookUpEditStatnaPrislusnost.StyleController = Me.BLayoutControl2
        Me.BLookUpEditStatnaPrislusnost.VypniTriBodkyTlacitka = False
        Me.BLookUpEditNarodnost.DajLenPrezeranie = False
        Me.BLookUpEditNarodnost.EditValueObject = Nothing
        Me.BLookUpEditNarodnost.EnterIndex = 0
        Me.BLookUpEditNarodnost.EnterMoveNextControl = True
        Me.BLookUpEditNarodnost.EnterStop = False
        Me.BLookUpEditNarodnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNarodnost, "BLookUpEditNarodnost")
        Me.BLookUpEditNarodnost.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditNarodnost.Name = "BLookUpEditNarodnost"
        Me.BLookUpEditNarodnost.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNarodnost.NoUpAndDown = True
        Me.BLookUpEditNarodnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditNarodnost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditNarodnost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditNarodnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditNarodnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNarodnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNarodnost.Properties.NullText = resources.GetString("BLookUpEditNarodnost.Properties.NullText")
        Me.BLookUpEditNarodnost.StyleController = Me.BLayoutControl2
        Me.BLookUpEditNarodnost.VypniTriBodkyTlacitka = False
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = ""
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = Nothing
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
        Me.UPanelGridFilePrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.MaSumary = False
        Me.UPanelGridFilePrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.Oid = ""
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFix = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        Me.UPanelGridFilePrilohy.ZobrazitBarNadpis = True
        Me.BTextEditPreukaz.EnterIndex = 0
        Me.BTextEditPreukaz.EnterMoveNextControl = True
        Me.BTextEditPreukaz.EnterStop = False
        Me.BTextEditPreukaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPreukaz, "BTextEditPreukaz")
        Me.BTextEditPreukaz.MenuManager = Me.BarManagerEdit
        Me.BTextEditPreukaz.Name = "BTextEditPreukaz"
        Me.BTextEditPreukaz.NoUpAndDown = True
        Me.BTextEditPreukaz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPreukaz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPreukaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPreukaz.ReadOnlyKeepNormalColors = True
        Me.BTextEditPreukaz.StyleController = Me.BLayoutControl2
        Me.UPanelGridAdresaZamestnanca.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAdresaZamestnanca.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridAdresaZamestnanca.ChangeColumnsDict = Nothing
        Me.UPanelGridAdresaZamestnanca.DataObjectType = Nothing
        Me.UPanelGridAdresaZamestnanca.DataSource = Nothing
        Me.UPanelGridAdresaZamestnanca.DataTypeCollection = Nothing
        Me.UPanelGridAdresaZamestnanca.DC_Postfix = ""
        Me.UPanelGridAdresaZamestnanca.filteringUIContext = Nothing
        Me.UPanelGridAdresaZamestnanca.FormatColumnsDict = Nothing
        Me.UPanelGridAdresaZamestnanca.GridID = Nothing
        Me.UPanelGridAdresaZamestnanca.GridStatusBar = Nothing
        Me.UPanelGridAdresaZamestnanca.IsLinqDatasource = False
        Me.UPanelGridAdresaZamestnanca.jePrezeraciMod = False
        Me.UPanelGridAdresaZamestnanca.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridAdresaZamestnanca, "UPanelGridAdresaZamestnanca")
        Me.UPanelGridAdresaZamestnanca.MaSumary = False
        Me.UPanelGridAdresaZamestnanca.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridAdresaZamestnanca.Name = "UPanelGridAdresaZamestnanca"
        Me.UPanelGridAdresaZamestnanca.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAdresaZamestnanca.NechcemNacitavatPohlady = False
        Me.UPanelGridAdresaZamestnanca.NechcemSpravuFiltrov = False
        Me.UPanelGridAdresaZamestnanca.NotSaveRestore = False
        Me.UPanelGridAdresaZamestnanca.oAplikaciaData = Nothing
        Me.UPanelGridAdresaZamestnanca.oAplikaciaWin = Nothing
        Me.UPanelGridAdresaZamestnanca.ObdobiePanelu = Nothing
        Me.UPanelGridAdresaZamestnanca.Oid = ""
        Me.UPanelGridAdresaZamestnanca.ParentPanel = Nothing
        Me.UPanelGridAdresaZamestnanca.PivotForm = Nothing
        Me.UPanelGridAdresaZamestnanca.PovolDragDropNaPaneli = False
        Me.UPanelGridAdresaZamestnanca.PriamaTlac = False
        Me.UPanelGridAdresaZamestnanca.QuickSearchEnabled = False
        Me.UPanelGridAdresaZamestnanca.RiadkovaEditacia = False
        Me.UPanelGridAdresaZamestnanca.RokVisible = False
        Me.UPanelGridAdresaZamestnanca.SchovavatTooBar = False
        Me.UPanelGridAdresaZamestnanca.SchovavatZalozku = False
        Me.UPanelGridAdresaZamestnanca.SpravcaRozlozeni = Nothing
        Me.UPanelGridAdresaZamestnanca.StlpcePostFix = Nothing
        Me.UPanelGridAdresaZamestnanca.StlpcePostFixPivot = Nothing
        Me.UPanelGridAdresaZamestnanca.Uow = Nothing
        Me.UPanelGridAdresaZamestnanca.UseQuickSearch = True
        Me.UPanelGridAdresaZamestnanca.ZakazKopia = False
        Me.UPanelGridAdresaZamestnanca.ZobrazitBarNadpis = True
        resources.ApplyResources(Me.BGridLookUpEditMiestoNarodenia, "BGridLookUpEditMiestoNarodenia")
        Me.BGridLookUpEditMiestoNarodenia.EditValueObject = Nothing
        Me.BGridLookUpEditMiestoNarodenia.EnterIndex = 0
        Me.BGridLookUpEditMiestoNarodenia.EnterMoveNextControl = True
        Me.BGridLookUpEditMiestoNarodenia.EnterStop = False
        Me.BGridLookUpEditMiestoNarodenia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditMiestoNarodenia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditMiestoNarodenia.Name = "BGridLookUpEditMiestoNarodenia"
        Me.BGridLookUpEditMiestoNarodenia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditMiestoNarodenia.NoUpAndDown = False
        Me.BGridLookUpEditMiestoNarodenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditMiestoNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditMiestoNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditMiestoNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditMiestoNarodenia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditMiestoNarodenia.Properties.NullText = resources.GetString("BGridLookUpEditMiestoNarodenia.Properties.NullText")
        Me.BGridLookUpEditMiestoNarodenia.Properties.View = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditMiestoNarodenia.StyleController = Me.BLayoutControl2
        Me.BGridLookUpEditMiestoNarodenia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.BLookUpEditTitulZa.DajLenPrezeranie = False
        Me.BLookUpEditTitulZa.EditValueObject = Nothing
        Me.BLookUpEditTitulZa.EnterIndex = 0
        Me.BLookUpEditTitulZa.EnterMoveNextControl = True
        Me.BLookUpEditTitulZa.EnterStop = False
        Me.BLookUpEditTitulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTitulZa, "BLookUpEditTitulZa")
        Me.BLookUpEditTitulZa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTitulZa.Name = "BLookUpEditTitulZa"
        Me.BLookUpEditTitulZa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTitulZa.NoUpAndDown = True
        Me.BLookUpEditTitulZa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTitulZa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditTitulZa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditTitulZa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTitulZa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTitulZa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTitulZa.Properties.NullText = resources.GetString("BLookUpEditTitulZa.Properties.NullText")
        Me.BLookUpEditTitulZa.StyleController = Me.BLayoutControl2
        Me.BLookUpEditTitulZa.VypniTriBodkyTlacitka = False
        Me.BLookUpEditRodinnyStav.DajLenPrezeranie = False
        Me.BLookUpEditRodinnyStav.EditValueObject = Nothing
        Me.BLookUpEditRodinnyStav.EnterIndex = 0
        Me.BLookUpEditRodinnyStav.EnterMoveNextControl = True
        Me.BLookUpEditRodinnyStav.EnterStop = False
        Me.BLookUpEditRodinnyStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditRodinnyStav, "BLookUpEditRodinnyStav")
        Me.BLookUpEditRodinnyStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditRodinnyStav.Name = "BLookUpEditRodinnyStav"
        Me.BLookUpEditRodinnyStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditRodinnyStav.NoUpAndDown = True
        Me.BLookUpEditRodinnyStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditRodinnyStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditRodinnyStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditRodinnyStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditRodinnyStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditRodinnyStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditRodinnyStav.Properties.NullText = resources.GetString("BLookUpEditRodinnyStav.Properties.NullText")
        Me.BLookUpEditRodinnyStav.StyleController = Me.BLayoutControl2
        Me.BLookUpEditRodinnyStav.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.BDateEditDatumNarodenia, "BDateEditDatumNarodenia")
        Me.BDateEditDatumNarodenia.EnterIndex = 0
        Me.BDateEditDatumNarodenia.EnterMoveNextControl = True
        Me.BDateEditDatumNarodenia.EnterStop = False
        Me.BDateEditDatumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumNarodenia.Name = "BDateEditDatumNarodenia"
        Me.BDateEditDatumNarodenia.NoUpAndDown = True
        Me.BDateEditDatumNarodenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNarodenia.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNarodenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumNarodenia.Properties.Mask.EditMask")
        Me.BDateEditDatumNarodenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumNarodenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNarodenia.StyleController = Me.BLayoutControl2
        Me.BTextEditRodneCislo.EnterIndex = 0
        Me.BTextEditRodneCislo.EnterMoveNextControl = True
        Me.BTextEditRodneCislo.EnterStop = False
        Me.BTextEditRodneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRodneCislo, "BTextEditRodneCislo")
        Me.BTextEditRodneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditRodneCislo.Name = "BTextEditRodneCislo"
        Me.BTextEditRodneCislo.NoUpAndDown = True
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRodneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRodneCislo.Properties.MaxLength = 10
        Me.BTextEditRodneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditRodneCislo.StyleController = Me.BLayoutControl2
        Me.BTextEditRodnePriezvisko.EnterIndex = 0
        Me.BTextEditRodnePriezvisko.EnterMoveNextControl = True
        Me.BTextEditRodnePriezvisko.EnterStop = False
        Me.BTextEditRodnePriezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRodnePriezvisko, "BTextEditRodnePriezvisko")
        Me.BTextEditRodnePriezvisko.MenuManager = Me.BarManagerEdit
        Me.BTextEditRodnePriezvisko.Name = "BTextEditRodnePriezvisko"
        Me.BTextEditRodnePriezvisko.NoUpAndDown = True
        Me.BTextEditRodnePriezvisko.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRodnePriezvisko.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRodnePriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRodnePriezvisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditRodnePriezvisko.StyleController = Me.BLayoutControl2
        Me.BTextEditObcianskyPreukaz.EnterIndex = 0
        Me.BTextEditObcianskyPreukaz.EnterMoveNextControl = True
        Me.BTextEditObcianskyPreukaz.EnterStop = False
        Me.BTextEditObcianskyPreukaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObcianskyPreukaz, "BTextEditObcianskyPreukaz")
        Me.BTextEditObcianskyPreukaz.MenuManager = Me.BarManagerEdit
        Me.BTextEditObcianskyPreukaz.Name = "BTextEditObcianskyPreukaz"
        Me.BTextEditObcianskyPreukaz.NoUpAndDown = True
        Me.BTextEditObcianskyPreukaz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditObcianskyPreukaz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditObcianskyPreukaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObcianskyPreukaz.ReadOnlyKeepNormalColors = True
        Me.BTextEditObcianskyPreukaz.StyleController = Me.BLayoutControl2
        Me.BLookUpEditTitul.DajLenPrezeranie = False
        Me.BLookUpEditTitul.EditValueObject = Nothing
        Me.BLookUpEditTitul.EnterIndex = 0
        Me.BLookUpEditTitul.EnterMoveNextControl = True
        Me.BLookUpEditTitul.EnterStop = False
        Me.BLookUpEditTitul.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTitul, "BLookUpEditTitul")
        Me.BLookUpEditTitul.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTitul.Name = "BLookUpEditTitul"
        Me.BLookUpEditTitul.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTitul.NoUpAndDown = True
        Me.BLookUpEditTitul.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTitul.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditTitul.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditTitul.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTitul.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTitul.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTitul.Properties.NullText = resources.GetString("BLookUpEditTitul.Properties.NullText")
        Me.BLookUpEditTitul.StyleController = Me.BLayoutControl2
        Me.BLookUpEditTitul.VypniTriBodkyTlacitka = False
        Me.BTextEditPriezvisko.EnterIndex = 0
        Me.BTextEditPriezvisko.EnterMoveNextControl = True
        Me.BTextEditPriezvisko.EnterStop = False
        Me.BTextEditPriezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriezvisko, "BTextEditPriezvisko")
        Me.BTextEditPriezvisko.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriezvisko.Name = "BTextEditPriezvisko"
        Me.BTextEditPriezvisko.NoUpAndDown = True
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPriezvisko.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriezvisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditPriezvisko.StyleController = Me.BLayoutControl2
        Me.BTextEditMeno.EnterIndex = 0
        Me.BTextEditMeno.EnterMoveNextControl = True
        Me.BTextEditMeno.EnterStop = False
        Me.BTextEditMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMeno, "BTextEditMeno")
        Me.BTextEditMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditMeno.NoUpAndDown = True
        Me.BTextEditMeno.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMeno.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)

    End Sub

End Class
End Namespace
