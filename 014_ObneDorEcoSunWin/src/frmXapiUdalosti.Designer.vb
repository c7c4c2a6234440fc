<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXapiUdalosti
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmXapiUdalosti))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridUlohy = New ObneDor.Fw.Win.uPanelGrid()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.UPanelGrid1 = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlItemUlohy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUlohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUlozit)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUlohy)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemUlohy})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonUlozit
        '
        resources.ApplyResources(Me.BSimpleButtonUlozit, "BSimpleButtonUlozit")
        Me.BSimpleButtonUlozit.Name = "BSimpleButtonUlozit"
        Me.BSimpleButtonUlozit.StyleController = Me.BLayoutControl1
        '
        'UPanelGridUlohy
        '
        Me.UPanelGridUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUlohy.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridUlohy, "UPanelGridUlohy")
        Me.UPanelGridUlohy.Name = "UPanelGridUlohy"
        Me.UPanelGridUlohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUlohy.NechcemNacitavatPohlady = False
        Me.UPanelGridUlohy.NotSaveRestore = False
        Me.UPanelGridUlohy.oAplikaciaData = Nothing
        Me.UPanelGridUlohy.oAplikaciaWin = Nothing
        Me.UPanelGridUlohy.PivotForm = Nothing
        Me.UPanelGridUlohy.RokVisible = False
        Me.UPanelGridUlohy.SchovavatTooBar = False
        Me.UPanelGridUlohy.SchovavatZalozku = False
        Me.UPanelGridUlohy.Uow = Nothing
        '
        'BMemoEdit1
        '
        resources.ApplyResources(Me.BMemoEdit1, "BMemoEdit1")
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        Me.BMemoEdit1.UseOptimizedRendering = True
        '
        'UPanelGrid1
        '
        Me.UPanelGrid1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGrid1, "UPanelGrid1")
        Me.UPanelGrid1.Name = "UPanelGrid1"
        Me.UPanelGrid1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid1.NechcemNacitavatPohlady = False
        Me.UPanelGrid1.NotSaveRestore = False
        Me.UPanelGrid1.oAplikaciaData = Nothing
        Me.UPanelGrid1.oAplikaciaWin = Nothing
        Me.UPanelGrid1.PivotForm = Nothing
        Me.UPanelGrid1.RokVisible = False
        Me.UPanelGrid1.SchovavatTooBar = False
        Me.UPanelGrid1.SchovavatZalozku = False
        Me.UPanelGrid1.Uow = Nothing
        '
        'LayoutControlItemUlohy
        '
        Me.LayoutControlItemUlohy.Control = Me.UPanelGridUlohy
        resources.ApplyResources(Me.LayoutControlItemUlohy, "LayoutControlItemUlohy")
        Me.LayoutControlItemUlohy.Location = New System.Drawing.Point(235, 205)
        Me.LayoutControlItemUlohy.Name = "LayoutControlItemUlohy"
        Me.LayoutControlItemUlohy.Size = New System.Drawing.Size(221, 200)
        Me.LayoutControlItemUlohy.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUlohy.TextToControlDistance = 0
        Me.LayoutControlItemUlohy.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(456, 175)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGrid1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(456, 119)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BMemoEdit1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(400, 51)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(48, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 119)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(456, 5)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonUlozit
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(400, 143)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(56, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(56, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(56, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(400, 124)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(56, 19)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmXapiUdalosti
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "frmXapiUdalosti"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUlohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGrid1 As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEdit1 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridUlohy As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItemUlohy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
