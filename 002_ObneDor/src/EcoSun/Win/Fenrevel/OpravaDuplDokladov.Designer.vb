Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class OpravaDuplDokladov
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZruš = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonZapni = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BMemoEditChyby = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditChyby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditChyby)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZapni)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZruš)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(636, 301, 650, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(575, 259)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.Location = New System.Drawing.Point(288, 12)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(275, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 9
        Me.BSimpleButton2.Text = "Najdi duplicitné čislo "
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.Location = New System.Drawing.Point(12, 12)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(272, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 8
        Me.BSimpleButton1.Text = "Najdi duplicitné čislo "
        '
        'BSimpleButtonZruš
        '
        Me.BSimpleButtonZruš.EnterIndex = 0
        Me.BSimpleButtonZruš.EnterMoveNextControl = False
        Me.BSimpleButtonZruš.EnterStop = False
        Me.BSimpleButtonZruš.Location = New System.Drawing.Point(446, 225)
        Me.BSimpleButtonZruš.Name = "BSimpleButtonZruš"
        Me.BSimpleButtonZruš.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZruš.Size = New System.Drawing.Size(117, 22)
        Me.BSimpleButtonZruš.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZruš.TabIndex = 7
        Me.BSimpleButtonZruš.Text = "Zruš"
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5, Me.BLayoutControlItem4, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(575, 259)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BSimpleButton1
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(276, 26)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSimpleButtonZruš
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(434, 213)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(121, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(276, 26)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(279, 26)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 213)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(434, 26)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButton2
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(276, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(279, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BSimpleButtonZapni
        '
        Me.BSimpleButtonZapni.EnterIndex = 0
        Me.BSimpleButtonZapni.EnterMoveNextControl = False
        Me.BSimpleButtonZapni.EnterStop = False
        Me.BSimpleButtonZapni.Location = New System.Drawing.Point(12, 38)
        Me.BSimpleButtonZapni.Name = "BSimpleButtonZapni"
        Me.BSimpleButtonZapni.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZapni.Size = New System.Drawing.Size(272, 22)
        Me.BSimpleButtonZapni.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZapni.TabIndex = 10
        Me.BSimpleButtonZapni.Text = "Zapni Unique"
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonZapni
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 26)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(276, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BMemoEditChyby
        '
        Me.BMemoEditChyby.Location = New System.Drawing.Point(12, 64)
        Me.BMemoEditChyby.Name = "BMemoEditChyby"
        Me.BMemoEditChyby.NoUpAndDown = False
        Me.BMemoEditChyby.Properties.ReadOnly = True
        Me.BMemoEditChyby.Size = New System.Drawing.Size(551, 157)
        Me.BMemoEditChyby.StyleController = Me.BLayoutControl1
        Me.BMemoEditChyby.TabIndex = 11
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BMemoEditChyby
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 52)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(555, 161)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'OpravaDuplDokladov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 259)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "OpravaDuplDokladov"
        Me.Text = "Opravne funkcie dokladov"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditChyby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZruš As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZapni As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditChyby As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
