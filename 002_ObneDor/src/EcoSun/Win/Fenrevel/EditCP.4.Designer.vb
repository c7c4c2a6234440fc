Namespace EcoSun.Win.Fenrevel
Partial Class EditCP
    Inherits EditDokladExterny

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCP))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        CType(Me.BLookUpEditVlBankovyUcet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BLookUpEditVlBankovyUcet.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditVlBankovyUcet.Properties.NullText")
        Me.BLookUpEditVlBankovyUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVlBankovyUcet.VypniEditTlacitka = False
        Me.BLookUpEditVlBankovyUcet.VypniGridTlacitko = False
        Me.BLookUpEditVlBankovyUcet.VypniNovy = False
        Me.BLookUpEditVlBankovyUcet.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        CType(Me.BLookUpEditXpcHS.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXpcHS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXpcHS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXpcHS.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXpcHS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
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
        CType(Me.BLookUpEditMena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditMena.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditMena.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditMena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditMena.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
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
        CType(Me.BTextEditCMCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        CType(Me.BTextEditCMCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BTextEditCMCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.BTextEditCMCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditCMCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BTextEditCMCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BTextEditCMCelkom.Properties.Mask.EditMask")
        CType(Me.BTextEditCMCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        CType(Me.BTextEditCMCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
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
        CType(Me.BTextEditCMZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        CType(Me.BTextEditCMZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BTextEditCMZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.BTextEditCMZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditCMZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BTextEditCMZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BTextEditCMZaklad.Properties.Mask.EditMask")
        CType(Me.BTextEditCMZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        CType(Me.BTextEditCMZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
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
        CType(Me.BTextEditCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        CType(Me.BTextEditCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BTextEditCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.BTextEditCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BTextEditCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BTextEditCelkom.Properties.Mask.EditMask")
        CType(Me.BTextEditCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        CType(Me.BTextEditCelkom.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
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
        CType(Me.BTextEditZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        CType(Me.BTextEditZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BTextEditZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.BTextEditZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BTextEditZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BTextEditZaklad.Properties.Mask.EditMask")
        CType(Me.BTextEditZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        CType(Me.BTextEditZaklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        Me.BTextEditZaklad.StyleController = Me.BLayoutControl1
        Me.BTextEditZaklad.TabStop = False
        Me.BTextEditZaklad.ZobrazovatNulyZaDesCiarkou = False
        Me.BTextEditCOP.EnterIndex = 0
        Me.BTextEditCOP.EnterMoveNextControl = True
        Me.BTextEditCOP.EnterStop = False
        Me.BTextEditCOP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCOP, "BTextEditCOP")
        Me.BTextEditCOP.Name = "BTextEditCOP"
        Me.BTextEditCOP.NoUpAndDown = True
        CType(Me.BTextEditCOP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditCOP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCOP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCOP.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditDatumPlatnosti, "BDateEditDatumPlatnosti")
        Me.BDateEditDatumPlatnosti.EnterIndex = 30
        Me.BDateEditDatumPlatnosti.EnterMoveNextControl = True
        Me.BDateEditDatumPlatnosti.EnterStop = True
        Me.BDateEditDatumPlatnosti.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPlatnosti.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPlatnosti.Name = "BDateEditDatumPlatnosti"
        Me.BDateEditDatumPlatnosti.NoUpAndDown = True
        CType(Me.BDateEditDatumPlatnosti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BDateEditDatumPlatnosti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPlatnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumPlatnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPlatnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPlatnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditDatumPlatnosti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatumPlatnosti.Properties.Mask.EditMask")
        CType(Me.BDateEditDatumPlatnosti.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatumPlatnosti.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumPlatnosti.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPlatnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPlatnosti.StyleController = Me.BLayoutControl1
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
        CType(Me.BGridLookUpEditFaktAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BGridLookUpEditFaktAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BGridLookUpEditFaktAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BGridLookUpEditFaktAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditFaktAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BGridLookUpEditFaktAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BGridLookUpEditFaktAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BGridLookUpEditFaktAdresa.Properties.NullText")
        Me.BGridLookUpEditFaktAdresa.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditFaktAdresa.VypniEditTlacitka = False
        Me.BGridLookUpEditFaktAdresa.VypniGridTlacitko = False
        Me.BGridLookUpEditFaktAdresa.VypniNovy = False
        Me.BGridLookUpEditFaktAdresa.VypniTriBodkyTlacitka = True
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
        CType(Me.BSearchLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BSearchLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BSearchLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BSearchLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BSearchLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BSearchLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
        CType(Me.BSearchLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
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
        CType(Me.BLookUpTypDokladu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpTypDokladu.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpTypDokladu.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpTypDokladu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpTypDokladu.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpTypDokladu.Properties.NullText")
        Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.BDateEditDatUctPln, "BDateEditDatUctPln")
        Me.BDateEditDatUctPln.EnterIndex = 0
        Me.BDateEditDatUctPln.EnterMoveNextControl = True
        Me.BDateEditDatUctPln.EnterStop = False
        Me.BDateEditDatUctPln.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUctPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatUctPln.Name = "BDateEditDatUctPln"
        Me.BDateEditDatUctPln.NoUpAndDown = True
        CType(Me.BDateEditDatUctPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BDateEditDatUctPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUctPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatUctPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditDatUctPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatUctPln.Properties.Mask.EditMask")
        CType(Me.BDateEditDatUctPln.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatUctPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatUctPln.Properties.ShowWeekNumbers = True
        Me.BDateEditDatUctPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUctPln.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloFA.EnterIndex = 0
        Me.BTextEditCisloFA.EnterMoveNextControl = True
        Me.BTextEditCisloFA.EnterStop = False
        Me.BTextEditCisloFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloFA, "BTextEditCisloFA")
        Me.BTextEditCisloFA.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloFA.Name = "BTextEditCisloFA"
        Me.BTextEditCisloFA.NoUpAndDown = True
        CType(Me.BTextEditCisloFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditCisloFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BTextEditCisloFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BTextEditCisloFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.Options.UseFont = True
        CType(Me.BTextEditCisloFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        CType(Me.BTextEditCisloFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        Me.BTextEditCisloFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFA.StyleController = Me.BLayoutControl1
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
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditICDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditICDPH.Properties.NullText")
        Me.BLookUpEditICDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditICDPH.VypniTriBodkyTlacitka = False
        Me.BTextEditDodaciePodmienky.EnterIndex = 40
        Me.BTextEditDodaciePodmienky.EnterMoveNextControl = True
        Me.BTextEditDodaciePodmienky.EnterStop = True
        Me.BTextEditDodaciePodmienky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDodaciePodmienky, "BTextEditDodaciePodmienky")
        Me.BTextEditDodaciePodmienky.Name = "BTextEditDodaciePodmienky"
        Me.BTextEditDodaciePodmienky.NoUpAndDown = True
        CType(Me.BTextEditDodaciePodmienky.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditDodaciePodmienky.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDodaciePodmienky.ReadOnlyKeepNormalColors = True
        Me.BTextEditDodaciePodmienky.StyleController = Me.BLayoutControl1
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditICO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditICO.Properties.Buttons1"), CType(resources.GetObject("BTextEditICO.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditICO.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditICO.Properties.Buttons6"), resources.GetObject("BTextEditICO.Properties.Buttons7"), CType(resources.GetObject("BTextEditICO.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditICO.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDoprava.DajLenPrezeranie = False
        Me.BLookUpEditDoprava.EditValueObject = Nothing
        Me.BLookUpEditDoprava.EnterIndex = 0
        Me.BLookUpEditDoprava.EnterMoveNextControl = True
        Me.BLookUpEditDoprava.EnterStop = False
        Me.BLookUpEditDoprava.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDoprava, "BLookUpEditDoprava")
        Me.BLookUpEditDoprava.Name = "BLookUpEditDoprava"
        Me.BLookUpEditDoprava.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDoprava.NoUpAndDown = True
        CType(Me.BLookUpEditDoprava.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditDoprava.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditDoprava.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditDoprava.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDoprava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditDoprava.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditDoprava.Properties.NullText")
        Me.BLookUpEditDoprava.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDoprava.VypniTriBodkyTlacitka = False
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        CType(Me.BLookUpEditZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditZodpovedny.Properties.NullText")
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        Me.BTextEditOdberZlava.EnterIndex = 0
        Me.BTextEditOdberZlava.EnterStop = False
        Me.BTextEditOdberZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOdberZlava, "BTextEditOdberZlava")
        Me.BTextEditOdberZlava.Name = "BTextEditOdberZlava"
        Me.BTextEditOdberZlava.NoUpAndDown = True
        Me.BTextEditOdberZlava.ReadOnlyKeepNormalColors = True
        Me.BTextEditOdberZlava.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.UPanelKontaktnaOsoba, "UPanelKontaktnaOsoba")
        Me.UPanelKontaktnaOsoba.Name = "UPanelKontaktnaOsoba"
        Me.UPanelKontaktnaOsoba.Osoba = Nothing
        Me.UPanelKontaktnaOsoba.ZoznamOsob = Nothing
        Me.BLookUpEditKat1.DajLenPrezeranie = False
        Me.BLookUpEditKat1.EditValueObject = Nothing
        Me.BLookUpEditKat1.EnterIndex = 0
        Me.BLookUpEditKat1.EnterMoveNextControl = True
        Me.BLookUpEditKat1.EnterStop = False
        Me.BLookUpEditKat1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKat1, "BLookUpEditKat1")
        Me.BLookUpEditKat1.Name = "BLookUpEditKat1"
        Me.BLookUpEditKat1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKat1.NoUpAndDown = True
        CType(Me.BLookUpEditKat1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditKat1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditKat1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditKat1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditKat1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditKat1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditKat1.Properties.NullText")
        Me.BLookUpEditKat1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKat1.VypniTriBodkyTlacitka = False
        Me.BCalcEditNakupZariadeniaPoZlave.EnterIndex = 0
        Me.BCalcEditNakupZariadeniaPoZlave.EnterStop = False
        Me.BCalcEditNakupZariadeniaPoZlave.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNakupZariadeniaPoZlave, "BCalcEditNakupZariadeniaPoZlave")
        Me.BCalcEditNakupZariadeniaPoZlave.Name = "BCalcEditNakupZariadeniaPoZlave"
        Me.BCalcEditNakupZariadeniaPoZlave.NemenitDisabledColor = False
        Me.BCalcEditNakupZariadeniaPoZlave.NezobrazovatKalkulacku = True
        Me.BCalcEditNakupZariadeniaPoZlave.NezobrazovatNulu = False
        CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNakupZariadeniaPoZlave.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "{0:n2}"
        CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "{0:n2}"
        CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "n2")
        CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = resources.GetString("BCalcEditNakupZariadeniaPoZlave.Properties.NullValuePrompt")
        CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditNakupZariadeniaPoZlave.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditNakupZariadeniaPoZlave.StyleController = Me.BLayoutControl1
        Me.BCalcEditNakupZariadeniaPoZlave.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditZlavaVPercentachZNakupuZariadenia.EnterIndex = 0
        Me.BCalcEditZlavaVPercentachZNakupuZariadenia.EnterStop = False
        Me.BCalcEditZlavaVPercentachZNakupuZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZlavaVPercentachZNakupuZariadenia, "BCalcEditZlavaVPercentachZNakupuZariadenia")
        Me.BCalcEditZlavaVPercentachZNakupuZariadenia.Name = "BCalcEditZlavaVPercentachZNakupuZariadenia"
        Me.BCalcEditZlavaVPercentachZNakupuZariadenia.NemenitDisabledColor = False
        Me.BCalcEditZlavaVPercentachZNakupuZariadenia.NezobrazovatKalkulacku = True
        Me.BCalcEditZlavaVPercentachZNakupuZariadenia.NezobrazovatNulu = False
    End Sub

End Class
End Namespace
