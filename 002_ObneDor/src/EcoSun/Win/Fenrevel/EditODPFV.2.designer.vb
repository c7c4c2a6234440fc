Namespace EcoSun.Win.Fenrevel
Partial Public Class EditODPFV
	Inherits EditDokladExterny

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart2()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditODPFV))
		CType(Me.BDateEdit2.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit2.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BDateEdit2.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
		Me.BDateEdit2.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
		Me.BDateEdit2.StyleController = Me.BLayoutControl1
		resources.ApplyResources(Me.BDateEdit1, "BDateEdit1")
		Me.BDateEdit1.EnterIndex = 0
		Me.BDateEdit1.EnterStop = False
		Me.BDateEdit1.HodnotaAutomatickyPamatat = False
		Me.BDateEdit1.MenuManager = Me.BarManagerEdit
		Me.BDateEdit1.Name = "BDateEdit1"
		Me.BDateEdit1.NoUpAndDown = True
		CType(Me.BDateEdit1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		CType(Me.BDateEdit1.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BDateEdit1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
		Me.BDateEdit1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
		Me.BDateEdit1.StyleController = Me.BLayoutControl1
		Me.BTextEditCennikyOrganizacie.EnterIndex = 0
		Me.BTextEditCennikyOrganizacie.EnterStop = False
		Me.BTextEditCennikyOrganizacie.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditCennikyOrganizacie, "BTextEditCennikyOrganizacie")
		Me.BTextEditCennikyOrganizacie.MenuManager = Me.BarManagerEdit
		Me.BTextEditCennikyOrganizacie.Name = "BTextEditCennikyOrganizacie"
		Me.BTextEditCennikyOrganizacie.NoUpAndDown = True
		Me.BTextEditCennikyOrganizacie.ReadOnlyKeepNormalColors = True
		Me.BTextEditCennikyOrganizacie.StyleController = Me.BLayoutControl1
		Me.BTextEditSpecialnaCenaNazov.EnterIndex = 0
		Me.BTextEditSpecialnaCenaNazov.EnterStop = False
		Me.BTextEditSpecialnaCenaNazov.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditSpecialnaCenaNazov, "BTextEditSpecialnaCenaNazov")
		Me.BTextEditSpecialnaCenaNazov.MenuManager = Me.BarManagerEdit
		Me.BTextEditSpecialnaCenaNazov.Name = "BTextEditSpecialnaCenaNazov"
		Me.BTextEditSpecialnaCenaNazov.NoUpAndDown = True
		Me.BTextEditSpecialnaCenaNazov.ReadOnlyKeepNormalColors = True
		Me.BTextEditSpecialnaCenaNazov.StyleController = Me.BLayoutControl1
		Me.BTextEditCenaPrenajmuNazov.EnterIndex = 0
		Me.BTextEditCenaPrenajmuNazov.EnterStop = False
		Me.BTextEditCenaPrenajmuNazov.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditCenaPrenajmuNazov, "BTextEditCenaPrenajmuNazov")
		Me.BTextEditCenaPrenajmuNazov.MenuManager = Me.BarManagerEdit
		Me.BTextEditCenaPrenajmuNazov.Name = "BTextEditCenaPrenajmuNazov"
		Me.BTextEditCenaPrenajmuNazov.NoUpAndDown = True
		Me.BTextEditCenaPrenajmuNazov.ReadOnlyKeepNormalColors = True
		Me.BTextEditCenaPrenajmuNazov.StyleController = Me.BLayoutControl1
		Me.BCalcEditBID.EnterIndex = 0
		Me.BCalcEditBID.EnterStop = False
		Me.BCalcEditBID.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCalcEditBID, "BCalcEditBID")
		Me.BCalcEditBID.MenuManager = Me.BarManagerEdit
		Me.BCalcEditBID.Name = "BCalcEditBID"
		Me.BCalcEditBID.NemenitDisabledColor = False
		Me.BCalcEditBID.NezobrazovatKalkulacku = True
		Me.BCalcEditBID.NezobrazovatNulu = False
		CType(Me.BCalcEditBID.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditBID.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCalcEditBID.StyleController = Me.BLayoutControl1
		Me.BCalcEditBID.ZobrazovatNulyZaDesCiarkou = False
		Me.BCalcEditCenaPrenajmu.EnterIndex = 0
		Me.BCalcEditCenaPrenajmu.EnterStop = False
		Me.BCalcEditCenaPrenajmu.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCalcEditCenaPrenajmu, "BCalcEditCenaPrenajmu")
		Me.BCalcEditCenaPrenajmu.MenuManager = Me.BarManagerEdit
		Me.BCalcEditCenaPrenajmu.Name = "BCalcEditCenaPrenajmu"
		Me.BCalcEditCenaPrenajmu.NemenitDisabledColor = False
		Me.BCalcEditCenaPrenajmu.NezobrazovatKalkulacku = True
		Me.BCalcEditCenaPrenajmu.NezobrazovatNulu = False
		CType(Me.BCalcEditCenaPrenajmu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaPrenajmu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCalcEditCenaPrenajmu.StyleController = Me.BLayoutControl1
		Me.BCalcEditCenaPrenajmu.ZobrazovatNulyZaDesCiarkou = False
		Me.BCalcEditSpecialnaCena.EnterIndex = 0
		Me.BCalcEditSpecialnaCena.EnterStop = False
		Me.BCalcEditSpecialnaCena.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCalcEditSpecialnaCena, "BCalcEditSpecialnaCena")
		Me.BCalcEditSpecialnaCena.MenuManager = Me.BarManagerEdit
		Me.BCalcEditSpecialnaCena.Name = "BCalcEditSpecialnaCena"
		Me.BCalcEditSpecialnaCena.NemenitDisabledColor = False
		Me.BCalcEditSpecialnaCena.NezobrazovatKalkulacku = True
		Me.BCalcEditSpecialnaCena.NezobrazovatNulu = False
		CType(Me.BCalcEditSpecialnaCena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpecialnaCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCalcEditSpecialnaCena.StyleController = Me.BLayoutControl1
		Me.BCalcEditSpecialnaCena.ZobrazovatNulyZaDesCiarkou = False
		resources.ApplyResources(Me.BLabelControlTypVE, "BLabelControlTypVE")
		Me.BLabelControlTypVE.FontAutoSize = False
		Me.BLabelControlTypVE.Name = "BLabelControlTypVE"
		Me.BLabelControlTypVE.StyleController = Me.BLayoutControl1
		Me.BLookUpEditKat5.DajLenPrezeranie = False
		Me.BLookUpEditKat5.EditValueObject = Nothing
		Me.BLookUpEditKat5.EnterIndex = 0
		Me.BLookUpEditKat5.EnterStop = False
		Me.BLookUpEditKat5.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditKat5, "BLookUpEditKat5")
		Me.BLookUpEditKat5.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditKat5.Name = "BLookUpEditKat5"
		Me.BLookUpEditKat5.NoCriteriaAutoHodnota = False
		Me.BLookUpEditKat5.NoUpAndDown = True
		CType(Me.BLookUpEditKat5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditKat5.StyleController = Me.BLayoutControl1
		Me.BLookUpEditKat5.VypniTriBodkyTlacitka = False
		Me.BLookUpEditKat4.DajLenPrezeranie = False
		Me.BLookUpEditKat4.EditValueObject = Nothing
		Me.BLookUpEditKat4.EnterIndex = 0
		Me.BLookUpEditKat4.EnterStop = False
		Me.BLookUpEditKat4.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditKat4, "BLookUpEditKat4")
		Me.BLookUpEditKat4.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditKat4.Name = "BLookUpEditKat4"
		Me.BLookUpEditKat4.NoCriteriaAutoHodnota = False
		Me.BLookUpEditKat4.NoUpAndDown = True
		CType(Me.BLookUpEditKat4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditKat4.StyleController = Me.BLayoutControl1
		Me.BLookUpEditKat4.VypniTriBodkyTlacitka = False
		Me.BLookUpEditKat3.DajLenPrezeranie = False
		Me.BLookUpEditKat3.EditValueObject = Nothing
		Me.BLookUpEditKat3.EnterIndex = 0
		Me.BLookUpEditKat3.EnterStop = False
		Me.BLookUpEditKat3.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditKat3, "BLookUpEditKat3")
		Me.BLookUpEditKat3.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditKat3.Name = "BLookUpEditKat3"
		Me.BLookUpEditKat3.NoCriteriaAutoHodnota = False
		Me.BLookUpEditKat3.NoUpAndDown = True
		CType(Me.BLookUpEditKat3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditKat3.StyleController = Me.BLayoutControl1
		Me.BLookUpEditKat3.VypniTriBodkyTlacitka = False
		Me.BLookUpEditKat2.DajLenPrezeranie = False
		Me.BLookUpEditKat2.EditValueObject = Nothing
		Me.BLookUpEditKat2.EnterIndex = 0
		Me.BLookUpEditKat2.EnterStop = False
		Me.BLookUpEditKat2.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditKat2, "BLookUpEditKat2")
		Me.BLookUpEditKat2.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditKat2.Name = "BLookUpEditKat2"
		Me.BLookUpEditKat2.NoCriteriaAutoHodnota = False
		Me.BLookUpEditKat2.NoUpAndDown = True
		CType(Me.BLookUpEditKat2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditKat2.StyleController = Me.BLayoutControl1
		Me.BLookUpEditKat2.VypniTriBodkyTlacitka = False
		Me.BLookUpEditKat1.DajLenPrezeranie = False
		Me.BLookUpEditKat1.EditValueObject = Nothing
		Me.BLookUpEditKat1.EnterIndex = 0
		Me.BLookUpEditKat1.EnterStop = False
		Me.BLookUpEditKat1.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditKat1, "BLookUpEditKat1")
		Me.BLookUpEditKat1.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditKat1.Name = "BLookUpEditKat1"
		Me.BLookUpEditKat1.NoCriteriaAutoHodnota = False
		Me.BLookUpEditKat1.NoUpAndDown = True
		CType(Me.BLookUpEditKat1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditKat1.StyleController = Me.BLayoutControl1
		Me.BLookUpEditKat1.VypniTriBodkyTlacitka = False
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
		CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowMouseWheel = False
		CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
		CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
		CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BSearchLookUpPartner.Properties.NullText")
		CType(Me.BSearchLookUpPartner.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.BSearchLookUpEditLinq1View
		Me.BSearchLookUpPartner.StyleController = Me.BLayoutControl1
		Me.BSearchLookUpPartner.View = Nothing
		Me.BSearchLookUpPartner.VypniEditTlacitka = False
		Me.BSearchLookUpPartner.VypniTriBodkyTlacitka = False
		Me.BSearchLookUpPartner.ZapniPictureButtons = False
		Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
		Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
		Me.BTextEditDodaciePodmienky.EnterIndex = 0
		Me.BTextEditDodaciePodmienky.EnterStop = False
		Me.BTextEditDodaciePodmienky.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditDodaciePodmienky, "BTextEditDodaciePodmienky")
		Me.BTextEditDodaciePodmienky.MenuManager = Me.BarManagerEdit
		Me.BTextEditDodaciePodmienky.Name = "BTextEditDodaciePodmienky"
		Me.BTextEditDodaciePodmienky.NoUpAndDown = True
		Me.BTextEditDodaciePodmienky.ReadOnlyKeepNormalColors = True
		Me.BTextEditDodaciePodmienky.StyleController = Me.BLayoutControl1
		Me.BSimpleButtonVybavitCP.EnterIndex = 0
		Me.BSimpleButtonVybavitCP.EnterMoveNextControl = False
		Me.BSimpleButtonVybavitCP.EnterStop = False
		resources.ApplyResources(Me.BSimpleButtonVybavitCP, "BSimpleButtonVybavitCP")
		Me.BSimpleButtonVybavitCP.Name = "BSimpleButtonVybavitCP"
		Me.BSimpleButtonVybavitCP.PaintDisabledAsEnabled = False
		Me.BSimpleButtonVybavitCP.StyleController = Me.BLayoutControl1
		Me.BCheckEditPociatocnyStav.EnterIndex = 0
		Me.BCheckEditPociatocnyStav.EnterStop = False
		Me.BCheckEditPociatocnyStav.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditPociatocnyStav, "BCheckEditPociatocnyStav")
		Me.BCheckEditPociatocnyStav.MenuManager = Me.BarManagerEdit
		Me.BCheckEditPociatocnyStav.Name = "BCheckEditPociatocnyStav"
		CType(Me.BCheckEditPociatocnyStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BCheckEditPociatocnyStav.Properties.Caption")
		Me.BCheckEditPociatocnyStav.StyleController = Me.BLayoutControl1
		Me.BTextEditPacketaVydajneMiesto.EnterIndex = 0
		Me.BTextEditPacketaVydajneMiesto.EnterStop = False
		Me.BTextEditPacketaVydajneMiesto.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditPacketaVydajneMiesto, "BTextEditPacketaVydajneMiesto")
		Me.BTextEditPacketaVydajneMiesto.MenuManager = Me.BarManagerEdit
		Me.BTextEditPacketaVydajneMiesto.Name = "BTextEditPacketaVydajneMiesto"
		Me.BTextEditPacketaVydajneMiesto.NoUpAndDown = True
		Me.BTextEditPacketaVydajneMiesto.ReadOnlyKeepNormalColors = True
		Me.BTextEditPacketaVydajneMiesto.StyleController = Me.BLayoutControl1
		Me.BCheckedComboBoxEditUcastnici.EnterMoveNextControl = True
		Me.BCheckedComboBoxEditUcastnici.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckedComboBoxEditUcastnici, "BCheckedComboBoxEditUcastnici")
		Me.BCheckedComboBoxEditUcastnici.MenuManager = Me.BarManagerEdit
		Me.BCheckedComboBoxEditUcastnici.Name = "BCheckedComboBoxEditUcastnici"
		Me.BCheckedComboBoxEditUcastnici.NoCriteriaAutoHodnota = False
		Me.BCheckedComboBoxEditUcastnici.NoUpAndDown = False
		CType(Me.BCheckedComboBoxEditUcastnici.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
		CType(Me.BCheckedComboBoxEditUcastnici.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseBackColor = True
		CType(Me.BCheckedComboBoxEditUcastnici.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditUcastnici.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCheckedComboBoxEditUcastnici.Properties.IncrementalSearch = True
		Me.BCheckedComboBoxEditUcastnici.StyleController = Me.BLayoutControl1
		Me.BImageComboBoxEditStavOBJ.EnterIndex = 0
		Me.BImageComboBoxEditStavOBJ.EnterStop = False
		Me.BImageComboBoxEditStavOBJ.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BImageComboBoxEditStavOBJ, "BImageComboBoxEditStavOBJ")
		Me.BImageComboBoxEditStavOBJ.MenuManager = Me.BarManagerEdit
		Me.BImageComboBoxEditStavOBJ.Name = "BImageComboBoxEditStavOBJ"
		Me.BImageComboBoxEditStavOBJ.NoUpAndDown = True
		CType(Me.BImageComboBoxEditStavOBJ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditStavOBJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BImageComboBoxEditStavOBJ.StyleController = Me.BLayoutControl1
		Me.BSimpleButtonXMLZobrazit.EnterIndex = 0
		Me.BSimpleButtonXMLZobrazit.EnterMoveNextControl = False
		Me.BSimpleButtonXMLZobrazit.EnterStop = False
		resources.ApplyResources(Me.BSimpleButtonXMLZobrazit, "BSimpleButtonXMLZobrazit")
		Me.BSimpleButtonXMLZobrazit.Name = "BSimpleButtonXMLZobrazit"
		Me.BSimpleButtonXMLZobrazit.PaintDisabledAsEnabled = False
		Me.BSimpleButtonXMLZobrazit.StyleController = Me.BLayoutControl1
		Me.BLabelControlMarza.FontAutoSize = False
		resources.ApplyResources(Me.BLabelControlMarza, "BLabelControlMarza")
		Me.BLabelControlMarza.Name = "BLabelControlMarza"
		Me.BLabelControlMarza.StyleController = Me.BLayoutControl1
		Me.BSearchLookPrevadzka.CriteriaIgnorovat = False
		Me.BSearchLookPrevadzka.DajLenPrezeranie = False
		Me.BSearchLookPrevadzka.DetailMember = Nothing
		Me.BSearchLookPrevadzka.EditValueObject = Nothing
		Me.BSearchLookPrevadzka.EnterIndex = 5
		Me.BSearchLookPrevadzka.EnterMoveNextControl = True
		Me.BSearchLookPrevadzka.EnterStop = True
		Me.BSearchLookPrevadzka.Funkcie = Nothing
		Me.BSearchLookPrevadzka.HodnotaAutomatickyPamatat = False
		Me.BSearchLookPrevadzka.LinqIFSource = Nothing
		resources.ApplyResources(Me.BSearchLookPrevadzka, "BSearchLookPrevadzka")
		Me.BSearchLookPrevadzka.MenuManager = Me.BarManagerEdit
		Me.BSearchLookPrevadzka.Name = "BSearchLookPrevadzka"
		Me.BSearchLookPrevadzka.NoUpAndDown = True
		Me.BSearchLookPrevadzka.OknoZVonka = False
		Me.BSearchLookPrevadzka.ParentObject = Nothing
		CType(Me.BSearchLookPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		CType(Me.BSearchLookPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		CType(Me.BSearchLookPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
		CType(Me.BSearchLookPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
		CType(Me.BSearchLookPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		CType(Me.BSearchLookPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BSearchLookPrevadzka.Properties.NullText")
		CType(Me.BSearchLookPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.GridView6
		Me.BSearchLookPrevadzka.StyleController = Me.BLayoutControl1
		Me.BSearchLookPrevadzka.View = Nothing
		Me.BSearchLookPrevadzka.VypniEditTlacitka = False
		Me.BSearchLookPrevadzka.VypniTriBodkyTlacitka = False
		Me.BSearchLookPrevadzka.ZapniPictureButtons = False
		Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.GridView6.Name = "GridView6"
		Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.GridView6.OptionsView.ShowGroupPanel = False
		Me.BCheckEditPriznak2.EnterIndex = 0
		Me.BCheckEditPriznak2.EnterStop = False
		Me.BCheckEditPriznak2.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditPriznak2, "BCheckEditPriznak2")
		Me.BCheckEditPriznak2.MenuManager = Me.BarManagerEdit
		Me.BCheckEditPriznak2.Name = "BCheckEditPriznak2"
		CType(Me.BCheckEditPriznak2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BCheckEditPriznak2.Properties.Caption")
		Me.BCheckEditPriznak2.StyleController = Me.BLayoutControl1
		Me.BCheckEditPriznak1.AutoSizeInLayoutControl = True
		Me.BCheckEditPriznak1.EnterIndex = 0
		Me.BCheckEditPriznak1.EnterStop = False
		Me.BCheckEditPriznak1.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditPriznak1, "BCheckEditPriznak1")
		Me.BCheckEditPriznak1.MenuManager = Me.BarManagerEdit
		Me.BCheckEditPriznak1.Name = "BCheckEditPriznak1"
		CType(Me.BCheckEditPriznak1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BCheckEditPriznak1.Properties.Caption")
		Me.BCheckEditPriznak1.StyleController = Me.BLayoutControl1
		Me.BTextEditVS.EnterIndex = 0
		Me.BTextEditVS.EnterStop = False
		Me.BTextEditVS.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
		Me.BTextEditVS.MenuManager = Me.BarManagerEdit
		Me.BTextEditVS.Name = "BTextEditVS"
		Me.BTextEditVS.NoUpAndDown = True
		Me.BTextEditVS.ReadOnlyKeepNormalColors = True
		Me.BTextEditVS.StyleController = Me.BLayoutControl1
		Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
		Me.BLookUpEditZodpovedny.EditValueObject = Nothing
		Me.BLookUpEditZodpovedny.EnterIndex = 0
		Me.BLookUpEditZodpovedny.EnterStop = False
		Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
		Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
		Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
		Me.BLookUpEditZodpovedny.NoUpAndDown = True
		CType(Me.BLookUpEditZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
		Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
		Me.BLookUpEditVytvorilOBJ.DajLenPrezeranie = False
		Me.BLookUpEditVytvorilOBJ.EditValueObject = Nothing
		Me.BLookUpEditVytvorilOBJ.EnterIndex = 0
		Me.BLookUpEditVytvorilOBJ.EnterStop = False
		Me.BLookUpEditVytvorilOBJ.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditVytvorilOBJ, "BLookUpEditVytvorilOBJ")
		Me.BLookUpEditVytvorilOBJ.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditVytvorilOBJ.Name = "BLookUpEditVytvorilOBJ"
		Me.BLookUpEditVytvorilOBJ.NoCriteriaAutoHodnota = False
		Me.BLookUpEditVytvorilOBJ.NoUpAndDown = True
		CType(Me.BLookUpEditVytvorilOBJ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvorilOBJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditVytvorilOBJ.StyleController = Me.BLayoutControl1
		Me.BLookUpEditVytvorilOBJ.VypniTriBodkyTlacitka = False
		Me.BLookUpEditStav.DajLenPrezeranie = False
		Me.BLookUpEditStav.EditValueObject = Nothing
		Me.BLookUpEditStav.EnterIndex = 0
		Me.BLookUpEditStav.EnterStop = False
		Me.BLookUpEditStav.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditStav, "BLookUpEditStav")
		Me.BLookUpEditStav.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditStav.Name = "BLookUpEditStav"
		Me.BLookUpEditStav.NoCriteriaAutoHodnota = False
		Me.BLookUpEditStav.NoUpAndDown = True
		CType(Me.BLookUpEditStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditStav.StyleController = Me.BLayoutControl1
		Me.BLookUpEditStav.VypniTriBodkyTlacitka = False
		Me.BCalcEditZaloha.EnterIndex = 0
		Me.BCalcEditZaloha.EnterStop = False
		Me.BCalcEditZaloha.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCalcEditZaloha, "BCalcEditZaloha")
		Me.BCalcEditZaloha.MenuManager = Me.BarManagerEdit
		Me.BCalcEditZaloha.Name = "BCalcEditZaloha"
		Me.BCalcEditZaloha.NemenitDisabledColor = False
		Me.BCalcEditZaloha.NezobrazovatKalkulacku = True
		Me.BCalcEditZaloha.NezobrazovatNulu = False
		CType(Me.BCalcEditZaloha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZaloha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCalcEditZaloha.Properties.ReadOnly = True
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
		CType(Me.BCalcEditZalohaPercento.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZalohaPercento.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		CType(Me.BCalcEditZalohaPercento.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		CType(Me.BCalcEditZalohaPercento.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BCalcEditZalohaPercento.Properties.NullText")
		Me.BCalcEditZalohaPercento.Properties.Precision = 2
		Me.BCalcEditZalohaPercento.StyleController = Me.BLayoutControl1
		Me.BCalcEditZalohaPercento.ZobrazovatNulyZaDesCiarkou = False
		Me.BImageComboDphVypocet.EnterIndex = 0
		Me.BImageComboDphVypocet.EnterStop = False
		Me.BImageComboDphVypocet.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BImageComboDphVypocet, "BImageComboDphVypocet")
		Me.BImageComboDphVypocet.MenuManager = Me.BarManagerEdit
		Me.BImageComboDphVypocet.Name = "BImageComboDphVypocet"
		Me.BImageComboDphVypocet.NoUpAndDown = True
		CType(Me.BImageComboDphVypocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboDphVypocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BImageComboDphVypocet.StyleController = Me.BLayoutControl1
		Me.BTextEditVS_OBJ.EnterIndex = 30
		Me.BTextEditVS_OBJ.EnterStop = True
		Me.BTextEditVS_OBJ.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditVS_OBJ, "BTextEditVS_OBJ")
		Me.BTextEditVS_OBJ.MenuManager = Me.BarManagerEdit
		Me.BTextEditVS_OBJ.Name = "BTextEditVS_OBJ"
		Me.BTextEditVS_OBJ.NoUpAndDown = True
		Me.BTextEditVS_OBJ.ReadOnlyKeepNormalColors = True
		Me.BTextEditVS_OBJ.StyleController = Me.BLayoutControl1
		Me.BImageComboBoxEditFormaUhrady.EnterIndex = 0
		Me.BImageComboBoxEditFormaUhrady.EnterStop = False
		Me.BImageComboBoxEditFormaUhrady.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BImageComboBoxEditFormaUhrady, "BImageComboBoxEditFormaUhrady")
		Me.BImageComboBoxEditFormaUhrady.MenuManager = Me.BarManagerEdit
		Me.BImageComboBoxEditFormaUhrady.Name = "BImageComboBoxEditFormaUhrady"
		Me.BImageComboBoxEditFormaUhrady.NoUpAndDown = True
		CType(Me.BImageComboBoxEditFormaUhrady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFormaUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BImageComboBoxEditFormaUhrady.StyleController = Me.BLayoutControl1
		Me.BXtraTabControlOD.AllowDrop = True
		resources.ApplyResources(Me.BXtraTabControlOD, "BXtraTabControlOD")
		Me.BXtraTabControlOD.Name = "BXtraTabControlOD"
		Me.BXtraTabControlOD.NoRestoreFromStorage = False
		Me.BXtraTabControlOD.SelectedTabPage = Me.BXtraTabPolozky
		Me.BXtraTabControlOD.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPolozky, Me.BXtraTabSumar, Me.BXtraTabDPH, Me.BXtraTabPageUhrady, Me.BXtraTabPoznamka, Me.BXtraTabPrilohy, Me.BXtraTabDokladyFS, Me.BXtraTabDalsie, Me.BXtraTabTexty, Me.BXtraTabPageUlohy, Me.BXtraTabPageVykazPrace, Me.BXtraTabPageParametre})
		Me.BXtraTabControlOD.TabStop = False
		CType(Me.BXtraTabPolozky.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.pol
		Me.BXtraTabPolozky.Name = "BXtraTabPolozky"
		Me.BXtraTabPolozky.PageVisibleByUser = True
		Me.BXtraTabPolozky.PageVisibleOnFirstStart = True
		Me.BXtraTabPolozky.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabPolozky, "BXtraTabPolozky")
		Me.BXtraTabPolozky.Visibility = True
		CType(Me.BXtraTabSumar.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.pivotgrid_16x16
		Me.BXtraTabSumar.Name = "BXtraTabSumar"
		Me.BXtraTabSumar.PageVisibleByUser = True
		Me.BXtraTabSumar.PageVisibleOnFirstStart = True
		Me.BXtraTabSumar.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabSumar, "BXtraTabSumar")
		Me.BXtraTabSumar.Visibility = True
		CType(Me.BXtraTabDPH.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.DphDoklad
		Me.BXtraTabDPH.Name = "BXtraTabDPH"
		Me.BXtraTabDPH.PageVisibleByUser = True
		Me.BXtraTabDPH.PageVisibleOnFirstStart = False
		Me.BXtraTabDPH.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabDPH, "BXtraTabDPH")
		Me.BXtraTabDPH.Visibility = True
		CType(Me.BXtraTabPageUhrady.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.uhrady_prijate
		Me.BXtraTabPageUhrady.Name = "BXtraTabPageUhrady"
		Me.BXtraTabPageUhrady.PageVisibleByUser = True
		Me.BXtraTabPageUhrady.PageVisibleOnFirstStart = True
		Me.BXtraTabPageUhrady.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabPageUhrady, "BXtraTabPageUhrady")
		Me.BXtraTabPageUhrady.Visibility = True
		CType(Me.BXtraTabPoznamka.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.BO_Note
		Me.BXtraTabPoznamka.Name = "BXtraTabPoznamka"
		Me.BXtraTabPoznamka.PageVisibleByUser = True
		Me.BXtraTabPoznamka.PageVisibleOnFirstStart = True
		Me.BXtraTabPoznamka.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabPoznamka, "BXtraTabPoznamka")
		Me.BXtraTabPoznamka.Visibility = True
		CType(Me.BXtraTabPrilohy.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.Paper_Clip
		Me.BXtraTabPrilohy.Name = "BXtraTabPrilohy"
		Me.BXtraTabPrilohy.PageVisibleByUser = True
		Me.BXtraTabPrilohy.PageVisibleOnFirstStart = False
		Me.BXtraTabPrilohy.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabPrilohy, "BXtraTabPrilohy")
		Me.BXtraTabPrilohy.Visibility = True
		CType(Me.BXtraTabDokladyFS.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.faktury
		Me.BXtraTabDokladyFS.Name = "BXtraTabDokladyFS"
		Me.BXtraTabDokladyFS.PageVisibleByUser = True
		Me.BXtraTabDokladyFS.PageVisibleOnFirstStart = False
		Me.BXtraTabDokladyFS.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabDokladyFS, "BXtraTabDokladyFS")
		Me.BXtraTabDokladyFS.Visibility = True
		CType(Me.BXtraTabDalsie.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.template_16x16
		Me.BXtraTabDalsie.Name = "BXtraTabDalsie"
		Me.BXtraTabDalsie.PageVisibleByUser = True
		Me.BXtraTabDalsie.PageVisibleOnFirstStart = False
		Me.BXtraTabDalsie.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabDalsie, "BXtraTabDalsie")
		Me.BXtraTabDalsie.Visibility = True
		CType(Me.BXtraTabTexty.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.richtext_16x16
		Me.BXtraTabTexty.Name = "BXtraTabTexty"
		Me.BXtraTabTexty.PageVisibleByUser = True
		Me.BXtraTabTexty.PageVisibleOnFirstStart = True
		Me.BXtraTabTexty.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabTexty, "BXtraTabTexty")
		Me.BXtraTabTexty.Visibility = True
		CType(Me.BXtraTabPageUlohy.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.BO_Task
		Me.BXtraTabPageUlohy.Name = "BXtraTabPageUlohy"
		Me.BXtraTabPageUlohy.PageVisibleByUser = True
		Me.BXtraTabPageUlohy.PageVisibleOnFirstStart = True
		Me.BXtraTabPageUlohy.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabPageUlohy, "BXtraTabPageUlohy")
		Me.BXtraTabPageUlohy.Visibility = True
		Me.BXtraTabPageParametre.Name = "BXtraTabPageParametre"
		Me.BXtraTabPageParametre.PageVisibleByUser = True
		Me.BXtraTabPageParametre.PageVisibleOnFirstStart = True
		Me.BXtraTabPageParametre.RefreshPanelDataOnDeactivate = False
		resources.ApplyResources(Me.BXtraTabPageParametre, "BXtraTabPageParametre")
		Me.BXtraTabPageParametre.Visibility = True
		Me.BTextEditVlICDPH.EnterIndex = 0
		Me.BTextEditVlICDPH.EnterMoveNextControl = True
		Me.BTextEditVlICDPH.EnterStop = False
		Me.BTextEditVlICDPH.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditVlICDPH, "BTextEditVlICDPH")
		Me.BTextEditVlICDPH.MenuManager = Me.BarManagerEdit
		Me.BTextEditVlICDPH.Name = "BTextEditVlICDPH"
		Me.BTextEditVlICDPH.NoUpAndDown = True
		CType(Me.BTextEditVlICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		CType(Me.BTextEditVlICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditVlICDPH.Properties.ReadOnly = True
		Me.BTextEditVlICDPH.ReadOnlyKeepNormalColors = True
	End Sub
End Class
End Namespace
