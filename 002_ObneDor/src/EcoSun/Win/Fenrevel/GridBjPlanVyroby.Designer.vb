Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridBjPlanVyroby
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBjPlanVyroby))
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridVysledok = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridbjVysledkyVyroby()
        Me.UPanelGridPlan = New ObneDor.EcoSun.Win.uPanelGridbjPlanVyrobyPanel()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSpinEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVysledok)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPlan)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridVysledok
        '
        Me.UPanelGridVysledok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVysledok.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVysledok.ChangeColumnsDict = Nothing
        Me.UPanelGridVysledok.DataObjectType = Nothing
        Me.UPanelGridVysledok.DataSource = Nothing
        Me.UPanelGridVysledok.DataTypeCollection = Nothing
        Me.UPanelGridVysledok.DC_Postfix = ""
        Me.UPanelGridVysledok.filteringUIContext = Nothing
        Me.UPanelGridVysledok.FormatColumnsDict = Nothing
        Me.UPanelGridVysledok.GridID = Nothing
        Me.UPanelGridVysledok.GridStatusBar = CType(0, Short)
        Me.UPanelGridVysledok.IsLinqDatasource = False
        Me.UPanelGridVysledok.jePrezeraciMod = False
        Me.UPanelGridVysledok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVysledok, "UPanelGridVysledok")
        Me.UPanelGridVysledok.MaSumary = False
        Me.UPanelGridVysledok.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVysledok.Name = "UPanelGridVysledok"
        Me.UPanelGridVysledok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVysledok.NechcemNacitavatPohlady = False
        Me.UPanelGridVysledok.NechcemSpravuFiltrov = False
        Me.UPanelGridVysledok.NedavatMesiacDoTextu = False
        Me.UPanelGridVysledok.NotSaveRestore = False
        Me.UPanelGridVysledok.oAplikaciaData = Nothing
        Me.UPanelGridVysledok.oAplikaciaWin = Nothing
        Me.UPanelGridVysledok.ObdobiePanelu = Nothing
        Me.UPanelGridVysledok.Oid = ""
        Me.UPanelGridVysledok.oStlpceHelper = Nothing
        Me.UPanelGridVysledok.ParentPanel = Nothing
        Me.UPanelGridVysledok.PivotForm = Nothing
        Me.UPanelGridVysledok.PomObjectType = Nothing
        Me.UPanelGridVysledok.PovolDragDropNaPaneli = False
        Me.UPanelGridVysledok.PriamaTlac = False
        Me.UPanelGridVysledok.QuickSearchEnabled = False
        Me.UPanelGridVysledok.RiadkovaEditacia = False
        Me.UPanelGridVysledok.RokVisible = False
        Me.UPanelGridVysledok.SchovavatTooBar = False
        Me.UPanelGridVysledok.SchovavatZalozku = False
        Me.UPanelGridVysledok.SpravcaRozlozeni = Nothing
        Me.UPanelGridVysledok.StlpcePostFix = Nothing
        Me.UPanelGridVysledok.StlpcePostFixPivot = Nothing
        Me.UPanelGridVysledok.Uow = Nothing
        Me.UPanelGridVysledok.UseQuickSearch = True
        Me.UPanelGridVysledok.ZakazKopia = False
        Me.UPanelGridVysledok.ZobrazitBarNadpis = False
        '
        'UPanelGridPlan
        '
        Me.UPanelGridPlan.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPlan.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPlan.ChangeColumnsDict = Nothing
        Me.UPanelGridPlan.DataObjectType = Nothing
        Me.UPanelGridPlan.DataSource = Nothing
        Me.UPanelGridPlan.DataTypeCollection = Nothing
        Me.UPanelGridPlan.DC_Postfix = ""
        Me.UPanelGridPlan.filteringUIContext = Nothing
        Me.UPanelGridPlan.FormatColumnsDict = Nothing
        Me.UPanelGridPlan.GridID = Nothing
        Me.UPanelGridPlan.GridStatusBar = CType(0, Short)
        Me.UPanelGridPlan.IsLinqDatasource = False
        Me.UPanelGridPlan.jePrezeraciMod = False
        Me.UPanelGridPlan.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPlan, "UPanelGridPlan")
        Me.UPanelGridPlan.MaSumary = False
        Me.UPanelGridPlan.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPlan.Name = "UPanelGridPlan"
        Me.UPanelGridPlan.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPlan.NechcemNacitavatPohlady = False
        Me.UPanelGridPlan.NechcemSpravuFiltrov = False
        Me.UPanelGridPlan.NedavatMesiacDoTextu = False
        Me.UPanelGridPlan.NotSaveRestore = False
        Me.UPanelGridPlan.oAplikaciaData = Nothing
        Me.UPanelGridPlan.oAplikaciaWin = Nothing
        Me.UPanelGridPlan.ObdobiePanelu = Nothing
        Me.UPanelGridPlan.Oid = ""
        Me.UPanelGridPlan.oStlpceHelper = Nothing
        Me.UPanelGridPlan.ParentPanel = Nothing
        Me.UPanelGridPlan.PivotForm = Nothing
        Me.UPanelGridPlan.PomObjectType = Nothing
        Me.UPanelGridPlan.PovolDragDropNaPaneli = False
        Me.UPanelGridPlan.PriamaTlac = False
        Me.UPanelGridPlan.QuickSearchEnabled = False
        Me.UPanelGridPlan.RiadkovaEditacia = False
        Me.UPanelGridPlan.RokVisible = False
        Me.UPanelGridPlan.SchovavatTooBar = False
        Me.UPanelGridPlan.SchovavatZalozku = False
        Me.UPanelGridPlan.SpravcaRozlozeni = Nothing
        Me.UPanelGridPlan.StlpcePostFix = Nothing
        Me.UPanelGridPlan.StlpcePostFixPivot = Nothing
        Me.UPanelGridPlan.Uow = Nothing
        Me.UPanelGridPlan.UseQuickSearch = True
        Me.UPanelGridPlan.ZakazKopia = False
        Me.UPanelGridPlan.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.SimpleSeparator1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(631, 523)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPlan
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(631, 288)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 522)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(631, 1)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridVysledok
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(631, 234)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridBjPlanVyroby
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridBjPlanVyroby"
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents UPanelGridPlan As uPanelGridbjPlanVyrobyPanel
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents UPanelGridVysledok As uPanelGridbjVysledkyVyroby
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
End Class
End Namespace
