Namespace EcoSun.Win.Fenrevel
''' <summary>
''' s14g002k: the approval tab of GridPE, GridOVPFD and GridEfakturyPrijate places this control and binds its two
''' grids: UPanelGrid1 (the approval steps, child of the document grid) and UPanelGrid2 (the actions, child of
''' UPanelGrid1). Laid out as uPanelDvaGridyParametre: two grids side by side with a splitter between them.
''' </summary>
Public Class uPanelDvaGridy
    Inherits ObneDor.Fw.Win.bXtraUserControl

    Friend WithEvents Root As New ObneDor.Fw.Win.bLayoutControlGroup()
    Public WithEvents layGrid1 As New ObneDor.Fw.Win.bLayoutControlItem()
    Public WithEvents UPanelGrid1 As New ObneDor.Fw.Win.uPanelGrid()
    Friend WithEvents SplitterItem1 As New DevExpress.XtraLayout.SplitterItem()
    Public WithEvents layGrid2 As New ObneDor.Fw.Win.bLayoutControlItem()
    Public WithEvents UPanelGrid2 As New ObneDor.Fw.Win.uPanelGrid()
    Public WithEvents BLayoutControl1 As New ObneDor.Fw.Win.bLayoutControl()

    Public Sub New()
        Me.SuspendLayout()
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.TextVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layGrid1, Me.SplitterItem1, Me.layGrid2})
        Me.UPanelGrid1.Name = "UPanelGrid1"
        Me.UPanelGrid1.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.No
        Me.UPanelGrid2.Name = "UPanelGrid2"
        Me.UPanelGrid2.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.No
        Me.layGrid1.Control = Me.UPanelGrid1
        Me.layGrid1.TextVisible = False
        Me.layGrid2.Control = Me.UPanelGrid2
        Me.layGrid2.TextVisible = False
        Me.SplitterItem1.AllowHotTrack = True
        Me.Root.Size = New System.Drawing.Size(693, 330)
        Me.layGrid1.Location = New System.Drawing.Point(0, 0)
        Me.layGrid1.Size = New System.Drawing.Size(340, 330)
        Me.SplitterItem1.Location = New System.Drawing.Point(340, 0)
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 330)
        Me.layGrid2.Location = New System.Drawing.Point(350, 0)
        Me.layGrid2.Size = New System.Drawing.Size(343, 330)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid2)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelDvaGridy"
        Me.Size = New System.Drawing.Size(693, 330)
        Me.ResumeLayout(False)
    End Sub
End Class
End Namespace
