Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GodMode
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GodMode))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditVB = New Fw.Win.bMemoEdit()
        Me.BSimpleButtonRun = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemRun = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVB = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BMemoEditVB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditVB)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonRun)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(717, 70, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(858, 476)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BMemoEditVB
        '
        Me.BMemoEditVB.Location = New System.Drawing.Point(12, 12)
        Me.BMemoEditVB.Name = "BMemoEditVB"
        Me.BMemoEditVB.NoUpAndDown = False
        Me.BMemoEditVB.Properties.AcceptsTab = True
        Me.BMemoEditVB.Properties.Appearance.Font = New System.Drawing.Font("Consolas", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BMemoEditVB.Properties.Appearance.Options.UseFont = True
        Me.BMemoEditVB.Size = New System.Drawing.Size(834, 426)
        Me.BMemoEditVB.StyleController = Me.BLayoutControlMain
        Me.BMemoEditVB.TabIndex = 6
        '
        'BSimpleButtonRun
        '
        Me.BSimpleButtonRun.EnterIndex = 0
        Me.BSimpleButtonRun.EnterMoveNextControl = False
        Me.BSimpleButtonRun.EnterStop = False
        Me.BSimpleButtonRun.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonRun.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonRun.Location = New System.Drawing.Point(640, 442)
        Me.BSimpleButtonRun.Name = "BSimpleButtonRun"
        Me.BSimpleButtonRun.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRun.Size = New System.Drawing.Size(206, 22)
        Me.BSimpleButtonRun.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonRun.TabIndex = 4
        Me.BSimpleButtonRun.Text = "Start"
        Me.BSimpleButtonRun.ToolTip = "Spustí kód"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.BLayoutControlItemRun, Me.BLayoutControlItemVB})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(858, 476)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 430)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(628, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemRun
        '
        Me.BLayoutControlItemRun.Control = Me.BSimpleButtonRun
        Me.BLayoutControlItemRun.Location = New System.Drawing.Point(628, 430)
        Me.BLayoutControlItemRun.Name = "BLayoutControlItemRun"
        Me.BLayoutControlItemRun.Size = New System.Drawing.Size(210, 26)
        Me.BLayoutControlItemRun.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemRun.TextVisible = False
        '
        'BLayoutControlItemVB
        '
        Me.BLayoutControlItemVB.Control = Me.BMemoEditVB
        Me.BLayoutControlItemVB.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemVB.Name = "BLayoutControlItemVB"
        Me.BLayoutControlItemVB.Size = New System.Drawing.Size(838, 430)
        Me.BLayoutControlItemVB.Text = "VB"
        Me.BLayoutControlItemVB.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVB.TextVisible = False
        '
        'GodMode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 476)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GodMode"
        Me.Text = "God Mode"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BMemoEditVB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents BSimpleButtonRun As bSimpleButton
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemRun As bLayoutControlItem
    Friend WithEvents BMemoEditVB As bMemoEdit
    Friend WithEvents BLayoutControlItemVB As bLayoutControlItem
End Class
End Namespace
