Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopPredajHeslo
    Inherits bXtraFormEcoSun

    'XtraForm overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopPredajHeslo))
        Me.bLayoutControl = New ObneDor.Fw.Win.bLayoutControl()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTextEditHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemHeslo = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControl.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControl
        '
        Me.bLayoutControl.Controls.Add(Me.BTextEditHeslo)
        Me.bLayoutControl.Controls.Add(Me.cmdZrusit)
        Me.bLayoutControl.Controls.Add(Me.cmdOK)
        Me.bLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControl.Name = "bLayoutControl"
        Me.bLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(835, 135, 250, 350)
        Me.bLayoutControl.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControl.Root = Me.Root
        Me.bLayoutControl.Size = New System.Drawing.Size(309, 90)
        Me.bLayoutControl.TabIndex = 0
        Me.bLayoutControl.Text = "BLayoutControl1"
        '
        'cmdZrusit
        '
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.Image = CType(resources.GetObject("cmdZrusit.Image"), System.Drawing.Image)
        Me.cmdZrusit.Location = New System.Drawing.Point(221, 56)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.Size = New System.Drawing.Size(76, 22)
        Me.cmdZrusit.StyleController = Me.bLayoutControl
        Me.cmdZrusit.TabIndex = 2
        Me.cmdZrusit.Text = "Zrušiť"
        '
        'cmdOK
        '
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(110, 56)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(107, 22)
        Me.cmdOK.StyleController = Me.bLayoutControl
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItemHeslo})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(309, 90)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdOK
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(98, 44)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(111, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdZrusit
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(209, 44)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(80, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(98, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(289, 20)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTextEditHeslo
        '
        Me.BTextEditHeslo.EnterIndex = 0
        Me.BTextEditHeslo.EnterStop = False
        Me.BTextEditHeslo.HodnotaAutomatickyPamatat = False
        Me.BTextEditHeslo.Location = New System.Drawing.Point(43, 12)
        Me.BTextEditHeslo.Name = "BTextEditHeslo"
        Me.BTextEditHeslo.NoUpAndDown = True
        Me.BTextEditHeslo.Properties.UseSystemPasswordChar = True
        Me.BTextEditHeslo.ReadOnlyKeepNormalColors = True
        Me.BTextEditHeslo.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHeslo.StyleController = Me.bLayoutControl
        Me.BTextEditHeslo.TabIndex = 4
        '
        'LayoutControlItemHeslo
        '
        Me.LayoutControlItemHeslo.Control = Me.BTextEditHeslo
        Me.LayoutControlItemHeslo.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemHeslo.Name = "LayoutControlItemHeslo"
        Me.LayoutControlItemHeslo.Size = New System.Drawing.Size(289, 24)
        Me.LayoutControlItemHeslo.Text = "Heslo"
        Me.LayoutControlItemHeslo.TextSize = New System.Drawing.Size(26, 13)
        '
        'ShopPredajHeslo
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdZrusit
        Me.ClientSize = New System.Drawing.Size(309, 90)
        Me.Controls.Add(Me.bLayoutControl)
        Me.Name = "ShopPredajHeslo"
        Me.Text = "Operácia vyžaduje overenie"
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControl.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHeslo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bLayoutControl As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditHeslo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemHeslo As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
