Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVE
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVE))
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniGridTlacitko = False
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniNovy = False
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = CType(10, Short)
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
        Me.BLookUpTypDokladu.DajLenPrezeranie = True
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterIndex = CType(20, Short)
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
        'BDateEditDatDanPln
        '
        resources.ApplyResources(Me.BDateEditDatDanPln, "BDateEditDatDanPln")
        Me.BDateEditDatDanPln.EnterIndex = CType(0, Short)
        Me.BDateEditDatDanPln.EnterMoveNextControl = True
        Me.BDateEditDatDanPln.EnterStop = False
        Me.BDateEditDatDanPln.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatDanPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatDanPln.Name = "BDateEditDatDanPln"
        Me.BDateEditDatDanPln.NoUpAndDown = True
        Me.BDateEditDatDanPln.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatDanPln.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatDanPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatDanPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatDanPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatDanPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatDanPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatDanPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatDanPln.Properties.Mask.EditMask")
        Me.BDateEditDatDanPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatDanPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatDanPln.Properties.ShowWeekNumbers = True
        Me.BDateEditDatDanPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatDanPln.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatUctPln
        '
        resources.ApplyResources(Me.BDateEditDatUctPln, "BDateEditDatUctPln")
        Me.BDateEditDatUctPln.EnterIndex = CType(0, Short)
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
        Me.BTextEditCisloDL.EnterIndex = CType(0, Short)
        Me.BTextEditCisloDL.EnterMoveNextControl = True
        Me.BTextEditCisloDL.EnterStop = False
        Me.BTextEditCisloDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloDL, "BTextEditCisloDL")
        Me.BTextEditCisloDL.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloDL.Name = "BTextEditCisloDL"
        Me.BTextEditCisloDL.NoUpAndDown = True
        Me.BTextEditCisloDL.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCisloDL.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCisloDL.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCisloDL.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCisloDL.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTextEditCisloDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloDL.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditCisloDL.Properties.ReadOnly = True
        Me.BTextEditCisloDL.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDL.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloDL.TabStop = False
        '
        'BDateEditDatumV
        '
        resources.ApplyResources(Me.BDateEditDatumV, "BDateEditDatumV")
        Me.BDateEditDatumV.EnterIndex = CType(0, Short)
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
        Me.BCheckEditDL.EnterIndex = CType(0, Short)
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
        Me.BCheckEditFA.EnterIndex = CType(0, Short)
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
        Me.BTextEditCisloFA.EnterIndex = CType(0, Short)
        Me.BTextEditCisloFA.EnterMoveNextControl = True
        Me.BTextEditCisloFA.EnterStop = False
        Me.BTextEditCisloFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloFA, "BTextEditCisloFA")
        Me.BTextEditCisloFA.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloFA.Name = "BTextEditCisloFA"
        Me.BTextEditCisloFA.NoUpAndDown = True
        Me.BTextEditCisloFA.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCisloFA.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCisloFA.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditCisloFA.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
        Me.BTextEditCisloFA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCisloFA.Properties.ReadOnly = True
        Me.BTextEditCisloFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFA.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloFA.TabStop = False
        '
        'BLookUpEditICDPH
        '
        Me.BLookUpEditICDPH.DajLenPrezeranie = False
        Me.BLookUpEditICDPH.EditValueObject = Nothing
        Me.BLookUpEditICDPH.EnterIndex = CType(0, Short)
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
        'BTextEditRozvozVarA
        '
        Me.BTextEditRozvozVarA.EnterIndex = CType(0, Short)
        Me.BTextEditRozvozVarA.EnterStop = False
        Me.BTextEditRozvozVarA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRozvozVarA, "BTextEditRozvozVarA")
        Me.BTextEditRozvozVarA.Name = "BTextEditRozvozVarA"
        Me.BTextEditRozvozVarA.NoUpAndDown = True
        Me.BTextEditRozvozVarA.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozvozVarA.StyleController = Me.BLayoutControl1
        '
        'BTextEditLinkaVarA
        '
        Me.BTextEditLinkaVarA.EnterIndex = CType(0, Short)
        Me.BTextEditLinkaVarA.EnterStop = False
        Me.BTextEditLinkaVarA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLinkaVarA, "BTextEditLinkaVarA")
        Me.BTextEditLinkaVarA.Name = "BTextEditLinkaVarA"
        Me.BTextEditLinkaVarA.NoUpAndDown = True
        Me.BTextEditLinkaVarA.ReadOnlyKeepNormalColors = True
        Me.BTextEditLinkaVarA.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPoradieVarA
        '
        Me.BCalcEditPoradieVarA.EnterIndex = CType(0, Short)
        Me.BCalcEditPoradieVarA.EnterStop = False
        Me.BCalcEditPoradieVarA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoradieVarA, "BCalcEditPoradieVarA")
        Me.BCalcEditPoradieVarA.Name = "BCalcEditPoradieVarA"
        Me.BCalcEditPoradieVarA.NemenitDisabledColor = False
        Me.BCalcEditPoradieVarA.NezobrazovatKalkulacku = True
        Me.BCalcEditPoradieVarA.NezobrazovatNulu = False
        Me.BCalcEditPoradieVarA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoradieVarA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoradieVarA.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditPoradieVarA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoradieVarA.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditPoradieVarA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoradieVarA.Properties.Mask.EditMask = resources.GetString("BCalcEditPoradieVarA.Properties.Mask.EditMask")
        Me.BCalcEditPoradieVarA.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoradieVarA.ZobrazovatNulyZaDesCiarkou = True
        '
        'BTextEditCOP
        '
        Me.BTextEditCOP.EnterIndex = CType(0, Short)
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
        'BLookUpEditKat1
        '
        Me.BLookUpEditKat1.DajLenPrezeranie = False
        Me.BLookUpEditKat1.EditValueObject = Nothing
        Me.BLookUpEditKat1.EnterIndex = CType(0, Short)
        Me.BLookUpEditKat1.EnterMoveNextControl = True
        Me.BLookUpEditKat1.EnterStop = False
        Me.BLookUpEditKat1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat1, "BLookUpEditKat1")
        Me.BLookUpEditKat1.Name = "BLookUpEditKat1"
        Me.BLookUpEditKat1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKat1.NoUpAndDown = True
        Me.BLookUpEditKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat1.Properties.NullText = resources.GetString("BLookUpEditKat1.Properties.NullText")
        Me.BLookUpEditKat1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat1.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonObjednavky
        '
        Me.BSimpleButtonObjednavky.EnterIndex = CType(0, Short)
        Me.BSimpleButtonObjednavky.EnterMoveNextControl = False
        Me.BSimpleButtonObjednavky.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonObjednavky, "BSimpleButtonObjednavky")
        Me.BSimpleButtonObjednavky.Name = "BSimpleButtonObjednavky"
        Me.BSimpleButtonObjednavky.PaintDisabledAsEnabled = False
        Me.BSimpleButtonObjednavky.StyleController = Me.BLayoutControl1
        '
        'BTextEditOdberZlava
        '
        Me.BTextEditOdberZlava.EnterIndex = CType(0, Short)
        Me.BTextEditOdberZlava.EnterStop = False
        Me.BTextEditOdberZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOdberZlava, "BTextEditOdberZlava")
        Me.BTextEditOdberZlava.Name = "BTextEditOdberZlava"
        Me.BTextEditOdberZlava.NoUpAndDown = True
        Me.BTextEditOdberZlava.ReadOnlyKeepNormalColors = True
        Me.BTextEditOdberZlava.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcKrajinaPovodu
        '
        Me.BLookUpEditXpcKrajinaPovodu.DajLenPrezeranie = False
        Me.BLookUpEditXpcKrajinaPovodu.EditValueObject = Nothing
        Me.BLookUpEditXpcKrajinaPovodu.EnterIndex = CType(0, Short)
        Me.BLookUpEditXpcKrajinaPovodu.EnterStop = False
        Me.BLookUpEditXpcKrajinaPovodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKrajinaPovodu, "BLookUpEditXpcKrajinaPovodu")
        Me.BLookUpEditXpcKrajinaPovodu.Name = "BLookUpEditXpcKrajinaPovodu"
        Me.BLookUpEditXpcKrajinaPovodu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKrajinaPovodu.NoUpAndDown = True
        Me.BLookUpEditXpcKrajinaPovodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKrajinaPovodu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKrajinaPovodu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKrajinaPovodu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditVytvorilFA
        '
        Me.BLookUpEditVytvorilFA.DajLenPrezeranie = False
        Me.BLookUpEditVytvorilFA.EditValueObject = Nothing
        Me.BLookUpEditVytvorilFA.EnterIndex = CType(0, Short)
        Me.BLookUpEditVytvorilFA.EnterMoveNextControl = True
        Me.BLookUpEditVytvorilFA.EnterStop = False
        Me.BLookUpEditVytvorilFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVytvorilFA, "BLookUpEditVytvorilFA")
        Me.BLookUpEditVytvorilFA.Name = "BLookUpEditVytvorilFA"
        Me.BLookUpEditVytvorilFA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVytvorilFA.NoUpAndDown = True
        Me.BLookUpEditVytvorilFA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVytvorilFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVytvorilFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVytvorilFA.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditVytvorilFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvorilFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVytvorilFA.Properties.NullText = resources.GetString("BLookUpEditVytvorilFA.Properties.NullText")
        Me.BLookUpEditVytvorilFA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVytvorilFA.VypniTriBodkyTlacitka = False
        '
        'BCheckEditIntrastatNezaradit
        '
        Me.BCheckEditIntrastatNezaradit.EnterIndex = CType(0, Short)
        Me.BCheckEditIntrastatNezaradit.EnterStop = False
        Me.BCheckEditIntrastatNezaradit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditIntrastatNezaradit, "BCheckEditIntrastatNezaradit")
        Me.BCheckEditIntrastatNezaradit.Name = "BCheckEditIntrastatNezaradit"
        Me.BCheckEditIntrastatNezaradit.Properties.Caption = resources.GetString("BCheckEditIntrastatNezaradit.Properties.Caption")
        Me.BCheckEditIntrastatNezaradit.StyleController = Me.BLayoutControl1
        '
        'BTextEditIntrastatObdobie
        '
        Me.BTextEditIntrastatObdobie.EnterIndex = CType(0, Short)
        Me.BTextEditIntrastatObdobie.EnterStop = False
        Me.BTextEditIntrastatObdobie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIntrastatObdobie, "BTextEditIntrastatObdobie")
        Me.BTextEditIntrastatObdobie.Name = "BTextEditIntrastatObdobie"
        Me.BTextEditIntrastatObdobie.NoUpAndDown = True
        Me.BTextEditIntrastatObdobie.ReadOnlyKeepNormalColors = True
        Me.BTextEditIntrastatObdobie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcClenskyStatEU
        '
        Me.BLookUpEditXpcClenskyStatEU.DajLenPrezeranie = False
        Me.BLookUpEditXpcClenskyStatEU.EditValueObject = Nothing
        Me.BLookUpEditXpcClenskyStatEU.EnterIndex = CType(0, Short)
        Me.BLookUpEditXpcClenskyStatEU.EnterStop = False
        Me.BLookUpEditXpcClenskyStatEU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcClenskyStatEU, "BLookUpEditXpcClenskyStatEU")
        Me.BLookUpEditXpcClenskyStatEU.Name = "BLookUpEditXpcClenskyStatEU"
        Me.BLookUpEditXpcClenskyStatEU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcClenskyStatEU.NoUpAndDown = True
        Me.BLookUpEditXpcClenskyStatEU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcClenskyStatEU.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcClenskyStatEU.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcClenskyStatEU.VypniTriBodkyTlacitka = False
        '
        'BComboBoxEditDpdBankID
        '
        Me.BComboBoxEditDpdBankID.EnterIndex = CType(0, Short)
        Me.BComboBoxEditDpdBankID.EnterStop = False
        Me.BComboBoxEditDpdBankID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditDpdBankID, "BComboBoxEditDpdBankID")
        Me.BComboBoxEditDpdBankID.Name = "BComboBoxEditDpdBankID"
        Me.BComboBoxEditDpdBankID.NoUpAndDown = False
        Me.BComboBoxEditDpdBankID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditDpdBankID.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditDpdBankID.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeevidovatDSN
        '
        Me.BCheckEditNeevidovatDSN.EnterIndex = CType(0, Short)
        Me.BCheckEditNeevidovatDSN.EnterStop = False
        Me.BCheckEditNeevidovatDSN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeevidovatDSN, "BCheckEditNeevidovatDSN")
        Me.BCheckEditNeevidovatDSN.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeevidovatDSN.Name = "BCheckEditNeevidovatDSN"
        Me.BCheckEditNeevidovatDSN.Properties.Caption = resources.GetString("BCheckEditNeevidovatDSN.Properties.Caption")
        Me.BCheckEditNeevidovatDSN.StyleController = Me.BLayoutControl1
        '
        'LayoutKS1
        '
        Me.LayoutKS1.Control = Me.BTextEditKS
        resources.ApplyResources(Me.LayoutKS1, "LayoutKS1")
        Me.LayoutKS1.Location = New System.Drawing.Point(544, 154)
        Me.LayoutKS1.Name = "LayoutKS1"
        Me.LayoutKS1.Size = New System.Drawing.Size(184, 32)
        Me.LayoutKS1.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditKat3
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(877, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLookUpEditKat4
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditKat5
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(609, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLookUpEditKat6
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(894, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(57, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditPriznak1
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 126)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(77, 109)
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(43, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItemEdiExpImp
        '
        Me.BLayoutControlItemEdiExpImp.Control = Me.BCheckEditEdiExpImp
        Me.BLayoutControlItemEdiExpImp.Location = New System.Drawing.Point(290, 146)
        Me.BLayoutControlItemEdiExpImp.Name = "BLayoutControlItemEdiExpImp"
        Me.BLayoutControlItemEdiExpImp.Size = New System.Drawing.Size(312, 91)
        resources.ApplyResources(Me.BLayoutControlItemEdiExpImp, "BLayoutControlItemEdiExpImp")
        Me.BLayoutControlItemEdiExpImp.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSearchLookPrevadzka
        Me.LayoutControlItem5.Location = New System.Drawing.Point(258, 146)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(657, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(50, 20)
        '
        'layCennikyOrganizacie
        '
        Me.layCennikyOrganizacie.Control = Me.BTextEditCennikyOrganizacie
        Me.layCennikyOrganizacie.Location = New System.Drawing.Point(802, 83)
        Me.layCennikyOrganizacie.Name = "layCennikyOrganizacie"
        Me.layCennikyOrganizacie.Size = New System.Drawing.Size(160, 30)
        resources.ApplyResources(Me.layCennikyOrganizacie, "layCennikyOrganizacie")
        Me.layCennikyOrganizacie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layCennikyOrganizacie.TextSize = New System.Drawing.Size(95, 13)
        Me.layCennikyOrganizacie.TextToControlDistance = 5
        '
        'BLayoutControlGroupDopravca
        '
        resources.ApplyResources(Me.BLayoutControlGroupDopravca, "BLayoutControlGroupDopravca")
        Me.BLayoutControlGroupDopravca.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13})
        Me.BLayoutControlGroupDopravca.Location = New System.Drawing.Point(312, 180)
        Me.BLayoutControlGroupDopravca.Name = "BLayoutControlGroupDopravca"
        Me.BLayoutControlGroupDopravca.Size = New System.Drawing.Size(401, 96)
        Me.BLayoutControlGroupDopravca.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BTextEditDopravcaMeno
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(395, 30)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BTextEditSPZ
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(395, 30)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BTextEditDopravcaMobil
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(395, 30)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemOP
        '
        Me.BLayoutControlItemOP.Control = Me.BCheckEditOP
        Me.BLayoutControlItemOP.Location = New System.Drawing.Point(322, 224)
        Me.BLayoutControlItemOP.Name = "BLayoutControlItemOP"
        Me.BLayoutControlItemOP.Size = New System.Drawing.Size(396, 37)
        resources.ApplyResources(Me.BLayoutControlItemOP, "BLayoutControlItemOP")
        Me.BLayoutControlItemOP.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXpcOrgJednotka
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutKS
        '
        Me.LayoutKS.Control = Me.BTextEditVlICDPH
        resources.ApplyResources(Me.LayoutKS, "LayoutKS")
        Me.LayoutKS.Location = New System.Drawing.Point(0, 72)
        Me.LayoutKS.Name = "LayoutKS"
        Me.LayoutKS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutKS.Size = New System.Drawing.Size(261, 24)
        Me.LayoutKS.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditKat2
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(73, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCalcEditCasNarocnost
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 235)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(154, 30)
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(89, 13)
        Me.BLayoutControlItem14.TextToControlDistance = 5
    End Sub

End Class
End Namespace
