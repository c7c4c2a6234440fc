Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelPohreb
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMelvavelPohreb))
        Me.BTextEditPoznamka2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoznamka2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPoznamka2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka2.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.BEnumGridLookUpEditTypPohrebu, "BEnumGridLookUpEditTypPohrebu")
        Me.BEnumGridLookUpEditTypPohrebu.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypPohrebu.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTypPohrebu.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypPohrebu.Name = "BEnumGridLookUpEditTypPohrebu"
        Me.BEnumGridLookUpEditTypPohrebu.NoUpAndDown = True
        Me.BEnumGridLookUpEditTypPohrebu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypPohrebu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypPohrebu.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypPohrebu.Properties.NullText")
        Me.BEnumGridLookUpEditTypPohrebu.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.UPanelInfoArchiv1, "UPanelInfoArchiv1")
        Me.UPanelInfoArchiv1.Name = "UPanelInfoArchiv1"
        resources.ApplyResources(Me.UPanelInfoPlan2, "UPanelInfoPlan2")
        Me.UPanelInfoPlan2.Name = "UPanelInfoPlan2"
        Me.BTextEditChramPohrebu.EnterMoveNextControl = True
        Me.BTextEditChramPohrebu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditChramPohrebu, "BTextEditChramPohrebu")
        Me.BTextEditChramPohrebu.MenuManager = Me.BarManagerEdit
        Me.BTextEditChramPohrebu.Name = "BTextEditChramPohrebu"
        Me.BTextEditChramPohrebu.NoUpAndDown = True
        Me.BTextEditChramPohrebu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditChramPohrebu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditChramPohrebu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditChramPohrebu.StyleController = Me.BLayoutControl2
        Me.UPanelGridFileEcoSun1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileEcoSun1.DataSource = Nothing
        Me.UPanelGridFileEcoSun1.DC_Postfix = ""
        Me.UPanelGridFileEcoSun1.filteringUIContext = Nothing
        Me.UPanelGridFileEcoSun1.FormatColumnsDict = Nothing
        Me.UPanelGridFileEcoSun1.GridID = Nothing
        Me.UPanelGridFileEcoSun1.IsLinqDatasource = False
        Me.UPanelGridFileEcoSun1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileEcoSun1, "UPanelGridFileEcoSun1")
        Me.UPanelGridFileEcoSun1.MaSumary = False
        Me.UPanelGridFileEcoSun1.Name = "UPanelGridFileEcoSun1"
        Me.UPanelGridFileEcoSun1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileEcoSun1.NechcemNacitavatPohlady = False
        Me.UPanelGridFileEcoSun1.NechcemSpravuFiltrov = False
        Me.UPanelGridFileEcoSun1.NotSaveRestore = False
        Me.UPanelGridFileEcoSun1.oAplikaciaData = Nothing
        Me.UPanelGridFileEcoSun1.oAplikaciaWin = Nothing
        Me.UPanelGridFileEcoSun1.ParentForm1 = Me
        Me.UPanelGridFileEcoSun1.PivotForm = Nothing
        Me.UPanelGridFileEcoSun1.PovolDragDropNaPaneli = False
        Me.UPanelGridFileEcoSun1.PriamaTlac = False
        Me.UPanelGridFileEcoSun1.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileEcoSun1.RiadkovaEditacia = False
        Me.UPanelGridFileEcoSun1.RokVisible = False
        Me.UPanelGridFileEcoSun1.SchovavatTooBar = False
        Me.UPanelGridFileEcoSun1.SchovavatZalozku = False
        Me.UPanelGridFileEcoSun1.Uow = Nothing
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        Me.BSearchLookUpEditMiestoKonfirm.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMiestoKonfirm.DetailMember = Nothing
        Me.BSearchLookUpEditMiestoKonfirm.EditValueObject = Nothing
        Me.BSearchLookUpEditMiestoKonfirm.EnterMoveNextControl = True
        Me.BSearchLookUpEditMiestoKonfirm.Funkcie = Nothing
        Me.BSearchLookUpEditMiestoKonfirm.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMiestoKonfirm, "BSearchLookUpEditMiestoKonfirm")
        Me.BSearchLookUpEditMiestoKonfirm.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMiestoKonfirm.Name = "BSearchLookUpEditMiestoKonfirm"
        Me.BSearchLookUpEditMiestoKonfirm.NoUpAndDown = True
        Me.BSearchLookUpEditMiestoKonfirm.ParentObject = Nothing
        Me.BSearchLookUpEditMiestoKonfirm.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMiestoKonfirm.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMiestoKonfirm.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMiestoKonfirm.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMiestoKonfirm.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMiestoKonfirm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMiestoKonfirm.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMiestoKonfirm.Properties.NullText = resources.GetString("BSearchLookUpEditMiestoKonfirm.Properties.NullText")
        Me.BSearchLookUpEditMiestoKonfirm.Properties.View = Me.GridView5
        Me.BSearchLookUpEditMiestoKonfirm.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoKonfirm.VypniEditTlacitka = False
        Me.BSearchLookUpEditMiestoKonfirm.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMiestoKonfirm.ZapniPictureButtons = False
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.BSearchLookUpEditMestoKrstu.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMestoKrstu.DetailMember = Nothing
        Me.BSearchLookUpEditMestoKrstu.EditValueObject = Nothing
        Me.BSearchLookUpEditMestoKrstu.EnterMoveNextControl = True
        Me.BSearchLookUpEditMestoKrstu.Funkcie = Nothing
        Me.BSearchLookUpEditMestoKrstu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMestoKrstu, "BSearchLookUpEditMestoKrstu")
        Me.BSearchLookUpEditMestoKrstu.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMestoKrstu.Name = "BSearchLookUpEditMestoKrstu"
        Me.BSearchLookUpEditMestoKrstu.NoUpAndDown = True
        Me.BSearchLookUpEditMestoKrstu.ParentObject = Nothing
        Me.BSearchLookUpEditMestoKrstu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMestoKrstu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMestoKrstu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMestoKrstu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMestoKrstu.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMestoKrstu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMestoKrstu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMestoKrstu.Properties.NullText = resources.GetString("BSearchLookUpEditMestoKrstu.Properties.NullText")
        Me.BSearchLookUpEditMestoKrstu.Properties.View = Me.GridView4
        Me.BSearchLookUpEditMestoKrstu.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMestoKrstu.VypniEditTlacitka = False
        Me.BSearchLookUpEditMestoKrstu.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMestoKrstu.ZapniPictureButtons = False
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        resources.ApplyResources(Me.BDateEditDatumKonfirm, "BDateEditDatumKonfirm")
        Me.BDateEditDatumKonfirm.EnterMoveNextControl = True
        Me.BDateEditDatumKonfirm.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumKonfirm.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumKonfirm.Name = "BDateEditDatumKonfirm"
        Me.BDateEditDatumKonfirm.NoUpAndDown = True
        Me.BDateEditDatumKonfirm.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumKonfirm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumKonfirm.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumKonfirm.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumKonfirm.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumKonfirm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumKonfirm.Properties.Mask.EditMask = resources.GetString("BDateEditDatumKonfirm.Properties.Mask.EditMask")
        Me.BDateEditDatumKonfirm.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumKonfirm.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumKonfirm.Properties.NullDate = CType(resources.GetObject("BDateEditDatumKonfirm.Properties.NullDate"), Date)
        Me.BDateEditDatumKonfirm.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumKonfirm.StyleController = Me.BLayoutControl2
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
        Me.BDateEditDatumKrstu.Properties.NullDate = CType(resources.GetObject("BDateEditDatumKrstu.Properties.NullDate"), Date)
        Me.BDateEditDatumKrstu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumKrstu.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditXnoKnazPriUrne.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoKnazPriUrne.DetailMember = Nothing
        Me.BSearchLookUpEditXnoKnazPriUrne.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoKnazPriUrne.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoKnazPriUrne.Funkcie = Nothing
        Me.BSearchLookUpEditXnoKnazPriUrne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoKnazPriUrne, "BSearchLookUpEditXnoKnazPriUrne")
        Me.BSearchLookUpEditXnoKnazPriUrne.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoKnazPriUrne.Name = "BSearchLookUpEditXnoKnazPriUrne"
        Me.BSearchLookUpEditXnoKnazPriUrne.NoUpAndDown = True
        Me.BSearchLookUpEditXnoKnazPriUrne.ParentObject = Nothing
        Me.BSearchLookUpEditXnoKnazPriUrne.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoKnazPriUrne.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoKnazPriUrne.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoKnazPriUrne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoKnazPriUrne.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoKnazPriUrne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoKnazPriUrne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoKnazPriUrne.Properties.NullText = resources.GetString("BSearchLookUpEditXnoKnazPriUrne.Properties.NullText")
        Me.BSearchLookUpEditXnoKnazPriUrne.Properties.View = Me.GridView2
        Me.BSearchLookUpEditXnoKnazPriUrne.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditXnoKnazPriUrne.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoKnazPriUrne.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoKnazPriUrne.ZapniPictureButtons = False
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.BTextEditCintorinUlozurny.EnterMoveNextControl = True
        Me.BTextEditCintorinUlozurny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCintorinUlozurny, "BTextEditCintorinUlozurny")
        Me.BTextEditCintorinUlozurny.MenuManager = Me.BarManagerEdit
        Me.BTextEditCintorinUlozurny.Name = "BTextEditCintorinUlozurny"
        Me.BTextEditCintorinUlozurny.NoUpAndDown = True
        Me.BTextEditCintorinUlozurny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCintorinUlozurny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCintorinUlozurny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCintorinUlozurny.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoUlozurny.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMiestoUlozurny.DetailMember = Nothing
        Me.BSearchLookUpEditMiestoUlozurny.EditValueObject = Nothing
        Me.BSearchLookUpEditMiestoUlozurny.EnterMoveNextControl = True
        Me.BSearchLookUpEditMiestoUlozurny.Funkcie = Nothing
        Me.BSearchLookUpEditMiestoUlozurny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMiestoUlozurny, "BSearchLookUpEditMiestoUlozurny")
        Me.BSearchLookUpEditMiestoUlozurny.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMiestoUlozurny.Name = "BSearchLookUpEditMiestoUlozurny"
        Me.BSearchLookUpEditMiestoUlozurny.NoUpAndDown = True
        Me.BSearchLookUpEditMiestoUlozurny.ParentObject = Nothing
        Me.BSearchLookUpEditMiestoUlozurny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMiestoUlozurny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMiestoUlozurny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMiestoUlozurny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMiestoUlozurny.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMiestoUlozurny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMiestoUlozurny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMiestoUlozurny.Properties.NullText = resources.GetString("BSearchLookUpEditMiestoUlozurny.Properties.NullText")
        Me.BSearchLookUpEditMiestoUlozurny.Properties.View = Me.GridView1
        Me.BSearchLookUpEditMiestoUlozurny.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoUlozurny.VypniEditTlacitka = False
        Me.BSearchLookUpEditMiestoUlozurny.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMiestoUlozurny.ZapniPictureButtons = False
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        resources.ApplyResources(Me.BDateEditDatumUlozUrny, "BDateEditDatumUlozUrny")
        Me.BDateEditDatumUlozUrny.EnterMoveNextControl = True
        Me.BDateEditDatumUlozUrny.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumUlozUrny.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumUlozUrny.Name = "BDateEditDatumUlozUrny"
        Me.BDateEditDatumUlozUrny.NoUpAndDown = True
        Me.BDateEditDatumUlozUrny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumUlozUrny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumUlozUrny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumUlozUrny.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumUlozUrny.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumUlozUrny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumUlozUrny.Properties.Mask.EditMask = resources.GetString("BDateEditDatumUlozUrny.Properties.Mask.EditMask")
        Me.BDateEditDatumUlozUrny.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumUlozUrny.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumUlozUrny.Properties.NullDate = CType(resources.GetObject("BDateEditDatumUlozUrny.Properties.NullDate"), Date)
        Me.BDateEditDatumUlozUrny.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumUlozUrny.StyleController = Me.BLayoutControl2
        Me.BTextEditCintrorin.EnterMoveNextControl = True
        Me.BTextEditCintrorin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCintrorin, "BTextEditCintrorin")
        Me.BTextEditCintrorin.MenuManager = Me.BarManagerEdit
        Me.BTextEditCintrorin.Name = "BTextEditCintrorin"
        Me.BTextEditCintrorin.NoUpAndDown = True
        Me.BTextEditCintrorin.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCintrorin.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCintrorin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCintrorin.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.BDateEditDatumUmrtia, "BDateEditDatumUmrtia")
        Me.BDateEditDatumUmrtia.EnterMoveNextControl = True
        Me.BDateEditDatumUmrtia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumUmrtia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumUmrtia.Name = "BDateEditDatumUmrtia"
        Me.BDateEditDatumUmrtia.NoUpAndDown = True
        Me.BDateEditDatumUmrtia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumUmrtia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumUmrtia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumUmrtia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumUmrtia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumUmrtia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumUmrtia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumUmrtia.Properties.Mask.EditMask")
        Me.BDateEditDatumUmrtia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumUmrtia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumUmrtia.Properties.NullDate = CType(resources.GetObject("BDateEditDatumUmrtia.Properties.NullDate"), Date)
        Me.BDateEditDatumUmrtia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumUmrtia.StyleController = Me.BLayoutControl2
        Me.BTextEditDiagnoza.EnterMoveNextControl = True
        Me.BTextEditDiagnoza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDiagnoza, "BTextEditDiagnoza")
        Me.BTextEditDiagnoza.MenuManager = Me.BarManagerEdit
        Me.BTextEditDiagnoza.Name = "BTextEditDiagnoza"
        Me.BTextEditDiagnoza.NoUpAndDown = True
        Me.BTextEditDiagnoza.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDiagnoza.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDiagnoza.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDiagnoza.StyleController = Me.BLayoutControl2
        Me.BTextEditCeleMelvavelMeno.EnterMoveNextControl = True
        Me.BTextEditCeleMelvavelMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCeleMelvavelMeno, "BTextEditCeleMelvavelMeno")
        Me.BTextEditCeleMelvavelMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditCeleMelvavelMeno.Name = "BTextEditCeleMelvavelMeno"
        Me.BTextEditCeleMelvavelMeno.NoUpAndDown = True
        Me.BTextEditCeleMelvavelMeno.Properties.Appearance.Font = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditCeleMelvavelMeno.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCeleMelvavelMeno.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCeleMelvavelMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCeleMelvavelMeno.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMeno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMeno.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMeno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMeno.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditCeleMelvavelMeno.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditCeleMelvavelMeno.Properties.MaxLength = 10
        Me.BTextEditCeleMelvavelMeno.Properties.ReadOnly = True
        Me.BTextEditCeleMelvavelMeno.StyleController = Me.BLayoutControl2
        Me.BTextEditCeleMelvavelMeno.TabStop = False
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
        Me.BSimpleButton7.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton7, "BSimpleButton7")
        Me.BSimpleButton7.Name = "BSimpleButton7"
        Me.BSimpleButton7.StyleController = Me.BLayoutControl2
        Me.BSimpleButton5.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton5, "BSimpleButton5")
        Me.BSimpleButton5.Name = "BSimpleButton5"
        Me.BSimpleButton5.StyleController = Me.BLayoutControl2
        Me.BSimpleButton8.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton8, "BSimpleButton8")
        Me.BSimpleButton8.Name = "BSimpleButton8"
        Me.BSimpleButton8.StyleController = Me.BLayoutControl2
        Me.BSimpleButton3.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.StyleController = Me.BLayoutControl2
        Me.BSimpleButton6.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton6, "BSimpleButton6")
        Me.BSimpleButton6.Name = "BSimpleButton6"
        Me.BSimpleButton6.StyleController = Me.BLayoutControl2
        Me.BSimpleButton2.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.StyleController = Me.BLayoutControl2
        Me.BSimpleButton4.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.StyleController = Me.BLayoutControl2
        Me.BSimpleButton1.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl2
        Me.BSimpleButtonVyctSpisu.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButtonVyctSpisu, "BSimpleButtonVyctSpisu")
        Me.BSimpleButtonVyctSpisu.Name = "BSimpleButtonVyctSpisu"
        Me.BSimpleButtonVyctSpisu.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.BTextEditMatka, "BTextEditMatka")
        Me.BTextEditMatka.EnterMoveNextControl = True
        Me.BTextEditMatka.HodnotaAutomatickyPamatat = False
        Me.BTextEditMatka.MenuManager = Me.BarManagerEdit
        Me.BTextEditMatka.Name = "BTextEditMatka"
        Me.BTextEditMatka.NoUpAndDown = False
        Me.BTextEditMatka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMatka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMatka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMatka.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditMatka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMatka.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditMatka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMatka.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditMatka.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditMatka.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditMatka.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditMatka.Properties.MaxLength = 10
        Me.BTextEditMatka.StyleController = Me.BLayoutControl2
        Me.BTextEditMatka.TabStop = False
        resources.ApplyResources(Me.BTextEditOtec, "BTextEditOtec")
        Me.BTextEditOtec.EnterMoveNextControl = True
        Me.BTextEditOtec.HodnotaAutomatickyPamatat = False
        Me.BTextEditOtec.MenuManager = Me.BarManagerEdit
        Me.BTextEditOtec.Name = "BTextEditOtec"
        Me.BTextEditOtec.NoUpAndDown = False
        Me.BTextEditOtec.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOtec.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOtec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOtec.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditOtec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditOtec.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditOtec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditOtec.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditOtec.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditOtec.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditOtec.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditOtec.Properties.MaxLength = 10
        Me.BTextEditOtec.StyleController = Me.BLayoutControl2
        Me.BTextEditOtec.TabStop = False
        Me.BTextEditEvidCisloOs.EnterMoveNextControl = True
        Me.BTextEditEvidCisloOs.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCisloOs, "BTextEditEvidCisloOs")
        Me.BTextEditEvidCisloOs.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCisloOs.Name = "BTextEditEvidCisloOs"
        Me.BTextEditEvidCisloOs.NoUpAndDown = True
        Me.BTextEditEvidCisloOs.Properties.Appearance.Font = CType(resources.GetObject("BTextEditEvidCisloOs.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditEvidCisloOs.Properties.Appearance.Options.UseFont = True
        Me.BTextEditEvidCisloOs.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidCisloOs.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidCisloOs.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCisloOs.Properties.MaxLength = 10
        Me.BTextEditEvidCisloOs.Properties.ReadOnly = True
        Me.BTextEditEvidCisloOs.StyleController = Me.BLayoutControl2
        Me.BTextEditEvidCisloOs.TabStop = False
        Me.BTextEditMiestoNarodenia.EnterMoveNextControl = True
        Me.BTextEditMiestoNarodenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiestoNarodenia, "BTextEditMiestoNarodenia")
        Me.BTextEditMiestoNarodenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiestoNarodenia.Name = "BTextEditMiestoNarodenia"
        Me.BTextEditMiestoNarodenia.NoUpAndDown = True
        Me.BTextEditMiestoNarodenia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditMiestoNarodenia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMiestoNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiestoNarodenia.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodenia.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodenia.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditMiestoNarodenia.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditMiestoNarodenia.Properties.MaxLength = 10
        Me.BTextEditMiestoNarodenia.Properties.ReadOnly = True
        Me.BTextEditMiestoNarodenia.StyleController = Me.BLayoutControl2
        Me.BTextEditMiestoNarodenia.TabStop = False
        Me.BTextEditDatumNarodenia.EnterMoveNextControl = True
        Me.BTextEditDatumNarodenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatumNarodenia, "BTextEditDatumNarodenia")
        Me.BTextEditDatumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditDatumNarodenia.Name = "BTextEditDatumNarodenia"
        Me.BTextEditDatumNarodenia.NoUpAndDown = True
        Me.BTextEditDatumNarodenia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditDatumNarodenia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditDatumNarodenia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDatumNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatumNarodenia.Properties.Mask.EditMask = resources.GetString("BTextEditDatumNarodenia.Properties.Mask.EditMask")
        Me.BTextEditDatumNarodenia.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDatumNarodenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDatumNarodenia.Properties.MaxLength = 10
        Me.BTextEditDatumNarodenia.Properties.ReadOnly = True
        Me.BTextEditDatumNarodenia.StyleController = Me.BLayoutControl2
        Me.BTextEditDatumNarodenia.TabStop = False
        resources.ApplyResources(Me.BTextEditDieta, "BTextEditDieta")
        Me.BTextEditDieta.EnterMoveNextControl = True
        Me.BTextEditDieta.HodnotaAutomatickyPamatat = False
        Me.BTextEditDieta.MenuManager = Me.BarManagerEdit
        Me.BTextEditDieta.Name = "BTextEditDieta"
        Me.BTextEditDieta.NoUpAndDown = True
        Me.BTextEditDieta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDieta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDieta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDieta.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditDieta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditDieta.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditDieta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditDieta.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditDieta.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditDieta.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditDieta.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditDieta.Properties.MaxLength = 10
        Me.BTextEditDieta.StyleController = Me.BLayoutControl2
        Me.BTextEditDieta.TabStop = False
        resources.ApplyResources(Me.UPnaleInfoAdresaManzelTrvala, "UPnaleInfoAdresaManzelTrvala")
        Me.UPnaleInfoAdresaManzelTrvala.Name = "UPnaleInfoAdresaManzelTrvala"
        resources.ApplyResources(Me.UPnaleInfoManzel, "UPnaleInfoManzel")
        Me.UPnaleInfoManzel.Name = "UPnaleInfoManzel"
        resources.ApplyResources(Me.UPnaleInfoAdresaMatkaTrvala, "UPnaleInfoAdresaMatkaTrvala")
        Me.UPnaleInfoAdresaMatkaTrvala.Name = "UPnaleInfoAdresaMatkaTrvala"
        resources.ApplyResources(Me.UPnaleInfoMatka, "UPnaleInfoMatka")
        Me.UPnaleInfoMatka.Name = "UPnaleInfoMatka"
        resources.ApplyResources(Me.UPnaleInfoAdresaOtecTrvala, "UPnaleInfoAdresaOtecTrvala")
        Me.UPnaleInfoAdresaOtecTrvala.Name = "UPnaleInfoAdresaOtecTrvala"
        resources.ApplyResources(Me.UPnaleInfoOtec, "UPnaleInfoOtec")
        Me.UPnaleInfoOtec.Name = "UPnaleInfoOtec"
        resources.ApplyResources(Me.UPnaleInfoAdresaOsobyPrechod, "UPnaleInfoAdresaOsobyPrechod")
        Me.UPnaleInfoAdresaOsobyPrechod.Name = "UPnaleInfoAdresaOsobyPrechod"
        resources.ApplyResources(Me.UPnaleInfoAdresaOsobyTrvala, "UPnaleInfoAdresaOsobyTrvala")
        Me.UPnaleInfoAdresaOsobyTrvala.Name = "UPnaleInfoAdresaOsobyTrvala"
        resources.ApplyResources(Me.UPnaleInfoDieta, "UPnaleInfoDieta")
        Me.UPnaleInfoDieta.Name = "UPnaleInfoDieta"
        resources.ApplyResources(Me.BEnumGridLookUpManzelpochovanyDo, "BEnumGridLookUpManzelpochovanyDo")
        Me.BEnumGridLookUpManzelpochovanyDo.EnterMoveNextControl = True
        Me.BEnumGridLookUpManzelpochovanyDo.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpManzelpochovanyDo.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpManzelpochovanyDo.Name = "BEnumGridLookUpManzelpochovanyDo"
        Me.BEnumGridLookUpManzelpochovanyDo.NoUpAndDown = True
        Me.BEnumGridLookUpManzelpochovanyDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpManzelpochovanyDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpManzelpochovanyDo.Properties.NullText = resources.GetString("BEnumGridLookUpManzelpochovanyDo.Properties.NullText")
        Me.BEnumGridLookUpManzelpochovanyDo.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.BEnumGridLookUpEditDomPohrebu, "BEnumGridLookUpEditDomPohrebu")
        Me.BEnumGridLookUpEditDomPohrebu.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDomPohrebu.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDomPohrebu.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDomPohrebu.Name = "BEnumGridLookUpEditDomPohrebu"
        Me.BEnumGridLookUpEditDomPohrebu.NoUpAndDown = True
        Me.BEnumGridLookUpEditDomPohrebu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDomPohrebu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDomPohrebu.Properties.NullText = resources.GetString("BEnumGridLookUpEditDomPohrebu.Properties.NullText")
        Me.BEnumGridLookUpEditDomPohrebu.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoPohreu.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMiestoPohreu.DetailMember = Nothing
        Me.BSearchLookUpEditMiestoPohreu.EditValueObject = Nothing
        Me.BSearchLookUpEditMiestoPohreu.EnterMoveNextControl = True
        Me.BSearchLookUpEditMiestoPohreu.Funkcie = Nothing
        Me.BSearchLookUpEditMiestoPohreu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMiestoPohreu, "BSearchLookUpEditMiestoPohreu")
        Me.BSearchLookUpEditMiestoPohreu.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMiestoPohreu.Name = "BSearchLookUpEditMiestoPohreu"
        Me.BSearchLookUpEditMiestoPohreu.NoUpAndDown = True
        Me.BSearchLookUpEditMiestoPohreu.ParentObject = Nothing
        Me.BSearchLookUpEditMiestoPohreu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMiestoPohreu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMiestoPohreu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMiestoPohreu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMiestoPohreu.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMiestoPohreu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMiestoPohreu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMiestoPohreu.Properties.NullText = resources.GetString("BSearchLookUpEditMiestoPohreu.Properties.NullText")
        Me.BSearchLookUpEditMiestoPohreu.Properties.View = Me.GridView9
        Me.BSearchLookUpEditMiestoPohreu.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoPohreu.VypniEditTlacitka = False
        Me.BSearchLookUpEditMiestoPohreu.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMiestoPohreu.ZapniPictureButtons = False
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsView.ShowGroupPanel = False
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
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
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
        Me.BDateEditDatumzapisu.Properties.NullDate = CType(resources.GetObject("BDateEditDatumzapisu.Properties.NullDate"), Date)
        Me.BDateEditDatumzapisu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumzapisu.StyleController = Me.BLayoutControl2
        resources.ApplyResources(Me.BDateEditDatumPohrebu, "BDateEditDatumPohrebu")
        Me.BDateEditDatumPohrebu.EnterMoveNextControl = True
        Me.BDateEditDatumPohrebu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPohrebu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPohrebu.Name = "BDateEditDatumPohrebu"
        Me.BDateEditDatumPohrebu.NoUpAndDown = True
        Me.BDateEditDatumPohrebu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumPohrebu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPohrebu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPohrebu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumPohrebu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPohrebu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPohrebu.Properties.Mask.EditMask = resources.GetString("BDateEditDatumPohrebu.Properties.Mask.EditMask")
        Me.BDateEditDatumPohrebu.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumPohrebu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumPohrebu.Properties.NullDate = CType(resources.GetObject("BDateEditDatumPohrebu.Properties.NullDate"), Date)
        Me.BDateEditDatumPohrebu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPohrebu.StyleController = Me.BLayoutControl2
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
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.BSearchLookUpEditXnoKrstnyRodic1.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoKrstnyRodic1.DetailMember = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic1.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic1.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoKrstnyRodic1.Funkcie = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoKrstnyRodic1, "BSearchLookUpEditXnoKrstnyRodic1")
        Me.BSearchLookUpEditXnoKrstnyRodic1.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoKrstnyRodic1.Name = "BSearchLookUpEditXnoKrstnyRodic1"
        Me.BSearchLookUpEditXnoKrstnyRodic1.NoUpAndDown = False
        Me.BSearchLookUpEditXnoKrstnyRodic1.ParentObject = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoKrstnyRodic1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoKrstnyRodic1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.NullText = resources.GetString("BSearchLookUpEditXnoKrstnyRodic1.Properties.NullText")
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.View = Me.GridView3
        Me.BSearchLookUpEditXnoKrstnyRodic1.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditXnoKrstnyRodic1.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoKrstnyRodic1.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoKrstnyRodic1.ZapniPictureButtons = False
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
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
