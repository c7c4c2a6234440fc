Namespace EcoSun.Win.Fenrevel
Partial Class EditODPFV
	Inherits EditDokladExterny

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart3()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditODPFV))
		Me.BTextEditVlICDPH.StyleController = Me.BLayoutControl1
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
		Me.BCheckEditDobropis.EnterIndex = 0
		Me.BCheckEditDobropis.EnterMoveNextControl = True
		Me.BCheckEditDobropis.EnterStop = False
		Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = True
		resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
		Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
		Me.BCheckEditDobropis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BCheckEditDobropis.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
		Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
		Me.bCheckButtonZadavatVMene.EnterMoveNextControl = True
		resources.ApplyResources(Me.bCheckButtonZadavatVMene, "bCheckButtonZadavatVMene")
		Me.bCheckButtonZadavatVMene.Name = "bCheckButtonZadavatVMene"
		Me.bCheckButtonZadavatVMene.StyleController = Me.BLayoutControl1
		Me.BLookUpEditDoprava.DajLenPrezeranie = False
		Me.BLookUpEditDoprava.EditValueObject = Nothing
		Me.BLookUpEditDoprava.EnterIndex = 0
		Me.BLookUpEditDoprava.EnterMoveNextControl = True
		Me.BLookUpEditDoprava.EnterStop = False
		Me.BLookUpEditDoprava.HodnotaAutomatickyPamatat = True
		resources.ApplyResources(Me.BLookUpEditDoprava, "BLookUpEditDoprava")
		Me.BLookUpEditDoprava.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditDoprava.Name = "BLookUpEditDoprava"
		Me.BLookUpEditDoprava.NoCriteriaAutoHodnota = False
		Me.BLookUpEditDoprava.NoUpAndDown = True
		Me.BLookUpEditDoprava.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BLookUpEditDoprava.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditDoprava.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditDoprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDoprava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditDoprava.Properties.NullText = resources.GetString("BLookUpEditDoprava.Properties.NullText")
		Me.BLookUpEditDoprava.StyleController = Me.BLayoutControl1
		Me.BLookUpEditDoprava.VypniTriBodkyTlacitka = False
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
		Me.BLookUpEditUcetFA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditUcetFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditUcetFA.Properties.NullText = resources.GetString("BLookUpEditUcetFA.Properties.NullText")
		Me.BLookUpEditUcetFA.StyleController = Me.BLayoutControl1
		Me.BLookUpEditUcetFA.VypniTriBodkyTlacitka = False
		Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
		Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
		Me.BSearchLookUpEditZakazka.DetailMember = Nothing
		Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
		Me.BSearchLookUpEditZakazka.EnterIndex = 0
		Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
		Me.BSearchLookUpEditZakazka.EnterStop = False
		Me.BSearchLookUpEditZakazka.Funkcie = Nothing
		Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
		Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
		resources.ApplyResources(Me.BSearchLookUpEditZakazka, "BSearchLookUpEditZakazka")
		Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
		Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
		Me.BSearchLookUpEditZakazka.NoUpAndDown = True
		Me.BSearchLookUpEditZakazka.OknoZVonka = False
		Me.BSearchLookUpEditZakazka.ParentObject = Nothing
		Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
		Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BSearchLookUpEditZakazka.Properties.NullText = resources.GetString("BSearchLookUpEditZakazka.Properties.NullText")
		Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView4
		Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
		Me.BSearchLookUpEditZakazka.View = Nothing
		Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
		Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
		Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
		Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.GridView4.Name = "GridView4"
		Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.GridView4.OptionsView.ShowGroupPanel = False
		Me.BLookUpEditVlBankovyUcet.DajLenPrezeranie = False
		Me.BLookUpEditVlBankovyUcet.DetailMember = Nothing
		resources.ApplyResources(Me.BLookUpEditVlBankovyUcet, "BLookUpEditVlBankovyUcet")
		Me.BLookUpEditVlBankovyUcet.EditValueObject = Nothing
		Me.BLookUpEditVlBankovyUcet.EnterIndex = 0
		Me.BLookUpEditVlBankovyUcet.EnterMoveNextControl = True
		Me.BLookUpEditVlBankovyUcet.EnterStop = False
		Me.BLookUpEditVlBankovyUcet.Funkcie = Nothing
		Me.BLookUpEditVlBankovyUcet.HodnotaAutomatickyPamatat = True
		Me.BLookUpEditVlBankovyUcet.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditVlBankovyUcet.Name = "BLookUpEditVlBankovyUcet"
		Me.BLookUpEditVlBankovyUcet.NoCriteriaAutoHodnota = False
		Me.BLookUpEditVlBankovyUcet.NoUpAndDown = True
		Me.BLookUpEditVlBankovyUcet.ParentObject = Nothing
		Me.BLookUpEditVlBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditVlBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVlBankovyUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditVlBankovyUcet.Properties.ImmediatePopup = True
		Me.BLookUpEditVlBankovyUcet.Properties.NullText = resources.GetString("BLookUpEditVlBankovyUcet.Properties.NullText")
		Me.BLookUpEditVlBankovyUcet.StyleController = Me.BLayoutControl1
		Me.BLookUpEditVlBankovyUcet.VypniEditTlacitka = False
		Me.BLookUpEditVlBankovyUcet.VypniGridTlacitko = False
		Me.BLookUpEditVlBankovyUcet.VypniNovy = False
		Me.BLookUpEditVlBankovyUcet.VypniTriBodkyTlacitka = False
		Me.BLookUpEditXpcHS.DajLenPrezeranie = False
		Me.BLookUpEditXpcHS.EditValueObject = Nothing
		Me.BLookUpEditXpcHS.EnterIndex = 50
		Me.BLookUpEditXpcHS.EnterMoveNextControl = True
		Me.BLookUpEditXpcHS.EnterStop = True
		Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
		resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
		Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
		Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXpcHS.NoUpAndDown = True
		Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
		Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
		Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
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
		Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditMena.Properties.NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
		Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
		Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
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
		Me.BSearchLookUpEditLinqOsoba2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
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
		Me.BSearchLookUpEditLinqPripad1View1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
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
		Me.BTextEditRozvozVarA.EnterIndex = 0
		Me.BTextEditRozvozVarA.EnterStop = False
		Me.BTextEditRozvozVarA.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditRozvozVarA, "BTextEditRozvozVarA")
		Me.BTextEditRozvozVarA.Name = "BTextEditRozvozVarA"
		Me.BTextEditRozvozVarA.NoUpAndDown = True
		Me.BTextEditRozvozVarA.ReadOnlyKeepNormalColors = True
		Me.BTextEditRozvozVarA.StyleController = Me.BLayoutControl1
		Me.BTextEditLinkaVarA.EnterIndex = 0
		Me.BTextEditLinkaVarA.EnterStop = False
		Me.BTextEditLinkaVarA.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditLinkaVarA, "BTextEditLinkaVarA")
		Me.BTextEditLinkaVarA.Name = "BTextEditLinkaVarA"
		Me.BTextEditLinkaVarA.NoUpAndDown = True
		Me.BTextEditLinkaVarA.ReadOnlyKeepNormalColors = True
		Me.BTextEditLinkaVarA.StyleController = Me.BLayoutControl1
		Me.BCalcEditPoradieVarA.EnterIndex = 0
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
		Me.BLookUpEditKat6.DajLenPrezeranie = False
		Me.BLookUpEditKat6.EditValueObject = Nothing
		Me.BLookUpEditKat6.EnterIndex = 0
		Me.BLookUpEditKat6.EnterMoveNextControl = True
		Me.BLookUpEditKat6.EnterStop = False
		Me.BLookUpEditKat6.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditKat6, "BLookUpEditKat6")
		Me.BLookUpEditKat6.Name = "BLookUpEditKat6"
		Me.BLookUpEditKat6.NoCriteriaAutoHodnota = False
		Me.BLookUpEditKat6.NoUpAndDown = True
		Me.BLookUpEditKat6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BLookUpEditKat6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditKat6.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditKat6.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
		Me.BLookUpEditKat6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditKat6.Properties.NullText = resources.GetString("BLookUpEditKat6.Properties.NullText")
		Me.BLookUpEditKat6.StyleController = Me.BLayoutControl1
		Me.BLookUpEditKat6.VypniTriBodkyTlacitka = False
		resources.ApplyResources(Me.BDateEditDatumSplatnosti, "BDateEditDatumSplatnosti")
		Me.BDateEditDatumSplatnosti.EnterIndex = 0
		Me.BDateEditDatumSplatnosti.EnterMoveNextControl = True
		Me.BDateEditDatumSplatnosti.EnterStop = False
		Me.BDateEditDatumSplatnosti.HodnotaAutomatickyPamatat = False
		Me.BDateEditDatumSplatnosti.MenuManager = Me.BarManagerEdit
		Me.BDateEditDatumSplatnosti.Name = "BDateEditDatumSplatnosti"
		Me.BDateEditDatumSplatnosti.NoUpAndDown = True
		Me.BDateEditDatumSplatnosti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BDateEditDatumSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.BDateEditDatumSplatnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
		Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
		Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
		Me.BDateEditDatumSplatnosti.Properties.Mask.EditMask = resources.GetString("BDateEditDatumSplatnosti.Properties.Mask.EditMask")
		Me.BDateEditDatumSplatnosti.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
		Me.BDateEditDatumSplatnosti.Properties.ShowWeekNumbers = True
		Me.BDateEditDatumSplatnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
		Me.BDateEditDatumSplatnosti.StyleController = Me.BLayoutControl1
		Me.BGridLookUpEditFaktAdresa.DajLenPrezeranie = False
		Me.BGridLookUpEditFaktAdresa.DetailMember = Nothing
		resources.ApplyResources(Me.BGridLookUpEditFaktAdresa, "BGridLookUpEditFaktAdresa")
		Me.BGridLookUpEditFaktAdresa.EditValueObject = Nothing
		Me.BGridLookUpEditFaktAdresa.EnterIndex = 0
		Me.BGridLookUpEditFaktAdresa.EnterMoveNextControl = True
		Me.BGridLookUpEditFaktAdresa.EnterStop = False
		Me.BGridLookUpEditFaktAdresa.Funkcie = Nothing
		Me.BGridLookUpEditFaktAdresa.HodnotaAutomatickyPamatat = True
		Me.BGridLookUpEditFaktAdresa.MenuManager = Me.BarManagerEdit
		Me.BGridLookUpEditFaktAdresa.Name = "BGridLookUpEditFaktAdresa"
		Me.BGridLookUpEditFaktAdresa.NoCriteriaAutoHodnota = False
		Me.BGridLookUpEditFaktAdresa.NoUpAndDown = True
		Me.BGridLookUpEditFaktAdresa.ParentObject = Nothing
		Me.BGridLookUpEditFaktAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BGridLookUpEditFaktAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BGridLookUpEditFaktAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BGridLookUpEditFaktAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditFaktAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BGridLookUpEditFaktAdresa.Properties.ImmediatePopup = True
		Me.BGridLookUpEditFaktAdresa.Properties.NullText = resources.GetString("BGridLookUpEditFaktAdresa.Properties.NullText")
		Me.BGridLookUpEditFaktAdresa.StyleController = Me.BLayoutControl1
		Me.BGridLookUpEditFaktAdresa.VypniEditTlacitka = False
		Me.BGridLookUpEditFaktAdresa.VypniGridTlacitko = False
		Me.BGridLookUpEditFaktAdresa.VypniNovy = False
		Me.BGridLookUpEditFaktAdresa.VypniTriBodkyTlacitka = True
		Me.BGridLookUpEditXnoAdresaDorucenia.DajLenPrezeranie = False
		Me.BGridLookUpEditXnoAdresaDorucenia.DetailMember = Nothing
		resources.ApplyResources(Me.BGridLookUpEditXnoAdresaDorucenia, "BGridLookUpEditXnoAdresaDorucenia")
		Me.BGridLookUpEditXnoAdresaDorucenia.EditValueObject = Nothing
		Me.BGridLookUpEditXnoAdresaDorucenia.EnterIndex = 0
		Me.BGridLookUpEditXnoAdresaDorucenia.EnterMoveNextControl = True
		Me.BGridLookUpEditXnoAdresaDorucenia.EnterStop = False
		Me.BGridLookUpEditXnoAdresaDorucenia.Funkcie = Nothing
		Me.BGridLookUpEditXnoAdresaDorucenia.HodnotaAutomatickyPamatat = True
		Me.BGridLookUpEditXnoAdresaDorucenia.MenuManager = Me.BarManagerEdit
		Me.BGridLookUpEditXnoAdresaDorucenia.Name = "BGridLookUpEditXnoAdresaDorucenia"
		Me.BGridLookUpEditXnoAdresaDorucenia.NoCriteriaAutoHodnota = False
		Me.BGridLookUpEditXnoAdresaDorucenia.NoUpAndDown = True
		Me.BGridLookUpEditXnoAdresaDorucenia.ParentObject = Nothing
		Me.BGridLookUpEditXnoAdresaDorucenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Me.BGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BGridLookUpEditXnoAdresaDorucenia.Properties.ImmediatePopup = True
		Me.BGridLookUpEditXnoAdresaDorucenia.Properties.NullText = resources.GetString("BGridLookUpEditXnoAdresaDorucenia.Properties.NullText")
		Me.BGridLookUpEditXnoAdresaDorucenia.StyleController = Me.BLayoutControl1
		Me.BGridLookUpEditXnoAdresaDorucenia.VypniEditTlacitka = False
		Me.BGridLookUpEditXnoAdresaDorucenia.VypniGridTlacitko = False
		Me.BGridLookUpEditXnoAdresaDorucenia.VypniNovy = False
	End Sub
End Class
End Namespace
