Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridHlavnaKniha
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridHlavnaKniha))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.uPanelGridHlavnaKniha = New Global.ObneDor.EcoSun.Win.Pu.uPanelGridHlavnaKniha()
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
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridHlavnaKniha)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'uPanelGridHlavnaKniha
        '
        Me.uPanelGridHlavnaKniha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridHlavnaKniha.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridHlavnaKniha.ChangeColumnsDict = Nothing
        Me.uPanelGridHlavnaKniha.DataObjectType = Nothing
        Me.uPanelGridHlavnaKniha.DataSource = Nothing
        Me.uPanelGridHlavnaKniha.DataTypeCollection = Nothing
        Me.uPanelGridHlavnaKniha.DC_Postfix = ""
        Me.uPanelGridHlavnaKniha.filteringUIContext = Nothing
        Me.uPanelGridHlavnaKniha.FormatColumnsDict = Nothing
        Me.uPanelGridHlavnaKniha.GridID = Nothing
        Me.uPanelGridHlavnaKniha.GridStatusBar = 0
        Me.uPanelGridHlavnaKniha.IsLinqDatasource = False
        Me.uPanelGridHlavnaKniha.jePrezeraciMod = False
        Me.uPanelGridHlavnaKniha.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridHlavnaKniha, "uPanelGridHlavnaKniha")
        Me.uPanelGridHlavnaKniha.MaSumary = False
        Me.uPanelGridHlavnaKniha.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridHlavnaKniha.Name = "uPanelGridHlavnaKniha"
        Me.uPanelGridHlavnaKniha.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridHlavnaKniha.NechcemNacitavatPohlady = False
        Me.uPanelGridHlavnaKniha.NechcemSpravuFiltrov = False
        Me.uPanelGridHlavnaKniha.NotSaveRestore = False
        Me.uPanelGridHlavnaKniha.oAplikaciaData = Nothing
        Me.uPanelGridHlavnaKniha.oAplikaciaWin = Nothing
        Me.uPanelGridHlavnaKniha.ObdobiePanelu = Nothing
        Me.uPanelGridHlavnaKniha.Oid = ""
        Me.uPanelGridHlavnaKniha.ParentPanel = Nothing
        Me.uPanelGridHlavnaKniha.PivotForm = Nothing
        Me.uPanelGridHlavnaKniha.PomObjectType = Nothing
        Me.uPanelGridHlavnaKniha.PovolDragDropNaPaneli = False
        Me.uPanelGridHlavnaKniha.PriamaTlac = False
        Me.uPanelGridHlavnaKniha.QuickSearchEnabled = False
        Me.uPanelGridHlavnaKniha.RiadkovaEditacia = False
        Me.uPanelGridHlavnaKniha.RokVisible = False
        Me.uPanelGridHlavnaKniha.SchovavatTooBar = False
        Me.uPanelGridHlavnaKniha.SchovavatZalozku = False
        Me.uPanelGridHlavnaKniha.SpravcaRozlozeni = Nothing
        Me.uPanelGridHlavnaKniha.StlpcePostFix = Nothing
        Me.uPanelGridHlavnaKniha.StlpcePostFixPivot = Nothing
        Me.uPanelGridHlavnaKniha.Uow = Nothing
        Me.uPanelGridHlavnaKniha.UseQuickSearch = True
        Me.uPanelGridHlavnaKniha.ZakazKopia = False
        Me.uPanelGridHlavnaKniha.ZobrazitBarNadpis = True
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
        Me.LayoutControlItem1.Control = Me.uPanelGridHlavnaKniha
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridHlavnaKniha
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridHlavnaKniha"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents uPanelGridHlavnaKniha As Global.ObneDor.EcoSun.Win.Pu.uPanelGridHlavnaKniha
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
