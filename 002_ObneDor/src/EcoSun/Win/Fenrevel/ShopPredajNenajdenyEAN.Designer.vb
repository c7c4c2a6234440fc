Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ShopPredajNenajdenyEAN
    Inherits bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopPredajNenajdenyEAN))
        Me.BLayoutControlMain = New bLayoutControl()
        Me.BSimpleButtonZatvorit = New bSimpleButton()
        Me.LayoutControlGroupRoot = New bLayoutControlGroup()
        Me.LayoutControlItemZatvorit = New bLayoutControlItem()
        Me.EmptySpaceItemText = New bEmptySpaceItem()
        Me.EmptySpaceItem2 = New bEmptySpaceItem()
        Me.EmptySpaceItem1 = New bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZatvorit)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(394, 293, 450, 400)
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(448, 112)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonZatvorit
        '
        Me.BSimpleButtonZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZatvorit.EnterIndex = 0
        Me.BSimpleButtonZatvorit.EnterMoveNextControl = False
        Me.BSimpleButtonZatvorit.EnterStop = False
        Me.BSimpleButtonZatvorit.Image = CType(resources.GetObject("BSimpleButtonZatvorit.Image"), System.Drawing.Image)
        Me.BSimpleButtonZatvorit.Location = New System.Drawing.Point(178, 78)
        Me.BSimpleButtonZatvorit.Name = "BSimpleButtonZatvorit"
        Me.BSimpleButtonZatvorit.Size = New System.Drawing.Size(93, 22)
        Me.BSimpleButtonZatvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZatvorit.TabIndex = 4
        Me.BSimpleButtonZatvorit.Text = "OK"
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZatvorit, Me.EmptySpaceItemText, Me.EmptySpaceItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroupRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(448, 112)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemZatvorit
        '
        Me.LayoutControlItemZatvorit.Control = Me.BSimpleButtonZatvorit
        Me.LayoutControlItemZatvorit.Location = New System.Drawing.Point(166, 66)
        Me.LayoutControlItemZatvorit.Name = "LayoutControlItemZatvorit"
        Me.LayoutControlItemZatvorit.Size = New System.Drawing.Size(97, 26)
        Me.LayoutControlItemZatvorit.Text = "Zatvoriť"
        Me.LayoutControlItemZatvorit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZatvorit.TextVisible = False
        '
        'EmptySpaceItemText
        '
        Me.EmptySpaceItemText.AllowHotTrack = False
        Me.EmptySpaceItemText.AppearanceItemCaption.FontSizeDelta = 4
        Me.EmptySpaceItemText.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItemText.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemText.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EmptySpaceItemText.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItemText.Name = "EmptySpaceItemText"
        Me.EmptySpaceItemText.Size = New System.Drawing.Size(428, 66)
        Me.EmptySpaceItemText.Text = "EAN 1234567890123 nebol nájdený!"
        Me.EmptySpaceItemText.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItemText.TextVisible = True
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 66)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(166, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(263, 66)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(165, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'ShopPredajNenajdenyEAN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZatvorit
        Me.ClientSize = New System.Drawing.Size(448, 112)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ShopPredajNenajdenyEAN"
        Me.Text = "Pozor"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BSimpleButtonZatvorit As bSimpleButton
    Friend WithEvents LayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents LayoutControlItemZatvorit As bLayoutControlItem
    Friend WithEvents EmptySpaceItemText As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
End Class
End Namespace
