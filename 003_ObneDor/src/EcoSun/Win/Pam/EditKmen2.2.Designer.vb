Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
Partial Class EditKmen2
    Inherits ObneDor.Fw.Win._frmEditDetail


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKmen2))
        Me.BCheckEditCudzinecBezPobytuSR.Properties.Caption = resources.GetString("BCheckEditCudzinecBezPobytuSR.Properties.Caption")
        Me.BCheckEditCudzinecBezPobytuSR.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcStatNarodenia.DajLenPrezeranie = False
        Me.BLookUpEditXpcStatNarodenia.EditValueObject = Nothing
        Me.BLookUpEditXpcStatNarodenia.EnterIndex = 0
        Me.BLookUpEditXpcStatNarodenia.EnterStop = False
        Me.BLookUpEditXpcStatNarodenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStatNarodenia, "BLookUpEditXpcStatNarodenia")
        Me.BLookUpEditXpcStatNarodenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcStatNarodenia.Name = "BLookUpEditXpcStatNarodenia"
        Me.BLookUpEditXpcStatNarodenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcStatNarodenia.NoUpAndDown = True
        Me.BLookUpEditXpcStatNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStatNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStatNarodenia.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcStatNarodenia.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.BDateEditZdravStavOdZP, "BDateEditZdravStavOdZP")
        Me.BDateEditZdravStavOdZP.EnterIndex = 0
        Me.BDateEditZdravStavOdZP.EnterStop = False
        Me.BDateEditZdravStavOdZP.HodnotaAutomatickyPamatat = False
        Me.BDateEditZdravStavOdZP.MenuManager = Me.BarManagerEdit
        Me.BDateEditZdravStavOdZP.Name = "BDateEditZdravStavOdZP"
        Me.BDateEditZdravStavOdZP.NoUpAndDown = True
        Me.BDateEditZdravStavOdZP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZdravStavOdZP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZdravStavOdZP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZdravStavOdZP.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZdravStavOdZP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZdravStavOdZP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZdravStavOdZP.StyleController = Me.BLayoutControl2
        Me.BXtraTabControlZamestnanec.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControlZamestnanec, "BXtraTabControlZamestnanec")
        Me.BXtraTabControlZamestnanec.Name = "BXtraTabControlZamestnanec"
        Me.BXtraTabControlZamestnanec.NoRestoreFromStorage = False
        Me.BXtraTabControlZamestnanec.SelectedTabPage = Me.tabPracovnePomery
        Me.BXtraTabControlZamestnanec.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPracovnePomery, Me.tabAdresy, Me.tabRodinniPrislusnici, Me.tabZrazky, Me.tabOsvedcenia, Me.tabPrilohy})
        Me.BXtraTabControlZamestnanec.TabStop = False
        Me.tabPracovnePomery.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.factory_employee
        Me.tabPracovnePomery.Name = "tabPracovnePomery"
        Me.tabPracovnePomery.PageVisibleByUser = True
        Me.tabPracovnePomery.PageVisibleOnFirstStart = True
        Me.tabPracovnePomery.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPracovnePomery, "tabPracovnePomery")
        Me.tabPracovnePomery.Visibility = True
        Me.tabAdresy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Address
        Me.tabAdresy.Name = "tabAdresy"
        Me.tabAdresy.PageVisibleByUser = True
        Me.tabAdresy.PageVisibleOnFirstStart = True
        Me.tabAdresy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabAdresy, "tabAdresy")
        Me.tabAdresy.Visibility = True
        Me.tabRodinniPrislusnici.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.customers
        Me.tabRodinniPrislusnici.Name = "tabRodinniPrislusnici"
        Me.tabRodinniPrislusnici.PageVisibleByUser = True
        Me.tabRodinniPrislusnici.PageVisibleOnFirstStart = True
        Me.tabRodinniPrislusnici.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabRodinniPrislusnici, "tabRodinniPrislusnici")
        Me.tabRodinniPrislusnici.Visibility = True
        Me.tabZrazky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Zrazky
        Me.tabZrazky.Name = "tabZrazky"
        Me.tabZrazky.PageVisibleByUser = True
        Me.tabZrazky.PageVisibleOnFirstStart = True
        Me.tabZrazky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZrazky, "tabZrazky")
        Me.tabZrazky.Visibility = True
        Me.tabOsvedcenia.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Contract
        Me.tabOsvedcenia.Name = "tabOsvedcenia"
        Me.tabOsvedcenia.PageVisibleByUser = True
        Me.tabOsvedcenia.PageVisibleOnFirstStart = True
        Me.tabOsvedcenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOsvedcenia, "tabOsvedcenia")
        Me.tabOsvedcenia.Visibility = True
        Me.tabPrilohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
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
        resources.ApplyResources(Me.BDateEditDatUplZmenyZdravStavu, "BDateEditDatUplZmenyZdravStavu")
        Me.BDateEditDatUplZmenyZdravStavu.EnterIndex = 0
        Me.BDateEditDatUplZmenyZdravStavu.EnterStop = False
        Me.BDateEditDatUplZmenyZdravStavu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUplZmenyZdravStavu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatUplZmenyZdravStavu.Name = "BDateEditDatUplZmenyZdravStavu"
        Me.BDateEditDatUplZmenyZdravStavu.NoUpAndDown = True
        Me.BDateEditDatUplZmenyZdravStavu.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatUplZmenyZdravStavu.Properties.Appearance.Options.UseForeColor = True
        Me.BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.BDateEditDatUplZmenyZdravStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatUplZmenyZdravStavu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUplZmenyZdravStavu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUplZmenyZdravStavu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUplZmenyZdravStavu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUplZmenyZdravStavu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUplZmenyZdravStavu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUplZmenyZdravStavu.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.UPanelCisla1, "UPanelCisla1")
        Me.UPanelCisla1.Name = "UPanelCisla1"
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
        Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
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
        Me.BLookUpEditXnoMail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoMail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMail.Properties.NullText = resources.GetString("BLookUpEditXnoMail.Properties.NullText")
        Me.BLookUpEditXnoMail.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoMail.VypniEditTlacitka = False
        Me.BLookUpEditXnoMail.VypniGridTlacitko = True
        Me.BLookUpEditXnoMail.VypniNovy = False
        Me.BLookUpEditXnoMail.VypniTriBodkyTlacitka = False
        Me.BTextEditOSC.EnterIndex = 0
        Me.BTextEditOSC.EnterMoveNextControl = True
        Me.BTextEditOSC.EnterStop = False
        Me.BTextEditOSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOSC, "BTextEditOSC")
        Me.BTextEditOSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditOSC.Name = "BTextEditOSC"
        Me.BTextEditOSC.NoUpAndDown = True
        Me.BTextEditOSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditOSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditOSC.StyleController = Me.BLayoutControl2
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
        Me.BGridLookUpEditOdborovyZvaz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditOdborovyZvaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditOdborovyZvaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOdborovyZvaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditOdborovyZvaz.Properties.ImmediatePopup = True
        Me.BGridLookUpEditOdborovyZvaz.Properties.NullText = resources.GetString("BGridLookUpEditOdborovyZvaz.Properties.NullText")
        Me.BGridLookUpEditOdborovyZvaz.Properties.PopupView = Me.GridView5
        Me.BGridLookUpEditOdborovyZvaz.StyleController = Me.BLayoutControl2
        Me.BGridLookUpEditOdborovyZvaz.VypniTriBodkyTlacitka = False
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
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
        Me.BGridLookUpEditSocialnaPoistovna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditSocialnaPoistovna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditSocialnaPoistovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditSocialnaPoistovna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditSocialnaPoistovna.Properties.ImmediatePopup = True
        Me.BGridLookUpEditSocialnaPoistovna.Properties.NullText = resources.GetString("BGridLookUpEditSocialnaPoistovna.Properties.NullText")
        Me.BGridLookUpEditSocialnaPoistovna.Properties.PopupView = Me.GridView4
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
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZdravotnaPoistovna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.ImmediatePopup = True
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.NullText = resources.GetString("BGridLookUpEditZdravotnaPoistovna.Properties.NullText")
        Me.BGridLookUpEditZdravotnaPoistovna.Properties.PopupView = Me.GridView3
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
        Me.BLookUpEditXnoHlBanUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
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
        Me.BCheckEditDochodcaZrazky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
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
        Me.BTextEditDniPredNastupom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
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
        Me.BTextEditRokyPredNastupom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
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
        Me.BCheckEditStatutar50Percent.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditStatutar50Percent.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStatutar50Percent.Properties.Caption = resources.GetString("BCheckEditStatutar50Percent.Properties.Caption")
        Me.BCheckEditStatutar50Percent.StyleController = Me.BLayoutControl2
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
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKodOdboduVzdelania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.NullText = resources.GetString("BSearchLookUpEditKodOdboduVzdelania.Properties.NullText")
        Me.BSearchLookUpEditKodOdboduVzdelania.Properties.PopupView = Me.GridView2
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
        Me.BSearchLookUpEditKodSkoly.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKodSkoly.Properties.AppearanceDisabled.Options.UseForeColor = True
    End Sub

End Class
End Namespace
