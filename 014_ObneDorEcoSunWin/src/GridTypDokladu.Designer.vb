<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridTypDokladu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridTypDokladu))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridEcoSunCiselnikTypDokladu = New ObneDor.EcoSun.Win.uPanelGridTypDokladu()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridEcoSunCiselnikTypDokladu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridEcoSunCiselnikTypDokladu
        '
        Me.UPanelGridEcoSunCiselnikTypDokladu.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridEcoSunCiselnikTypDokladu.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridEcoSunCiselnikTypDokladu.ChangeColumnsDict = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.DataObjectType = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.DataSource = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.DataTypeCollection = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.DC_Postfix = ""
        Me.UPanelGridEcoSunCiselnikTypDokladu.filteringUIContext = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.FormatColumnsDict = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.GridID = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.GridStatusBar = ObneDor.Fw.Win.Moznosti.Skryt
        Me.UPanelGridEcoSunCiselnikTypDokladu.IsLinqDatasource = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.jePrezeraciMod = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridEcoSunCiselnikTypDokladu, "UPanelGridEcoSunCiselnikTypDokladu")
        Me.UPanelGridEcoSunCiselnikTypDokladu.MaSumary = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.Name = "UPanelGridEcoSunCiselnikTypDokladu"
        Me.UPanelGridEcoSunCiselnikTypDokladu.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.NechcemNacitavatPohlady = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.NechcemSpravuFiltrov = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.NedavatMesiacDoTextu = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.NotSaveRestore = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.oAplikaciaData = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.oAplikaciaWin = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.ObdobiePanelu = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.Oid = ""
        Me.UPanelGridEcoSunCiselnikTypDokladu.ParentPanel = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.PivotForm = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.PomObjectType = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.PovolDragDropNaPaneli = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.PriamaTlac = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.QuickSearchEnabled = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.RiadkovaEditacia = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.RokVisible = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.SchovavatTooBar = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.SchovavatZalozku = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.SpravcaRozlozeni = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.StlpcePostFix = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.StlpcePostFixPivot = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.Uow = Nothing
        Me.UPanelGridEcoSunCiselnikTypDokladu.UseQuickSearch = True
        Me.UPanelGridEcoSunCiselnikTypDokladu.ZakazKopia = False
        Me.UPanelGridEcoSunCiselnikTypDokladu.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridEcoSunCiselnikTypDokladu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridTypDokladu
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridTypDokladu"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridEcoSunCiselnikTypDokladu As uPanelGridTypDokladu
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
