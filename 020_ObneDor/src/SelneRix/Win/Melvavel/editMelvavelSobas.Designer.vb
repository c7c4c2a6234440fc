Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelSobas
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMelvavelSobas))
        Me.BTextEditPoznamka2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoznamka2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPoznamka2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka2.Properties.MaxLength = 10
        Me.BTextEditPoznamka2.StyleController = Me.BLayoutControl2
        '
        'BDateEditDatumUdeleniaDispecuNevesty
        '
        resources.ApplyResources(Me.BDateEditDatumUdeleniaDispecuNevesty, "BDateEditDatumUdeleniaDispecuNevesty")
        Me.BDateEditDatumUdeleniaDispecuNevesty.EnterMoveNextControl = True
        Me.BDateEditDatumUdeleniaDispecuNevesty.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumUdeleniaDispecuNevesty.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumUdeleniaDispecuNevesty.Name = "BDateEditDatumUdeleniaDispecuNevesty"
        Me.BDateEditDatumUdeleniaDispecuNevesty.NoUpAndDown = True
        Me.BDateEditDatumUdeleniaDispecuNevesty.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumUdeleniaDispecuNevesty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumUdeleniaDispecuNevesty.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumUdeleniaDispecuNevesty.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumUdeleniaDispecuNevesty.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumUdeleniaDispecuNevesty.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumUdeleniaDispecuNevesty.Properties.Mask.EditMask = resources.GetString("BDateEditDatumUdeleniaDispecuNevesty.Properties.Mask.EditMask")
        Me.BDateEditDatumUdeleniaDispecuNevesty.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumUdeleniaDispecuNevesty.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumUdeleniaDispecuNevesty.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumUdeleniaDispecuNevesty.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumUdeleniaDispecuNevesty.StyleController = Me.BLayoutControl2
        '
        'UPanelInfoArchiv1
        '
        resources.ApplyResources(Me.UPanelInfoArchiv1, "UPanelInfoArchiv1")
        Me.UPanelInfoArchiv1.Name = "UPanelInfoArchiv1"
        '
        'MemoEditPoznamkaNevesta
        '
        resources.ApplyResources(Me.MemoEditPoznamkaNevesta, "MemoEditPoznamkaNevesta")
        Me.MemoEditPoznamkaNevesta.MenuManager = Me.BarManagerEdit
        Me.MemoEditPoznamkaNevesta.Name = "MemoEditPoznamkaNevesta"
        Me.MemoEditPoznamkaNevesta.StyleController = Me.BLayoutControl2
        '
        'MemoEdit1PoznamkaZenich
        '
        resources.ApplyResources(Me.MemoEdit1PoznamkaZenich, "MemoEdit1PoznamkaZenich")
        Me.MemoEdit1PoznamkaZenich.MenuManager = Me.BarManagerEdit
        Me.MemoEdit1PoznamkaZenich.Name = "MemoEdit1PoznamkaZenich"
        Me.MemoEdit1PoznamkaZenich.StyleController = Me.BLayoutControl2
        '
        'UPanelInfoPlan1
        '
        resources.ApplyResources(Me.UPanelInfoPlan1, "UPanelInfoPlan1")
        Me.UPanelInfoPlan1.Name = "UPanelInfoPlan1"
        '
        'BTextEditChramSobasa
        '
        Me.BTextEditChramSobasa.EnterMoveNextControl = True
        Me.BTextEditChramSobasa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditChramSobasa, "BTextEditChramSobasa")
        Me.BTextEditChramSobasa.MenuManager = Me.BarManagerEdit
        Me.BTextEditChramSobasa.Name = "BTextEditChramSobasa"
        Me.BTextEditChramSobasa.NoUpAndDown = True
        Me.BTextEditChramSobasa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditChramSobasa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditChramSobasa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditChramSobasa.Properties.MaxLength = 10
        Me.BTextEditChramSobasa.StyleController = Me.BLayoutControl2
        '
        'UPanelGridFileSelneRix1
        '
        Me.UPanelGridFileSelneRix1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileSelneRix1.DataSource = Nothing
        Me.UPanelGridFileSelneRix1.DC_Postfix = ""
        Me.UPanelGridFileSelneRix1.filteringUIContext = Nothing
        Me.UPanelGridFileSelneRix1.FormatColumnsDict = Nothing
        Me.UPanelGridFileSelneRix1.GridID = Nothing
        Me.UPanelGridFileSelneRix1.IsLinqDatasource = False
        Me.UPanelGridFileSelneRix1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileSelneRix1, "UPanelGridFileSelneRix1")
        Me.UPanelGridFileSelneRix1.MaSumary = False
        Me.UPanelGridFileSelneRix1.Name = "UPanelGridFileSelneRix1"
        Me.UPanelGridFileSelneRix1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileSelneRix1.NechcemNacitavatPohlady = False
        Me.UPanelGridFileSelneRix1.NechcemSpravuFiltrov = False
        Me.UPanelGridFileSelneRix1.NotSaveRestore = False
        Me.UPanelGridFileSelneRix1.oAplikaciaData = Nothing
        Me.UPanelGridFileSelneRix1.oAplikaciaWin = Nothing
        Me.UPanelGridFileSelneRix1.ParentForm1 = Me
        Me.UPanelGridFileSelneRix1.PivotForm = Nothing
        Me.UPanelGridFileSelneRix1.PovolDragDropNaPaneli = False
        Me.UPanelGridFileSelneRix1.PriamaTlac = False
        Me.UPanelGridFileSelneRix1.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileSelneRix1.RiadkovaEditacia = False
        Me.UPanelGridFileSelneRix1.RokVisible = False
        Me.UPanelGridFileSelneRix1.SchovavatTooBar = False
        Me.UPanelGridFileSelneRix1.SchovavatZalozku = False
        Me.UPanelGridFileSelneRix1.Uow = Nothing
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLookUpEditXpcDohodoPriezDeti
        '
        Me.BLookUpEditXpcDohodoPriezDeti.EditValueObject = Nothing
        Me.BLookUpEditXpcDohodoPriezDeti.EnterMoveNextControl = True
        Me.BLookUpEditXpcDohodoPriezDeti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDohodoPriezDeti, "BLookUpEditXpcDohodoPriezDeti")
        Me.BLookUpEditXpcDohodoPriezDeti.Name = "BLookUpEditXpcDohodoPriezDeti"
        Me.BLookUpEditXpcDohodoPriezDeti.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDohodoPriezDeti.NoUpAndDown = True
        Me.BLookUpEditXpcDohodoPriezDeti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDohodoPriezDeti.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcDohodoPriezDeti.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcDohodoPriezDeti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDohodoPriezDeti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDohodoPriezDeti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDohodoPriezDeti.Properties.NullText = resources.GetString("BLookUpEditXpcDohodoPriezDeti.Properties.NullText")
        Me.BLookUpEditXpcDohodoPriezDeti.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcDohodoPriezDeti.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcDohodVierovyzDeti
        '
        Me.BLookUpEditXpcDohodVierovyzDeti.EditValueObject = Nothing
        Me.BLookUpEditXpcDohodVierovyzDeti.EnterMoveNextControl = True
        Me.BLookUpEditXpcDohodVierovyzDeti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDohodVierovyzDeti, "BLookUpEditXpcDohodVierovyzDeti")
        Me.BLookUpEditXpcDohodVierovyzDeti.Name = "BLookUpEditXpcDohodVierovyzDeti"
        Me.BLookUpEditXpcDohodVierovyzDeti.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDohodVierovyzDeti.NoUpAndDown = True
        Me.BLookUpEditXpcDohodVierovyzDeti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDohodVierovyzDeti.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcDohodVierovyzDeti.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcDohodVierovyzDeti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDohodVierovyzDeti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDohodVierovyzDeti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDohodVierovyzDeti.Properties.NullText = resources.GetString("BLookUpEditXpcDohodVierovyzDeti.Properties.NullText")
        Me.BLookUpEditXpcDohodVierovyzDeti.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcDohodVierovyzDeti.VypniTriBodkyTlacitka = False
        '
        'BSimpleButton18
        '
        Me.BSimpleButton18.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton18, "BSimpleButton18")
        Me.BSimpleButton18.Name = "BSimpleButton18"
        Me.BSimpleButton18.StyleController = Me.BLayoutControl2
        '
        'BTextEditNovePriezvNevesty
        '
        Me.BTextEditNovePriezvNevesty.EnterMoveNextControl = True
        Me.BTextEditNovePriezvNevesty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNovePriezvNevesty, "BTextEditNovePriezvNevesty")
        Me.BTextEditNovePriezvNevesty.MenuManager = Me.BarManagerEdit
        Me.BTextEditNovePriezvNevesty.Name = "BTextEditNovePriezvNevesty"
        Me.BTextEditNovePriezvNevesty.NoUpAndDown = True
        Me.BTextEditNovePriezvNevesty.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNovePriezvNevesty.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNovePriezvNevesty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNovePriezvNevesty.Properties.MaxLength = 10
        Me.BTextEditNovePriezvNevesty.StyleController = Me.BLayoutControl2
        '
        'BTextEditNovePriezvZenicha
        '
        Me.BTextEditNovePriezvZenicha.EnterMoveNextControl = True
        Me.BTextEditNovePriezvZenicha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNovePriezvZenicha, "BTextEditNovePriezvZenicha")
        Me.BTextEditNovePriezvZenicha.MenuManager = Me.BarManagerEdit
        Me.BTextEditNovePriezvZenicha.Name = "BTextEditNovePriezvZenicha"
        Me.BTextEditNovePriezvZenicha.NoUpAndDown = True
        Me.BTextEditNovePriezvZenicha.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNovePriezvZenicha.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNovePriezvZenicha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNovePriezvZenicha.Properties.MaxLength = 10
        Me.BTextEditNovePriezvZenicha.StyleController = Me.BLayoutControl2
        '
        'BDateEditDatumUdeleniaDispecuZenicha
        '
        resources.ApplyResources(Me.BDateEditDatumUdeleniaDispecuZenicha, "BDateEditDatumUdeleniaDispecuZenicha")
        Me.BDateEditDatumUdeleniaDispecuZenicha.EnterMoveNextControl = True
        Me.BDateEditDatumUdeleniaDispecuZenicha.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumUdeleniaDispecuZenicha.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumUdeleniaDispecuZenicha.Name = "BDateEditDatumUdeleniaDispecuZenicha"
        Me.BDateEditDatumUdeleniaDispecuZenicha.NoUpAndDown = True
        Me.BDateEditDatumUdeleniaDispecuZenicha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumUdeleniaDispecuZenicha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumUdeleniaDispecuZenicha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumUdeleniaDispecuZenicha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumUdeleniaDispecuZenicha.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumUdeleniaDispecuZenicha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumUdeleniaDispecuZenicha.Properties.Mask.EditMask = resources.GetString("BDateEditDatumUdeleniaDispecuZenicha.Properties.Mask.EditMask")
        Me.BDateEditDatumUdeleniaDispecuZenicha.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumUdeleniaDispecuZenicha.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumUdeleniaDispecuZenicha.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumUdeleniaDispecuZenicha.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumUdeleniaDispecuZenicha.StyleController = Me.BLayoutControl2
        '
        'BSearchLookUpEditMestoStatnehoSobasa
        '
        Me.BSearchLookUpEditMestoStatnehoSobasa.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMestoStatnehoSobasa.DetailMember = Nothing
        Me.BSearchLookUpEditMestoStatnehoSobasa.EditValueObject = Nothing
        Me.BSearchLookUpEditMestoStatnehoSobasa.EnterMoveNextControl = True
        Me.BSearchLookUpEditMestoStatnehoSobasa.Funkcie = Nothing
        Me.BSearchLookUpEditMestoStatnehoSobasa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMestoStatnehoSobasa, "BSearchLookUpEditMestoStatnehoSobasa")
        Me.BSearchLookUpEditMestoStatnehoSobasa.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMestoStatnehoSobasa.Name = "BSearchLookUpEditMestoStatnehoSobasa"
        Me.BSearchLookUpEditMestoStatnehoSobasa.NoUpAndDown = True
        Me.BSearchLookUpEditMestoStatnehoSobasa.ParentObject = Nothing
        Me.BSearchLookUpEditMestoStatnehoSobasa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMestoStatnehoSobasa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMestoStatnehoSobasa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMestoStatnehoSobasa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMestoStatnehoSobasa.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMestoStatnehoSobasa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMestoStatnehoSobasa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMestoStatnehoSobasa.Properties.NullText = resources.GetString("BSearchLookUpEditMestoStatnehoSobasa.Properties.NullText")
        Me.BSearchLookUpEditMestoStatnehoSobasa.Properties.View = Me.GridView10
        Me.BSearchLookUpEditMestoStatnehoSobasa.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMestoStatnehoSobasa.VypniEditTlacitka = False
        Me.BSearchLookUpEditMestoStatnehoSobasa.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMestoStatnehoSobasa.ZapniPictureButtons = False
        '
        'GridView10
        '
        Me.GridView10.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView10.Name = "GridView10"
        Me.GridView10.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView10.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumStatnehoSobasa
        '
        resources.ApplyResources(Me.BDateEditDatumStatnehoSobasa, "BDateEditDatumStatnehoSobasa")
        Me.BDateEditDatumStatnehoSobasa.EnterMoveNextControl = True
        Me.BDateEditDatumStatnehoSobasa.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumStatnehoSobasa.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumStatnehoSobasa.Name = "BDateEditDatumStatnehoSobasa"
        Me.BDateEditDatumStatnehoSobasa.NoUpAndDown = True
        Me.BDateEditDatumStatnehoSobasa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumStatnehoSobasa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumStatnehoSobasa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumStatnehoSobasa.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumStatnehoSobasa.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumStatnehoSobasa.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumStatnehoSobasa.Properties.Mask.EditMask = resources.GetString("BDateEditDatumStatnehoSobasa.Properties.Mask.EditMask")
        Me.BDateEditDatumStatnehoSobasa.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumStatnehoSobasa.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumStatnehoSobasa.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumStatnehoSobasa.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumStatnehoSobasa.StyleController = Me.BLayoutControl2
        '
        'BLabel2
        '
        Me.BLabel2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BLabel1
        '
        Me.BLabel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BSearchLookUpEditMiestoKonfirmNevesta
        '
        Me.BSearchLookUpEditMiestoKonfirmNevesta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMiestoKonfirmNevesta.DetailMember = Nothing
        Me.BSearchLookUpEditMiestoKonfirmNevesta.EditValueObject = Nothing
        Me.BSearchLookUpEditMiestoKonfirmNevesta.EnterMoveNextControl = True
        Me.BSearchLookUpEditMiestoKonfirmNevesta.Funkcie = Nothing
        Me.BSearchLookUpEditMiestoKonfirmNevesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMiestoKonfirmNevesta, "BSearchLookUpEditMiestoKonfirmNevesta")
        Me.BSearchLookUpEditMiestoKonfirmNevesta.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMiestoKonfirmNevesta.Name = "BSearchLookUpEditMiestoKonfirmNevesta"
        Me.BSearchLookUpEditMiestoKonfirmNevesta.NoUpAndDown = True
        Me.BSearchLookUpEditMiestoKonfirmNevesta.ParentObject = Nothing
        Me.BSearchLookUpEditMiestoKonfirmNevesta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMiestoKonfirmNevesta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMiestoKonfirmNevesta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMiestoKonfirmNevesta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMiestoKonfirmNevesta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMiestoKonfirmNevesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMiestoKonfirmNevesta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMiestoKonfirmNevesta.Properties.NullText = resources.GetString("BSearchLookUpEditMiestoKonfirmNevesta.Properties.NullText")
        Me.BSearchLookUpEditMiestoKonfirmNevesta.Properties.View = Me.GridView2
        Me.BSearchLookUpEditMiestoKonfirmNevesta.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoKonfirmNevesta.VypniEditTlacitka = False
        Me.BSearchLookUpEditMiestoKonfirmNevesta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMiestoKonfirmNevesta.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumKonfirmNevesta
        '
        resources.ApplyResources(Me.BDateEditDatumKonfirmNevesta, "BDateEditDatumKonfirmNevesta")
        Me.BDateEditDatumKonfirmNevesta.EnterMoveNextControl = True
        Me.BDateEditDatumKonfirmNevesta.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumKonfirmNevesta.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumKonfirmNevesta.Name = "BDateEditDatumKonfirmNevesta"
        Me.BDateEditDatumKonfirmNevesta.NoUpAndDown = True
        Me.BDateEditDatumKonfirmNevesta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumKonfirmNevesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumKonfirmNevesta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumKonfirmNevesta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumKonfirmNevesta.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumKonfirmNevesta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumKonfirmNevesta.Properties.Mask.EditMask = resources.GetString("BDateEditDatumKonfirmNevesta.Properties.Mask.EditMask")
        Me.BDateEditDatumKonfirmNevesta.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumKonfirmNevesta.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumKonfirmNevesta.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumKonfirmNevesta.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumKonfirmNevesta.StyleController = Me.BLayoutControl2
        '
        'BSearchLookUpEditMestoKrstuNevesta
        '
        Me.BSearchLookUpEditMestoKrstuNevesta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMestoKrstuNevesta.DetailMember = Nothing
        Me.BSearchLookUpEditMestoKrstuNevesta.EditValueObject = Nothing
        Me.BSearchLookUpEditMestoKrstuNevesta.EnterMoveNextControl = True
        Me.BSearchLookUpEditMestoKrstuNevesta.Funkcie = Nothing
        Me.BSearchLookUpEditMestoKrstuNevesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMestoKrstuNevesta, "BSearchLookUpEditMestoKrstuNevesta")
        Me.BSearchLookUpEditMestoKrstuNevesta.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMestoKrstuNevesta.Name = "BSearchLookUpEditMestoKrstuNevesta"
        Me.BSearchLookUpEditMestoKrstuNevesta.NoUpAndDown = True
        Me.BSearchLookUpEditMestoKrstuNevesta.ParentObject = Nothing
        Me.BSearchLookUpEditMestoKrstuNevesta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMestoKrstuNevesta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMestoKrstuNevesta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMestoKrstuNevesta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMestoKrstuNevesta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMestoKrstuNevesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMestoKrstuNevesta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMestoKrstuNevesta.Properties.NullText = resources.GetString("BSearchLookUpEditMestoKrstuNevesta.Properties.NullText")
        Me.BSearchLookUpEditMestoKrstuNevesta.Properties.View = Me.GridView1
        Me.BSearchLookUpEditMestoKrstuNevesta.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMestoKrstuNevesta.VypniEditTlacitka = False
        Me.BSearchLookUpEditMestoKrstuNevesta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMestoKrstuNevesta.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatKrstuNevesta
        '
        resources.ApplyResources(Me.BDateEditDatKrstuNevesta, "BDateEditDatKrstuNevesta")
        Me.BDateEditDatKrstuNevesta.EnterMoveNextControl = True
        Me.BDateEditDatKrstuNevesta.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatKrstuNevesta.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatKrstuNevesta.Name = "BDateEditDatKrstuNevesta"
        Me.BDateEditDatKrstuNevesta.NoUpAndDown = True
        Me.BDateEditDatKrstuNevesta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatKrstuNevesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatKrstuNevesta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatKrstuNevesta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatKrstuNevesta.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatKrstuNevesta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatKrstuNevesta.Properties.Mask.EditMask = resources.GetString("BDateEditDatKrstuNevesta.Properties.Mask.EditMask")
        Me.BDateEditDatKrstuNevesta.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatKrstuNevesta.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatKrstuNevesta.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatKrstuNevesta.Properties.ShowWeekNumbers = True
        Me.BDateEditDatKrstuNevesta.StyleController = Me.BLayoutControl2
        '
        'BSearchLookUpEditMiestoKonfirmZenicha
        '
        Me.BSearchLookUpEditMiestoKonfirmZenicha.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMiestoKonfirmZenicha.DetailMember = Nothing
        Me.BSearchLookUpEditMiestoKonfirmZenicha.EditValueObject = Nothing
        Me.BSearchLookUpEditMiestoKonfirmZenicha.EnterMoveNextControl = True
        Me.BSearchLookUpEditMiestoKonfirmZenicha.Funkcie = Nothing
        Me.BSearchLookUpEditMiestoKonfirmZenicha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMiestoKonfirmZenicha, "BSearchLookUpEditMiestoKonfirmZenicha")
        Me.BSearchLookUpEditMiestoKonfirmZenicha.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMiestoKonfirmZenicha.Name = "BSearchLookUpEditMiestoKonfirmZenicha"
        Me.BSearchLookUpEditMiestoKonfirmZenicha.NoUpAndDown = True
        Me.BSearchLookUpEditMiestoKonfirmZenicha.ParentObject = Nothing
        Me.BSearchLookUpEditMiestoKonfirmZenicha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMiestoKonfirmZenicha.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMiestoKonfirmZenicha.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMiestoKonfirmZenicha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMiestoKonfirmZenicha.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMiestoKonfirmZenicha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMiestoKonfirmZenicha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMiestoKonfirmZenicha.Properties.NullText = resources.GetString("BSearchLookUpEditMiestoKonfirmZenicha.Properties.NullText")
        Me.BSearchLookUpEditMiestoKonfirmZenicha.Properties.View = Me.GridView5
        Me.BSearchLookUpEditMiestoKonfirmZenicha.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoKonfirmZenicha.VypniEditTlacitka = False
        Me.BSearchLookUpEditMiestoKonfirmZenicha.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMiestoKonfirmZenicha.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumKonfirmZenicha
        '
        resources.ApplyResources(Me.BDateEditDatumKonfirmZenicha, "BDateEditDatumKonfirmZenicha")
        Me.BDateEditDatumKonfirmZenicha.EnterMoveNextControl = True
        Me.BDateEditDatumKonfirmZenicha.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumKonfirmZenicha.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumKonfirmZenicha.Name = "BDateEditDatumKonfirmZenicha"
        Me.BDateEditDatumKonfirmZenicha.NoUpAndDown = True
        Me.BDateEditDatumKonfirmZenicha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumKonfirmZenicha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumKonfirmZenicha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumKonfirmZenicha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumKonfirmZenicha.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumKonfirmZenicha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumKonfirmZenicha.Properties.Mask.EditMask = resources.GetString("BDateEditDatumKonfirmZenicha.Properties.Mask.EditMask")
        Me.BDateEditDatumKonfirmZenicha.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumKonfirmZenicha.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumKonfirmZenicha.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumKonfirmZenicha.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumKonfirmZenicha.StyleController = Me.BLayoutControl2
        '
        'BSearchLookUpEditMestoKrstuZenicha
        '
        Me.BSearchLookUpEditMestoKrstuZenicha.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMestoKrstuZenicha.DetailMember = Nothing
        Me.BSearchLookUpEditMestoKrstuZenicha.EditValueObject = Nothing
        Me.BSearchLookUpEditMestoKrstuZenicha.EnterMoveNextControl = True
        Me.BSearchLookUpEditMestoKrstuZenicha.Funkcie = Nothing
        Me.BSearchLookUpEditMestoKrstuZenicha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMestoKrstuZenicha, "BSearchLookUpEditMestoKrstuZenicha")
        Me.BSearchLookUpEditMestoKrstuZenicha.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMestoKrstuZenicha.Name = "BSearchLookUpEditMestoKrstuZenicha"
        Me.BSearchLookUpEditMestoKrstuZenicha.NoUpAndDown = True
        Me.BSearchLookUpEditMestoKrstuZenicha.ParentObject = Nothing
        Me.BSearchLookUpEditMestoKrstuZenicha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMestoKrstuZenicha.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMestoKrstuZenicha.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMestoKrstuZenicha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMestoKrstuZenicha.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMestoKrstuZenicha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMestoKrstuZenicha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMestoKrstuZenicha.Properties.NullText = resources.GetString("BSearchLookUpEditMestoKrstuZenicha.Properties.NullText")
        Me.BSearchLookUpEditMestoKrstuZenicha.Properties.View = Me.GridView4
        Me.BSearchLookUpEditMestoKrstuZenicha.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMestoKrstuZenicha.VypniEditTlacitka = False
        Me.BSearchLookUpEditMestoKrstuZenicha.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMestoKrstuZenicha.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatKrstuZenicha
        '
        resources.ApplyResources(Me.BDateEditDatKrstuZenicha, "BDateEditDatKrstuZenicha")
        Me.BDateEditDatKrstuZenicha.EnterMoveNextControl = True
        Me.BDateEditDatKrstuZenicha.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatKrstuZenicha.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatKrstuZenicha.Name = "BDateEditDatKrstuZenicha"
        Me.BDateEditDatKrstuZenicha.NoUpAndDown = True
        Me.BDateEditDatKrstuZenicha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatKrstuZenicha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatKrstuZenicha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatKrstuZenicha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatKrstuZenicha.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatKrstuZenicha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatKrstuZenicha.Properties.Mask.EditMask = resources.GetString("BDateEditDatKrstuZenicha.Properties.Mask.EditMask")
        Me.BDateEditDatKrstuZenicha.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatKrstuZenicha.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatKrstuZenicha.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatKrstuZenicha.Properties.ShowWeekNumbers = True
        Me.BDateEditDatKrstuZenicha.StyleController = Me.BLayoutControl2
        '
        'BTextEditEvidCisloOsNevesta
        '
        Me.BTextEditEvidCisloOsNevesta.EnterMoveNextControl = True
        Me.BTextEditEvidCisloOsNevesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCisloOsNevesta, "BTextEditEvidCisloOsNevesta")
        Me.BTextEditEvidCisloOsNevesta.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCisloOsNevesta.Name = "BTextEditEvidCisloOsNevesta"
        Me.BTextEditEvidCisloOsNevesta.NoUpAndDown = True
        Me.BTextEditEvidCisloOsNevesta.Properties.Appearance.Font = CType(resources.GetObject("BTextEditEvidCisloOsNevesta.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditEvidCisloOsNevesta.Properties.Appearance.Options.UseFont = True
        Me.BTextEditEvidCisloOsNevesta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidCisloOsNevesta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidCisloOsNevesta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCisloOsNevesta.Properties.MaxLength = 10
        Me.BTextEditEvidCisloOsNevesta.Properties.ReadOnly = True
        Me.BTextEditEvidCisloOsNevesta.StyleController = Me.BLayoutControl2
        Me.BTextEditEvidCisloOsNevesta.TabStop = False
        '
        'BTextEditMiestoNarodenianevesta
        '
        Me.BTextEditMiestoNarodenianevesta.EnterMoveNextControl = True
        Me.BTextEditMiestoNarodenianevesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiestoNarodenianevesta, "BTextEditMiestoNarodenianevesta")
        Me.BTextEditMiestoNarodenianevesta.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiestoNarodenianevesta.Name = "BTextEditMiestoNarodenianevesta"
        Me.BTextEditMiestoNarodenianevesta.NoUpAndDown = True
        Me.BTextEditMiestoNarodenianevesta.Properties.Appearance.Font = CType(resources.GetObject("BTextEditMiestoNarodenianevesta.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditMiestoNarodenianevesta.Properties.Appearance.Options.UseFont = True
        Me.BTextEditMiestoNarodenianevesta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMiestoNarodenianevesta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMiestoNarodenianevesta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiestoNarodenianevesta.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodenianevesta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodenianevesta.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodenianevesta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodenianevesta.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditMiestoNarodenianevesta.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditMiestoNarodenianevesta.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditMiestoNarodenianevesta.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditMiestoNarodenianevesta.Properties.MaxLength = 10
        Me.BTextEditMiestoNarodenianevesta.Properties.ReadOnly = True
        Me.BTextEditMiestoNarodenianevesta.StyleController = Me.BLayoutControl2
        Me.BTextEditMiestoNarodenianevesta.TabStop = False
        '
        'BTextEditDatumNarodeniaNevesta
        '
        Me.BTextEditDatumNarodeniaNevesta.EnterMoveNextControl = True
        Me.BTextEditDatumNarodeniaNevesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatumNarodeniaNevesta, "BTextEditDatumNarodeniaNevesta")
        Me.BTextEditDatumNarodeniaNevesta.MenuManager = Me.BarManagerEdit
        Me.BTextEditDatumNarodeniaNevesta.Name = "BTextEditDatumNarodeniaNevesta"
        Me.BTextEditDatumNarodeniaNevesta.NoUpAndDown = True
        Me.BTextEditDatumNarodeniaNevesta.Properties.Appearance.Font = CType(resources.GetObject("BTextEditDatumNarodeniaNevesta.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditDatumNarodeniaNevesta.Properties.Appearance.Options.UseFont = True
        Me.BTextEditDatumNarodeniaNevesta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDatumNarodeniaNevesta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDatumNarodeniaNevesta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatumNarodeniaNevesta.Properties.Mask.EditMask = resources.GetString("BTextEditDatumNarodeniaNevesta.Properties.Mask.EditMask")
        Me.BTextEditDatumNarodeniaNevesta.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDatumNarodeniaNevesta.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDatumNarodeniaNevesta.Properties.MaxLength = 10
        Me.BTextEditDatumNarodeniaNevesta.Properties.ReadOnly = True
        Me.BTextEditDatumNarodeniaNevesta.StyleController = Me.BLayoutControl2
        Me.BTextEditDatumNarodeniaNevesta.TabStop = False
        '
        'BTextEditCeleMelvavelMenoNevesta
        '
        Me.BTextEditCeleMelvavelMenoNevesta.EnterMoveNextControl = True
        Me.BTextEditCeleMelvavelMenoNevesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCeleMelvavelMenoNevesta, "BTextEditCeleMelvavelMenoNevesta")
        Me.BTextEditCeleMelvavelMenoNevesta.MenuManager = Me.BarManagerEdit
        Me.BTextEditCeleMelvavelMenoNevesta.Name = "BTextEditCeleMelvavelMenoNevesta"
        Me.BTextEditCeleMelvavelMenoNevesta.NoUpAndDown = True
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.Appearance.Font = CType(resources.GetObject("BTextEditCeleMelvavelMenoNevesta.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCeleMelvavelMenoNevesta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditCeleMelvavelMenoNevesta.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditCeleMelvavelMenoNevesta.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.MaxLength = 10
        Me.BTextEditCeleMelvavelMenoNevesta.Properties.ReadOnly = True
        Me.BTextEditCeleMelvavelMenoNevesta.StyleController = Me.BLayoutControl2
        Me.BTextEditCeleMelvavelMenoNevesta.TabStop = False
        '
        'BSimpleButton17
        '
        Me.BSimpleButton17.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton17, "BSimpleButton17")
        Me.BSimpleButton17.Name = "BSimpleButton17"
        Me.BSimpleButton17.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton16
        '
        Me.BSimpleButton16.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton16, "BSimpleButton16")
        Me.BSimpleButton16.Name = "BSimpleButton16"
        Me.BSimpleButton16.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton15
        '
        Me.BSimpleButton15.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton15, "BSimpleButton15")
        Me.BSimpleButton15.Name = "BSimpleButton15"
        Me.BSimpleButton15.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton14
        '
        Me.BSimpleButton14.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton14, "BSimpleButton14")
        Me.BSimpleButton14.Name = "BSimpleButton14"
        Me.BSimpleButton14.StyleController = Me.BLayoutControl2
        '
        'BTextEditMatkaNevesty
        '
        resources.ApplyResources(Me.BTextEditMatkaNevesty, "BTextEditMatkaNevesty")
        Me.BTextEditMatkaNevesty.EnterMoveNextControl = True
        Me.BTextEditMatkaNevesty.HodnotaAutomatickyPamatat = False
        Me.BTextEditMatkaNevesty.MenuManager = Me.BarManagerEdit
        Me.BTextEditMatkaNevesty.Name = "BTextEditMatkaNevesty"
        Me.BTextEditMatkaNevesty.NoUpAndDown = True
        Me.BTextEditMatkaNevesty.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMatkaNevesty.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMatkaNevesty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMatkaNevesty.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditMatkaNevesty.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMatkaNevesty.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditMatkaNevesty.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMatkaNevesty.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditMatkaNevesty.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditMatkaNevesty.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditMatkaNevesty.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditMatkaNevesty.Properties.MaxLength = 10
        Me.BTextEditMatkaNevesty.StyleController = Me.BLayoutControl2
        Me.BTextEditMatkaNevesty.TabStop = False
        '
        'BTextEditOtecNevesty
        '
        resources.ApplyResources(Me.BTextEditOtecNevesty, "BTextEditOtecNevesty")
        Me.BTextEditOtecNevesty.EnterMoveNextControl = True
        Me.BTextEditOtecNevesty.HodnotaAutomatickyPamatat = False
        Me.BTextEditOtecNevesty.MenuManager = Me.BarManagerEdit
        Me.BTextEditOtecNevesty.Name = "BTextEditOtecNevesty"
        Me.BTextEditOtecNevesty.NoUpAndDown = True
        Me.BTextEditOtecNevesty.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOtecNevesty.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOtecNevesty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOtecNevesty.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditOtecNevesty.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditOtecNevesty.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditOtecNevesty.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditOtecNevesty.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditOtecNevesty.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditOtecNevesty.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditOtecNevesty.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditOtecNevesty.Properties.MaxLength = 10
        Me.BTextEditOtecNevesty.StyleController = Me.BLayoutControl2
        Me.BTextEditOtecNevesty.TabStop = False
        '
        'UPnaleInfoAdresaMatkaTrvalaNevesty
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaMatkaTrvalaNevesty, "UPnaleInfoAdresaMatkaTrvalaNevesty")
        Me.UPnaleInfoAdresaMatkaTrvalaNevesty.Name = "UPnaleInfoAdresaMatkaTrvalaNevesty"
        '
        'UPnaleInfoMatkaNevesty
        '
        resources.ApplyResources(Me.UPnaleInfoMatkaNevesty, "UPnaleInfoMatkaNevesty")
        Me.UPnaleInfoMatkaNevesty.Name = "UPnaleInfoMatkaNevesty"
        '
        'UPnaleInfoAdresaOtecTrvalaNevesta
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaOtecTrvalaNevesta, "UPnaleInfoAdresaOtecTrvalaNevesta")
        Me.UPnaleInfoAdresaOtecTrvalaNevesta.Name = "UPnaleInfoAdresaOtecTrvalaNevesta"
        '
        'UPnaleInfoOtecNevesta
        '
        resources.ApplyResources(Me.UPnaleInfoOtecNevesta, "UPnaleInfoOtecNevesta")
        Me.UPnaleInfoOtecNevesta.Name = "UPnaleInfoOtecNevesta"
        '
        'UPnaleInfoAdresaPrechodNevesta
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaPrechodNevesta, "UPnaleInfoAdresaPrechodNevesta")
        Me.UPnaleInfoAdresaPrechodNevesta.Name = "UPnaleInfoAdresaPrechodNevesta"
        '
        'UPnaleInfoAdresaTrvalaNevesta
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaTrvalaNevesta, "UPnaleInfoAdresaTrvalaNevesta")
        Me.UPnaleInfoAdresaTrvalaNevesta.Name = "UPnaleInfoAdresaTrvalaNevesta"
        '
        'UPnaleInfoNevesta
        '
        resources.ApplyResources(Me.UPnaleInfoNevesta, "UPnaleInfoNevesta")
        Me.UPnaleInfoNevesta.Name = "UPnaleInfoNevesta"
        '
        'BTextEditNevesta
        '
        resources.ApplyResources(Me.BTextEditNevesta, "BTextEditNevesta")
        Me.BTextEditNevesta.EnterMoveNextControl = True
        Me.BTextEditNevesta.HodnotaAutomatickyPamatat = False
        Me.BTextEditNevesta.MenuManager = Me.BarManagerEdit
        Me.BTextEditNevesta.Name = "BTextEditNevesta"
        Me.BTextEditNevesta.NoUpAndDown = True
        Me.BTextEditNevesta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNevesta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNevesta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNevesta.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditNevesta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditNevesta.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditNevesta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditNevesta.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditNevesta.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditNevesta.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditNevesta.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditNevesta.Properties.MaxLength = 10
        Me.BTextEditNevesta.StyleController = Me.BLayoutControl2
        Me.BTextEditNevesta.TabStop = False
        '
        'BSimpleButton11
        '
        Me.BSimpleButton11.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton11, "BSimpleButton11")
        Me.BSimpleButton11.Name = "BSimpleButton11"
        Me.BSimpleButton11.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton12
        '
        Me.BSimpleButton12.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton12, "BSimpleButton12")
        Me.BSimpleButton12.Name = "BSimpleButton12"
        Me.BSimpleButton12.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton13
        '
        Me.BSimpleButton13.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton13, "BSimpleButton13")
        Me.BSimpleButton13.Name = "BSimpleButton13"
        Me.BSimpleButton13.StyleController = Me.BLayoutControl2
        '
        'BTextEditCeleMelvavelMenoZenich
        '
        Me.BTextEditCeleMelvavelMenoZenich.EnterMoveNextControl = True
        Me.BTextEditCeleMelvavelMenoZenich.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCeleMelvavelMenoZenich, "BTextEditCeleMelvavelMenoZenich")
        Me.BTextEditCeleMelvavelMenoZenich.MenuManager = Me.BarManagerEdit
        Me.BTextEditCeleMelvavelMenoZenich.Name = "BTextEditCeleMelvavelMenoZenich"
        Me.BTextEditCeleMelvavelMenoZenich.NoUpAndDown = True
        Me.BTextEditCeleMelvavelMenoZenich.Properties.Appearance.Font = CType(resources.GetObject("BTextEditCeleMelvavelMenoZenich.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditCeleMelvavelMenoZenich.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCeleMelvavelMenoZenich.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCeleMelvavelMenoZenich.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCeleMelvavelMenoZenich.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCeleMelvavelMenoZenich.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMenoZenich.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMenoZenich.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMenoZenich.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMenoZenich.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditCeleMelvavelMenoZenich.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditCeleMelvavelMenoZenich.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditCeleMelvavelMenoZenich.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditCeleMelvavelMenoZenich.Properties.MaxLength = 10
        Me.BTextEditCeleMelvavelMenoZenich.Properties.ReadOnly = True
        Me.BTextEditCeleMelvavelMenoZenich.StyleController = Me.BLayoutControl2
        Me.BTextEditCeleMelvavelMenoZenich.TabStop = False
        '
        'BLookUpEditHospodarskeStredisko
        '
        Me.BLookUpEditHospodarskeStredisko.EditValueObject = Nothing
        Me.BLookUpEditHospodarskeStredisko.EnterMoveNextControl = True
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
        '
        'BSimpleButton9
        '
        Me.BSimpleButton9.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton9, "BSimpleButton9")
        Me.BSimpleButton9.Name = "BSimpleButton9"
        Me.BSimpleButton9.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton7
        '
        Me.BSimpleButton7.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton7, "BSimpleButton7")
        Me.BSimpleButton7.Name = "BSimpleButton7"
        Me.BSimpleButton7.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton10
        '
        Me.BSimpleButton10.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton10, "BSimpleButton10")
        Me.BSimpleButton10.Name = "BSimpleButton10"
        Me.BSimpleButton10.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton5
        '
        Me.BSimpleButton5.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton5, "BSimpleButton5")
        Me.BSimpleButton5.Name = "BSimpleButton5"
        Me.BSimpleButton5.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton8
        '
        Me.BSimpleButton8.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton8, "BSimpleButton8")
        Me.BSimpleButton8.Name = "BSimpleButton8"
        Me.BSimpleButton8.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton6
        '
        Me.BSimpleButton6.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton6, "BSimpleButton6")
        Me.BSimpleButton6.Name = "BSimpleButton6"
        Me.BSimpleButton6.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl2
        '
        'BSimpleButtonVyctSpisu
        '
        Me.BSimpleButtonVyctSpisu.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButtonVyctSpisu, "BSimpleButtonVyctSpisu")
        Me.BSimpleButtonVyctSpisu.Name = "BSimpleButtonVyctSpisu"
        Me.BSimpleButtonVyctSpisu.StyleController = Me.BLayoutControl2
        '
        'BTextEditMatkaZenicha
        '
        resources.ApplyResources(Me.BTextEditMatkaZenicha, "BTextEditMatkaZenicha")
        Me.BTextEditMatkaZenicha.EnterMoveNextControl = True
        Me.BTextEditMatkaZenicha.HodnotaAutomatickyPamatat = False
        Me.BTextEditMatkaZenicha.MenuManager = Me.BarManagerEdit
        Me.BTextEditMatkaZenicha.Name = "BTextEditMatkaZenicha"
        Me.BTextEditMatkaZenicha.NoUpAndDown = True
        Me.BTextEditMatkaZenicha.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMatkaZenicha.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMatkaZenicha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMatkaZenicha.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditMatkaZenicha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMatkaZenicha.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditMatkaZenicha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMatkaZenicha.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditMatkaZenicha.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditMatkaZenicha.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditMatkaZenicha.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditMatkaZenicha.Properties.MaxLength = 10
        Me.BTextEditMatkaZenicha.StyleController = Me.BLayoutControl2
        Me.BTextEditMatkaZenicha.TabStop = False
        '
        'BTextEditOtecZenicha
        '
        resources.ApplyResources(Me.BTextEditOtecZenicha, "BTextEditOtecZenicha")
        Me.BTextEditOtecZenicha.EnterMoveNextControl = True
        Me.BTextEditOtecZenicha.HodnotaAutomatickyPamatat = False
        Me.BTextEditOtecZenicha.MenuManager = Me.BarManagerEdit
        Me.BTextEditOtecZenicha.Name = "BTextEditOtecZenicha"
        Me.BTextEditOtecZenicha.NoUpAndDown = True
        Me.BTextEditOtecZenicha.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOtecZenicha.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOtecZenicha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOtecZenicha.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditOtecZenicha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditOtecZenicha.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditOtecZenicha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditOtecZenicha.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditOtecZenicha.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditOtecZenicha.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditOtecZenicha.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditOtecZenicha.Properties.MaxLength = 10
        Me.BTextEditOtecZenicha.StyleController = Me.BLayoutControl2
        Me.BTextEditOtecZenicha.TabStop = False
        '
        'BTextEditEvidCisloOsZenich
        '
        Me.BTextEditEvidCisloOsZenich.EnterMoveNextControl = True
        Me.BTextEditEvidCisloOsZenich.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCisloOsZenich, "BTextEditEvidCisloOsZenich")
        Me.BTextEditEvidCisloOsZenich.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCisloOsZenich.Name = "BTextEditEvidCisloOsZenich"
        Me.BTextEditEvidCisloOsZenich.NoUpAndDown = True
        Me.BTextEditEvidCisloOsZenich.Properties.Appearance.Font = CType(resources.GetObject("BTextEditEvidCisloOsZenich.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditEvidCisloOsZenich.Properties.Appearance.Options.UseFont = True
        Me.BTextEditEvidCisloOsZenich.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidCisloOsZenich.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidCisloOsZenich.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCisloOsZenich.Properties.MaxLength = 10
        Me.BTextEditEvidCisloOsZenich.Properties.ReadOnly = True
        Me.BTextEditEvidCisloOsZenich.StyleController = Me.BLayoutControl2
        Me.BTextEditEvidCisloOsZenich.TabStop = False
        '
        'BTextEditMiestoNarodeniaZenich
        '
        Me.BTextEditMiestoNarodeniaZenich.EnterMoveNextControl = True
        Me.BTextEditMiestoNarodeniaZenich.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiestoNarodeniaZenich, "BTextEditMiestoNarodeniaZenich")
        Me.BTextEditMiestoNarodeniaZenich.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiestoNarodeniaZenich.Name = "BTextEditMiestoNarodeniaZenich"
        Me.BTextEditMiestoNarodeniaZenich.NoUpAndDown = True
        Me.BTextEditMiestoNarodeniaZenich.Properties.Appearance.Font = CType(resources.GetObject("BTextEditMiestoNarodeniaZenich.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditMiestoNarodeniaZenich.Properties.Appearance.Options.UseFont = True
        Me.BTextEditMiestoNarodeniaZenich.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMiestoNarodeniaZenich.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMiestoNarodeniaZenich.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiestoNarodeniaZenich.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodeniaZenich.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodeniaZenich.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodeniaZenich.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodeniaZenich.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditMiestoNarodeniaZenich.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditMiestoNarodeniaZenich.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditMiestoNarodeniaZenich.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditMiestoNarodeniaZenich.Properties.MaxLength = 10
        Me.BTextEditMiestoNarodeniaZenich.Properties.ReadOnly = True
        Me.BTextEditMiestoNarodeniaZenich.StyleController = Me.BLayoutControl2
        Me.BTextEditMiestoNarodeniaZenich.TabStop = False
        '
        'BTextEditDatumNarodeniaZenich
        '
        Me.BTextEditDatumNarodeniaZenich.EnterMoveNextControl = True
        Me.BTextEditDatumNarodeniaZenich.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatumNarodeniaZenich, "BTextEditDatumNarodeniaZenich")
        Me.BTextEditDatumNarodeniaZenich.MenuManager = Me.BarManagerEdit
        Me.BTextEditDatumNarodeniaZenich.Name = "BTextEditDatumNarodeniaZenich"
        Me.BTextEditDatumNarodeniaZenich.NoUpAndDown = True
        Me.BTextEditDatumNarodeniaZenich.Properties.Appearance.Font = CType(resources.GetObject("BTextEditDatumNarodeniaZenich.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditDatumNarodeniaZenich.Properties.Appearance.Options.UseFont = True
        Me.BTextEditDatumNarodeniaZenich.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDatumNarodeniaZenich.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDatumNarodeniaZenich.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatumNarodeniaZenich.Properties.Mask.EditMask = resources.GetString("BTextEditDatumNarodeniaZenich.Properties.Mask.EditMask")
        Me.BTextEditDatumNarodeniaZenich.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDatumNarodeniaZenich.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDatumNarodeniaZenich.Properties.MaxLength = 10
        Me.BTextEditDatumNarodeniaZenich.Properties.ReadOnly = True
        Me.BTextEditDatumNarodeniaZenich.StyleController = Me.BLayoutControl2
        Me.BTextEditDatumNarodeniaZenich.TabStop = False
        '
        'BTextEditZenich
        '
        resources.ApplyResources(Me.BTextEditZenich, "BTextEditZenich")
        Me.BTextEditZenich.EnterMoveNextControl = True
        Me.BTextEditZenich.HodnotaAutomatickyPamatat = False
        Me.BTextEditZenich.MenuManager = Me.BarManagerEdit
        Me.BTextEditZenich.Name = "BTextEditZenich"
        Me.BTextEditZenich.NoUpAndDown = True
        Me.BTextEditZenich.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditZenich.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditZenich.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZenich.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditZenich.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditZenich.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditZenich.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditZenich.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditZenich.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditZenich.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditZenich.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditZenich.Properties.MaxLength = 10
        Me.BTextEditZenich.StyleController = Me.BLayoutControl2
        Me.BTextEditZenich.TabStop = False
        '
        'UPnaleInfoAdresaSvedok2Trvala
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaSvedok2Trvala, "UPnaleInfoAdresaSvedok2Trvala")
        Me.UPnaleInfoAdresaSvedok2Trvala.Name = "UPnaleInfoAdresaSvedok2Trvala"
        '
        'UPnaleInfoSvedok2
        '
        resources.ApplyResources(Me.UPnaleInfoSvedok2, "UPnaleInfoSvedok2")
        Me.UPnaleInfoSvedok2.Name = "UPnaleInfoSvedok2"
        '
        'UPnaleInfoAdresaSvedok1Trvala
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaSvedok1Trvala, "UPnaleInfoAdresaSvedok1Trvala")
        Me.UPnaleInfoAdresaSvedok1Trvala.Name = "UPnaleInfoAdresaSvedok1Trvala"
        '
        'UPnaleInfoSvedok1
        '
        resources.ApplyResources(Me.UPnaleInfoSvedok1, "UPnaleInfoSvedok1")
        Me.UPnaleInfoSvedok1.Name = "UPnaleInfoSvedok1"
        '
        'UPnaleInfoAdresaMatkaTrvalaZenich
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaMatkaTrvalaZenich, "UPnaleInfoAdresaMatkaTrvalaZenich")
        Me.UPnaleInfoAdresaMatkaTrvalaZenich.Name = "UPnaleInfoAdresaMatkaTrvalaZenich"
        '
        'UPnaleInfoMatkaZenich
        '
        resources.ApplyResources(Me.UPnaleInfoMatkaZenich, "UPnaleInfoMatkaZenich")
        Me.UPnaleInfoMatkaZenich.Name = "UPnaleInfoMatkaZenich"
        '
        'UPnaleInfoAdresaOtecTrvalaZenich
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaOtecTrvalaZenich, "UPnaleInfoAdresaOtecTrvalaZenich")
        Me.UPnaleInfoAdresaOtecTrvalaZenich.Name = "UPnaleInfoAdresaOtecTrvalaZenich"
        '
        'UPnaleInfoOtecZenich
        '
        resources.ApplyResources(Me.UPnaleInfoOtecZenich, "UPnaleInfoOtecZenich")
        Me.UPnaleInfoOtecZenich.Name = "UPnaleInfoOtecZenich"
        '
        'UPnaleInfoAdresaPrechodZenich
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaPrechodZenich, "UPnaleInfoAdresaPrechodZenich")
        Me.UPnaleInfoAdresaPrechodZenich.Name = "UPnaleInfoAdresaPrechodZenich"
        '
        'UPnaleInfoAdresaTrvalaZenich
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaTrvalaZenich, "UPnaleInfoAdresaTrvalaZenich")
        Me.UPnaleInfoAdresaTrvalaZenich.Name = "UPnaleInfoAdresaTrvalaZenich"
        '
        'UPnaleInfoZenich
        '
        resources.ApplyResources(Me.UPnaleInfoZenich, "UPnaleInfoZenich")
        Me.UPnaleInfoZenich.Name = "UPnaleInfoZenich"
        '
        'BEnumGridLookUpEditDomSobasa
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditDomSobasa, "BEnumGridLookUpEditDomSobasa")
        Me.BEnumGridLookUpEditDomSobasa.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDomSobasa.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDomSobasa.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDomSobasa.Name = "BEnumGridLookUpEditDomSobasa"
        Me.BEnumGridLookUpEditDomSobasa.NoUpAndDown = True
        Me.BEnumGridLookUpEditDomSobasa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDomSobasa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDomSobasa.Properties.NullText = resources.GetString("BEnumGridLookUpEditDomSobasa.Properties.NullText")
        Me.BEnumGridLookUpEditDomSobasa.StyleController = Me.BLayoutControl2
        '
        'BSearchLookUpEditMiestoSobasa
        '
        Me.BSearchLookUpEditMiestoSobasa.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMiestoSobasa.DetailMember = Nothing
        Me.BSearchLookUpEditMiestoSobasa.EditValueObject = Nothing
        Me.BSearchLookUpEditMiestoSobasa.EnterMoveNextControl = True
        Me.BSearchLookUpEditMiestoSobasa.Funkcie = Nothing
        Me.BSearchLookUpEditMiestoSobasa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMiestoSobasa, "BSearchLookUpEditMiestoSobasa")
        Me.BSearchLookUpEditMiestoSobasa.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMiestoSobasa.Name = "BSearchLookUpEditMiestoSobasa"
        Me.BSearchLookUpEditMiestoSobasa.NoUpAndDown = True
        Me.BSearchLookUpEditMiestoSobasa.ParentObject = Nothing
        Me.BSearchLookUpEditMiestoSobasa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMiestoSobasa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMiestoSobasa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMiestoSobasa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMiestoSobasa.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMiestoSobasa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMiestoSobasa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMiestoSobasa.Properties.NullText = resources.GetString("BSearchLookUpEditMiestoSobasa.Properties.NullText")
        Me.BSearchLookUpEditMiestoSobasa.Properties.View = Me.GridView9
        Me.BSearchLookUpEditMiestoSobasa.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoSobasa.VypniEditTlacitka = False
        Me.BSearchLookUpEditMiestoSobasa.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMiestoSobasa.ZapniPictureButtons = False
        '
        'GridView9
        '
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditZapisal
        '
        Me.BSearchLookUpEditZapisal.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZapisal.DetailMember = Nothing
        Me.BSearchLookUpEditZapisal.EditValueObject = Nothing
        Me.BSearchLookUpEditZapisal.EnterMoveNextControl = True
        Me.BSearchLookUpEditZapisal.Funkcie = Nothing
        Me.BSearchLookUpEditZapisal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditZapisal, "BSearchLookUpEditZapisal")
        Me.BSearchLookUpEditZapisal.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZapisal.Name = "BSearchLookUpEditZapisal"
        Me.BSearchLookUpEditZapisal.NoUpAndDown = True
        Me.BSearchLookUpEditZapisal.ParentObject = Nothing
        Me.BSearchLookUpEditZapisal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZapisal.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditZapisal.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditZapisal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZapisal.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZapisal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZapisal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZapisal.Properties.NullText = resources.GetString("BSearchLookUpEditZapisal.Properties.NullText")
        Me.BSearchLookUpEditZapisal.Properties.View = Me.GridView8
        Me.BSearchLookUpEditZapisal.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditZapisal.VypniEditTlacitka = False
        Me.BSearchLookUpEditZapisal.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZapisal.ZapniPictureButtons = False
        '
        'GridView8
        '
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumzapisu
        '
        resources.ApplyResources(Me.BDateEditDatumzapisu, "BDateEditDatumzapisu")
        Me.BDateEditDatumzapisu.EnterMoveNextControl = True
        Me.BDateEditDatumzapisu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumzapisu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumzapisu.Name = "BDateEditDatumzapisu"
        Me.BDateEditDatumzapisu.NoUpAndDown = True
        Me.BDateEditDatumzapisu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumzapisu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumzapisu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumzapisu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumzapisu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumzapisu.Properties.Mask.EditMask = resources.GetString("BDateEditDatumzapisu.Properties.Mask.EditMask")
        Me.BDateEditDatumzapisu.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumzapisu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumzapisu.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumzapisu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumzapisu.StyleController = Me.BLayoutControl2
        '
        'BDateEditDatumKrstu
        '
        resources.ApplyResources(Me.BDateEditDatumKrstu, "BDateEditDatumKrstu")
        Me.BDateEditDatumKrstu.EnterMoveNextControl = True
        Me.BDateEditDatumKrstu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumKrstu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumKrstu.Name = "BDateEditDatumKrstu"
        Me.BDateEditDatumKrstu.NoUpAndDown = True
        Me.BDateEditDatumKrstu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumKrstu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumKrstu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumKrstu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumKrstu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumKrstu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumKrstu.Properties.Mask.EditMask = resources.GetString("BDateEditDatumKrstu.Properties.Mask.EditMask")
        Me.BDateEditDatumKrstu.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumKrstu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumKrstu.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumKrstu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumKrstu.StyleController = Me.BLayoutControl2
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterMoveNextControl = True
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRok, "BTextEditRok")
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRok.Properties.Mask.EditMask = resources.GetString("BTextEditRok.Properties.Mask.EditMask")
        Me.BTextEditRok.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditRok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditRok.Properties.MaxLength = 10
        Me.BTextEditRok.StyleController = Me.BLayoutControl2
        Me.BTextEditRok.TabStop = False
        '
        'BSearchLookUpEditKnaz
        '
        Me.BSearchLookUpEditKnaz.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKnaz.DetailMember = Nothing
        Me.BSearchLookUpEditKnaz.EditValueObject = Nothing
        Me.BSearchLookUpEditKnaz.EnterMoveNextControl = True
        Me.BSearchLookUpEditKnaz.Funkcie = Nothing
        Me.BSearchLookUpEditKnaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditKnaz, "BSearchLookUpEditKnaz")
        Me.BSearchLookUpEditKnaz.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKnaz.Name = "BSearchLookUpEditKnaz"
        Me.BSearchLookUpEditKnaz.NoUpAndDown = True
        Me.BSearchLookUpEditKnaz.ParentObject = Nothing
        Me.BSearchLookUpEditKnaz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKnaz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditKnaz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditKnaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKnaz.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKnaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKnaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKnaz.Properties.NullText = resources.GetString("BSearchLookUpEditKnaz.Properties.NullText")
        Me.BSearchLookUpEditKnaz.Properties.View = Me.GridView7
        Me.BSearchLookUpEditKnaz.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditKnaz.VypniEditTlacitka = True
        Me.BSearchLookUpEditKnaz.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditKnaz.ZapniPictureButtons = False
        '
        'GridView7
        '
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoSvedok2
        '
        Me.BSearchLookUpEditXnoSvedok2.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoSvedok2.DetailMember = Nothing
        Me.BSearchLookUpEditXnoSvedok2.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoSvedok2.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoSvedok2.Funkcie = Nothing
        Me.BSearchLookUpEditXnoSvedok2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoSvedok2, "BSearchLookUpEditXnoSvedok2")
        Me.BSearchLookUpEditXnoSvedok2.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoSvedok2.Name = "BSearchLookUpEditXnoSvedok2"
        Me.BSearchLookUpEditXnoSvedok2.NoUpAndDown = True
        Me.BSearchLookUpEditXnoSvedok2.ParentObject = Nothing
        Me.BSearchLookUpEditXnoSvedok2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoSvedok2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoSvedok2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoSvedok2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoSvedok2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoSvedok2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoSvedok2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoSvedok2.Properties.NullText = resources.GetString("BSearchLookUpEditXnoSvedok2.Properties.NullText")
        Me.BSearchLookUpEditXnoSvedok2.Properties.View = Me.GridView6
        Me.BSearchLookUpEditXnoSvedok2.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditXnoSvedok2.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoSvedok2.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoSvedok2.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoSvedok1
        '
        Me.BSearchLookUpEditXnoSvedok1.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoSvedok1.DetailMember = Nothing
        Me.BSearchLookUpEditXnoSvedok1.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoSvedok1.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoSvedok1.Funkcie = Nothing
        Me.BSearchLookUpEditXnoSvedok1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoSvedok1, "BSearchLookUpEditXnoSvedok1")
        Me.BSearchLookUpEditXnoSvedok1.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoSvedok1.Name = "BSearchLookUpEditXnoSvedok1"
        Me.BSearchLookUpEditXnoSvedok1.NoUpAndDown = True
        Me.BSearchLookUpEditXnoSvedok1.ParentObject = Nothing
        Me.BSearchLookUpEditXnoSvedok1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoSvedok1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoSvedok1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoSvedok1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoSvedok1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoSvedok1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoSvedok1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoSvedok1.Properties.NullText = resources.GetString("BSearchLookUpEditXnoSvedok1.Properties.NullText")
        Me.BSearchLookUpEditXnoSvedok1.Properties.View = Me.GridView3
        Me.BSearchLookUpEditXnoSvedok1.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditXnoSvedok1.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoSvedok1.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoSvedok1.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BTextEditIDCislo
        '
        Me.BTextEditIDCislo.EnterMoveNextControl = True
        Me.BTextEditIDCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIDCislo, "BTextEditIDCislo")
        Me.BTextEditIDCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditIDCislo.Name = "BTextEditIDCislo"
        Me.BTextEditIDCislo.NoUpAndDown = True
        Me.BTextEditIDCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditIDCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditIDCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIDCislo.Properties.MaxLength = 10
        Me.BTextEditIDCislo.StyleController = Me.BLayoutControl2
        '
        'BLookUpEditXpcCirkZbor
        '
        Me.BLookUpEditXpcCirkZbor.EditValueObject = Nothing
        Me.BLookUpEditXpcCirkZbor.EnterMoveNextControl = True
        Me.BLookUpEditXpcCirkZbor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcCirkZbor, "BLookUpEditXpcCirkZbor")
        Me.BLookUpEditXpcCirkZbor.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcCirkZbor.Name = "BLookUpEditXpcCirkZbor"
        Me.BLookUpEditXpcCirkZbor.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCirkZbor.NoUpAndDown = True
        Me.BLookUpEditXpcCirkZbor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.Options.UseForeColor = True

    End Sub

End Class
End Namespace
