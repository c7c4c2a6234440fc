Namespace EcoSun.Win.Fenrevel
Partial Class EditVE
    Inherits EditDokladExterny

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVE))
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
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
        Me.BLookUpEditDoprava.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.BLookUpEditUcetFA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.BLookUpEditVlBankovyUcet.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditVlBankovyUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVlBankovyUcet.Name = "BLookUpEditVlBankovyUcet"
        Me.BLookUpEditVlBankovyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVlBankovyUcet.NoUpAndDown = True
        Me.BLookUpEditVlBankovyUcet.ParentObject = Nothing
        Me.BLookUpEditVlBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        Me.BLookUpEditMena.DajLenPrezeranie = False
        Me.BLookUpEditMena.EditValueObject = Nothing
        Me.BLookUpEditMena.EnterIndex = 30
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
        Me.BTextEditCMCelkom.EnterIndex = 0
        Me.BTextEditCMCelkom.EnterMoveNextControl = True
        Me.BTextEditCMCelkom.EnterStop = False
        Me.BTextEditCMCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCMCelkom, "BTextEditCMCelkom")
        Me.BTextEditCMCelkom.MenuManager = Me.BarManagerEdit
        Me.BTextEditCMCelkom.Name = "BTextEditCMCelkom"
        Me.BTextEditCMCelkom.NemenitDisabledColor = True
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
        Me.BTextEditCMZaklad.NemenitDisabledColor = True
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
        Me.BTextEditCelkom.NemenitDisabledColor = True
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
        Me.BTextEditZaklad.NemenitDisabledColor = True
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
        Me.BTextEditKS.EnterIndex = 0
        Me.BTextEditKS.EnterMoveNextControl = True
        Me.BTextEditKS.EnterStop = False
        Me.BTextEditKS.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditKS, "BTextEditKS")
        Me.BTextEditKS.Name = "BTextEditKS"
        Me.BTextEditKS.NoUpAndDown = True
        Me.BTextEditKS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKS.ReadOnlyKeepNormalColors = True
        Me.BTextEditKS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat3.DajLenPrezeranie = False
        Me.BLookUpEditKat3.EditValueObject = Nothing
        Me.BLookUpEditKat3.EnterIndex = 0
        Me.BLookUpEditKat3.EnterMoveNextControl = True
        Me.BLookUpEditKat3.EnterStop = False
        Me.BLookUpEditKat3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat3, "BLookUpEditKat3")
        Me.BLookUpEditKat3.Name = "BLookUpEditKat3"
        Me.BLookUpEditKat3.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKat3.NoUpAndDown = True
        Me.BLookUpEditKat3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat3.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKat3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat3.Properties.NullText = resources.GetString("BLookUpEditKat3.Properties.NullText")
        Me.BLookUpEditKat3.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat3.VypniTriBodkyTlacitka = False
        Me.BLookUpEditKat4.DajLenPrezeranie = False
        Me.BLookUpEditKat4.EditValueObject = Nothing
        Me.BLookUpEditKat4.EnterIndex = 0
        Me.BLookUpEditKat4.EnterMoveNextControl = True
        Me.BLookUpEditKat4.EnterStop = False
        Me.BLookUpEditKat4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat4, "BLookUpEditKat4")
        Me.BLookUpEditKat4.Name = "BLookUpEditKat4"
        Me.BLookUpEditKat4.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKat4.NoUpAndDown = True
        Me.BLookUpEditKat4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat4.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKat4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat4.Properties.NullText = resources.GetString("BLookUpEditKat4.Properties.NullText")
        Me.BLookUpEditKat4.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat4.VypniTriBodkyTlacitka = False
        Me.BLookUpEditKat5.DajLenPrezeranie = False
        Me.BLookUpEditKat5.EditValueObject = Nothing
        Me.BLookUpEditKat5.EnterIndex = 0
        Me.BLookUpEditKat5.EnterMoveNextControl = True
        Me.BLookUpEditKat5.EnterStop = False
        Me.BLookUpEditKat5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat5, "BLookUpEditKat5")
        Me.BLookUpEditKat5.Name = "BLookUpEditKat5"
        Me.BLookUpEditKat5.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKat5.NoUpAndDown = True
        Me.BLookUpEditKat5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat5.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKat5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat5.Properties.NullText = resources.GetString("BLookUpEditKat5.Properties.NullText")
        Me.BLookUpEditKat5.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat5.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditKat6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat6.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKat6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat6.Properties.NullText = resources.GetString("BLookUpEditKat6.Properties.NullText")
        Me.BLookUpEditKat6.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat6.VypniTriBodkyTlacitka = False
        Me.BLookUpEditKat2.DajLenPrezeranie = False
        Me.BLookUpEditKat2.EditValueObject = Nothing
        Me.BLookUpEditKat2.EnterIndex = 0
        Me.BLookUpEditKat2.EnterMoveNextControl = True
        Me.BLookUpEditKat2.EnterStop = False
        Me.BLookUpEditKat2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat2, "BLookUpEditKat2")
        Me.BLookUpEditKat2.Name = "BLookUpEditKat2"
        Me.BLookUpEditKat2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKat2.NoUpAndDown = True
        Me.BLookUpEditKat2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKat2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKat2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKat2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKat2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKat2.Properties.NullText = resources.GetString("BLookUpEditKat2.Properties.NullText")
        Me.BLookUpEditKat2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat2.VypniTriBodkyTlacitka = False
        Me.BTextEditDopravcaMeno.EnterIndex = 0
        Me.BTextEditDopravcaMeno.EnterStop = False
        Me.BTextEditDopravcaMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDopravcaMeno, "BTextEditDopravcaMeno")
        Me.BTextEditDopravcaMeno.Name = "BTextEditDopravcaMeno"
        Me.BTextEditDopravcaMeno.NoUpAndDown = True
        Me.BTextEditDopravcaMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditDopravcaMeno.StyleController = Me.BLayoutControl1
        Me.BTextEditSPZ.EnterIndex = 0
        Me.BTextEditSPZ.EnterStop = False
        Me.BTextEditSPZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSPZ, "BTextEditSPZ")
        Me.BTextEditSPZ.Name = "BTextEditSPZ"
        Me.BTextEditSPZ.NoUpAndDown = True
        Me.BTextEditSPZ.ReadOnlyKeepNormalColors = True
        Me.BTextEditSPZ.StyleController = Me.BLayoutControl1
        Me.BTextEditDopravcaMobil.EnterIndex = 0
        Me.BTextEditDopravcaMobil.EnterStop = False
        Me.BTextEditDopravcaMobil.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDopravcaMobil, "BTextEditDopravcaMobil")
        Me.BTextEditDopravcaMobil.Name = "BTextEditDopravcaMobil"
        Me.BTextEditDopravcaMobil.NoUpAndDown = True
        Me.BTextEditDopravcaMobil.ReadOnlyKeepNormalColors = True
        Me.BTextEditDopravcaMobil.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditDatumSplatnosti, "BDateEditDatumSplatnosti")
        Me.BDateEditDatumSplatnosti.EnterIndex = 40
        Me.BDateEditDatumSplatnosti.EnterMoveNextControl = True
        Me.BDateEditDatumSplatnosti.EnterStop = True
        Me.BDateEditDatumSplatnosti.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumSplatnosti.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumSplatnosti.Name = "BDateEditDatumSplatnosti"
        Me.BDateEditDatumSplatnosti.NoUpAndDown = True
        Me.BDateEditDatumSplatnosti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumSplatnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumSplatnosti.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.BDateEditDatumSplatnosti.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.BDateEditDatumSplatnosti.Properties.MaskSettings.Set("mask", "ddd dd.MM.yyyy")
        Me.BDateEditDatumSplatnosti.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumSplatnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.BGridLookUpEditFaktAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.NullText = resources.GetString("BGridLookUpEditXnoAdresaDorucenia.Properties.NullText")
        Me.BGridLookUpEditXnoAdresaDorucenia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniEditTlacitka = False
    End Sub

End Class
End Namespace
