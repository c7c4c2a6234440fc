Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RumunskyFM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RumunskyFM))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditKartou = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditCelkom = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemGenerovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKartou = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BSpinEditKartou.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditKartou)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditCelkom)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGenerovat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(568, 201, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(346, 118)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSpinEditKartou
        '
        Me.BSpinEditKartou.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditKartou.Location = New System.Drawing.Point(80, 36)
        Me.BSpinEditKartou.Name = "BSpinEditKartou"
        Me.BSpinEditKartou.NoUpAndDown = True
        Me.BSpinEditKartou.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSpinEditKartou.Properties.Mask.EditMask = "n2"
        Me.BSpinEditKartou.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BSpinEditKartou.Size = New System.Drawing.Size(144, 20)
        Me.BSpinEditKartou.StyleController = Me.BLayoutControlMain
        Me.BSpinEditKartou.TabIndex = 7
        '
        'BSpinEditCelkom
        '
        Me.BSpinEditCelkom.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditCelkom.Location = New System.Drawing.Point(80, 12)
        Me.BSpinEditCelkom.Name = "BSpinEditCelkom"
        Me.BSpinEditCelkom.NoUpAndDown = True
        Me.BSpinEditCelkom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSpinEditCelkom.Properties.Mask.EditMask = "n2"
        Me.BSpinEditCelkom.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BSpinEditCelkom.Properties.ReadOnly = True
        Me.BSpinEditCelkom.Size = New System.Drawing.Size(144, 20)
        Me.BSpinEditCelkom.StyleController = Me.BLayoutControlMain
        Me.BSpinEditCelkom.TabIndex = 6
        Me.BSpinEditCelkom.TabStop = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(243, 84)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(91, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonGenerovat
        '
        Me.BSimpleButtonGenerovat.EnterIndex = 0
        Me.BSimpleButtonGenerovat.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovat.EnterStop = False
        Me.BSimpleButtonGenerovat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenerovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenerovat.Location = New System.Drawing.Point(107, 84)
        Me.BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        Me.BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovat.Size = New System.Drawing.Size(132, 22)
        Me.BSimpleButtonGenerovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGenerovat.TabIndex = 4
        Me.BSimpleButtonGenerovat.Text = "Generovať"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemGenerovat, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemCelkom, Me.BLayoutControlItemKartou, Me.EmptySpaceItem3})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(346, 118)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(326, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(95, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemGenerovat
        '
        Me.BLayoutControlItemGenerovat.Control = Me.BSimpleButtonGenerovat
        Me.BLayoutControlItemGenerovat.Location = New System.Drawing.Point(95, 72)
        Me.BLayoutControlItemGenerovat.Name = "BLayoutControlItemGenerovat"
        Me.BLayoutControlItemGenerovat.Size = New System.Drawing.Size(136, 26)
        Me.BLayoutControlItemGenerovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGenerovat.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(231, 72)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(95, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemCelkom
        '
        Me.BLayoutControlItemCelkom.Control = Me.BSpinEditCelkom
        Me.BLayoutControlItemCelkom.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemCelkom.Name = "BLayoutControlItemCelkom"
        Me.BLayoutControlItemCelkom.Size = New System.Drawing.Size(216, 24)
        Me.BLayoutControlItemCelkom.Text = "Suma celkom"
        Me.BLayoutControlItemCelkom.TextSize = New System.Drawing.Size(65, 13)
        '
        'BLayoutControlItemKartou
        '
        Me.BLayoutControlItemKartou.Control = Me.BSpinEditKartou
        Me.BLayoutControlItemKartou.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemKartou.Name = "BLayoutControlItemKartou"
        Me.BLayoutControlItemKartou.Size = New System.Drawing.Size(216, 24)
        Me.BLayoutControlItemKartou.Text = "Z toho kartou"
        Me.BLayoutControlItemKartou.TextSize = New System.Drawing.Size(65, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(216, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(110, 48)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'RumunskyFM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(346, 118)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.MinimumSize = New System.Drawing.Size(320, 120)
        Me.Name = "RumunskyFM"
        Me.Text = "Úhrada cez RO fiškálny modul"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BSpinEditKartou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemGenerovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditKartou As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BSpinEditCelkom As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemKartou As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
