Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVytazenostObrazoviek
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVytazenostObrazoviek))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZobrazitVytazenost = New ObneDor.Fw.Win.bSimpleButton()
        Me.BListBoxLCD = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.BListBoxLED = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BListBoxLCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BListBoxLED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZobrazitVytazenost)
        Me.BLayoutControl1.Controls.Add(Me.BListBoxLCD)
        Me.BLayoutControl1.Controls.Add(Me.BListBoxLED)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(501, 297)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonZobrazitVytazenost
        '
        Me.BSimpleButtonZobrazitVytazenost.Image = CType(resources.GetObject("BSimpleButtonZobrazitVytazenost.Image"), System.Drawing.Image)
        Me.BSimpleButtonZobrazitVytazenost.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonZobrazitVytazenost.Location = New System.Drawing.Point(255, 270)
        Me.BSimpleButtonZobrazitVytazenost.Name = "BSimpleButtonZobrazitVytazenost"
        Me.BSimpleButtonZobrazitVytazenost.Size = New System.Drawing.Size(241, 22)
        Me.BSimpleButtonZobrazitVytazenost.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZobrazitVytazenost.TabIndex = 93
        Me.BSimpleButtonZobrazitVytazenost.Text = resources.GetString("BSimpleButtonZobrazitVytazenost.Text")
        '
        'BListBoxLCD
        '
        Me.BListBoxLCD.Location = New System.Drawing.Point(258, 57)
        Me.BListBoxLCD.Name = "BListBoxLCD"
        Me.BListBoxLCD.Size = New System.Drawing.Size(235, 200)
        Me.BListBoxLCD.StyleController = Me.BLayoutControl1
        Me.BListBoxLCD.TabIndex = 68
        '
        'BListBoxLED
        '
        Me.BListBoxLED.Location = New System.Drawing.Point(8, 57)
        Me.BListBoxLED.Name = "BListBoxLED"
        Me.BListBoxLED.Size = New System.Drawing.Size(234, 200)
        Me.BListBoxLED.StyleController = Me.BLayoutControl1
        Me.BListBoxLED.TabIndex = 5
        '
        'BDateEditDatumDo
        '
        Me.BDateEditDatumDo.EditValue = Nothing
        Me.BDateEditDatumDo.EnterMoveNextControl = True
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDo.Location = New System.Drawing.Point(306, 5)
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumDo.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumDo.Properties.NullDate = New Date(0L)
        Me.BDateEditDatumDo.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumDo.Size = New System.Drawing.Size(190, 20)
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumDo.TabIndex = 67
        '
        'BDateEditDatumOd
        '
        Me.BDateEditDatumOd.EditValue = Nothing
        Me.BDateEditDatumOd.EnterMoveNextControl = True
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOd.Location = New System.Drawing.Point(56, 5)
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumOd.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumOd.Properties.NullDate = New Date(0L)
        Me.BDateEditDatumOd.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumOd.Size = New System.Drawing.Size(189, 20)
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumOd.TabIndex = 66
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlItem5, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(501, 297)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatumOd
        Me.LayoutControlItem1.CustomizationFormText = "Dátum od"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDatumDo
        Me.LayoutControlItem2.CustomizationFormText = "Dátum do"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(250, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(251, 30)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LED"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(250, 235)
        Me.LayoutControlGroup2.Text = "LED"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BListBoxLED
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(244, 210)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LCD"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(250, 30)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(251, 235)
        Me.LayoutControlGroup3.Text = "LCD"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BListBoxLCD
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(245, 210)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonZobrazitVytazenost
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(250, 265)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(251, 32)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 265)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(250, 32)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BDateEditDatumOd
        Me.LayoutControlItem46.CustomizationFormText = "Otvorené"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(349, 30)
        Me.LayoutControlItem46.Text = resources.GetString("LayoutControlItem46.Text")
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem46.TextToControlDistance = 5
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BDateEditDatumDo
        Me.LayoutControlItem47.CustomizationFormText = "Uzavreté"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(349, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(142, 30)
        Me.LayoutControlItem47.Text = resources.GetString("LayoutControlItem47.Text")
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem47.TextToControlDistance = 5
        '
        'EditVytazenostObrazoviek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(501, 297)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditVytazenostObrazoviek"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BListBoxLCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BListBoxLED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatumOd As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem46 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDo As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem47 As Fw.Win.bLayoutControlItem
    Friend WithEvents BListBoxLED As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BListBoxLCD As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZobrazitVytazenost As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
