Namespace EcoSun.Win.Fenrevel
Partial Class EditODPFV
    Inherits EditDokladExterny

#Region "Windows Form Designer generated code"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditODPFV))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 10
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = True
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditOrganizacia, "BSearchLookUpEditOrganizacia")
        Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BLookUpTypDokladu
        '
        Me.BLookUpTypDokladu.DajLenPrezeranie = False
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterIndex = 20
        Me.BLookUpTypDokladu.EnterMoveNextControl = True
        Me.BLookUpTypDokladu.EnterStop = True
        Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpTypDokladu, "BLookUpTypDokladu")
        Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
        Me.BLookUpTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpTypDokladu.NoUpAndDown = True
        Me.BLookUpTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypDokladu.Properties.NullText = resources.GetString("BLookUpTypDokladu.Properties.NullText")
        Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatExp
        '
        resources.ApplyResources(Me.BDateEditDatExp, "BDateEditDatExp")
        Me.BDateEditDatExp.EnterIndex = 40
        Me.BDateEditDatExp.EnterMoveNextControl = True
        Me.BDateEditDatExp.EnterStop = True
        Me.BDateEditDatExp.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatExp.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatExp.Name = "BDateEditDatExp"
        Me.BDateEditDatExp.NoUpAndDown = True
        Me.BDateEditDatExp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatExp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatExp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatExp.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatExp.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatExp.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatExp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatExp.Properties.Mask.EditMask = resources.GetString("BDateEditDatExp.Properties.Mask.EditMask")
        Me.BDateEditDatExp.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatExp.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatExp.Properties.ShowWeekNumbers = True
        Me.BDateEditDatExp.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatExp.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatUctPln
        '
        resources.ApplyResources(Me.BDateEditDatUctPln, "BDateEditDatUctPln")
        Me.BDateEditDatUctPln.EnterIndex = 0
        Me.BDateEditDatUctPln.EnterMoveNextControl = True
        Me.BDateEditDatUctPln.EnterStop = False
        Me.BDateEditDatUctPln.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUctPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatUctPln.Name = "BDateEditDatUctPln"
        Me.BDateEditDatUctPln.NoUpAndDown = True
        Me.BDateEditDatUctPln.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatUctPln.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUctPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUctPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatUctPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatUctPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatUctPln.Properties.Mask.EditMask")
        Me.BDateEditDatUctPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatUctPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatUctPln.Properties.ShowWeekNumbers = True
        Me.BDateEditDatUctPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUctPln.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloDL
        '
        Me.BTextEditCisloDL.EnterIndex = 0
        Me.BTextEditCisloDL.EnterMoveNextControl = True
        Me.BTextEditCisloDL.EnterStop = False
        Me.BTextEditCisloDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloDL, "BTextEditCisloDL")
        Me.BTextEditCisloDL.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloDL.Name = "BTextEditCisloDL"
        Me.BTextEditCisloDL.NoUpAndDown = True
        Me.BTextEditCisloDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditCisloDL.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditCisloDL.Properties.ReadOnly = True
        Me.BTextEditCisloDL.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDL.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumV
        '
        resources.ApplyResources(Me.BDateEditDatumV, "BDateEditDatumV")
        Me.BDateEditDatumV.EnterIndex = 0
        Me.BDateEditDatumV.EnterMoveNextControl = True
        Me.BDateEditDatumV.EnterStop = False
        Me.BDateEditDatumV.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumV.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumV.Name = "BDateEditDatumV"
        Me.BDateEditDatumV.NoUpAndDown = True
        Me.BDateEditDatumV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumV.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumV.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumV.Properties.Mask.EditMask = resources.GetString("BDateEditDatumV.Properties.Mask.EditMask")
        Me.BDateEditDatumV.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumV.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumV.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumV.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumV.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDL
        '
        Me.BCheckEditDL.EnterIndex = 0
        Me.BCheckEditDL.EnterMoveNextControl = True
        Me.BCheckEditDL.EnterStop = False
        Me.BCheckEditDL.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditDL, "BCheckEditDL")
        Me.BCheckEditDL.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDL.Name = "BCheckEditDL"
        Me.BCheckEditDL.Properties.Caption = resources.GetString("BCheckEditDL.Properties.Caption")
        Me.BCheckEditDL.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFA
        '
        Me.BCheckEditFA.EnterIndex = 0
        Me.BCheckEditFA.EnterMoveNextControl = True
        Me.BCheckEditFA.EnterStop = False
        Me.BCheckEditFA.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditFA, "BCheckEditFA")
        Me.BCheckEditFA.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFA.Name = "BCheckEditFA"
        Me.BCheckEditFA.Properties.Caption = resources.GetString("BCheckEditFA.Properties.Caption")
        Me.BCheckEditFA.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloFA
        '
        Me.BTextEditCisloFA.EnterIndex = 0
        Me.BTextEditCisloFA.EnterMoveNextControl = True
        Me.BTextEditCisloFA.EnterStop = False
        Me.BTextEditCisloFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloFA, "BTextEditCisloFA")
        Me.BTextEditCisloFA.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloFA.Name = "BTextEditCisloFA"
        Me.BTextEditCisloFA.NoUpAndDown = True
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditCisloFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditCisloFA.Properties.ReadOnly = True
        Me.BTextEditCisloFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFA.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditICDPH
        '
        Me.BLookUpEditICDPH.DajLenPrezeranie = False
        Me.BLookUpEditICDPH.EditValueObject = Nothing
        Me.BLookUpEditICDPH.EnterIndex = 0
        Me.BLookUpEditICDPH.EnterMoveNextControl = True
        Me.BLookUpEditICDPH.EnterStop = False
        Me.BLookUpEditICDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditICDPH, "BLookUpEditICDPH")
        Me.BLookUpEditICDPH.Name = "BLookUpEditICDPH"
        Me.BLookUpEditICDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditICDPH.NoUpAndDown = True
        Me.BLookUpEditICDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditICDPH.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditICDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditICDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditICDPH.Properties.NullText = resources.GetString("BLookUpEditICDPH.Properties.NullText")
        Me.BLookUpEditICDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditICDPH.VypniTriBodkyTlacitka = False
        '
        'BTextEditCOP
        '
        Me.BTextEditCOP.EnterIndex = 0
        Me.BTextEditCOP.EnterMoveNextControl = True
        Me.BTextEditCOP.EnterStop = False
        Me.BTextEditCOP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCOP, "BTextEditCOP")
        Me.BTextEditCOP.Name = "BTextEditCOP"
        Me.BTextEditCOP.NoUpAndDown = True
        Me.BTextEditCOP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCOP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCOP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCOP.StyleController = Me.BLayoutControl1
        '
        'BTextEditICO
        '
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditICO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditICO.Properties.Buttons1"), CType(resources.GetObject("BTextEditICO.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditICO.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditICO.Properties.Buttons6"), CType(resources.GetObject("BTextEditICO.Properties.Buttons7"), Object), CType(resources.GetObject("BTextEditICO.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditICO.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonXMLPopis
        '
        Me.BSimpleButtonXMLPopis.EnterIndex = 0
        Me.BSimpleButtonXMLPopis.EnterMoveNextControl = False
        Me.BSimpleButtonXMLPopis.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonXMLPopis, "BSimpleButtonXMLPopis")
        Me.BSimpleButtonXMLPopis.Name = "BSimpleButtonXMLPopis"
        Me.BSimpleButtonXMLPopis.PaintDisabledAsEnabled = False
        Me.BSimpleButtonXMLPopis.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditLinqOsoba
        '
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
        '
        'BSearchLookUpEditLinqPripad1View
        '
        Me.BSearchLookUpEditLinqPripad1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinqPripad1View.Name = "BSearchLookUpEditLinqPripad1View"
        Me.BSearchLookUpEditLinqPripad1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinqPripad1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditOdberZlava
        '
        Me.BTextEditOdberZlava.EnterIndex = 0
        Me.BTextEditOdberZlava.EnterStop = False
        Me.BTextEditOdberZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOdberZlava, "BTextEditOdberZlava")
        Me.BTextEditOdberZlava.Name = "BTextEditOdberZlava"
        Me.BTextEditOdberZlava.NoUpAndDown = True
        Me.BTextEditOdberZlava.ReadOnlyKeepNormalColors = True
        Me.BTextEditOdberZlava.StyleController = Me.BLayoutControl1
        '
        'UPanelOsobaPrijemca
        '
        resources.ApplyResources(Me.UPanelOsobaPrijemca, "UPanelOsobaPrijemca")
        Me.UPanelOsobaPrijemca.Name = "UPanelOsobaPrijemca"
        Me.UPanelOsobaPrijemca.Osoba = Nothing
        Me.UPanelOsobaPrijemca.ZoznamOsob = Nothing
        '
        'BLookUpEditVytvorilPF
        '
        Me.BLookUpEditVytvorilPF.DajLenPrezeranie = False
        Me.BLookUpEditVytvorilPF.EditValueObject = Nothing
        Me.BLookUpEditVytvorilPF.EnterIndex = 0
        Me.BLookUpEditVytvorilPF.EnterStop = False
        Me.BLookUpEditVytvorilPF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVytvorilPF, "BLookUpEditVytvorilPF")
        Me.BLookUpEditVytvorilPF.Name = "BLookUpEditVytvorilPF"
        Me.BLookUpEditVytvorilPF.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVytvorilPF.NoUpAndDown = True
        Me.BLookUpEditVytvorilPF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvorilPF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVytvorilPF.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVytvorilPF.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItemPriznak2
        '
        Me.LayoutControlItemPriznak2.Control = Me.BCheckEditPriznak2
        Me.LayoutControlItemPriznak2.Location = New System.Drawing.Point(415, 83)
        Me.LayoutControlItemPriznak2.Name = "LayoutControlItemPriznak2"
        Me.LayoutControlItemPriznak2.Size = New System.Drawing.Size(68, 24)
        resources.ApplyResources(Me.LayoutControlItemPriznak2, "LayoutControlItemPriznak2")
        Me.LayoutControlItemPriznak2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemPriznak2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemPriznak2.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItemPriznak2.TextToControlDistance = 5
        '
        'LayoutControlItemPriznak1
        '
        Me.LayoutControlItemPriznak1.Control = Me.BCheckEditPriznak1
        Me.LayoutControlItemPriznak1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemPriznak1.Name = "LayoutControlItemPriznak1"
        Me.LayoutControlItemPriznak1.Size = New System.Drawing.Size(68, 149)
        resources.ApplyResources(Me.LayoutControlItemPriznak1, "LayoutControlItemPriznak1")
        Me.LayoutControlItemPriznak1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemPriznak1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemPriznak1.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItemPriznak1.TextToControlDistance = 5
        '
        'BLayoutControlItemTypVE
        '
        Me.BLayoutControlItemTypVE.Control = Me.BLabelControlTypVE
        Me.BLayoutControlItemTypVE.Location = New System.Drawing.Point(765, 0)
        Me.BLayoutControlItemTypVE.MinSize = New System.Drawing.Size(14, 17)
        Me.BLayoutControlItemTypVE.Name = "BLayoutControlItemTypVE"
        Me.BLayoutControlItemTypVE.Size = New System.Drawing.Size(252, 35)
        Me.BLayoutControlItemTypVE.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItemTypVE, "BLayoutControlItemTypVE")
        Me.BLayoutControlItemTypVE.TextVisible = False
        '
        'layOsoba2
        '
        Me.layOsoba2.Control = Me.BSearchLookUpEditLinqOsoba2
        resources.ApplyResources(Me.layOsoba2, "layOsoba2")
        Me.layOsoba2.Location = New System.Drawing.Point(758, 48)
        Me.layOsoba2.Name = "layOsoba2"
        Me.layOsoba2.Size = New System.Drawing.Size(262, 24)
        Me.layOsoba2.TextSize = New System.Drawing.Size(64, 13)
        '
        'layKoeficient1
        '
        Me.layKoeficient1.Control = Me.BCalcEditKoeficient1
        resources.ApplyResources(Me.layKoeficient1, "layKoeficient1")
        Me.layKoeficient1.Location = New System.Drawing.Point(0, 72)
        Me.layKoeficient1.Name = "layKoeficient1"
        Me.layKoeficient1.Size = New System.Drawing.Size(1020, 24)
        Me.layKoeficient1.TextSize = New System.Drawing.Size(50, 20)
        '
        'layKoeficient2
        '
        Me.layKoeficient2.Control = Me.BCalcEditKoeficient2
        resources.ApplyResources(Me.layKoeficient2, "layKoeficient2")
        Me.layKoeficient2.Location = New System.Drawing.Point(0, 72)
        Me.layKoeficient2.Name = "layKoeficient2"
        Me.layKoeficient2.Size = New System.Drawing.Size(1020, 24)
        Me.layKoeficient2.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutKS
        '
        Me.LayoutKS.Control = Me.BTextEditVlICDPH
        resources.ApplyResources(Me.LayoutKS, "LayoutKS")
        Me.LayoutKS.Location = New System.Drawing.Point(278, 72)
        Me.LayoutKS.Name = "LayoutKS"
        Me.LayoutKS.Size = New System.Drawing.Size(308, 24)
        Me.LayoutKS.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSearchLookPrevadzka
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(278, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(308, 85)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemCenaPrenajmu
        '
        Me.BLayoutControlItemCenaPrenajmu.Control = Me.BCalcEditCenaPrenajmu
        Me.BLayoutControlItemCenaPrenajmu.Location = New System.Drawing.Point(438, 83)
        Me.BLayoutControlItemCenaPrenajmu.Name = "BLayoutControlItemCenaPrenajmu"
        Me.BLayoutControlItemCenaPrenajmu.Size = New System.Drawing.Size(228, 24)
        resources.ApplyResources(Me.BLayoutControlItemCenaPrenajmu, "BLayoutControlItemCenaPrenajmu")
        Me.BLayoutControlItemCenaPrenajmu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemCenaPrenajmu.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItemCenaPrenajmu.TextToControlDistance = 5
        '
        'BLayoutControlItemSpecialnaCena
        '
        Me.BLayoutControlItemSpecialnaCena.Control = Me.BCalcEditSpecialnaCena
        Me.BLayoutControlItemSpecialnaCena.Location = New System.Drawing.Point(438, 83)
        Me.BLayoutControlItemSpecialnaCena.Name = "BLayoutControlItemSpecialnaCena"
        Me.BLayoutControlItemSpecialnaCena.Size = New System.Drawing.Size(228, 24)
        resources.ApplyResources(Me.BLayoutControlItemSpecialnaCena, "BLayoutControlItemSpecialnaCena")
        Me.BLayoutControlItemSpecialnaCena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemSpecialnaCena.TextSize = New System.Drawing.Size(71, 13)
        Me.BLayoutControlItemSpecialnaCena.TextToControlDistance = 5
        '
        'BLayoutControlItemBID
        '
        Me.BLayoutControlItemBID.Control = Me.BCalcEditBID
        Me.BLayoutControlItemBID.Location = New System.Drawing.Point(438, 83)
        Me.BLayoutControlItemBID.Name = "BLayoutControlItemBID"
        Me.BLayoutControlItemBID.Size = New System.Drawing.Size(228, 24)
        resources.ApplyResources(Me.BLayoutControlItemBID, "BLayoutControlItemBID")
        Me.BLayoutControlItemBID.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemBID.TextSize = New System.Drawing.Size(110, 13)
        Me.BLayoutControlItemBID.TextToControlDistance = 5
        '
        'BLayoutControlItemCenaPrenajmuNazov
        '
        Me.BLayoutControlItemCenaPrenajmuNazov.Control = Me.BTextEditCenaPrenajmuNazov
        Me.BLayoutControlItemCenaPrenajmuNazov.Location = New System.Drawing.Point(438, 83)
        Me.BLayoutControlItemCenaPrenajmuNazov.Name = "BLayoutControlItemCenaPrenajmuNazov"
        Me.BLayoutControlItemCenaPrenajmuNazov.Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.BLayoutControlItemCenaPrenajmuNazov, "BLayoutControlItemCenaPrenajmuNazov")
        Me.BLayoutControlItemCenaPrenajmuNazov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemCenaPrenajmuNazov.TextSize = New System.Drawing.Size(104, 13)
        Me.BLayoutControlItemCenaPrenajmuNazov.TextToControlDistance = 5
        '
        'BLayoutControlItemSpecialnaCenaNazov
        '
        Me.BLayoutControlItemSpecialnaCenaNazov.Control = Me.BTextEditSpecialnaCenaNazov
        Me.BLayoutControlItemSpecialnaCenaNazov.Location = New System.Drawing.Point(438, 83)
        Me.BLayoutControlItemSpecialnaCenaNazov.Name = "BLayoutControlItemSpecialnaCenaNazov"
        Me.BLayoutControlItemSpecialnaCenaNazov.Size = New System.Drawing.Size(215, 24)
        resources.ApplyResources(Me.BLayoutControlItemSpecialnaCenaNazov, "BLayoutControlItemSpecialnaCenaNazov")
        Me.BLayoutControlItemSpecialnaCenaNazov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemSpecialnaCenaNazov.TextSize = New System.Drawing.Size(106, 13)
        Me.BLayoutControlItemSpecialnaCenaNazov.TextToControlDistance = 5
        '
        'layoutRozvozGroup
        '
        resources.ApplyResources(Me.layoutRozvozGroup, "layoutRozvozGroup")
        Me.layoutRozvozGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutRozvoz, Me.layoutLinka, Me.layoutPoradie})
        Me.layoutRozvozGroup.Location = New System.Drawing.Point(0, 107)
        Me.layoutRozvozGroup.Name = "layoutRozvozGroup"
        Me.layoutRozvozGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutRozvozGroup.Size = New System.Drawing.Size(895, 30)
        Me.layoutRozvozGroup.TextVisible = False
        '
        'layoutRozvoz
        '
        Me.layoutRozvoz.Control = Me.BTextEditRozvozVarA
        resources.ApplyResources(Me.layoutRozvoz, "layoutRozvoz")
        Me.layoutRozvoz.Location = New System.Drawing.Point(0, 0)
        Me.layoutRozvoz.Name = "layoutRozvoz"
        Me.layoutRozvoz.Size = New System.Drawing.Size(317, 24)
        Me.layoutRozvoz.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layoutRozvoz.TextSize = New System.Drawing.Size(50, 20)
        Me.layoutRozvoz.TextToControlDistance = 5
        '
        'layoutLinka
        '
        Me.layoutLinka.Control = Me.BTextEditLinkaVarA
        resources.ApplyResources(Me.layoutLinka, "layoutLinka")
        Me.layoutLinka.Location = New System.Drawing.Point(317, 0)
        Me.layoutLinka.Name = "layoutLinka"
        Me.layoutLinka.Size = New System.Drawing.Size(257, 24)
        Me.layoutLinka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layoutLinka.TextSize = New System.Drawing.Size(50, 20)
        Me.layoutLinka.TextToControlDistance = 5
        '
        'layoutPoradie
        '
        Me.layoutPoradie.Control = Me.BCalcEditPoradieVarA
        resources.ApplyResources(Me.layoutPoradie, "layoutPoradie")
        Me.layoutPoradie.Location = New System.Drawing.Point(574, 0)
        Me.layoutPoradie.Name = "layoutPoradie"
        Me.layoutPoradie.Size = New System.Drawing.Size(315, 24)
        Me.layoutPoradie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layoutPoradie.TextSize = New System.Drawing.Size(50, 20)
        Me.layoutPoradie.TextToControlDistance = 5
        '
        'layCennikyOrganizacie
        '
        Me.layCennikyOrganizacie.Control = Me.BTextEditCennikyOrganizacie
        Me.layCennikyOrganizacie.Location = New System.Drawing.Point(438, 83)
        Me.layCennikyOrganizacie.Name = "layCennikyOrganizacie"
        Me.layCennikyOrganizacie.Size = New System.Drawing.Size(228, 24)
        resources.ApplyResources(Me.layCennikyOrganizacie, "layCennikyOrganizacie")
        Me.layCennikyOrganizacie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layCennikyOrganizacie.TextSize = New System.Drawing.Size(95, 13)
        Me.layCennikyOrganizacie.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BDateEdit3
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(514, 133)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(257, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(155, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BDateEdit1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(514, 109)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(257, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(181, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BDateEdit2
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(514, 133)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(257, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(116, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BLookUpEditKat1
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(507, 83)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(193, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(64, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BLookUpEditKat2
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(507, 83)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(360, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(64, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BLookUpEditKat3
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(507, 83)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(527, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(64, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BLookUpEditKat4
    End Sub

#End Region

End Class
End Namespace
