Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPredpisPripad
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPredpisPripad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelUlohy = New ObneDor.Fw.Win.uPanelGrid()
        Me.PanelGridSablona = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PopupMenuTlac = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BBarManager1 = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelUlohy)
        Me.BLayoutControl1.Controls.Add(Me.PanelGridSablona)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelUlohy
        '
        Me.UPanelUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelUlohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelUlohy.ChangeColumnsDict = Nothing
        Me.UPanelUlohy.DataObjectType = Nothing
        Me.UPanelUlohy.DataSource = Nothing
        Me.UPanelUlohy.DataTypeCollection = Nothing
        Me.UPanelUlohy.DC_Postfix = ""
        Me.UPanelUlohy.ExportImport = False
        Me.UPanelUlohy.filteringUIContext = Nothing
        Me.UPanelUlohy.FormatColumnsDict = Nothing
        Me.UPanelUlohy.GridID = Nothing
        Me.UPanelUlohy.GridStatusBar = 0
        Me.UPanelUlohy.IsLinqDatasource = False
        Me.UPanelUlohy.jePrezeraciMod = False
        Me.UPanelUlohy.KontrolovatChybneSumare = False
        Me.UPanelUlohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelUlohy, "UPanelUlohy")
        Me.UPanelUlohy.MaSumary = False
        Me.UPanelUlohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelUlohy.Name = "UPanelUlohy"
        Me.UPanelUlohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelUlohy.NechcemNacitavatPohlady = False
        Me.UPanelUlohy.NechcemSpravuFiltrov = False
        Me.UPanelUlohy.NedavatMesiacDoTextu = False
        Me.UPanelUlohy.NotSaveRestore = False
        Me.UPanelUlohy.oAplikaciaData = Nothing
        Me.UPanelUlohy.oAplikaciaWin = Nothing
        Me.UPanelUlohy.ObdobiePanelu = Nothing
        Me.UPanelUlohy.Oid = ""
        Me.UPanelUlohy.oStlpceHelper = Nothing
        Me.UPanelUlohy.ParentPanel = Nothing
        Me.UPanelUlohy.PivotForm = Nothing
        Me.UPanelUlohy.PomObjectType = Nothing
        Me.UPanelUlohy.PovolDragDropNaPaneli = False
        Me.UPanelUlohy.PriamaTlac = False
        Me.UPanelUlohy.QuickSearchEnabled = False
        Me.UPanelUlohy.RiadkovaEditacia = False
        Me.UPanelUlohy.RokVisible = False
        Me.UPanelUlohy.SchovavatTooBar = False
        Me.UPanelUlohy.SchovavatZalozku = False
        Me.UPanelUlohy.SpravcaRozlozeni = Nothing
        Me.UPanelUlohy.StlpcePostFix = Nothing
        Me.UPanelUlohy.StlpcePostFixPivot = Nothing
        Me.UPanelUlohy.Uow = Nothing
        Me.UPanelUlohy.UseQuickSearch = True
        Me.UPanelUlohy.ZakazKopia = False
        Me.UPanelUlohy.ZobrazitBarNadpis = True
        '
        'PanelGridSablona
        '
        Me.PanelGridSablona.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridSablona.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridSablona.ChangeColumnsDict = Nothing
        Me.PanelGridSablona.DataObjectType = Nothing
        Me.PanelGridSablona.DataSource = Nothing
        Me.PanelGridSablona.DataTypeCollection = Nothing
        Me.PanelGridSablona.DC_Postfix = ""
        Me.PanelGridSablona.ExportImport = False
        Me.PanelGridSablona.filteringUIContext = Nothing
        Me.PanelGridSablona.FormatColumnsDict = Nothing
        Me.PanelGridSablona.GridID = Nothing
        Me.PanelGridSablona.GridStatusBar = 0
        Me.PanelGridSablona.IsLinqDatasource = False
        Me.PanelGridSablona.jePrezeraciMod = False
        Me.PanelGridSablona.KontrolovatChybneSumare = False
        Me.PanelGridSablona.LinqIFSource = Nothing
        resources.ApplyResources(Me.PanelGridSablona, "PanelGridSablona")
        Me.PanelGridSablona.MaSumary = False
        Me.PanelGridSablona.NahradnyTypPreTlacak = Nothing
        Me.PanelGridSablona.Name = "PanelGridSablona"
        Me.PanelGridSablona.NazovPracovnehoPrvku = Nothing
        Me.PanelGridSablona.NechcemNacitavatPohlady = False
        Me.PanelGridSablona.NechcemSpravuFiltrov = False
        Me.PanelGridSablona.NedavatMesiacDoTextu = False
        Me.PanelGridSablona.NotSaveRestore = False
        Me.PanelGridSablona.oAplikaciaData = Nothing
        Me.PanelGridSablona.oAplikaciaWin = Nothing
        Me.PanelGridSablona.ObdobiePanelu = Nothing
        Me.PanelGridSablona.Oid = ""
        Me.PanelGridSablona.oStlpceHelper = Nothing
        Me.PanelGridSablona.ParentPanel = Nothing
        Me.PanelGridSablona.PivotForm = Nothing
        Me.PanelGridSablona.PomObjectType = Nothing
        Me.PanelGridSablona.PovolDragDropNaPaneli = False
        Me.PanelGridSablona.PriamaTlac = False
        Me.PanelGridSablona.QuickSearchEnabled = False
        Me.PanelGridSablona.RiadkovaEditacia = False
        Me.PanelGridSablona.RokVisible = False
        Me.PanelGridSablona.SchovavatTooBar = False
        Me.PanelGridSablona.SchovavatZalozku = False
        Me.PanelGridSablona.SpravcaRozlozeni = Nothing
        Me.PanelGridSablona.StlpcePostFix = Nothing
        Me.PanelGridSablona.StlpcePostFixPivot = Nothing
        Me.PanelGridSablona.Uow = Nothing
        Me.PanelGridSablona.UseQuickSearch = True
        Me.PanelGridSablona.ZakazKopia = False
        Me.PanelGridSablona.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(543, 434)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelGridSablona
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(541, 185)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 185)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(541, 10)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 195)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(541, 237)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.BO_Task
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(537, 207)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelUlohy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(537, 207)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'PopupMenuTlac
        '
        Me.PopupMenuTlac.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.PopupMenuTlac.Manager = Me.BBarManager1
        Me.PopupMenuTlac.Name = "PopupMenuTlac"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BBarManager1
        '
        Me.BBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BBarManager1.Form = Me
        Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BBarManager1.MaxItemId = 2
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BBarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BBarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BBarManager1
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BBarManager1
        '
        'GridPredpisPripad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("GridPredpisPripad.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridPredpisPripad"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelUlohy As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents PanelGridSablona As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PopupMenuTlac As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BBarManager1 As ObneDor.Fw.Win.bBarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
End Namespace
