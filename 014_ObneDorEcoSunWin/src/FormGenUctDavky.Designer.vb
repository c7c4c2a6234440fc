<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGenUctDavky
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
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDatum2 = New ObneDor.Fw.Win.bDateEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BDateEditDatum1 = New ObneDor.Fw.Win.bDateEdit()
        Me.RadioButtonObdobie = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDatumSplat = New System.Windows.Forms.RadioButton()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLUDatum1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPomlcka2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLUDatum2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLUDatum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPomlcka2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLUDatum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObdobie)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum2)
        Me.BLayoutControlMain.Controls.Add(Me.BLabel1)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum1)
        Me.BLayoutControlMain.Controls.Add(Me.RadioButtonObdobie)
        Me.BLayoutControlMain.Controls.Add(Me.RadioButtonDatumSplat)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(847, 142, 650, 400))
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(414, 133)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BDateEditDatum2
        '
        Me.BDateEditDatum2.EditValue = New Date(2024, 1, 24, 11, 6, 46, 0)
        Me.BDateEditDatum2.EnterIndex = 0
        Me.BDateEditDatum2.EnterStop = False
        Me.BDateEditDatum2.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum2.Location = New System.Drawing.Point(259, 12)
        Me.BDateEditDatum2.Name = "BDateEditDatum2"
        Me.BDateEditDatum2.NoUpAndDown = True
        Me.BDateEditDatum2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatum2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatum2.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum2.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum2.Size = New System.Drawing.Size(84, 20)
        Me.BDateEditDatum2.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum2.TabIndex = 23
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(235, 12)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(20, 25)
        Me.BLabel1.TabIndex = 22
        Me.BLabel1.Text = "-"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BDateEditDatum1
        '
        Me.BDateEditDatum1.EditValue = New Date(2024, 1, 24, 11, 6, 40, 0)
        Me.BDateEditDatum1.EnterIndex = 0
        Me.BDateEditDatum1.EnterStop = False
        Me.BDateEditDatum1.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum1.Location = New System.Drawing.Point(135, 12)
        Me.BDateEditDatum1.Name = "BDateEditDatum1"
        Me.BDateEditDatum1.NoUpAndDown = True
        Me.BDateEditDatum1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatum1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatum1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum1.Size = New System.Drawing.Size(96, 20)
        Me.BDateEditDatum1.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum1.TabIndex = 21
        '
        'RadioButtonObdobie
        '
        Me.RadioButtonObdobie.Location = New System.Drawing.Point(12, 41)
        Me.RadioButtonObdobie.Name = "RadioButtonObdobie"
        Me.RadioButtonObdobie.Size = New System.Drawing.Size(119, 25)
        Me.RadioButtonObdobie.TabIndex = 19
        Me.RadioButtonObdobie.TabStop = True
        Me.RadioButtonObdobie.Text = "Za obdobie"
        Me.RadioButtonObdobie.UseVisualStyleBackColor = True
        '
        'RadioButtonDatumSplat
        '
        Me.RadioButtonDatumSplat.Location = New System.Drawing.Point(12, 12)
        Me.RadioButtonDatumSplat.Name = "RadioButtonDatumSplat"
        Me.RadioButtonDatumSplat.Size = New System.Drawing.Size(119, 25)
        Me.RadioButtonDatumSplat.TabIndex = 17
        Me.RadioButtonDatumSplat.TabStop = True
        Me.RadioButtonDatumSplat.Text = "V rozsahu dátumov"
        Me.RadioButtonDatumSplat.UseVisualStyleBackColor = True
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(210, 99)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(93, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(111, 99)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(95, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "Generuj"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BLayoutControlItem8, Me.BLayoutControlItem10, Me.BLayoutControlItemLUDatum1, Me.BLayoutControlItemPomlcka2, Me.BLayoutControlItemLUDatum2, Me.EmptySpaceItem3, Me.EmptySpaceItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem6, Me.BLayoutControlItem2})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(414, 133)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 87)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(99, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(99, 87)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(99, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(198, 87)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(97, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.RadioButtonDatumSplat
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(123, 29)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.RadioButtonObdobie
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 29)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(123, 29)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItemLUDatum1
        '
        Me.BLayoutControlItemLUDatum1.Control = Me.BDateEditDatum1
        Me.BLayoutControlItemLUDatum1.Location = New System.Drawing.Point(123, 0)
        Me.BLayoutControlItemLUDatum1.Name = "BLayoutControlItemLUDatum1"
        Me.BLayoutControlItemLUDatum1.Size = New System.Drawing.Size(100, 29)
        Me.BLayoutControlItemLUDatum1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemLUDatum1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLUDatum1.TextToControlDistance = 0
        Me.BLayoutControlItemLUDatum1.TextVisible = False
        '
        'BLayoutControlItemPomlcka2
        '
        Me.BLayoutControlItemPomlcka2.Control = Me.BLabel1
        Me.BLayoutControlItemPomlcka2.Location = New System.Drawing.Point(223, 0)
        Me.BLayoutControlItemPomlcka2.Name = "BLayoutControlItemPomlcka2"
        Me.BLayoutControlItemPomlcka2.Size = New System.Drawing.Size(24, 29)
        Me.BLayoutControlItemPomlcka2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPomlcka2.TextVisible = False
        '
        'BLayoutControlItemLUDatum2
        '
        Me.BLayoutControlItemLUDatum2.Control = Me.BDateEditDatum2
        Me.BLayoutControlItemLUDatum2.Location = New System.Drawing.Point(247, 0)
        Me.BLayoutControlItemLUDatum2.Name = "BLayoutControlItemLUDatum2"
        Me.BLayoutControlItemLUDatum2.Size = New System.Drawing.Size(88, 29)
        Me.BLayoutControlItemLUDatum2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemLUDatum2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLUDatum2.TextToControlDistance = 0
        Me.BLayoutControlItemLUDatum2.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(335, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(59, 29)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(295, 87)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(99, 26)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(209, 29)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(185, 29)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(394, 29)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLookUpEditObdobie
        '
        Me.BLookUpEditObdobie.DajLenPrezeranie = False
        Me.BLookUpEditObdobie.EditValueObject = Nothing
        Me.BLookUpEditObdobie.EnterIndex = 0
        Me.BLookUpEditObdobie.EnterStop = False
        Me.BLookUpEditObdobie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditObdobie.Location = New System.Drawing.Point(135, 41)
        Me.BLookUpEditObdobie.Name = "BLookUpEditObdobie"
        Me.BLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdobie.NoUpAndDown = True
        Me.BLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditObdobie.Size = New System.Drawing.Size(82, 20)
        Me.BLookUpEditObdobie.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditObdobie.TabIndex = 25
        Me.BLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditObdobie
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(123, 29)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(86, 29)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'FormGenUctDavky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(414, 133)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormGenUctDavky"
        Me.Text = "Generovanie účtovnej dávky"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLUDatum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPomlcka2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLUDatum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RadioButtonObdobie As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonDatumSplat As System.Windows.Forms.RadioButton
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum2 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BDateEditDatum1 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemLUDatum1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPomlcka2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemLUDatum2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditObdobie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
