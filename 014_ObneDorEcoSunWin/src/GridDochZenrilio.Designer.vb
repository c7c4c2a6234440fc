Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridDochZenrilio
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDochZenrilio))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.UPanelGridDochZenrilioDeti = New ObneDor.EcoSun.Win.uPanelGridDochZenrilio()
        Me.UPanelGridDochZenrilioDatumove = New ObneDor.EcoSun.Win.uPanelGridDochZenrilio()
        Me.UPanelGridDochZenrilioPary = New ObneDor.EcoSun.Win.uPanelGridDochZenrilio()
        Me.UPanelGridDochORDATAHS = New ObneDor.EcoSun.Win.uPanelGridDochZenrilio()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDochZenrilioDeti)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDochZenrilioDatumove)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDochZenrilioPary)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDochORDATAHS)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'SimpleButton1
        '
        resources.ApplyResources(Me.SimpleButton1, "SimpleButton1")
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.StyleController = Me.BLayoutControl1
        '
        'UPanelGridDochZenrilioDeti
        '
        Me.UPanelGridDochZenrilioDeti.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDochZenrilioDeti.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridDochZenrilioDeti, "UPanelGridDochZenrilioDeti")
        Me.UPanelGridDochZenrilioDeti.Name = "UPanelGridDochZenrilioDeti"
        Me.UPanelGridDochZenrilioDeti.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDochZenrilioDeti.NechcemNacitavatPohlady = False
        Me.UPanelGridDochZenrilioDeti.NechcemSpravuFiltrov = False
        Me.UPanelGridDochZenrilioDeti.NotSaveRestore = False
        Me.UPanelGridDochZenrilioDeti.oAplikaciaData = Nothing
        Me.UPanelGridDochZenrilioDeti.oAplikaciaWin = Nothing
        Me.UPanelGridDochZenrilioDeti.PivotForm = Nothing
        Me.UPanelGridDochZenrilioDeti.PovolDragDropNaPaneli = False
        Me.UPanelGridDochZenrilioDeti.RiadkovaEditacia = False
        Me.UPanelGridDochZenrilioDeti.RokVisible = False
        Me.UPanelGridDochZenrilioDeti.SchovavatTooBar = False
        Me.UPanelGridDochZenrilioDeti.SchovavatZalozku = False
        Me.UPanelGridDochZenrilioDeti.Uow = Nothing
        '
        'UPanelGridDochZenrilioDatumove
        '
        Me.UPanelGridDochZenrilioDatumove.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDochZenrilioDatumove.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridDochZenrilioDatumove, "UPanelGridDochZenrilioDatumove")
        Me.UPanelGridDochZenrilioDatumove.Name = "UPanelGridDochZenrilioDatumove"
        Me.UPanelGridDochZenrilioDatumove.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDochZenrilioDatumove.NechcemNacitavatPohlady = False
        Me.UPanelGridDochZenrilioDatumove.NechcemSpravuFiltrov = False
        Me.UPanelGridDochZenrilioDatumove.NotSaveRestore = False
        Me.UPanelGridDochZenrilioDatumove.oAplikaciaData = Nothing
        Me.UPanelGridDochZenrilioDatumove.oAplikaciaWin = Nothing
        Me.UPanelGridDochZenrilioDatumove.PivotForm = Nothing
        Me.UPanelGridDochZenrilioDatumove.PovolDragDropNaPaneli = False
        Me.UPanelGridDochZenrilioDatumove.RiadkovaEditacia = False
        Me.UPanelGridDochZenrilioDatumove.RokVisible = False
        Me.UPanelGridDochZenrilioDatumove.SchovavatTooBar = False
        Me.UPanelGridDochZenrilioDatumove.SchovavatZalozku = False
        Me.UPanelGridDochZenrilioDatumove.Uow = Nothing
        '
        'UPanelGridDochZenrilioPary
        '
        Me.UPanelGridDochZenrilioPary.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDochZenrilioPary.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridDochZenrilioPary, "UPanelGridDochZenrilioPary")
        Me.UPanelGridDochZenrilioPary.Name = "UPanelGridDochZenrilioPary"
        Me.UPanelGridDochZenrilioPary.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDochZenrilioPary.NechcemNacitavatPohlady = False
        Me.UPanelGridDochZenrilioPary.NechcemSpravuFiltrov = False
        Me.UPanelGridDochZenrilioPary.NotSaveRestore = False
        Me.UPanelGridDochZenrilioPary.oAplikaciaData = Nothing
        Me.UPanelGridDochZenrilioPary.oAplikaciaWin = Nothing
        Me.UPanelGridDochZenrilioPary.PivotForm = Nothing
        Me.UPanelGridDochZenrilioPary.PovolDragDropNaPaneli = False
        Me.UPanelGridDochZenrilioPary.RiadkovaEditacia = False
        Me.UPanelGridDochZenrilioPary.RokVisible = False
        Me.UPanelGridDochZenrilioPary.SchovavatTooBar = False
        Me.UPanelGridDochZenrilioPary.SchovavatZalozku = False
        Me.UPanelGridDochZenrilioPary.Uow = Nothing
        '
        'UPanelGridDochORDATAHS
        '
        Me.UPanelGridDochORDATAHS.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDochORDATAHS.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridDochORDATAHS, "UPanelGridDochORDATAHS")
        Me.UPanelGridDochORDATAHS.Name = "UPanelGridDochORDATAHS"
        Me.UPanelGridDochORDATAHS.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDochORDATAHS.NechcemNacitavatPohlady = False
        Me.UPanelGridDochORDATAHS.NechcemSpravuFiltrov = False
        Me.UPanelGridDochORDATAHS.NotSaveRestore = False
        Me.UPanelGridDochORDATAHS.oAplikaciaData = Nothing
        Me.UPanelGridDochORDATAHS.oAplikaciaWin = Nothing
        Me.UPanelGridDochORDATAHS.PivotForm = Nothing
        Me.UPanelGridDochORDATAHS.PovolDragDropNaPaneli = False
        Me.UPanelGridDochORDATAHS.RiadkovaEditacia = False
        Me.UPanelGridDochORDATAHS.RokVisible = False
        Me.UPanelGridDochORDATAHS.SchovavatTooBar = False
        Me.UPanelGridDochORDATAHS.SchovavatZalozku = False
        Me.UPanelGridDochORDATAHS.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(844, 495)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(844, 495)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(836, 465)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridDochZenrilioDatumove
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(836, 304)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridDochZenrilioDeti
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(136, 304)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(700, 161)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.SimpleButton1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(136, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 336)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(136, 129)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(836, 465)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDochORDATAHS
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(836, 465)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(836, 465)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridDochZenrilioPary
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(836, 465)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridDochZenrilio
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDochZenrilio"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents UPanelGridDochORDATAHS As uPanelGridDochZenrilio
    Friend WithEvents UPanelGridDochZenrilioPary As uPanelGridDochZenrilio
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents UPanelGridDochZenrilioDatumove As uPanelGridDochZenrilio
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents UPanelGridDochZenrilioDeti As uPanelGridDochZenrilio
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
End Class
