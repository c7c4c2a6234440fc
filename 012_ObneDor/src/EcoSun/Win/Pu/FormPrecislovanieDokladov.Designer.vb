Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrecislovanieDokladov
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrecislovanieDokladov))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditVydavkoveDokladyDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditVydavkoveDokladyOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditVydavkoveDoklady = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditPrijmoveDokladyDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPrijmoveDokladyOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditPrijmoveDoklady = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BDateEditVydavkoveDokladyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVydavkoveDokladyDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVydavkoveDokladyOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVydavkoveDokladyOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVydavkoveDoklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrijmoveDokladyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrijmoveDokladyDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrijmoveDokladyOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrijmoveDokladyOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrijmoveDoklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditVydavkoveDokladyDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditVydavkoveDokladyOd)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVydavkoveDoklady)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditPrijmoveDokladyDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditPrijmoveDokladyOd)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPrijmoveDoklady)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(563, 410, 746, 536))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(409, 110)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BDateEditVydavkoveDokladyDo
        '
        Me.BDateEditVydavkoveDokladyDo.EditValue = New Date(2022, 4, 26, 0, 0, 0, 0)
        Me.BDateEditVydavkoveDokladyDo.EnterIndex = 0
        Me.BDateEditVydavkoveDokladyDo.EnterStop = False
        Me.BDateEditVydavkoveDokladyDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditVydavkoveDokladyDo.Location = New System.Drawing.Point(284, 60)
        Me.BDateEditVydavkoveDokladyDo.Name = "BDateEditVydavkoveDokladyDo"
        Me.BDateEditVydavkoveDokladyDo.NoUpAndDown = True
        Me.BDateEditVydavkoveDokladyDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVydavkoveDokladyDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVydavkoveDokladyDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVydavkoveDokladyDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVydavkoveDokladyDo.Size = New System.Drawing.Size(96, 20)
        Me.BDateEditVydavkoveDokladyDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditVydavkoveDokladyDo.TabIndex = 16
        '
        'BDateEditVydavkoveDokladyOd
        '
        Me.BDateEditVydavkoveDokladyOd.EditValue = New Date(2022, 4, 26, 0, 0, 0, 0)
        Me.BDateEditVydavkoveDokladyOd.EnterIndex = 0
        Me.BDateEditVydavkoveDokladyOd.EnterStop = False
        Me.BDateEditVydavkoveDokladyOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditVydavkoveDokladyOd.Location = New System.Drawing.Point(151, 60)
        Me.BDateEditVydavkoveDokladyOd.Name = "BDateEditVydavkoveDokladyOd"
        Me.BDateEditVydavkoveDokladyOd.NoUpAndDown = True
        Me.BDateEditVydavkoveDokladyOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVydavkoveDokladyOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVydavkoveDokladyOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVydavkoveDokladyOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVydavkoveDokladyOd.Size = New System.Drawing.Size(100, 20)
        Me.BDateEditVydavkoveDokladyOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditVydavkoveDokladyOd.TabIndex = 15
        '
        'BCheckEditVydavkoveDoklady
        '
        Me.BCheckEditVydavkoveDoklady.EnterIndex = 0
        Me.BCheckEditVydavkoveDoklady.EnterStop = False
        Me.BCheckEditVydavkoveDoklady.HodnotaAutomatickyPamatat = True
        Me.BCheckEditVydavkoveDoklady.Location = New System.Drawing.Point(12, 60)
        Me.BCheckEditVydavkoveDoklady.Name = "BCheckEditVydavkoveDoklady"
        Me.BCheckEditVydavkoveDoklady.Properties.Caption = "Výdavkové doklady"
        Me.BCheckEditVydavkoveDoklady.Size = New System.Drawing.Size(116, 20)
        Me.BCheckEditVydavkoveDoklady.StyleController = Me.BLayoutControlMain
        Me.BCheckEditVydavkoveDoklady.TabIndex = 14
        '
        'BDateEditPrijmoveDokladyDo
        '
        Me.BDateEditPrijmoveDokladyDo.EditValue = New Date(2022, 4, 26, 0, 0, 0, 0)
        Me.BDateEditPrijmoveDokladyDo.EnterIndex = 0
        Me.BDateEditPrijmoveDokladyDo.EnterStop = False
        Me.BDateEditPrijmoveDokladyDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditPrijmoveDokladyDo.Location = New System.Drawing.Point(284, 36)
        Me.BDateEditPrijmoveDokladyDo.Name = "BDateEditPrijmoveDokladyDo"
        Me.BDateEditPrijmoveDokladyDo.NoUpAndDown = True
        Me.BDateEditPrijmoveDokladyDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPrijmoveDokladyDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPrijmoveDokladyDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPrijmoveDokladyDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPrijmoveDokladyDo.Size = New System.Drawing.Size(96, 20)
        Me.BDateEditPrijmoveDokladyDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditPrijmoveDokladyDo.TabIndex = 13
        '
        'BDateEditPrijmoveDokladyOd
        '
        Me.BDateEditPrijmoveDokladyOd.EditValue = New Date(2022, 4, 26, 0, 0, 0, 0)
        Me.BDateEditPrijmoveDokladyOd.EnterIndex = 0
        Me.BDateEditPrijmoveDokladyOd.EnterStop = False
        Me.BDateEditPrijmoveDokladyOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditPrijmoveDokladyOd.Location = New System.Drawing.Point(151, 36)
        Me.BDateEditPrijmoveDokladyOd.Name = "BDateEditPrijmoveDokladyOd"
        Me.BDateEditPrijmoveDokladyOd.NoUpAndDown = True
        Me.BDateEditPrijmoveDokladyOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPrijmoveDokladyOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPrijmoveDokladyOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPrijmoveDokladyOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPrijmoveDokladyOd.Size = New System.Drawing.Size(100, 20)
        Me.BDateEditPrijmoveDokladyOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditPrijmoveDokladyOd.TabIndex = 12
        '
        'BCheckEditPrijmoveDoklady
        '
        Me.BCheckEditPrijmoveDoklady.EnterIndex = 0
        Me.BCheckEditPrijmoveDoklady.EnterStop = False
        Me.BCheckEditPrijmoveDoklady.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPrijmoveDoklady.Location = New System.Drawing.Point(12, 36)
        Me.BCheckEditPrijmoveDoklady.Name = "BCheckEditPrijmoveDoklady"
        Me.BCheckEditPrijmoveDoklady.Properties.Caption = "Príjmové doklady"
        Me.BCheckEditPrijmoveDoklady.Size = New System.Drawing.Size(116, 20)
        Me.BCheckEditPrijmoveDoklady.StyleController = Me.BLayoutControlMain
        Me.BCheckEditPrijmoveDoklady.TabIndex = 11
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(207, 84)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(85, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 6
        Me.BSimpleButtonZrusit.Text = "&Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(116, 84)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(87, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 5
        Me.BSimpleButtonOK.Text = "&Prečíslovať"
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = New Date(2022, 4, 26, 0, 0, 0, 0)
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(31, 12)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(91, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditOd.TabIndex = 12
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = New Date(2022, 4, 26, 0, 0, 0, 0)
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.Location = New System.Drawing.Point(145, 12)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(91, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditDo.TabIndex = 13
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.BEmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BEmptySpaceItem4})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(392, 118)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.Location = New System.Drawing.Point(104, 72)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(91, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem3.Location = New System.Drawing.Point(195, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(89, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(104, 26)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPrijmoveDoklady
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(120, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditPrijmoveDokladyOd
        Me.BLayoutControlItem2.CustomizationFormText = "Od"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(120, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(123, 24)
        Me.BLayoutControlItem2.Text = "Od"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(14, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(284, 72)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(88, 26)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEditPrijmoveDokladyDo
        Me.BLayoutControlItem3.CustomizationFormText = "Do"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(253, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem3.Text = "Do"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditVydavkoveDoklady
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(120, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BDateEditVydavkoveDokladyOd
        Me.BLayoutControlItem5.CustomizationFormText = "Od"
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(120, 48)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(123, 24)
        Me.BLayoutControlItem5.Text = "Od"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(14, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BDateEditVydavkoveDokladyDo
        Me.BLayoutControlItem6.CustomizationFormText = "Do"
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(253, 48)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem6.Text = "Do"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(243, 24)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BDateEditOd
        Me.BLayoutControlItem7.CustomizationFormText = "Od"
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(114, 24)
        Me.BLayoutControlItem7.Text = "Od"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(14, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BDateEditDo
        Me.BLayoutControlItem8.CustomizationFormText = "Do"
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(114, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(114, 24)
        Me.BLayoutControlItem8.Text = "Do"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(228, 0)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(144, 24)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormPrecislovanieDokladov
        '
        Me.AcceptButton = Me.BSimpleButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(409, 110)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrecislovanieDokladov"
        Me.Text = "Prečíslovanie dokladov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BDateEditVydavkoveDokladyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVydavkoveDokladyDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVydavkoveDokladyOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVydavkoveDokladyOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVydavkoveDoklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrijmoveDokladyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrijmoveDokladyDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrijmoveDokladyOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrijmoveDokladyOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrijmoveDoklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup 
    Friend WithEvents BSimpleButtonZrusit As bSimpleButton 
    Friend WithEvents BSimpleButtonOK As bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditVydavkoveDokladyDo As bDateEdit 
    Friend WithEvents BDateEditVydavkoveDokladyOd As bDateEdit 
    Friend WithEvents BCheckEditVydavkoveDoklady As bCheckEdit
    Friend WithEvents BDateEditPrijmoveDokladyDo As bDateEdit 
    Friend WithEvents BDateEditPrijmoveDokladyOd As bDateEdit 
    Friend WithEvents BCheckEditPrijmoveDoklady As bCheckEdit 
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem 
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem 
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BDateEditOd As bDateEdit
    Friend WithEvents BLayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditDo As bDateEdit
    Friend WithEvents BLayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As bEmptySpaceItem
End Class
End Namespace
