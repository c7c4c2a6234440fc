Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZaklTypDokladu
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZaklTypDokladu))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridDPHPLn = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridDphPleneniePreTyp()
        Me.UPanelGridSelneRixCiselnikTypDokladu = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDPHPLn)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSelneRixCiselnikTypDokladu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1028, 343, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridDPHPLn
        '
        Me.UPanelGridDPHPLn.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDPHPLn.DataSource = Nothing
        Me.UPanelGridDPHPLn.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDPHPLn, "UPanelGridDPHPLn")
        Me.UPanelGridDPHPLn.Name = "UPanelGridDPHPLn"
        Me.UPanelGridDPHPLn.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDPHPLn.NechcemNacitavatPohlady = False
        Me.UPanelGridDPHPLn.NechcemSpravuFiltrov = False
        Me.UPanelGridDPHPLn.NotSaveRestore = False
        Me.UPanelGridDPHPLn.oAplikaciaData = Nothing
        Me.UPanelGridDPHPLn.oAplikaciaWin = Nothing
        Me.UPanelGridDPHPLn.PivotForm = Nothing
        Me.UPanelGridDPHPLn.PovolDragDropNaPaneli = False
        Me.UPanelGridDPHPLn.PriamaTlac = False
        Me.UPanelGridDPHPLn.RiadkovaEditacia = False
        Me.UPanelGridDPHPLn.RokVisible = False
        Me.UPanelGridDPHPLn.SchovavatTooBar = False
        Me.UPanelGridDPHPLn.SchovavatZalozku = False
        Me.UPanelGridDPHPLn.Uow = Nothing
        '
        'UPanelGridSelneRixCiselnikTypDokladu
        '
        Me.UPanelGridSelneRixCiselnikTypDokladu.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSelneRixCiselnikTypDokladu.DataSource = Nothing
        Me.UPanelGridSelneRixCiselnikTypDokladu.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSelneRixCiselnikTypDokladu, "UPanelGridSelneRixCiselnikTypDokladu")
        Me.UPanelGridSelneRixCiselnikTypDokladu.Name = "UPanelGridSelneRixCiselnikTypDokladu"
        Me.UPanelGridSelneRixCiselnikTypDokladu.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSelneRixCiselnikTypDokladu.NechcemNacitavatPohlady = False
        Me.UPanelGridSelneRixCiselnikTypDokladu.NechcemSpravuFiltrov = False
        Me.UPanelGridSelneRixCiselnikTypDokladu.NotSaveRestore = False
        Me.UPanelGridSelneRixCiselnikTypDokladu.oAplikaciaData = Nothing
        Me.UPanelGridSelneRixCiselnikTypDokladu.oAplikaciaWin = Nothing
        Me.UPanelGridSelneRixCiselnikTypDokladu.PivotForm = Nothing
        Me.UPanelGridSelneRixCiselnikTypDokladu.PovolDragDropNaPaneli = False
        Me.UPanelGridSelneRixCiselnikTypDokladu.PriamaTlac = False
        Me.UPanelGridSelneRixCiselnikTypDokladu.RiadkovaEditacia = False
        Me.UPanelGridSelneRixCiselnikTypDokladu.RokVisible = False
        Me.UPanelGridSelneRixCiselnikTypDokladu.SchovavatTooBar = False
        Me.UPanelGridSelneRixCiselnikTypDokladu.SchovavatZalozku = False
        Me.UPanelGridSelneRixCiselnikTypDokladu.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(619, 545)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridSelneRixCiselnikTypDokladu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(619, 301)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 307)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(619, 238)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(610, 203)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridDPHPLn
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(610, 203)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 301)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(619, 6)
        '
        'GridZaklTypDokladu
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZaklTypDokladu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridSelneRixCiselnikTypDokladu As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDPHPLn As uPanelGridDphPleneniePreTyp
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
End Class
End Namespace
