<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogOtazka
    Inherits bXtraForm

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
        Me.BLabelControlText = New ObneDor.Fw.Win.bLabelControl()
        Me.BSimpleButtonOdpoved4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdpoved3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdpoved2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdpoved1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemOdpoved1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdpoved2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdpoved3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdpoved4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimerOdpoved = New ObneDor.Fw.Win.bTimer()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdpoved1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdpoved2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdpoved3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdpoved4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLabelControlText)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOdpoved4)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOdpoved3)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOdpoved2)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOdpoved1)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(747, 0, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(491, 145)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BLabelControlText
        '
        Me.BLabelControlText.Appearance.Options.UseTextOptions = True
        Me.BLabelControlText.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControlText.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLabelControlText.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLabelControlText.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelControlText.FontAutoSize = False
        Me.BLabelControlText.Location = New System.Drawing.Point(12, 12)
        Me.BLabelControlText.Name = "BLabelControlText"
        Me.BLabelControlText.Size = New System.Drawing.Size(467, 85)
        Me.BLabelControlText.StyleController = Me.BLayoutControlMain
        Me.BLabelControlText.TabIndex = 8
        Me.BLabelControlText.Text = "Toto je otázka, je to dobrý príklad?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1-Áno" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2-Nie"
        '
        'BSimpleButtonOdpoved4
        '
        Me.BSimpleButtonOdpoved4.EnterIndex = 0
        Me.BSimpleButtonOdpoved4.EnterMoveNextControl = False
        Me.BSimpleButtonOdpoved4.EnterStop = False
        Me.BSimpleButtonOdpoved4.Location = New System.Drawing.Point(367, 111)
        Me.BSimpleButtonOdpoved4.Name = "BSimpleButtonOdpoved4"
        Me.BSimpleButtonOdpoved4.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdpoved4.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonOdpoved4.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOdpoved4.TabIndex = 7
        Me.BSimpleButtonOdpoved4.Text = "BSimpleButton4"
        '
        'BSimpleButtonOdpoved3
        '
        Me.BSimpleButtonOdpoved3.EnterIndex = 0
        Me.BSimpleButtonOdpoved3.EnterMoveNextControl = False
        Me.BSimpleButtonOdpoved3.EnterStop = False
        Me.BSimpleButtonOdpoved3.Location = New System.Drawing.Point(14, 111)
        Me.BSimpleButtonOdpoved3.Name = "BSimpleButtonOdpoved3"
        Me.BSimpleButtonOdpoved3.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdpoved3.Size = New System.Drawing.Size(109, 22)
        Me.BSimpleButtonOdpoved3.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOdpoved3.TabIndex = 6
        Me.BSimpleButtonOdpoved3.Text = "BSimpleButton3"
        '
        'BSimpleButtonOdpoved2
        '
        Me.BSimpleButtonOdpoved2.EnterIndex = 0
        Me.BSimpleButtonOdpoved2.EnterMoveNextControl = False
        Me.BSimpleButtonOdpoved2.EnterStop = False
        Me.BSimpleButtonOdpoved2.Location = New System.Drawing.Point(249, 111)
        Me.BSimpleButtonOdpoved2.Name = "BSimpleButtonOdpoved2"
        Me.BSimpleButtonOdpoved2.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdpoved2.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonOdpoved2.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOdpoved2.TabIndex = 5
        Me.BSimpleButtonOdpoved2.Text = "BSimpleButton2"
        '
        'BSimpleButtonOdpoved1
        '
        Me.BSimpleButtonOdpoved1.EnterIndex = 0
        Me.BSimpleButtonOdpoved1.EnterMoveNextControl = False
        Me.BSimpleButtonOdpoved1.EnterStop = False
        Me.BSimpleButtonOdpoved1.Location = New System.Drawing.Point(131, 111)
        Me.BSimpleButtonOdpoved1.Name = "BSimpleButtonOdpoved1"
        Me.BSimpleButtonOdpoved1.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdpoved1.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonOdpoved1.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOdpoved1.TabIndex = 4
        Me.BSimpleButtonOdpoved1.Text = "BSimpleButton1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemOdpoved1, Me.BLayoutControlItemOdpoved2, Me.BLayoutControlItemOdpoved3, Me.BLayoutControlItemOdpoved4, Me.EmptySpaceItem5, Me.BLayoutControlItem5})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(491, 145)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemOdpoved1
        '
        Me.BLayoutControlItemOdpoved1.Control = Me.BSimpleButtonOdpoved1
        Me.BLayoutControlItemOdpoved1.Location = New System.Drawing.Point(117, 99)
        Me.BLayoutControlItemOdpoved1.Name = "BLayoutControlItemOdpoved1"
        Me.BLayoutControlItemOdpoved1.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 2, 2)
        Me.BLayoutControlItemOdpoved1.Size = New System.Drawing.Size(118, 26)
        Me.BLayoutControlItemOdpoved1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdpoved1.TextVisible = False
        '
        'BLayoutControlItemOdpoved2
        '
        Me.BLayoutControlItemOdpoved2.Control = Me.BSimpleButtonOdpoved2
        Me.BLayoutControlItemOdpoved2.Location = New System.Drawing.Point(235, 99)
        Me.BLayoutControlItemOdpoved2.Name = "BLayoutControlItemOdpoved2"
        Me.BLayoutControlItemOdpoved2.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 2, 2)
        Me.BLayoutControlItemOdpoved2.Size = New System.Drawing.Size(118, 26)
        Me.BLayoutControlItemOdpoved2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdpoved2.TextVisible = False
        '
        'BLayoutControlItemOdpoved3
        '
        Me.BLayoutControlItemOdpoved3.Control = Me.BSimpleButtonOdpoved3
        Me.BLayoutControlItemOdpoved3.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItemOdpoved3.Name = "BLayoutControlItemOdpoved3"
        Me.BLayoutControlItemOdpoved3.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 2, 2)
        Me.BLayoutControlItemOdpoved3.Size = New System.Drawing.Size(117, 26)
        Me.BLayoutControlItemOdpoved3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdpoved3.TextVisible = False
        '
        'BLayoutControlItemOdpoved4
        '
        Me.BLayoutControlItemOdpoved4.Control = Me.BSimpleButtonOdpoved4
        Me.BLayoutControlItemOdpoved4.Location = New System.Drawing.Point(353, 99)
        Me.BLayoutControlItemOdpoved4.Name = "BLayoutControlItemOdpoved4"
        Me.BLayoutControlItemOdpoved4.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 2, 2)
        Me.BLayoutControlItemOdpoved4.Size = New System.Drawing.Size(118, 26)
        Me.BLayoutControlItemOdpoved4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdpoved4.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(471, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLabelControlText
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(14, 17)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(471, 89)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BTimerOdpoved
        '
        '
        'DialogOtazka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 145)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogOtazka"
        Me.Text = "Otázka"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdpoved1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdpoved2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdpoved3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdpoved4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BSimpleButtonOdpoved4 As bSimpleButton
    Friend WithEvents BSimpleButtonOdpoved3 As bSimpleButton
    Friend WithEvents BSimpleButtonOdpoved2 As bSimpleButton
    Friend WithEvents BSimpleButtonOdpoved1 As bSimpleButton
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BLayoutControlItemOdpoved1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemOdpoved2 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemOdpoved3 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemOdpoved4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabelControlText As bLabelControl
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BTimerOdpoved As bTimer
End Class
