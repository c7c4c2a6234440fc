Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDphVykazDefinicia
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDphVykazDefinicia))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BDateEditPlatnyDo = New Fw.Win.bDateEdit()
        Me.BDateEditPlatnyOd = New Fw.Win.bDateEdit()
        Me.BTextEditCislo = New Fw.Win.bTextEdit()
        Me.BTextEditKod = New Fw.Win.bTextEdit()
        Me.BTextEditRiadokDP = New Fw.Win.bTextEdit()
        Me.BTextEditRiadokNO = New Fw.Win.bTextEdit()
        Me.BTextEditRiadokONOPO = New Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlRiadokDP = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlRiadokNO = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlRiadokONOPO = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditPlatnyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnyDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnyOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnyOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRiadokDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRiadokNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRiadokONOPO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlRiadokDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlRiadokNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlRiadokONOPO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        Dim forecolor As System.Drawing.Color = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = forecolor
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnyDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnyOd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRiadokDP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRiadokNO)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRiadokONOPO)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(839, 255, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BDateEditPlatnyDo
        '
        resources.ApplyResources(Me.BDateEditPlatnyDo, "BDateEditPlatnyDo")
        Me.BDateEditPlatnyDo.EnterIndex = 0
        Me.BDateEditPlatnyDo.EnterMoveNextControl = True
        Me.BDateEditPlatnyDo.EnterStop = False
        Me.BDateEditPlatnyDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnyDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnyDo.Name = "BDateEditPlatnyDo"
        Me.BDateEditPlatnyDo.NoUpAndDown = True
        Me.BDateEditPlatnyDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnyDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnyDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnyDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPlatnyDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnyDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnyDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnyDo.Properties.Mask.EditMask = resources.GetString("BDateEditPlatnyDo.Properties.Mask.EditMask")
        Me.BDateEditPlatnyDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPlatnyDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPlatnyDo.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnyDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnyDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditPlatnyOd
        '
        resources.ApplyResources(Me.BDateEditPlatnyOd, "BDateEditPlatnyOd")
        Me.BDateEditPlatnyOd.EnterIndex = 0
        Me.BDateEditPlatnyOd.EnterMoveNextControl = True
        Me.BDateEditPlatnyOd.EnterStop = False
        Me.BDateEditPlatnyOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnyOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnyOd.Name = "BDateEditPlatnyOd"
        Me.BDateEditPlatnyOd.NoUpAndDown = True
        Me.BDateEditPlatnyOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnyOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnyOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnyOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPlatnyOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnyOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnyOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnyOd.Properties.Mask.EditMask = resources.GetString("BDateEditPlatnyOd.Properties.Mask.EditMask")
        Me.BDateEditPlatnyOd.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPlatnyOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPlatnyOd.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnyOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnyOd.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        '
        'BTextEditRiadokDP
        '
        Me.BTextEditRiadokDP.EnterIndex = 0
        Me.BTextEditRiadokDP.EnterStop = False
        Me.BTextEditRiadokDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRiadokDP, "BTextEditRiadokDP")
        Me.BTextEditRiadokDP.Name = "BTextEditRiadokDP"
        Me.BTextEditRiadokDP.NoUpAndDown = True
        Me.BTextEditRiadokDP.ReadOnlyKeepNormalColors = True
        Me.BTextEditRiadokDP.StyleController = Me.BLayoutControl1
        '
        'BTextEditRiadokNO
        '
        Me.BTextEditRiadokNO.EnterIndex = 0
        Me.BTextEditRiadokNO.EnterStop = False
        Me.BTextEditRiadokNO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRiadokNO, "BTextEditRiadokNO")
        Me.BTextEditRiadokNO.Name = "BTextEditRiadokNO"
        Me.BTextEditRiadokNO.NoUpAndDown = True
        Me.BTextEditRiadokNO.ReadOnlyKeepNormalColors = True
        Me.BTextEditRiadokNO.StyleController = Me.BLayoutControl1
        '
        'BTextEditRiadokONOPO
        '
        Me.BTextEditRiadokONOPO.EnterIndex = 0
        Me.BTextEditRiadokONOPO.EnterStop = False
        Me.BTextEditRiadokONOPO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRiadokONOPO, "BTextEditRiadokONOPO")
        Me.BTextEditRiadokONOPO.Name = "BTextEditRiadokONOPO"
        Me.BTextEditRiadokONOPO.NoUpAndDown = True
        Me.BTextEditRiadokONOPO.ReadOnlyKeepNormalColors = True
        Me.BTextEditRiadokONOPO.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlRiadokDP, Me.LayoutControlRiadokNO, Me.LayoutControlRiadokONOPO, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.SimpleLabelItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(406, 202)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(386, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(45, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditPlatnyOd
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(105, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(143, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(45, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditPlatnyDo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(248, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(138, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(45, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(105, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(45, 13)
        '
        'LayoutControlRiadokDP
        '
        Me.LayoutControlRiadokDP.Control = Me.BTextEditRiadokDP
        resources.ApplyResources(Me.LayoutControlRiadokDP, "LayoutControlRiadokDP")
        Me.LayoutControlRiadokDP.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlRiadokDP.Name = "LayoutControlRiadokDP"
        Me.LayoutControlRiadokDP.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlRiadokDP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlRiadokDP.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlRiadokDP.TextToControlDistance = 5
        '
        'LayoutControlRiadokNO
        '
        Me.LayoutControlRiadokNO.Control = Me.BTextEditRiadokNO
        resources.ApplyResources(Me.LayoutControlRiadokNO, "LayoutControlRiadokNO")
        Me.LayoutControlRiadokNO.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlRiadokNO.Name = "LayoutControlRiadokNO"
        Me.LayoutControlRiadokNO.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlRiadokNO.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlRiadokNO.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlRiadokNO.TextToControlDistance = 5
        '
        'LayoutControlRiadokONOPO
        '
        Me.LayoutControlRiadokONOPO.Control = Me.BTextEditRiadokONOPO
        resources.ApplyResources(Me.LayoutControlRiadokONOPO, "LayoutControlRiadokONOPO")
        Me.LayoutControlRiadokONOPO.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlRiadokONOPO.Name = "LayoutControlRiadokONOPO"
        Me.LayoutControlRiadokONOPO.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlRiadokONOPO.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlRiadokONOPO.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlRiadokONOPO.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(255, 76)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(131, 72)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 148)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(386, 34)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(386, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(213, 13)
        '
        'EditDphVykazDefinicia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDphVykazDefinicia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditPlatnyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnyDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnyOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnyOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRiadokDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRiadokNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRiadokONOPO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlRiadokDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlRiadokNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlRiadokONOPO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
  Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
  Friend WithEvents BTextEditCislo As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
  Friend WithEvents BDateEditPlatnyDo As Fw.Win.bDateEdit
  Friend WithEvents BDateEditPlatnyOd As Fw.Win.bDateEdit
  Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditKod As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditRiadokDP As Fw.Win.bTextEdit
  Friend WithEvents BTextEditRiadokNO As Fw.Win.bTextEdit
  Friend WithEvents BTextEditRiadokONOPO As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlRiadokDP As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlRiadokNO As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlRiadokONOPO As Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
  Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
  Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
End Class
End Namespace
