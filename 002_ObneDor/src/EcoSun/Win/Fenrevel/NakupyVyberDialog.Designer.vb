Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NakupyVyberDialog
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
        Me.BLayoutControl = New ObneDor.Fw.Win.bLayoutControl()
        Me.InfoVydaja = New DevExpress.XtraEditors.LabelControl()
        Me.UPanelGridVyber = New ObneDor.EcoSun.Win.Fenrevel.NakupyVyberPanelGrid()
        Me.Cudzie = New DevExpress.XtraEditors.CheckEdit()
        Me.Dovod = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdPouzitVyber = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdZrusit = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutInfoVydaja = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutGrid = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCudzie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDovod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceNadTlacidlami = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpacePredTlacidlami = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutPouzitVyber = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl.SuspendLayout()
        CType(Me.Cudzie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dovod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutInfoVydaja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCudzie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDovod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceNadTlacidlami, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpacePredTlacidlami, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPouzitVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl
        '
        Me.BLayoutControl.Controls.Add(Me.InfoVydaja)
        Me.BLayoutControl.Controls.Add(Me.UPanelGridVyber)
        Me.BLayoutControl.Controls.Add(Me.Cudzie)
        Me.BLayoutControl.Controls.Add(Me.Dovod)
        Me.BLayoutControl.Controls.Add(Me.cmdPouzitVyber)
        Me.BLayoutControl.Controls.Add(Me.cmdZrusit)
        Me.BLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl.Name = "BLayoutControl"
        Me.BLayoutControl.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl.Root = Me.Root
        Me.BLayoutControl.Size = New System.Drawing.Size(1000, 550)
        Me.BLayoutControl.TabIndex = 0
        '
        'InfoVydaja
        '
        Me.InfoVydaja.Location = New System.Drawing.Point(12, 12)
        Me.InfoVydaja.Name = "InfoVydaja"
        Me.InfoVydaja.Size = New System.Drawing.Size(976, 20)
        Me.InfoVydaja.StyleController = Me.BLayoutControl
        Me.InfoVydaja.TabIndex = 0
        '
        'UPanelGridVyber
        '
        Me.UPanelGridVyber.Location = New System.Drawing.Point(12, 36)
        Me.UPanelGridVyber.Name = "UPanelGridVyber"
        Me.UPanelGridVyber.Size = New System.Drawing.Size(976, 350)
        Me.UPanelGridVyber.TabIndex = 1
        '
        'Cudzie
        '
        Me.Cudzie.Location = New System.Drawing.Point(12, 390)
        Me.Cudzie.Name = "Cudzie"
        Me.Cudzie.Properties.Caption = "Zobraziť aj rezervácie iných zákazníkov"
        Me.Cudzie.Size = New System.Drawing.Size(976, 20)
        Me.Cudzie.StyleController = Me.BLayoutControl
        Me.Cudzie.TabIndex = 2
        '
        'Dovod
        '
        Me.Dovod.Location = New System.Drawing.Point(12, 414)
        Me.Dovod.Name = "Dovod"
        Me.Dovod.Properties.NullValuePrompt = "Dôvod narušenia cudzej rezervácie (iba pri jej výbere)"
        Me.Dovod.Size = New System.Drawing.Size(976, 66)
        Me.Dovod.StyleController = Me.BLayoutControl
        Me.Dovod.TabIndex = 3
        '
        'cmdPouzitVyber
        '
        Me.cmdPouzitVyber.Location = New System.Drawing.Point(728, 512)
        Me.cmdPouzitVyber.Name = "cmdPouzitVyber"
        Me.cmdPouzitVyber.Size = New System.Drawing.Size(126, 26)
        Me.cmdPouzitVyber.StyleController = Me.BLayoutControl
        Me.cmdPouzitVyber.TabIndex = 4
        Me.cmdPouzitVyber.Text = "Použiť výber"
        '
        'cmdZrusit
        '
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.Location = New System.Drawing.Point(858, 512)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.Size = New System.Drawing.Size(130, 26)
        Me.cmdZrusit.StyleController = Me.BLayoutControl
        Me.cmdZrusit.TabIndex = 5
        Me.cmdZrusit.Text = "Zrušiť"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutInfoVydaja, Me.LayoutGrid, Me.LayoutCudzie, Me.LayoutDovod, Me.EmptySpaceNadTlacidlami, Me.EmptySpacePredTlacidlami, Me.LayoutPouzitVyber, Me.LayoutZrusit})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1000, 550)
        Me.Root.TextVisible = False
        '
        'LayoutInfoVydaja
        '
        Me.LayoutInfoVydaja.Control = Me.InfoVydaja
        Me.LayoutInfoVydaja.Location = New System.Drawing.Point(0, 0)
        Me.LayoutInfoVydaja.Name = "LayoutInfoVydaja"
        Me.LayoutInfoVydaja.Size = New System.Drawing.Size(980, 24)
        Me.LayoutInfoVydaja.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutInfoVydaja.TextVisible = False
        '
        'LayoutGrid
        '
        Me.LayoutGrid.Control = Me.UPanelGridVyber
        Me.LayoutGrid.Location = New System.Drawing.Point(0, 24)
        Me.LayoutGrid.Name = "LayoutGrid"
        Me.LayoutGrid.Size = New System.Drawing.Size(980, 354)
        Me.LayoutGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutGrid.TextVisible = False
        '
        'LayoutCudzie
        '
        Me.LayoutCudzie.Control = Me.Cudzie
        Me.LayoutCudzie.Location = New System.Drawing.Point(0, 378)
        Me.LayoutCudzie.Name = "LayoutCudzie"
        Me.LayoutCudzie.Size = New System.Drawing.Size(980, 24)
        Me.LayoutCudzie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCudzie.TextVisible = False
        '
        'LayoutDovod
        '
        Me.LayoutDovod.Control = Me.Dovod
        Me.LayoutDovod.Location = New System.Drawing.Point(0, 402)
        Me.LayoutDovod.Name = "LayoutDovod"
        Me.LayoutDovod.Size = New System.Drawing.Size(980, 70)
        Me.LayoutDovod.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutDovod.TextVisible = False
        '
        'EmptySpaceNadTlacidlami
        '
        Me.EmptySpaceNadTlacidlami.AllowHotTrack = False
        Me.EmptySpaceNadTlacidlami.Location = New System.Drawing.Point(0, 472)
        Me.EmptySpaceNadTlacidlami.Name = "EmptySpaceNadTlacidlami"
        Me.EmptySpaceNadTlacidlami.Size = New System.Drawing.Size(980, 28)
        Me.EmptySpaceNadTlacidlami.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpacePredTlacidlami
        '
        Me.EmptySpacePredTlacidlami.AllowHotTrack = False
        Me.EmptySpacePredTlacidlami.Location = New System.Drawing.Point(0, 500)
        Me.EmptySpacePredTlacidlami.Name = "EmptySpacePredTlacidlami"
        Me.EmptySpacePredTlacidlami.Size = New System.Drawing.Size(716, 30)
        Me.EmptySpacePredTlacidlami.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutPouzitVyber
        '
        Me.LayoutPouzitVyber.Control = Me.cmdPouzitVyber
        Me.LayoutPouzitVyber.Location = New System.Drawing.Point(716, 500)
        Me.LayoutPouzitVyber.MaxSize = New System.Drawing.Size(130, 30)
        Me.LayoutPouzitVyber.MinSize = New System.Drawing.Size(130, 30)
        Me.LayoutPouzitVyber.Name = "LayoutPouzitVyber"
        Me.LayoutPouzitVyber.Size = New System.Drawing.Size(130, 30)
        Me.LayoutPouzitVyber.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutPouzitVyber.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutPouzitVyber.TextVisible = False
        '
        'LayoutZrusit
        '
        Me.LayoutZrusit.Control = Me.cmdZrusit
        Me.LayoutZrusit.Location = New System.Drawing.Point(846, 500)
        Me.LayoutZrusit.MaxSize = New System.Drawing.Size(134, 30)
        Me.LayoutZrusit.MinSize = New System.Drawing.Size(134, 30)
        Me.LayoutZrusit.Name = "LayoutZrusit"
        Me.LayoutZrusit.Size = New System.Drawing.Size(134, 30)
        Me.LayoutZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutZrusit.TextVisible = False
        '
        'NakupyVyberDialog
        '
        Me.AcceptButton = Me.cmdPouzitVyber
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdZrusit
        Me.ClientSize = New System.Drawing.Size(1000, 550)
        Me.Controls.Add(Me.BLayoutControl)
        Me.Name = "NakupyVyberDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Výber nákupov a rezervácií"
        CType(Me.BLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl.ResumeLayout(False)
        CType(Me.Cudzie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dovod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutInfoVydaja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCudzie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDovod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceNadTlacidlami, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpacePredTlacidlami, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPouzitVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents InfoVydaja As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UPanelGridVyber As ObneDor.EcoSun.Win.Fenrevel.NakupyVyberPanelGrid
    Friend WithEvents Cudzie As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Dovod As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdPouzitVyber As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdZrusit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutInfoVydaja As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutGrid As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutCudzie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDovod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceNadTlacidlami As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpacePredTlacidlami As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutPouzitVyber As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZrusit As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
