Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMzdovePolozky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMzdovePolozky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditXnoPracovnyPomer = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.UPanelEditLabel1 = New ObneDor.Fw.Win.uPanelEditLabel()
        Me.UPanelMzdPol1 = New ObneDor.EcoSun.Win.Pam.uPanelMzdPol()
        Me.BDateEditPlatnostDO = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPlatnostOD = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpMzdovaPolozka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditCiastka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditXnoPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpMzdovaPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPracovnyPomer)
        Me.BLayoutControl1.Controls.Add(Me.UPanelEditLabel1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelMzdPol1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostDO)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostOD)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpMzdovaPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCiastka)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(765, 27, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSearchLookUpEditXnoPracovnyPomer
        '
        Me.BSearchLookUpEditXnoPracovnyPomer.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPracovnyPomer.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoPracovnyPomer.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPracovnyPomer.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPracovnyPomer.EnterIndex = 0
        Me.BSearchLookUpEditXnoPracovnyPomer.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPracovnyPomer.EnterStop = False
        Me.BSearchLookUpEditXnoPracovnyPomer.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPracovnyPomer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoPracovnyPomer, "BSearchLookUpEditXnoPracovnyPomer")
        Me.BSearchLookUpEditXnoPracovnyPomer.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoPracovnyPomer.Name = "BSearchLookUpEditXnoPracovnyPomer"
        Me.BSearchLookUpEditXnoPracovnyPomer.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPracovnyPomer.OknoZVonka = False
        Me.BSearchLookUpEditXnoPracovnyPomer.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoPracovnyPomer.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.NullText = resources.GetString("BSearchLookUpEditXnoPracovnyPomer.Properties.NullText")
        Me.BSearchLookUpEditXnoPracovnyPomer.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoPracovnyPomer.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPracovnyPomer.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoPracovnyPomer.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoPracovnyPomer.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'UPanelEditLabel1
        '
        resources.ApplyResources(Me.UPanelEditLabel1, "UPanelEditLabel1")
        Me.UPanelEditLabel1.Name = "UPanelEditLabel1"
        '
        'UPanelMzdPol1
        '
        resources.ApplyResources(Me.UPanelMzdPol1, "UPanelMzdPol1")
        Me.UPanelMzdPol1.Name = "UPanelMzdPol1"
        '
        'BDateEditPlatnostDO
        '
        resources.ApplyResources(Me.BDateEditPlatnostDO, "BDateEditPlatnostDO")
        Me.BDateEditPlatnostDO.EnterIndex = 0
        Me.BDateEditPlatnostDO.EnterMoveNextControl = True
        Me.BDateEditPlatnostDO.EnterStop = False
        Me.BDateEditPlatnostDO.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostDO.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnostDO.Name = "BDateEditPlatnostDO"
        Me.BDateEditPlatnostDO.NoUpAndDown = True
        Me.BDateEditPlatnostDO.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostDO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostDO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPlatnostDO.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostDO.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostDO.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnostDO.Properties.Mask.EditMask = resources.GetString("BDateEditPlatnostDO.Properties.Mask.EditMask")
        Me.BDateEditPlatnostDO.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPlatnostDO.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPlatnostDO.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostDO.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostDO.StyleController = Me.BLayoutControl1
        '
        'BDateEditPlatnostOD
        '
        resources.ApplyResources(Me.BDateEditPlatnostOD, "BDateEditPlatnostOD")
        Me.BDateEditPlatnostOD.EnterIndex = 0
        Me.BDateEditPlatnostOD.EnterMoveNextControl = True
        Me.BDateEditPlatnostOD.EnterStop = False
        Me.BDateEditPlatnostOD.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostOD.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnostOD.Name = "BDateEditPlatnostOD"
        Me.BDateEditPlatnostOD.NoUpAndDown = True
        Me.BDateEditPlatnostOD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostOD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostOD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPlatnostOD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostOD.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostOD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnostOD.Properties.Mask.EditMask = resources.GetString("BDateEditPlatnostOD.Properties.Mask.EditMask")
        Me.BDateEditPlatnostOD.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPlatnostOD.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPlatnostOD.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostOD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostOD.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpMzdovaPolozka
        '
        Me.BSearchLookUpMzdovaPolozka.CriteriaIgnorovat = False
        Me.BSearchLookUpMzdovaPolozka.DajLenPrezeranie = False
        Me.BSearchLookUpMzdovaPolozka.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpMzdovaPolozka, "BSearchLookUpMzdovaPolozka")
        Me.BSearchLookUpMzdovaPolozka.EditValueObject = Nothing
        Me.BSearchLookUpMzdovaPolozka.EnterIndex = 0
        Me.BSearchLookUpMzdovaPolozka.EnterMoveNextControl = True
        Me.BSearchLookUpMzdovaPolozka.EnterStop = False
        Me.BSearchLookUpMzdovaPolozka.Funkcie = Nothing
        Me.BSearchLookUpMzdovaPolozka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpMzdovaPolozka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpMzdovaPolozka.Name = "BSearchLookUpMzdovaPolozka"
        Me.BSearchLookUpMzdovaPolozka.NoUpAndDown = True
        Me.BSearchLookUpMzdovaPolozka.OknoZVonka = False
        Me.BSearchLookUpMzdovaPolozka.ParentObject = Nothing
        Me.BSearchLookUpMzdovaPolozka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSearchLookUpMzdovaPolozka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpMzdovaPolozka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpMzdovaPolozka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpMzdovaPolozka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpMzdovaPolozka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpMzdovaPolozka.Properties.NullText = resources.GetString("BSearchLookUpMzdovaPolozka.Properties.NullText")
        Me.BSearchLookUpMzdovaPolozka.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpMzdovaPolozka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpMzdovaPolozka.VypniEditTlacitka = True
        Me.BSearchLookUpMzdovaPolozka.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpMzdovaPolozka.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BTextEditCiastka
        '
        Me.BTextEditCiastka.EnterIndex = 0
        Me.BTextEditCiastka.EnterMoveNextControl = True
        Me.BTextEditCiastka.EnterStop = False
        Me.BTextEditCiastka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCiastka, "BTextEditCiastka")
        Me.BTextEditCiastka.MenuManager = Me.BarManagerEdit
        Me.BTextEditCiastka.Name = "BTextEditCiastka"
        Me.BTextEditCiastka.NoUpAndDown = True
        Me.BTextEditCiastka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCiastka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCiastka.Properties.DisplayFormat.FormatString = "n4"
        Me.BTextEditCiastka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCiastka.Properties.EditFormat.FormatString = "n4"
        Me.BTextEditCiastka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCiastka.Properties.Mask.EditMask = resources.GetString("BTextEditCiastka.Properties.Mask.EditMask")
        Me.BTextEditCiastka.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditCiastka.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditCiastka.ReadOnlyKeepNormalColors = True
        Me.BTextEditCiastka.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelEditLabel1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(589, 35)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlGroup2, Me.BLayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(589, 465)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSearchLookUpMzdovaPolozka
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(589, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditCiastka
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(109, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 454)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(589, 11)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditPlatnostOD
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(194, 54)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditPlatnostDO
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(394, 54)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(589, 376)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelMzdPol1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(583, 349)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSearchLookUpEditXnoPracovnyPomer
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(589, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditCiastka
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem10
        '
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(400, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(400, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(63, 13)
        '
        'EditMzdovePolozky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditMzdovePolozky.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditMzdovePolozky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditXnoPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpMzdovaPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditCiastka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BSearchLookUpMzdovaPolozka As bSearchLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BDateEditPlatnostOD As bDateEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BDateEditPlatnostDO As bDateEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents UPanelMzdPol1 As uPanelMzdPol
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents UPanelEditLabel1 As uPanelEditLabel
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoPracovnyPomer As bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
End Class
End Namespace
