Namespace EcoSun.Win.Pam
Partial Class EditKmen2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKmen2))
        CType(Me.BSearchLookUpEditKodSkoly.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BSearchLookUpEditKodSkoly.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKodSkoly.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BSearchLookUpEditKodSkoly.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BSearchLookUpEditKodSkoly.Properties.NullText")
        CType(Me.BSearchLookUpEditKodSkoly.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.GridView1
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
        CType(Me.BTextEditRokUkonceniaVzdelania.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditRokUkonceniaVzdelania.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRokUkonceniaVzdelania.Properties.Mask.AutoComplete = CType(resources.GetObject("BTextEditRokUkonceniaVzdelania.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.BTextEditRokUkonceniaVzdelania.Properties.Mask.EditMask = resources.GetString("BTextEditRokUkonceniaVzdelania.Properties.Mask.EditMask")
        Me.BTextEditRokUkonceniaVzdelania.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditRokUkonceniaVzdelania.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditRokUkonceniaVzdelania.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokUkonceniaVzdelania.StyleController = Me.BLayoutControl2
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
        CType(Me.BLookUpEditNajvyssieVzdelanieTR.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditNajvyssieVzdelanieTR.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditNajvyssieVzdelanieTR.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditNajvyssieVzdelanieTR.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNajvyssieVzdelanieTR.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditNajvyssieVzdelanieTR.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditNajvyssieVzdelanieTR.Properties.NullText")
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
        CType(Me.BTextEditHesloPaska.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditHesloPaska.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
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
        CType(Me.BTextEditRodneCisloZPCudzi.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditRodneCisloZPCudzi.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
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
        CType(Me.BLookUpEditStatnaPrislusnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditStatnaPrislusnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditStatnaPrislusnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditStatnaPrislusnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditStatnaPrislusnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditStatnaPrislusnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditStatnaPrislusnost.Properties.NullText")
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
        CType(Me.BLookUpEditNarodnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditNarodnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditNarodnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditNarodnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNarodnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditNarodnost.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditNarodnost.Properties.NullText")
        Me.BLookUpEditNarodnost.StyleController = Me.BLayoutControl2
        Me.BLookUpEditNarodnost.VypniTriBodkyTlacitka = False
        Me.BTextEditPreukaz.EnterIndex = 0
        Me.BTextEditPreukaz.EnterMoveNextControl = True
        Me.BTextEditPreukaz.EnterStop = False
        Me.BTextEditPreukaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPreukaz, "BTextEditPreukaz")
        Me.BTextEditPreukaz.MenuManager = Me.BarManagerEdit
        Me.BTextEditPreukaz.Name = "BTextEditPreukaz"
        Me.BTextEditPreukaz.NoUpAndDown = True
        CType(Me.BTextEditPreukaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditPreukaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPreukaz.ReadOnlyKeepNormalColors = True
        Me.BTextEditPreukaz.StyleController = Me.BLayoutControl2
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
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditMiestoNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BGridLookUpEditMiestoNarodenia.Properties.NullText")
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.BGridLookUpEdit1View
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
        CType(Me.BLookUpEditTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTitulZa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditTitulZa.Properties.NullText")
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
        CType(Me.BLookUpEditRodinnyStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditRodinnyStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditRodinnyStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditRodinnyStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditRodinnyStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditRodinnyStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditRodinnyStav.Properties.NullText")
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
        CType(Me.BDateEditDatumNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BDateEditDatumNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNarodenia.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditDatumNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatumNarodenia.Properties.Mask.EditMask")
        CType(Me.BDateEditDatumNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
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
        CType(Me.BTextEditRodneCislo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditRodneCislo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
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
        CType(Me.BTextEditRodnePriezvisko.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditRodnePriezvisko.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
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
        CType(Me.BTextEditObcianskyPreukaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditObcianskyPreukaz.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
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
        CType(Me.BLookUpEditTitul.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditTitul.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditTitul.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditTitul.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTitul.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditTitul.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditTitul.Properties.NullText")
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
        CType(Me.BTextEditPriezvisko.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditPriezvisko.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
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
        CType(Me.BTextEditMeno.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditMeno.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditMeno.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoDomacaAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoDomacaAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoDomacaAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoDomacaAdresa.EnterIndex = 0
        Me.BLookUpEditXnoDomacaAdresa.EnterMoveNextControl = True
        Me.BLookUpEditXnoDomacaAdresa.EnterStop = False
        Me.BLookUpEditXnoDomacaAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoDomacaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDomacaAdresa, "BLookUpEditXnoDomacaAdresa")
        Me.BLookUpEditXnoDomacaAdresa.Name = "BLookUpEditXnoDomacaAdresa"
        Me.BLookUpEditXnoDomacaAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDomacaAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoDomacaAdresa.ParentObject = Nothing
        CType(Me.BLookUpEditXnoDomacaAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXnoDomacaAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXnoDomacaAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoDomacaAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditXnoDomacaAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDomacaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXnoDomacaAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXnoDomacaAdresa.Properties.NullText")
        Me.BLookUpEditXnoDomacaAdresa.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoDomacaAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoDomacaAdresa.VypniGridTlacitko = True
        Me.BLookUpEditXnoDomacaAdresa.VypniNovy = False
        Me.BLookUpEditXnoDomacaAdresa.VypniTriBodkyTlacitka = True
        Me.LayoutControlItem43.Control = Me.BDateEditDatUplZmenyZdravStavu
        Me.LayoutControlItem43.Location = New System.Drawing.Point(393, 178)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem43.Size = New System.Drawing.Size(440, 24)
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(212, 13)
        Me.LayoutControlItem43.TextToControlDistance = 5
        Me.LayoutControlItem45.Control = Me.BDateEditDatVrateniaOdvodovBPD
        Me.LayoutControlItem45.Location = New System.Drawing.Point(393, 178)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem45.Size = New System.Drawing.Size(440, 24)
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(212, 13)
        Me.LayoutControlItem45.TextToControlDistance = 5
        Me.BLayoutControlItem6.Control = Me.BDateEditDatumVystupu
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(395, 238)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(221, 30)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItem7.Control = Me.BDateEditDatumNastupu
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(395, 238)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(442, 30)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem28.Control = Me.BLookUpEditXnoMail
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(367, 243)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(235, 39)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(117, 13)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.LayoutControlItem42, Me.LCZamestnanec})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(861, 595)
        Me.LayoutControlGroup2.TextVisible = False
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 34)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(861, 344)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup10})
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem9, Me.LayoutControlItem2, Me.EmptySpaceItem10, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItemMiestoNarodenia, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.EmptySpaceItem12, Me.LayoutControlItem33, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LCZdrStavPlatiOd, Me.LayoutControlItem37, Me.LayoutControlItem29, Me.LayoutControlItem10, Me.LayoutControlItem34, Me.EmptySpaceItem7, Me.EmptySpaceItem17, Me.EmptySpaceItem5, Me.EmptySpaceItem22, Me.EmptySpaceItem23, Me.EmptySpaceItem24, Me.EmptySpaceItem25, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem11, Me.lcStatutar50Od, Me.lcStatutar50Do, Me.EmptySpaceItem26})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(837, 297)
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(214, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Control = Me.BLookUpEditTitul
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(413, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(13, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(13, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(13, 284)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Control = Me.BTextEditMeno
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(413, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem4.Control = Me.BTextEditPriezvisko
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(413, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem5.Control = Me.BLookUpEditTitulZa
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem7.Control = Me.BTextEditRodnePriezvisko
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(413, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem8.Control = Me.BTextEditRodneCislo
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem9.Control = Me.BDateEditDatumNarodenia
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 154)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItemMiestoNarodenia.Control = Me.BGridLookUpEditMiestoNarodenia
        resources.ApplyResources(Me.LayoutControlItemMiestoNarodenia, "LayoutControlItemMiestoNarodenia")
        Me.LayoutControlItemMiestoNarodenia.Location = New System.Drawing.Point(0, 178)
        Me.LayoutControlItemMiestoNarodenia.Name = "LayoutControlItemMiestoNarodenia"
        Me.LayoutControlItemMiestoNarodenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItemMiestoNarodenia.Size = New System.Drawing.Size(413, 24)
        Me.LayoutControlItemMiestoNarodenia.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem20.Control = Me.BLookUpEditNarodnost
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(426, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem21.Control = Me.BLookUpEditStatnaPrislusnost
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(426, 24)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
    End Sub

End Class
End Namespace
