Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BjPrehladStroj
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
        Me.ucBjScanGridPracoviskoP = New ObneDor.EcoSun.Win.ucBjScanGrid()
        Me.ucBjScanGridPracoviskoL = New ObneDor.EcoSun.Win.ucBjScanGrid()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemPracoviskoL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPracoviskoP = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracoviskoL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracoviskoP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.ucBjScanGridPracoviskoP)
        Me.BLayoutControlMain.Controls.Add(Me.ucBjScanGridPracoviskoL)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1270, 328, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(1106, 684)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'ucBjScanGridPracoviskoP
        '
        Me.ucBjScanGridPracoviskoP.Location = New System.Drawing.Point(7, 354)
        Me.ucBjScanGridPracoviskoP.Name = "ucBjScanGridPracoviskoP"
        Me.ucBjScanGridPracoviskoP.Size = New System.Drawing.Size(1092, 323)
        Me.ucBjScanGridPracoviskoP.TabIndex = 8
        '
        'ucBjScanGridPracoviskoL
        '
        Me.ucBjScanGridPracoviskoL.Location = New System.Drawing.Point(7, 7)
        Me.ucBjScanGridPracoviskoL.Name = "ucBjScanGridPracoviskoL"
        Me.ucBjScanGridPracoviskoL.Size = New System.Drawing.Size(1092, 333)
        Me.ucBjScanGridPracoviskoL.TabIndex = 7
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPracoviskoL, Me.EmptySpaceItem1, Me.BLayoutControlItemPracoviskoP})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.Root.Size = New System.Drawing.Size(1106, 684)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemPracoviskoL
        '
        Me.BLayoutControlItemPracoviskoL.Control = Me.ucBjScanGridPracoviskoL
        Me.BLayoutControlItemPracoviskoL.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPracoviskoL.Name = "BLayoutControlItemPracoviskoL"
        Me.BLayoutControlItemPracoviskoL.Size = New System.Drawing.Size(1096, 337)
        Me.BLayoutControlItemPracoviskoL.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPracoviskoL.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 337)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1096, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPracoviskoP
        '
        Me.BLayoutControlItemPracoviskoP.Control = Me.ucBjScanGridPracoviskoP
        Me.BLayoutControlItemPracoviskoP.Location = New System.Drawing.Point(0, 347)
        Me.BLayoutControlItemPracoviskoP.Name = "BLayoutControlItemPracoviskoP"
        Me.BLayoutControlItemPracoviskoP.Size = New System.Drawing.Size(1096, 327)
        Me.BLayoutControlItemPracoviskoP.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPracoviskoP.TextVisible = False
        '
        'BjPrehladStroj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1106, 684)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "BjPrehladStroj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Prehľad výroby za stroj"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracoviskoL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracoviskoP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents ucBjScanGridPracoviskoL As ucBjScanGrid
    Friend WithEvents BLayoutControlItemPracoviskoL As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ucBjScanGridPracoviskoP As ucBjScanGrid
    Friend WithEvents BLayoutControlItemPracoviskoP As Fw.Win.bLayoutControlItem
End Class
End Namespace
