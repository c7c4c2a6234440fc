<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridBiPrehlady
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBiPrehlady))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridBI = New ObneDor.EcoSun.Win.uPanelGridBiPrehlad()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridBI)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridBI
        '
        Me.UPanelGridBI.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridBI.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridBI.ChangeColumnsDict = Nothing
        Me.UPanelGridBI.DataObjectType = Nothing
        Me.UPanelGridBI.DataSource = Nothing
        Me.UPanelGridBI.DataTypeCollection = Nothing
        Me.UPanelGridBI.DC_Postfix = ""
        Me.UPanelGridBI.filteringUIContext = Nothing
        Me.UPanelGridBI.FormatColumnsDict = Nothing
        Me.UPanelGridBI.GridID = Nothing
        Me.UPanelGridBI.GridStatusBar = ObneDor.Fw.Win.Moznosti.Zobrazit
        Me.UPanelGridBI.IsLinqDatasource = False
        Me.UPanelGridBI.jePrezeraciMod = False
        Me.UPanelGridBI.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridBI, "UPanelGridBI")
        Me.UPanelGridBI.MaSumary = False
        Me.UPanelGridBI.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridBI.Name = "UPanelGridBI"
        Me.UPanelGridBI.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridBI.NechcemNacitavatPohlady = False
        Me.UPanelGridBI.NechcemSpravuFiltrov = False
        Me.UPanelGridBI.NedavatMesiacDoTextu = False
        Me.UPanelGridBI.NotSaveRestore = False
        Me.UPanelGridBI.oAplikaciaData = Nothing
        Me.UPanelGridBI.oAplikaciaWin = Nothing
        Me.UPanelGridBI.ObdobiePanelu = Nothing
        Me.UPanelGridBI.Oid = ""
        Me.UPanelGridBI.ParentPanel = Nothing
        Me.UPanelGridBI.PivotForm = Nothing
        Me.UPanelGridBI.PomObjectType = Nothing
        Me.UPanelGridBI.PovolDragDropNaPaneli = False
        Me.UPanelGridBI.PriamaTlac = False
        Me.UPanelGridBI.QuickSearchEnabled = False
        Me.UPanelGridBI.RiadkovaEditacia = False
        Me.UPanelGridBI.RokVisible = False
        Me.UPanelGridBI.SchovavatTooBar = False
        Me.UPanelGridBI.SchovavatZalozku = False
        Me.UPanelGridBI.SpravcaRozlozeni = Nothing
        Me.UPanelGridBI.StlpcePostFix = Nothing
        Me.UPanelGridBI.StlpcePostFixPivot = Nothing
        Me.UPanelGridBI.Uow = Nothing
        Me.UPanelGridBI.UseQuickSearch = True
        Me.UPanelGridBI.ZakazKopia = False
        Me.UPanelGridBI.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridBI
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridBiPrehlady
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridBiPrehlady"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridBI As uPanelGridBiPrehlad
End Class
