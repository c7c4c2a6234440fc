Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopUhradaFakturyHotovostna
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopUhradaFakturyHotovostna))
        Me.bLayoutControl = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditUhrada = New ObneDor.Fw.Win.bSpinEdit()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemUhrada = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControl.SuspendLayout()
        CType(Me.BSpinEditUhrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUhrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControl
        '
        Me.bLayoutControl.Controls.Add(Me.BSpinEditUhrada)
        Me.bLayoutControl.Controls.Add(Me.cmdZrusit)
        Me.bLayoutControl.Controls.Add(Me.cmdOK)
        Me.bLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControl.Name = "bLayoutControl"
        Me.bLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(835, 135, 470, 350)
        Me.bLayoutControl.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControl.Root = Me.Root
        Me.bLayoutControl.Size = New System.Drawing.Size(277, 110)
        Me.bLayoutControl.TabIndex = 0
        Me.bLayoutControl.Text = "BLayoutControl1"
        '
        'BSpinEditUhrada
        '
        Me.BSpinEditUhrada.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditUhrada.Location = New System.Drawing.Point(52, 12)
        Me.BSpinEditUhrada.Name = "BSpinEditUhrada"
        Me.BSpinEditUhrada.NoUpAndDown = True
        Me.BSpinEditUhrada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus)})
        Me.BSpinEditUhrada.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.BSpinEditUhrada.Properties.Mask.EditMask = "c"
        Me.BSpinEditUhrada.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BSpinEditUhrada.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BSpinEditUhrada.Properties.MinValue = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.BSpinEditUhrada.Size = New System.Drawing.Size(150, 20)
        Me.BSpinEditUhrada.StyleController = Me.bLayoutControl
        Me.BSpinEditUhrada.TabIndex = 5
        '
        'cmdZrusit
        '
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdZrusit.Location = New System.Drawing.Point(184, 76)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.Size = New System.Drawing.Size(81, 22)
        Me.cmdZrusit.StyleController = Me.bLayoutControl
        Me.cmdZrusit.TabIndex = 2
        Me.cmdZrusit.Text = "Zrušiť"
        '
        'cmdOK
        '
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.ImageOptions.Image = CType(resources.GetObject("cmdOK.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(85, 76)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.Size = New System.Drawing.Size(95, 22)
        Me.cmdOK.StyleController = Me.bLayoutControl
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItemUhrada, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(277, 110)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdOK
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(73, 64)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(99, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdZrusit
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(172, 64)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(85, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 64)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(73, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(257, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemUhrada
        '
        Me.LayoutControlItemUhrada.Control = Me.BSpinEditUhrada
        Me.LayoutControlItemUhrada.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemUhrada.Name = "LayoutControlItemUhrada"
        Me.LayoutControlItemUhrada.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItemUhrada.Text = "Úhrada"
        Me.LayoutControlItemUhrada.TextSize = New System.Drawing.Size(35, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(194, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(63, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'ShopUhradaFakturyHotovostna
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 110)
        Me.Controls.Add(Me.bLayoutControl)
        Me.Name = "ShopUhradaFakturyHotovostna"
        Me.Text = "Úhrada cez SHOP"
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControl.ResumeLayout(False)
        CType(Me.BSpinEditUhrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUhrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bLayoutControl As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSpinEditUhrada As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemUhrada As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
