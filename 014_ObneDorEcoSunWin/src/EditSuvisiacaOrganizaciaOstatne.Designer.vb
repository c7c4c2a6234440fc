<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSuvisiacaOrganizaciaOstatne
    Inherits Fw.Win._frmEditDetail

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSuvisiacaOrganizaciaOstatne))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridLookUpEditXnoKontaktOsoba = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BLinkLabelPripad = New ObneDor.Fw.Win.bLinkLabel()
        Me.BGridLookUpEditXnoZastupcaSubj = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumSuv = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCisloKonania = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcStupen = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoPartner = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditXnoKontaktOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoZastupcaSubj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSuv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSuv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloKonania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoKontaktOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelPripad)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZastupcaSubj)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumSuv)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloKonania)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcStupen)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPartner)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(657, 334, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BGridLookUpEditXnoKontaktOsoba
        '
        Me.BGridLookUpEditXnoKontaktOsoba.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoKontaktOsoba, "BGridLookUpEditXnoKontaktOsoba")
        Me.BGridLookUpEditXnoKontaktOsoba.EditValueObject = Nothing
        Me.BGridLookUpEditXnoKontaktOsoba.EnterIndex = 0
        Me.BGridLookUpEditXnoKontaktOsoba.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoKontaktOsoba.EnterStop = False
        Me.BGridLookUpEditXnoKontaktOsoba.Funkcie = Nothing
        Me.BGridLookUpEditXnoKontaktOsoba.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoKontaktOsoba.Name = "BGridLookUpEditXnoKontaktOsoba"
        Me.BGridLookUpEditXnoKontaktOsoba.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoKontaktOsoba.NoUpAndDown = False
        Me.BGridLookUpEditXnoKontaktOsoba.ParentObject = Nothing
        Me.BGridLookUpEditXnoKontaktOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoKontaktOsoba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoKontaktOsoba.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoKontaktOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoKontaktOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoKontaktOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoKontaktOsoba.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoKontaktOsoba.Properties.NullText = resources.GetString("BGridLookUpEditXnoKontaktOsoba.Properties.NullText")
        Me.BGridLookUpEditXnoKontaktOsoba.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoKontaktOsoba.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoKontaktOsoba.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoKontaktOsoba.ZapniPictureButtons = False
        '
        'BLinkLabelPripad
        '
        Me.BLinkLabelPripad.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelPripad, "BLinkLabelPripad")
        Me.BLinkLabelPripad.Name = "BLinkLabelPripad"
        '
        'BGridLookUpEditXnoZastupcaSubj
        '
        Me.BGridLookUpEditXnoZastupcaSubj.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoZastupcaSubj, "BGridLookUpEditXnoZastupcaSubj")
        Me.BGridLookUpEditXnoZastupcaSubj.EditValueObject = Nothing
        Me.BGridLookUpEditXnoZastupcaSubj.EnterIndex = 0
        Me.BGridLookUpEditXnoZastupcaSubj.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoZastupcaSubj.EnterStop = False
        Me.BGridLookUpEditXnoZastupcaSubj.Funkcie = Nothing
        Me.BGridLookUpEditXnoZastupcaSubj.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoZastupcaSubj.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoZastupcaSubj.Name = "BGridLookUpEditXnoZastupcaSubj"
        Me.BGridLookUpEditXnoZastupcaSubj.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoZastupcaSubj.NoUpAndDown = False
        Me.BGridLookUpEditXnoZastupcaSubj.ParentObject = Nothing
        Me.BGridLookUpEditXnoZastupcaSubj.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoZastupcaSubj.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoZastupcaSubj.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoZastupcaSubj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoZastupcaSubj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoZastupcaSubj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoZastupcaSubj.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoZastupcaSubj.Properties.NullText = resources.GetString("BGridLookUpEditXnoZastupcaSubj.Properties.NullText")
        Me.BGridLookUpEditXnoZastupcaSubj.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoZastupcaSubj.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZastupcaSubj.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoZastupcaSubj.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoZastupcaSubj.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumSuv
        '
        resources.ApplyResources(Me.BDateEditDatumSuv, "BDateEditDatumSuv")
        Me.BDateEditDatumSuv.EnterIndex = 0
        Me.BDateEditDatumSuv.EnterMoveNextControl = True
        Me.BDateEditDatumSuv.EnterStop = False
        Me.BDateEditDatumSuv.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumSuv.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumSuv.Name = "BDateEditDatumSuv"
        Me.BDateEditDatumSuv.NoUpAndDown = True
        Me.BDateEditDatumSuv.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumSuv.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumSuv.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumSuv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumSuv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSuv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumSuv.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumSuv.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSuv.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumSuv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumSuv.Properties.Mask.EditMask = resources.GetString("BDateEditDatumSuv.Properties.Mask.EditMask")
        Me.BDateEditDatumSuv.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumSuv.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumSuv.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumSuv.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumSuv.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloKonania
        '
        Me.BTextEditCisloKonania.EnterIndex = 0
        Me.BTextEditCisloKonania.EnterMoveNextControl = True
        Me.BTextEditCisloKonania.EnterStop = False
        Me.BTextEditCisloKonania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloKonania, "BTextEditCisloKonania")
        Me.BTextEditCisloKonania.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloKonania.Name = "BTextEditCisloKonania"
        Me.BTextEditCisloKonania.NoUpAndDown = True
        Me.BTextEditCisloKonania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCisloKonania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCisloKonania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloKonania.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloKonania.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcStupen
        '
        Me.BLookUpEditXpcStupen.DajLenPrezeranie = False
        Me.BLookUpEditXpcStupen.EditValueObject = Nothing
        Me.BLookUpEditXpcStupen.EnterIndex = 0
        Me.BLookUpEditXpcStupen.EnterMoveNextControl = True
        Me.BLookUpEditXpcStupen.EnterStop = False
        Me.BLookUpEditXpcStupen.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStupen, "BLookUpEditXpcStupen")
        Me.BLookUpEditXpcStupen.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcStupen.Name = "BLookUpEditXpcStupen"
        Me.BLookUpEditXpcStupen.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcStupen.NoUpAndDown = True
        Me.BLookUpEditXpcStupen.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcStupen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStupen.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStupen.Properties.NullText = resources.GetString("BLookUpEditXpcStupen.Properties.NullText")
        Me.BLookUpEditXpcStupen.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcStupen.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoPartner
        '
        Me.BGridLookUpEditXnoPartner.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPartner, "BGridLookUpEditXnoPartner")
        Me.BGridLookUpEditXnoPartner.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPartner.EnterIndex = 0
        Me.BGridLookUpEditXnoPartner.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPartner.EnterStop = False
        Me.BGridLookUpEditXnoPartner.Funkcie = Nothing
        Me.BGridLookUpEditXnoPartner.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPartner.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPartner.Name = "BGridLookUpEditXnoPartner"
        Me.BGridLookUpEditXnoPartner.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPartner.NoUpAndDown = False
        Me.BGridLookUpEditXnoPartner.ParentObject = Nothing
        Me.BGridLookUpEditXnoPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPartner.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPartner.Properties.NullText = resources.GetString("BGridLookUpEditXnoPartner.Properties.NullText")
        Me.BGridLookUpEditXnoPartner.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPartner.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPartner.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPartner.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPartner.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(549, 228)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BGridLookUpEditXnoZastupcaSubj
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(549, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLinkLabelPripad
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(549, 48)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(549, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatumSuv
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BGridLookUpEditXnoKontaktOsoba
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(549, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(225, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(324, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditCisloKonania
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(224, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXpcStupen
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(224, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(325, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditXnoPartner
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(549, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'EditSuvisiacaOrganizaciaOstatne
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSuvisiacaOrganizaciaOstatne"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditXnoKontaktOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoZastupcaSubj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSuv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSuv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloKonania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BDateEditDatumSuv As Fw.Win.bDateEdit
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditXnoPartner As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoZastupcaSubj As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLinkLabelPripad As Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStupen As Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditCisloKonania As Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditXnoKontaktOsoba As Fw.Win.bGridLookUpEditXno
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
End Class
