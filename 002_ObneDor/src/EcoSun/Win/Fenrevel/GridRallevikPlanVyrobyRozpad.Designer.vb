Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridRallevikPlanVyrobyRozpad
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridRallevikPlanVyrobyRozpad))
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridSkladba = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridRallevikPlanVyrobRozpadSkladba()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabObjV = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGrid1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridRallevikPlanVyrobRozpad()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BSplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSplitterItem3 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSkladba)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "7"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(380, 408, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridSkladba
        '
        Me.UPanelGridSkladba.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSkladba.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSkladba.ChangeColumnsDict = Nothing
        Me.UPanelGridSkladba.DataObjectType = Nothing
        Me.UPanelGridSkladba.DataSource = Nothing
        Me.UPanelGridSkladba.DataTypeCollection = Nothing
        Me.UPanelGridSkladba.DC_Postfix = "Skladba"
        Me.UPanelGridSkladba.filteringUIContext = Nothing
        Me.UPanelGridSkladba.FormatColumnsDict = Nothing
        Me.UPanelGridSkladba.GridID = Nothing
        Me.UPanelGridSkladba.GridStatusBar = 0
        Me.UPanelGridSkladba.IsLinqDatasource = False
        Me.UPanelGridSkladba.jePrezeraciMod = False
        Me.UPanelGridSkladba.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSkladba, "UPanelGridSkladba")
        Me.UPanelGridSkladba.MaSumary = False
        Me.UPanelGridSkladba.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSkladba.Name = "UPanelGridSkladba"
        Me.UPanelGridSkladba.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSkladba.NechcemNacitavatPohlady = False
        Me.UPanelGridSkladba.NechcemSpravuFiltrov = False
        Me.UPanelGridSkladba.NedavatMesiacDoTextu = False
        Me.UPanelGridSkladba.NotSaveRestore = False
        Me.UPanelGridSkladba.oAplikaciaData = Nothing
        Me.UPanelGridSkladba.oAplikaciaWin = Nothing
        Me.UPanelGridSkladba.ObdobiePanelu = Nothing
        Me.UPanelGridSkladba.Oid = ""
        Me.UPanelGridSkladba.oStlpceHelper = Nothing
        Me.UPanelGridSkladba.ParentPanel = Nothing
        Me.UPanelGridSkladba.PivotForm = Nothing
        Me.UPanelGridSkladba.PomObjectType = Nothing
        Me.UPanelGridSkladba.PovolDragDropNaPaneli = False
        Me.UPanelGridSkladba.PriamaTlac = False
        Me.UPanelGridSkladba.QuickSearchEnabled = False
        Me.UPanelGridSkladba.RiadkovaEditacia = False
        Me.UPanelGridSkladba.RokVisible = False
        Me.UPanelGridSkladba.SchovavatTooBar = False
        Me.UPanelGridSkladba.SchovavatZalozku = False
        Me.UPanelGridSkladba.SpravcaRozlozeni = Nothing
        Me.UPanelGridSkladba.StlpcePostFix = Nothing
        Me.UPanelGridSkladba.StlpcePostFixPivot = Nothing
        Me.UPanelGridSkladba.Uow = Nothing
        Me.UPanelGridSkladba.UseQuickSearch = True
        Me.UPanelGridSkladba.ZakazKopia = False
        Me.UPanelGridSkladba.ZobrazitBarNadpis = True
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabObjV
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabObjV})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabObjV
        '
        Me.tabObjV.ImageOptions.Image = My.Resources.Resources.objv
        Me.tabObjV.Name = "tabObjV"
        Me.tabObjV.PageVisibleByUser = True
        Me.tabObjV.PageVisibleOnFirstStart = True
        Me.tabObjV.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabObjV, "tabObjV")
        Me.tabObjV.Visibility = True
        '
        'UPanelGrid1
        '
        Me.UPanelGrid1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid1.ChangeColumnsDict = Nothing
        Me.UPanelGrid1.DataObjectType = Nothing
        Me.UPanelGrid1.DataSource = Nothing
        Me.UPanelGrid1.DataTypeCollection = Nothing
        Me.UPanelGrid1.DC_Postfix = ""
        Me.UPanelGrid1.filteringUIContext = Nothing
        Me.UPanelGrid1.FormatColumnsDict = Nothing
        Me.UPanelGrid1.GridID = Nothing
        Me.UPanelGrid1.GridStatusBar = 0
        Me.UPanelGrid1.IsLinqDatasource = False
        Me.UPanelGrid1.jePrezeraciMod = False
        Me.UPanelGrid1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGrid1, "UPanelGrid1")
        Me.UPanelGrid1.MaSumary = False
        Me.UPanelGrid1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid1.Name = "UPanelGrid1"
        Me.UPanelGrid1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid1.NechcemNacitavatPohlady = False
        Me.UPanelGrid1.NechcemSpravuFiltrov = False
        Me.UPanelGrid1.NedavatMesiacDoTextu = False
        Me.UPanelGrid1.NotSaveRestore = False
        Me.UPanelGrid1.oAplikaciaData = Nothing
        Me.UPanelGrid1.oAplikaciaWin = Nothing
        Me.UPanelGrid1.ObdobiePanelu = Nothing
        Me.UPanelGrid1.Oid = ""
        Me.UPanelGrid1.oStlpceHelper = Nothing
        Me.UPanelGrid1.ParentPanel = Nothing
        Me.UPanelGrid1.PivotForm = Nothing
        Me.UPanelGrid1.PomObjectType = Nothing
        Me.UPanelGrid1.PovolDragDropNaPaneli = False
        Me.UPanelGrid1.PriamaTlac = False
        Me.UPanelGrid1.QuickSearchEnabled = False
        Me.UPanelGrid1.RiadkovaEditacia = False
        Me.UPanelGrid1.RokVisible = True
        Me.UPanelGrid1.SchovavatTooBar = False
        Me.UPanelGrid1.SchovavatZalozku = False
        Me.UPanelGrid1.SpravcaRozlozeni = Nothing
        Me.UPanelGrid1.StlpcePostFix = Nothing
        Me.UPanelGrid1.StlpcePostFixPivot = Nothing
        Me.UPanelGrid1.Uow = Nothing
        Me.UPanelGrid1.UseQuickSearch = True
        Me.UPanelGrid1.ZakazKopia = False
        Me.UPanelGrid1.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BSplitterItem1, Me.BSplitterItem2, Me.BLayoutControlItem4, Me.BSplitterItem3, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1056, 611)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGrid1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(646, 399)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 409)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(1056, 202)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BSplitterItem1
        '
        Me.BSplitterItem1.AllowHotTrack = True
        Me.BSplitterItem1.Location = New System.Drawing.Point(0, 399)
        Me.BSplitterItem1.Name = "BSplitterItem1"
        Me.BSplitterItem1.Size = New System.Drawing.Size(1056, 10)
        '
        'BSplitterItem2
        '
        Me.BSplitterItem2.AllowHotTrack = True
        Me.BSplitterItem2.Location = New System.Drawing.Point(646, 0)
        Me.BSplitterItem2.Name = "BSplitterItem2"
        Me.BSplitterItem2.Size = New System.Drawing.Size(10, 399)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.UPanelGridSkladba
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(656, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(400, 194)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BSplitterItem3
        '
        Me.BSplitterItem3.AllowHotTrack = True
        Me.BSplitterItem3.Location = New System.Drawing.Point(656, 194)
        Me.BSplitterItem3.Name = "BSplitterItem3"
        Me.BSplitterItem3.Size = New System.Drawing.Size(400, 10)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(656, 204)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(400, 195)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridRallevikPlanVyrobyRozpad
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Image = My.Resources.Resources.Notepad
        Me.Name = "GridRallevikPlanVyrobyRozpad"
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents UPanelGrid1 As uPanelGridRallevikPlanVyrobRozpad
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabObjV As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BSplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridSkladba As uPanelGridRallevikPlanVyrobRozpadSkladba
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSplitterItem3 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
