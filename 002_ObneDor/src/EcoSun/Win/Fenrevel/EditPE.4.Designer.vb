Namespace EcoSun.Win.Fenrevel
Partial Class EditPE
    Inherits EditDokladExterny


    <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart4()
         Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPE))
        Me.BLookUpEditKat4.NoUpAndDown = true
        CType(Me.BLookUpEditKat4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat4.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditKat4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat4.Properties.NullText = resources.GetString("BLookUpEditKat4.Properties.NullText")
        Me.BLookUpEditKat4.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat4.VypniTriBodkyTlacitka = false
        Me.BLookUpEditKat5.DajLenPrezeranie = false
        Me.BLookUpEditKat5.EditValueObject = Nothing
        Me.BLookUpEditKat5.EnterIndex = 0
        Me.BLookUpEditKat5.EnterMoveNextControl = true
        Me.BLookUpEditKat5.EnterStop = false
        Me.BLookUpEditKat5.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditKat5, "BLookUpEditKat5")
        Me.BLookUpEditKat5.Name = "BLookUpEditKat5"
        Me.BLookUpEditKat5.NoCriteriaAutoHodnota = false
        Me.BLookUpEditKat5.NoUpAndDown = true
        CType(Me.BLookUpEditKat5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat5.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditKat5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat5.Properties.NullText = resources.GetString("BLookUpEditKat5.Properties.NullText")
        Me.BLookUpEditKat5.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat5.VypniTriBodkyTlacitka = false
        Me.BLookUpEditKat6.DajLenPrezeranie = false
        Me.BLookUpEditKat6.EditValueObject = Nothing
        Me.BLookUpEditKat6.EnterIndex = 0
        Me.BLookUpEditKat6.EnterMoveNextControl = true
        Me.BLookUpEditKat6.EnterStop = false
        Me.BLookUpEditKat6.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditKat6, "BLookUpEditKat6")
        Me.BLookUpEditKat6.Name = "BLookUpEditKat6"
        Me.BLookUpEditKat6.NoCriteriaAutoHodnota = false
        Me.BLookUpEditKat6.NoUpAndDown = true
        CType(Me.BLookUpEditKat6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat6.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditKat6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat6.Properties.NullText = resources.GetString("BLookUpEditKat6.Properties.NullText")
        Me.BLookUpEditKat6.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat6.VypniTriBodkyTlacitka = false
        Me.BTextEditCOP.EnterIndex = 0
        Me.BTextEditCOP.EnterMoveNextControl = true
        Me.BTextEditCOP.EnterStop = false
        Me.BTextEditCOP.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditCOP, "BTextEditCOP")
        Me.BTextEditCOP.Name = "BTextEditCOP"
        Me.BTextEditCOP.NoUpAndDown = true
        Me.BTextEditCOP.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCOP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCOP.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCOP.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCOP.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCOP.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCOP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCOP.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditDatumSplatnosti, "BDateEditDatumSplatnosti")
        Me.BDateEditDatumSplatnosti.EnterIndex = 80
        Me.BDateEditDatumSplatnosti.EnterMoveNextControl = true
        Me.BDateEditDatumSplatnosti.EnterStop = true
        Me.BDateEditDatumSplatnosti.HodnotaAutomatickyPamatat = false
        Me.BDateEditDatumSplatnosti.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumSplatnosti.Name = "BDateEditDatumSplatnosti"
        Me.BDateEditDatumSplatnosti.NoUpAndDown = true
        CType(Me.BDateEditDatumSplatnosti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumSplatnosti.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatumSplatnosti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumSplatnosti.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditDatumSplatnosti.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatumSplatnosti.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatumSplatnosti.Properties.AppearanceReadOnly.Options.UseForeColor = True
        CType(Me.BDateEditDatumSplatnosti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumSplatnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditDatumSplatnosti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        CType(Me.BDateEditDatumSplatnosti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("useAdvancingCaret", True)
        CType(Me.BDateEditDatumSplatnosti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "ddd dd.MM.yyyy")
        Me.BDateEditDatumSplatnosti.Properties.ShowWeekNumbers = true
        Me.BDateEditDatumSplatnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumSplatnosti.StyleController = Me.BLayoutControl1
        Me.BLookUpEditICDPH.DajLenPrezeranie = false
        Me.BLookUpEditICDPH.EditValueObject = Nothing
        Me.BLookUpEditICDPH.EnterIndex = 0
        Me.BLookUpEditICDPH.EnterMoveNextControl = true
        Me.BLookUpEditICDPH.EnterStop = false
        Me.BLookUpEditICDPH.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditICDPH, "BLookUpEditICDPH")
        Me.BLookUpEditICDPH.Name = "BLookUpEditICDPH"
        Me.BLookUpEditICDPH.NoCriteriaAutoHodnota = false
        Me.BLookUpEditICDPH.NoUpAndDown = true
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditICDPH.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditICDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditICDPH.Properties.NullText = resources.GetString("BLookUpEditICDPH.Properties.NullText")
        Me.BLookUpEditICDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditICDPH.VypniTriBodkyTlacitka = false
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterMoveNextControl = true
        Me.BCheckEditDobropis.EnterStop = false
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDobropis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = false
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = false
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 10
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = true
        Me.BSearchLookUpEditOrganizacia.EnterStop = true
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = false
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditOrganizacia, "BSearchLookUpEditOrganizacia")
        Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = true
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = false
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        CType(Me.BSearchLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BSearchLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = false
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = false
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = false
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.BLookUpTypDokladu.DajLenPrezeranie = false
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterIndex = 20
        Me.BLookUpTypDokladu.EnterMoveNextControl = true
        Me.BLookUpTypDokladu.EnterStop = true
        Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = true
        resources.ApplyResources(Me.BLookUpTypDokladu, "BLookUpTypDokladu")
        Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
        Me.BLookUpTypDokladu.NoCriteriaAutoHodnota = false
        Me.BLookUpTypDokladu.NoUpAndDown = true
        CType(Me.BLookUpTypDokladu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpTypDokladu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypDokladu.Properties.NullText = resources.GetString("BLookUpTypDokladu.Properties.NullText")
        Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = false
        Me.BLookUpEditVypocetON.EnterIndex = 0
        Me.BLookUpEditVypocetON.EnterMoveNextControl = true
        Me.BLookUpEditVypocetON.EnterStop = false
        Me.BLookUpEditVypocetON.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditVypocetON, "BLookUpEditVypocetON")
        Me.BLookUpEditVypocetON.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVypocetON.Name = "BLookUpEditVypocetON"
        Me.BLookUpEditVypocetON.NoUpAndDown = true
        CType(Me.BLookUpEditVypocetON.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVypocetON.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVypocetON.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditVypocetON.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVypocetON.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVypocetON.Properties.NullText = resources.GetString("BLookUpEditVypocetON.Properties.NullText")
        Me.BLookUpEditVypocetON.StyleController = Me.BLayoutControl1
        Me.BCheckEditDL.EnterIndex = 0
        Me.BCheckEditDL.EnterMoveNextControl = true
        Me.BCheckEditDL.EnterStop = false
        Me.BCheckEditDL.HodnotaAutomatickyPamatat = true
        resources.ApplyResources(Me.BCheckEditDL, "BCheckEditDL")
        Me.BCheckEditDL.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDL.Name = "BCheckEditDL"
        Me.BCheckEditDL.Properties.Caption = resources.GetString("BCheckEditDL.Properties.Caption")
        Me.BCheckEditDL.StyleController = Me.BLayoutControl1
        Me.BCheckEditFA.EnterIndex = 0
        Me.BCheckEditFA.EnterMoveNextControl = true
        Me.BCheckEditFA.EnterStop = false
        Me.BCheckEditFA.HodnotaAutomatickyPamatat = true
        resources.ApplyResources(Me.BCheckEditFA, "BCheckEditFA")
        Me.BCheckEditFA.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFA.Name = "BCheckEditFA"
        Me.BCheckEditFA.Properties.Caption = resources.GetString("BCheckEditFA.Properties.Caption")
        Me.BCheckEditFA.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloDL.EnterIndex = 0
        Me.BTextEditCisloDL.EnterMoveNextControl = true
        Me.BTextEditCisloDL.EnterStop = false
        Me.BTextEditCisloDL.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditCisloDL, "BTextEditCisloDL")
        Me.BTextEditCisloDL.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloDL.Name = "BTextEditCisloDL"
        Me.BTextEditCisloDL.NoUpAndDown = true
        Me.BTextEditCisloDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCisloDL.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditCisloDL.Properties.[ReadOnly] = True
        Me.BTextEditCisloDL.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDL.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloDL.TabStop = False
        resources.ApplyResources(Me.BDateEditDatDanPln, "BDateEditDatDanPln")
        Me.BDateEditDatDanPln.EnterIndex = 0
        Me.BDateEditDatDanPln.EnterMoveNextControl = true
        Me.BDateEditDatDanPln.EnterStop = false
        Me.BDateEditDatDanPln.HodnotaAutomatickyPamatat = false
        Me.BDateEditDatDanPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatDanPln.Name = "BDateEditDatDanPln"
        Me.BDateEditDatDanPln.NoUpAndDown = true
        CType(Me.BDateEditDatDanPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatDanPln.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatDanPln.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatDanPln.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditDatDanPln.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatDanPln.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatDanPln.Properties.AppearanceReadOnly.Options.UseForeColor = True
        CType(Me.BDateEditDatDanPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatDanPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDatDanPln.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatDanPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatDanPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatDanPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditDatDanPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatDanPln.Properties.Mask.EditMask")
        CType(Me.BDateEditDatDanPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatDanPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatDanPln.Properties.ShowWeekNumbers = true
        Me.BDateEditDatDanPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatDanPln.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditDatUctPln, "BDateEditDatUctPln")
        Me.BDateEditDatUctPln.EnterIndex = 50
        Me.BDateEditDatUctPln.EnterMoveNextControl = true
        Me.BDateEditDatUctPln.EnterStop = true
        Me.BDateEditDatUctPln.HodnotaAutomatickyPamatat = false
        Me.BDateEditDatUctPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatUctPln.Name = "BDateEditDatUctPln"
        Me.BDateEditDatUctPln.NoUpAndDown = true
        CType(Me.BDateEditDatUctPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatUctPln.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatUctPln.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatUctPln.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditDatUctPln.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatUctPln.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatUctPln.Properties.AppearanceReadOnly.Options.UseForeColor = True
        CType(Me.BDateEditDatUctPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUctPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatUctPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditDatUctPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatUctPln.Properties.Mask.EditMask")
        CType(Me.BDateEditDatUctPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatUctPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatUctPln.Properties.ShowWeekNumbers = true
        Me.BDateEditDatUctPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUctPln.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditDatumV, "BDateEditDatumV")
        Me.BDateEditDatumV.EnterIndex = 60
        Me.BDateEditDatumV.EnterMoveNextControl = true
        Me.BDateEditDatumV.EnterStop = true
        Me.BDateEditDatumV.HodnotaAutomatickyPamatat = false
        Me.BDateEditDatumV.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumV.Name = "BDateEditDatumV"
        Me.BDateEditDatumV.NoUpAndDown = true
        CType(Me.BDateEditDatumV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumV.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatumV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumV.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditDatumV.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatumV.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatumV.Properties.AppearanceReadOnly.Options.UseForeColor = True
        CType(Me.BDateEditDatumV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDatumV.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumV.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumV.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditDatumV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatumV.Properties.Mask.EditMask")
        CType(Me.BDateEditDatumV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatumV.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumV.Properties.ShowWeekNumbers = true
        Me.BDateEditDatumV.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumV.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloFA.EnterIndex = 0
        Me.BTextEditCisloFA.EnterMoveNextControl = true
        Me.BTextEditCisloFA.EnterStop = false
        Me.BTextEditCisloFA.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditCisloFA, "BTextEditCisloFA")
        Me.BTextEditCisloFA.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloFA.Name = "BTextEditCisloFA"
        Me.BTextEditCisloFA.NoUpAndDown = true
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCisloFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditCisloFA.Properties.[ReadOnly] = True
        Me.BTextEditCisloFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFA.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloFA.TabStop = False
        Me.BTextEditVS.EnterIndex = 31
        Me.BTextEditVS.EnterMoveNextControl = true
        Me.BTextEditVS.EnterStop = true
        Me.BTextEditVS.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = true
        Me.BTextEditVS.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVS.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditVS.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVS.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditVS.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        Me.BTextEditKV.EnterIndex = 30
        Me.BTextEditKV.EnterMoveNextControl = true
        Me.BTextEditKV.EnterStop = true
        Me.BTextEditKV.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditKV, "BTextEditKV")
        Me.BTextEditKV.Name = "BTextEditKV"
        Me.BTextEditKV.NoUpAndDown = true
        Me.BTextEditKV.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKV.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditKV.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKV.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditKV.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditKV.ReadOnlyKeepNormalColors = True
        Me.BTextEditKV.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonObjednavky.EnterIndex = 0
        Me.BSimpleButtonObjednavky.EnterMoveNextControl = false
        Me.BSimpleButtonObjednavky.EnterStop = false
        resources.ApplyResources(Me.BSimpleButtonObjednavky, "BSimpleButtonObjednavky")
        Me.BSimpleButtonObjednavky.Name = "BSimpleButtonObjednavky"
        Me.BSimpleButtonObjednavky.PaintDisabledAsEnabled = false
        Me.BSimpleButtonObjednavky.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditDphVykaz, "BDateEditDphVykaz")
        Me.BDateEditDphVykaz.EnterIndex = 0
        Me.BDateEditDphVykaz.EnterStop = false
        Me.BDateEditDphVykaz.HodnotaAutomatickyPamatat = false
        Me.BDateEditDphVykaz.Name = "BDateEditDphVykaz"
        Me.BDateEditDphVykaz.NoUpAndDown = true
        CType(Me.BDateEditDphVykaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDphVykaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDphVykaz.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDphVykaz.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDphVykaz.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDphVykaz.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDphVykaz.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditDphKV, "BDateEditDphKV")
        Me.BDateEditDphKV.EnterIndex = 0
        Me.BDateEditDphKV.EnterStop = false
        Me.BDateEditDphKV.HodnotaAutomatickyPamatat = false
        Me.BDateEditDphKV.Name = "BDateEditDphKV"
        Me.BDateEditDphKV.NoUpAndDown = true
        CType(Me.BDateEditDphKV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDphKV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDphKV.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDphKV.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDphKV.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDphKV.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDphKV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVytvorilFA.DajLenPrezeranie = false
        Me.BLookUpEditVytvorilFA.EditValueObject = Nothing
        Me.BLookUpEditVytvorilFA.EnterIndex = 0
        Me.BLookUpEditVytvorilFA.EnterMoveNextControl = true
        Me.BLookUpEditVytvorilFA.EnterStop = false
        Me.BLookUpEditVytvorilFA.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditVytvorilFA, "BLookUpEditVytvorilFA")
        Me.BLookUpEditVytvorilFA.Name = "BLookUpEditVytvorilFA"
        Me.BLookUpEditVytvorilFA.NoCriteriaAutoHodnota = false
        Me.BLookUpEditVytvorilFA.NoUpAndDown = true
        CType(Me.BLookUpEditVytvorilFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVytvorilFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVytvorilFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVytvorilFA.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditVytvorilFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvorilFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVytvorilFA.Properties.NullText = resources.GetString("BLookUpEditVytvorilFA.Properties.NullText")
        Me.BLookUpEditVytvorilFA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVytvorilFA.VypniTriBodkyTlacitka = false
        Me.BGridLookUpEditDodaciaAdresa.DajLenPrezeranie = false
        Me.BGridLookUpEditDodaciaAdresa.DetailMember = Nothing
        Me.BGridLookUpEditDodaciaAdresa.EditValueObject = Nothing
        Me.BGridLookUpEditDodaciaAdresa.EnterIndex = 0
        Me.BGridLookUpEditDodaciaAdresa.EnterStop = false
    End Sub


End Class
End Namespace
