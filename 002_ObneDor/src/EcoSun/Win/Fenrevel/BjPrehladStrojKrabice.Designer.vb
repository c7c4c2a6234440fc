Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BjPrehladStrojKrabice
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
        Me.ucBjScanGridPracoviskoL = New ObneDor.EcoSun.Win.ucBjScanGrid()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemPracoviskoL = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracoviskoL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.ucBjScanGridPracoviskoL)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1270, 328, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(1106, 684)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'ucBjScanGridPracoviskoL
        '
        Me.ucBjScanGridPracoviskoL.Location = New System.Drawing.Point(7, 7)
        Me.ucBjScanGridPracoviskoL.Name = "ucBjScanGridPracoviskoL"
        Me.ucBjScanGridPracoviskoL.Size = New System.Drawing.Size(1092, 670)
        Me.ucBjScanGridPracoviskoL.TabIndex = 7
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPracoviskoL})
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
        Me.BLayoutControlItemPracoviskoL.Size = New System.Drawing.Size(1096, 674)
        Me.BLayoutControlItemPracoviskoL.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPracoviskoL.TextVisible = False
        '
        'BjPrehladStrojKrabice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1106, 684)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "BjPrehladStrojKrabice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Prehľad výroby krabíc za stroj"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracoviskoL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents ucBjScanGridPracoviskoL As ucBjScanGrid
    Friend WithEvents BLayoutControlItemPracoviskoL As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
