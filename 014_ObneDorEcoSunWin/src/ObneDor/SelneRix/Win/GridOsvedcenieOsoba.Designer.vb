Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridOsvedcenieOsoba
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOsvedcenieOsoba))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridOsvedcenieOsoba1 = New ObneDor.EcoSun.Win.uPanelGridOsvedcenieOsoba()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOsvedcenieOsoba1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(622, 374)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'UPanelGridOsvedcenieOsoba1
        '
        Me.UPanelGridOsvedcenieOsoba1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOsvedcenieOsoba1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOsvedcenieOsoba1.ChangeColumnsDict = Nothing
        Me.UPanelGridOsvedcenieOsoba1.DataObjectType = Nothing
        Me.UPanelGridOsvedcenieOsoba1.DataSource = Nothing
        Me.UPanelGridOsvedcenieOsoba1.DataTypeCollection = Nothing
        Me.UPanelGridOsvedcenieOsoba1.DC_Postfix = ""
        Me.UPanelGridOsvedcenieOsoba1.filteringUIContext = Nothing
        Me.UPanelGridOsvedcenieOsoba1.FormatColumnsDict = Nothing
        Me.UPanelGridOsvedcenieOsoba1.GridID = Nothing
        Me.UPanelGridOsvedcenieOsoba1.GridStatusBar = CType(0, ObneDor.Fw.Win.Moznosti)
        Me.UPanelGridOsvedcenieOsoba1.IsLinqDatasource = False
        Me.UPanelGridOsvedcenieOsoba1.jePrezeraciMod = False
        Me.UPanelGridOsvedcenieOsoba1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOsvedcenieOsoba1, "UPanelGridOsvedcenieOsoba1")
        Me.UPanelGridOsvedcenieOsoba1.MaSumary = False
        Me.UPanelGridOsvedcenieOsoba1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOsvedcenieOsoba1.Name = "UPanelGridOsvedcenieOsoba1"
        Me.UPanelGridOsvedcenieOsoba1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOsvedcenieOsoba1.NechcemNacitavatPohlady = False
        Me.UPanelGridOsvedcenieOsoba1.NechcemSpravuFiltrov = False
        Me.UPanelGridOsvedcenieOsoba1.NedavatMesiacDoTextu = False
        Me.UPanelGridOsvedcenieOsoba1.NotSaveRestore = False
        Me.UPanelGridOsvedcenieOsoba1.oAplikaciaData = Nothing
        Me.UPanelGridOsvedcenieOsoba1.oAplikaciaWin = Nothing
        Me.UPanelGridOsvedcenieOsoba1.ObdobiePanelu = Nothing
        Me.UPanelGridOsvedcenieOsoba1.Oid = ""
        Me.UPanelGridOsvedcenieOsoba1.oStlpceHelper = Nothing
        Me.UPanelGridOsvedcenieOsoba1.ParentPanel = Nothing
        Me.UPanelGridOsvedcenieOsoba1.PivotForm = Nothing
        Me.UPanelGridOsvedcenieOsoba1.PomObjectType = Nothing
        Me.UPanelGridOsvedcenieOsoba1.PovolDragDropNaPaneli = False
        Me.UPanelGridOsvedcenieOsoba1.PriamaTlac = False
        Me.UPanelGridOsvedcenieOsoba1.QuickSearchEnabled = False
        Me.UPanelGridOsvedcenieOsoba1.RiadkovaEditacia = False
        Me.UPanelGridOsvedcenieOsoba1.RokVisible = False
        Me.UPanelGridOsvedcenieOsoba1.SchovavatTooBar = False
        Me.UPanelGridOsvedcenieOsoba1.SchovavatZalozku = False
        Me.UPanelGridOsvedcenieOsoba1.SpravcaRozlozeni = Nothing
        Me.UPanelGridOsvedcenieOsoba1.StlpcePostFix = Nothing
        Me.UPanelGridOsvedcenieOsoba1.StlpcePostFixPivot = Nothing
        Me.UPanelGridOsvedcenieOsoba1.Uow = Nothing
        Me.UPanelGridOsvedcenieOsoba1.UseQuickSearch = True
        Me.UPanelGridOsvedcenieOsoba1.ZakazKopia = False
        Me.UPanelGridOsvedcenieOsoba1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridOsvedcenieOsoba1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(602, 354)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridOsvedcenieOsoba
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridOsvedcenieOsoba"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents UPanelGridOsvedcenieOsoba1 As uPanelGridOsvedcenieOsoba
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
