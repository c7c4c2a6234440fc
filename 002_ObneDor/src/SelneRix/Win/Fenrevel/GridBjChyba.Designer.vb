Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridBjChyba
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBjChyba))
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridChyba = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemChyba = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemChyba, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridChyba)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(854, 285, 482, 439)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridChyba
        '
        Me.UPanelGridChyba.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridChyba.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridChyba.ChangeColumnsDict = Nothing
        Me.UPanelGridChyba.DataObjectType = Nothing
        Me.UPanelGridChyba.DataSource = Nothing
        Me.UPanelGridChyba.DataTypeCollection = Nothing
        Me.UPanelGridChyba.DC_Postfix = ""
        Me.UPanelGridChyba.ExportImport = False
        Me.UPanelGridChyba.filteringUIContext = Nothing
        Me.UPanelGridChyba.FormatColumnsDict = Nothing
        Me.UPanelGridChyba.GridID = Nothing
        Me.UPanelGridChyba.GridStatusBar = 0
        Me.UPanelGridChyba.IsLinqDatasource = False
        Me.UPanelGridChyba.jePrezeraciMod = False
        Me.UPanelGridChyba.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridChyba, "UPanelGridChyba")
        Me.UPanelGridChyba.MaSumary = False
        Me.UPanelGridChyba.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridChyba.Name = "UPanelGridChyba"
        Me.UPanelGridChyba.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridChyba.NechcemNacitavatPohlady = False
        Me.UPanelGridChyba.NechcemSpravuFiltrov = False
        Me.UPanelGridChyba.NedavatMesiacDoTextu = False
        Me.UPanelGridChyba.NotSaveRestore = False
        Me.UPanelGridChyba.oAplikaciaData = Nothing
        Me.UPanelGridChyba.oAplikaciaWin = Nothing
        Me.UPanelGridChyba.ObdobiePanelu = Nothing
        Me.UPanelGridChyba.Oid = ""
        Me.UPanelGridChyba.oStlpceHelper = Nothing
        Me.UPanelGridChyba.ParentPanel = Nothing
        Me.UPanelGridChyba.PivotForm = Nothing
        Me.UPanelGridChyba.PomObjectType = Nothing
        Me.UPanelGridChyba.PovolDragDropNaPaneli = False
        Me.UPanelGridChyba.PriamaTlac = False
        Me.UPanelGridChyba.QuickSearchEnabled = False
        Me.UPanelGridChyba.RiadkovaEditacia = False
        Me.UPanelGridChyba.RokVisible = False
        Me.UPanelGridChyba.SchovavatTooBar = False
        Me.UPanelGridChyba.SchovavatZalozku = False
        Me.UPanelGridChyba.SpravcaRozlozeni = Nothing
        Me.UPanelGridChyba.StlpcePostFix = Nothing
        Me.UPanelGridChyba.StlpcePostFixPivot = Nothing
        Me.UPanelGridChyba.Uow = Nothing
        Me.UPanelGridChyba.UseQuickSearch = True
        Me.UPanelGridChyba.ZakazKopia = False
        Me.UPanelGridChyba.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemChyba})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(711, 490)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemChyba
        '
        Me.BLayoutControlItemChyba.Control = Me.UPanelGridChyba
        Me.BLayoutControlItemChyba.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemChyba.Name = "BLayoutControlItemChyba"
        Me.BLayoutControlItemChyba.Size = New System.Drawing.Size(711, 490)
        Me.BLayoutControlItemChyba.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemChyba.TextVisible = False
        '
        'GridBjChyba
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridBjChyba"
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemChyba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents UPanelGridChyba As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItemChyba As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
