Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridBjPracovisko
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBjPracovisko))
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPracovisko = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridBjPracovisko()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemPracovisko = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracovisko, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPracovisko)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(854, 285, 482, 439)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridPracovisko
        '
        Me.UPanelGridPracovisko.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPracovisko.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPracovisko.ChangeColumnsDict = Nothing
        Me.UPanelGridPracovisko.DataObjectType = Nothing
        Me.UPanelGridPracovisko.DataSource = Nothing
        Me.UPanelGridPracovisko.DataTypeCollection = Nothing
        Me.UPanelGridPracovisko.DC_Postfix = ""
        Me.UPanelGridPracovisko.ExportImport = False
        Me.UPanelGridPracovisko.filteringUIContext = Nothing
        Me.UPanelGridPracovisko.FormatColumnsDict = Nothing
        Me.UPanelGridPracovisko.GridID = Nothing
        Me.UPanelGridPracovisko.GridStatusBar = 0
        Me.UPanelGridPracovisko.IsLinqDatasource = False
        Me.UPanelGridPracovisko.jePrezeraciMod = False
        Me.UPanelGridPracovisko.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPracovisko, "UPanelGridPracovisko")
        Me.UPanelGridPracovisko.MaSumary = False
        Me.UPanelGridPracovisko.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPracovisko.Name = "UPanelGridPracovisko"
        Me.UPanelGridPracovisko.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPracovisko.NechcemNacitavatPohlady = False
        Me.UPanelGridPracovisko.NechcemSpravuFiltrov = False
        Me.UPanelGridPracovisko.NedavatMesiacDoTextu = False
        Me.UPanelGridPracovisko.NotSaveRestore = False
        Me.UPanelGridPracovisko.oAplikaciaData = Nothing
        Me.UPanelGridPracovisko.oAplikaciaWin = Nothing
        Me.UPanelGridPracovisko.ObdobiePanelu = Nothing
        Me.UPanelGridPracovisko.Oid = ""
        Me.UPanelGridPracovisko.oStlpceHelper = Nothing
        Me.UPanelGridPracovisko.ParentPanel = Nothing
        Me.UPanelGridPracovisko.PivotForm = Nothing
        Me.UPanelGridPracovisko.PomObjectType = Nothing
        Me.UPanelGridPracovisko.PovolDragDropNaPaneli = False
        Me.UPanelGridPracovisko.PriamaTlac = False
        Me.UPanelGridPracovisko.QuickSearchEnabled = False
        Me.UPanelGridPracovisko.RiadkovaEditacia = False
        Me.UPanelGridPracovisko.RokVisible = False
        Me.UPanelGridPracovisko.SchovavatTooBar = False
        Me.UPanelGridPracovisko.SchovavatZalozku = False
        Me.UPanelGridPracovisko.SpravcaRozlozeni = Nothing
        Me.UPanelGridPracovisko.StlpcePostFix = Nothing
        Me.UPanelGridPracovisko.StlpcePostFixPivot = Nothing
        Me.UPanelGridPracovisko.Uow = Nothing
        Me.UPanelGridPracovisko.UseQuickSearch = True
        Me.UPanelGridPracovisko.ZakazKopia = False
        Me.UPanelGridPracovisko.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPracovisko})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(711, 490)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemPracovisko
        '
        Me.BLayoutControlItemPracovisko.Control = Me.UPanelGridPracovisko
        Me.BLayoutControlItemPracovisko.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPracovisko.Name = "BLayoutControlItemPracovisko"
        Me.BLayoutControlItemPracovisko.Size = New System.Drawing.Size(711, 490)
        Me.BLayoutControlItemPracovisko.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPracovisko.TextVisible = False
        '
        'GridBjPracovisko
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridBjPracovisko"
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracovisko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents UPanelGridPracovisko As uPanelGridBjPracovisko
    Friend WithEvents BLayoutControlItemPracovisko As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
