Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PamStravovanieImportNahlad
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

    ' The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControlStav = New DevExpress.XtraEditors.LabelControl()
        Me.BSimpleButtonImportovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutGrid = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutImportovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutImportovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.GridControl1)
        Me.BLayoutControl1.Controls.Add(Me.LabelControlStav)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportovat)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(980, 620)
        Me.BLayoutControl1.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(956, 526)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LabelControlStav
        '
        Me.LabelControlStav.Appearance.Options.UseTextOptions = True
        Me.LabelControlStav.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControlStav.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlStav.Location = New System.Drawing.Point(12, 542)
        Me.LabelControlStav.Name = "LabelControlStav"
        Me.LabelControlStav.Size = New System.Drawing.Size(956, 32)
        Me.LabelControlStav.TabIndex = 1
        '
        'BSimpleButtonImportovat
        '
        Me.BSimpleButtonImportovat.Location = New System.Drawing.Point(692, 578)
        Me.BSimpleButtonImportovat.Name = "BSimpleButtonImportovat"
        Me.BSimpleButtonImportovat.Size = New System.Drawing.Size(134, 30)
        Me.BSimpleButtonImportovat.TabIndex = 2
        Me.BSimpleButtonImportovat.Text = "Importovať"
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(830, 578)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(138, 30)
        Me.BSimpleButtonZrusit.TabIndex = 3
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutGrid, Me.LayoutStav, Me.EmptySpaceItem1, Me.LayoutImportovat, Me.LayoutZrusit})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(980, 620)
        Me.Root.TextVisible = False
        '
        'LayoutGrid
        '
        Me.LayoutGrid.Control = Me.GridControl1
        Me.LayoutGrid.Location = New System.Drawing.Point(0, 0)
        Me.LayoutGrid.Name = "LayoutGrid"
        Me.LayoutGrid.Size = New System.Drawing.Size(960, 530)
        Me.LayoutGrid.TextVisible = False
        '
        'LayoutStav
        '
        Me.LayoutStav.Control = Me.LabelControlStav
        Me.LayoutStav.Location = New System.Drawing.Point(0, 530)
        Me.LayoutStav.Name = "LayoutStav"
        Me.LayoutStav.Size = New System.Drawing.Size(960, 36)
        Me.LayoutStav.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 566)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(680, 34)
        '
        'LayoutImportovat
        '
        Me.LayoutImportovat.Control = Me.BSimpleButtonImportovat
        Me.LayoutImportovat.Location = New System.Drawing.Point(680, 566)
        Me.LayoutImportovat.Name = "LayoutImportovat"
        Me.LayoutImportovat.Size = New System.Drawing.Size(138, 34)
        Me.LayoutImportovat.TextVisible = False
        '
        'LayoutZrusit
        '
        Me.LayoutZrusit.Control = Me.BSimpleButtonZrusit
        Me.LayoutZrusit.Location = New System.Drawing.Point(818, 566)
        Me.LayoutZrusit.Name = "LayoutZrusit"
        Me.LayoutZrusit.Size = New System.Drawing.Size(142, 34)
        Me.LayoutZrusit.TextVisible = False
        '
        'PamStravovanieImportNahlad
        '
        Me.AcceptButton = Me.BSimpleButtonImportovat
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(980, 620)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "PamStravovanieImportNahlad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Náhľad importu stravovania"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutImportovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControlStav As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BSimpleButtonImportovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutGrid As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutImportovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
