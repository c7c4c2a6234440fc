Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPokladna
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPokladna))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPokladna = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPokladna)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridPokladna
        '
        Me.UPanelGridPokladna.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPokladna.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPokladna.ChangeColumnsDict = Nothing
        Me.UPanelGridPokladna.DataObjectType = Nothing
        Me.UPanelGridPokladna.DataSource = Nothing
        Me.UPanelGridPokladna.DataTypeCollection = Nothing
        Me.UPanelGridPokladna.DC_Postfix = ""
        Me.UPanelGridPokladna.ExportImport = False
        Me.UPanelGridPokladna.filteringUIContext = Nothing
        Me.UPanelGridPokladna.FormatColumnsDict = Nothing
        Me.UPanelGridPokladna.GridID = Nothing
        Me.UPanelGridPokladna.GridStatusBar = 0
        Me.UPanelGridPokladna.IsLinqDatasource = False
        Me.UPanelGridPokladna.jePrezeraciMod = False
        Me.UPanelGridPokladna.KontrolovatChybneSumare = False
        Me.UPanelGridPokladna.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPokladna, "UPanelGridPokladna")
        Me.UPanelGridPokladna.MaSumary = False
        Me.UPanelGridPokladna.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPokladna.Name = "UPanelGridPokladna"
        Me.UPanelGridPokladna.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPokladna.NechcemNacitavatPohlady = False
        Me.UPanelGridPokladna.NechcemSpravuFiltrov = False
        Me.UPanelGridPokladna.NedavatMesiacDoTextu = False
        Me.UPanelGridPokladna.NotSaveRestore = False
        Me.UPanelGridPokladna.oAplikaciaData = Nothing
        Me.UPanelGridPokladna.oAplikaciaWin = Nothing
        Me.UPanelGridPokladna.ObdobiePanelu = Nothing
        Me.UPanelGridPokladna.Oid = ""
        Me.UPanelGridPokladna.oStlpceHelper = Nothing
        Me.UPanelGridPokladna.ParentPanel = Nothing
        Me.UPanelGridPokladna.PivotForm = Nothing
        Me.UPanelGridPokladna.PomObjectType = Nothing
        Me.UPanelGridPokladna.PovolDragDropNaPaneli = False
        Me.UPanelGridPokladna.PriamaTlac = False
        Me.UPanelGridPokladna.QuickSearchEnabled = False
        Me.UPanelGridPokladna.RiadkovaEditacia = False
        Me.UPanelGridPokladna.RokVisible = False
        Me.UPanelGridPokladna.SchovavatTooBar = False
        Me.UPanelGridPokladna.SchovavatZalozku = False
        Me.UPanelGridPokladna.SpravcaRozlozeni = Nothing
        Me.UPanelGridPokladna.StlpcePostFix = Nothing
        Me.UPanelGridPokladna.StlpcePostFixPivot = Nothing
        Me.UPanelGridPokladna.Uow = Nothing
        Me.UPanelGridPokladna.UseQuickSearch = True
        Me.UPanelGridPokladna.ZakazKopia = False
        Me.UPanelGridPokladna.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPokladna
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPokladna
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPokladna"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPokladna As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
