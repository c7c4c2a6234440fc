<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSuvisiacaOrganizacia3
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSuvisiacaOrganizacia3))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditSumaBez = New ObneDor.Fw.Win.bCalcEdit()
        Me.BGridLookUpEditXnoKontaktOsoba = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BLinkLabelPripad = New ObneDor.Fw.Win.bLinkLabel()
        Me.BGridLookUpEditXnoZastupcaSubj = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumSuv = New ObneDor.Fw.Win.bDateEdit()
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
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditSumaBez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoKontaktOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoZastupcaSubj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSuv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSuv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaBez)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoKontaktOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelPripad)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZastupcaSubj)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumSuv)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPartner)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(656, 125, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditSumaBez
        '
        Me.BCalcEditSumaBez.EnterIndex = 0
        Me.BCalcEditSumaBez.EnterStop = False
        Me.BCalcEditSumaBez.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaBez, "BCalcEditSumaBez")
        Me.BCalcEditSumaBez.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaBez.Name = "BCalcEditSumaBez"
        Me.BCalcEditSumaBez.NemenitDisabledColor = False
        Me.BCalcEditSumaBez.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaBez.NezobrazovatNulu = False
        Me.BCalcEditSumaBez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSumaBez.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaBez.ZobrazovatNulyZaDesCiarkou = False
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.BLayoutControlItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(549, 194)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BGridLookUpEditXnoZastupcaSubj
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(529, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLinkLabelPripad
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(529, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(529, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatumSuv
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(217, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BGridLookUpEditXnoKontaktOsoba
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(529, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(420, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(109, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditXnoPartner
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(529, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditSumaBez
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(227, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(193, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(217, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(529, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditSuvisiacaOrganizacia3
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSuvisiacaOrganizacia3"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditSumaBez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoKontaktOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoZastupcaSubj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSuv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSuv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BDateEditDatumSuv As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditXnoPartner As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoZastupcaSubj As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLinkLabelPripad As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoKontaktOsoba As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditSumaBez As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem

End Class
