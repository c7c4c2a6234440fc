Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVzorovyText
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVzorovyText))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridVzorovyText1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridVzorovyText()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVzorovyText1)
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
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'UPanelGridVzorovyText1
        '
        Me.UPanelGridVzorovyText1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVzorovyText1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVzorovyText1.ChangeColumnsDict = Nothing
        Me.UPanelGridVzorovyText1.DataObjectType = Nothing
        Me.UPanelGridVzorovyText1.DataSource = Nothing
        Me.UPanelGridVzorovyText1.DataTypeCollection = Nothing
        Me.UPanelGridVzorovyText1.DC_Postfix = ""
        Me.UPanelGridVzorovyText1.filteringUIContext = Nothing
        Me.UPanelGridVzorovyText1.FormatColumnsDict = Nothing
        Me.UPanelGridVzorovyText1.GridID = Nothing
        Me.UPanelGridVzorovyText1.GridStatusBar = 0
        Me.UPanelGridVzorovyText1.IsLinqDatasource = False
        Me.UPanelGridVzorovyText1.jePrezeraciMod = False
        Me.UPanelGridVzorovyText1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVzorovyText1, "UPanelGridVzorovyText1")
        Me.UPanelGridVzorovyText1.MaSumary = False
        Me.UPanelGridVzorovyText1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVzorovyText1.Name = "UPanelGridVzorovyText1"
        Me.UPanelGridVzorovyText1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVzorovyText1.NechcemNacitavatPohlady = False
        Me.UPanelGridVzorovyText1.NechcemSpravuFiltrov = False
        Me.UPanelGridVzorovyText1.NotSaveRestore = False
        Me.UPanelGridVzorovyText1.oAplikaciaData = Nothing
        Me.UPanelGridVzorovyText1.oAplikaciaWin = Nothing
        Me.UPanelGridVzorovyText1.ObdobiePanelu = Nothing
        Me.UPanelGridVzorovyText1.Oid = ""
        Me.UPanelGridVzorovyText1.ParentPanel = Nothing
        Me.UPanelGridVzorovyText1.PivotForm = Nothing
        Me.UPanelGridVzorovyText1.PovolDragDropNaPaneli = False
        Me.UPanelGridVzorovyText1.PriamaTlac = False
        Me.UPanelGridVzorovyText1.QuickSearchEnabled = False
        Me.UPanelGridVzorovyText1.RiadkovaEditacia = False
        Me.UPanelGridVzorovyText1.RokVisible = False
        Me.UPanelGridVzorovyText1.SchovavatTooBar = False
        Me.UPanelGridVzorovyText1.SchovavatZalozku = False
        Me.UPanelGridVzorovyText1.SpravcaRozlozeni = Nothing
        Me.UPanelGridVzorovyText1.StlpcePostFix = Nothing
        Me.UPanelGridVzorovyText1.StlpcePostFixPivot = Nothing
        Me.UPanelGridVzorovyText1.Uow = Nothing
        Me.UPanelGridVzorovyText1.UseQuickSearch = True
        Me.UPanelGridVzorovyText1.ZakazKopia = False
        Me.UPanelGridVzorovyText1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridVzorovyText1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(764, 541)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridVzorovyText
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVzorovyText"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVzorovyText1 As ObneDor.EcoSun.Win.Vtz.uPanelGridVzorovyText
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
