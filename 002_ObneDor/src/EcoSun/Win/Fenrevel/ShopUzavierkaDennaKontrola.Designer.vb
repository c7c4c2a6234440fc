Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopUzavierkaDennaKontrola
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopUzavierkaDennaKontrola))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl
        Me.BSpinEditDo = New ObneDor.Fw.Win.bSpinEdit
        Me.BSpinEditOd = New ObneDor.Fw.Win.bSpinEdit
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItemOd = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItemDo = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BSpinEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditDo)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditOd)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(485, 34, 492, 350))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(291, 121)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSpinEditDo
        '
        Me.BSpinEditDo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditDo.Location = New System.Drawing.Point(103, 36)
        Me.BSpinEditDo.Name = "BSpinEditDo"
        Me.BSpinEditDo.NoUpAndDown = True
        Me.BSpinEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditDo.Properties.Mask.EditMask = "f0"
        Me.BSpinEditDo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BSpinEditDo.Size = New System.Drawing.Size(109, 20)
        Me.BSpinEditDo.StyleController = Me.BLayoutControlMain
        Me.BSpinEditDo.TabIndex = 7
        '
        'BSpinEditOd
        '
        Me.BSpinEditOd.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditOd.Location = New System.Drawing.Point(103, 12)
        Me.BSpinEditOd.Name = "BSpinEditOd"
        Me.BSpinEditOd.NoUpAndDown = True
        Me.BSpinEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditOd.Properties.Mask.EditMask = "f0"
        Me.BSpinEditOd.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BSpinEditOd.Size = New System.Drawing.Size(109, 20)
        Me.BSpinEditOd.StyleController = Me.BLayoutControlMain
        Me.BSpinEditOd.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.Image = CType(resources.GetObject("BSimpleButtonZrusit.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(186, 87)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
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
        Me.BSimpleButtonOK.Image = CType(resources.GetObject("BSimpleButtonOK.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(70, 87)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(112, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "Spustiť"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.LayoutControlItemOd, Me.LayoutControlItemDo, Me.EmptySpaceItem3})
        Me.LayoutControlGroupMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(291, 121)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem1.Location = New System.Drawing.Point(58, 75)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(116, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(271, 27)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(174, 75)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(97, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 75)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(58, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemOd
        '
        Me.LayoutControlItemOd.Control = Me.BSpinEditOd
        Me.LayoutControlItemOd.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOd.Name = "LayoutControlItemOd"
        Me.LayoutControlItemOd.Size = New System.Drawing.Size(204, 24)
        Me.LayoutControlItemOd.Text = "Od čísla uzávierky"
        Me.LayoutControlItemOd.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItemDo
        '
        Me.LayoutControlItemDo.Control = Me.BSpinEditDo
        Me.LayoutControlItemDo.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemDo.Name = "LayoutControlItemDo"
        Me.LayoutControlItemDo.Size = New System.Drawing.Size(204, 24)
        Me.LayoutControlItemDo.Text = "Po číslo"
        Me.LayoutControlItemDo.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(204, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(67, 48)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'ShopUzavierkaDennaKontrola
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(291, 121)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ShopUzavierkaDennaKontrola"
        Me.Text = "Kontrola OASIS dokladov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BSpinEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSpinEditDo As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BSpinEditOd As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
