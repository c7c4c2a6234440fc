Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPamStravovacieJednotky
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridJednoty = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridCeny = New ObneDor.Fw.Win.uPanelGrid()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutJednoty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutJednoty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridJednoty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCeny)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(1100, 720)
        Me.BLayoutControl1.TabIndex = 0
        '
        'UPanelGridJednoty
        '
        Me.UPanelGridJednoty.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridJednoty.Name = "UPanelGridJednoty"
        Me.UPanelGridJednoty.Size = New System.Drawing.Size(1076, 332)
        Me.UPanelGridJednoty.TabIndex = 0
        Me.UPanelGridJednoty.UseQuickSearch = True
        '
        'UPanelGridCeny
        '
        Me.UPanelGridCeny.Location = New System.Drawing.Point(12, 353)
        Me.UPanelGridCeny.Name = "UPanelGridCeny"
        Me.UPanelGridCeny.Size = New System.Drawing.Size(1076, 355)
        Me.UPanelGridCeny.TabIndex = 1
        Me.UPanelGridCeny.UseQuickSearch = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutJednoty, Me.SplitterItem1, Me.LayoutCeny})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1100, 720)
        Me.Root.TextVisible = False
        '
        'LayoutJednoty
        '
        Me.LayoutJednoty.Control = Me.UPanelGridJednoty
        Me.LayoutJednoty.Location = New System.Drawing.Point(0, 0)
        Me.LayoutJednoty.Name = "LayoutJednoty"
        Me.LayoutJednoty.Size = New System.Drawing.Size(1080, 336)
        Me.LayoutJednoty.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 336)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1080, 5)
        '
        'LayoutCeny
        '
        Me.LayoutCeny.Control = Me.UPanelGridCeny
        Me.LayoutCeny.Location = New System.Drawing.Point(0, 341)
        Me.LayoutCeny.Name = "LayoutCeny"
        Me.LayoutCeny.Size = New System.Drawing.Size(1080, 359)
        Me.LayoutCeny.TextVisible = False
        '
        'GridPamStravovacieJednoty
        '
        Me.ClientSize = New System.Drawing.Size(1100, 720)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPamStravovacieJednoty"
        Me.Text = "Stravovacie jednoty"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutJednoty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCeny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridJednoty As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridCeny As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutJednoty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents LayoutCeny As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
