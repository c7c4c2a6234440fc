Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDoprava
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDoprava))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridDoprava = New ObneDor.Fw.Win.uPanelGrid()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDoprava)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = false
        Me.BLayoutControl1.OptionsView.UseSkinIndents = false
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridDoprava
        '
        Me.UPanelGridDoprava.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDoprava.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDoprava.ChangeColumnsDict = Nothing
        Me.UPanelGridDoprava.DataObjectType = Nothing
        Me.UPanelGridDoprava.DataSource = Nothing
        Me.UPanelGridDoprava.DataTypeCollection = Nothing
        Me.UPanelGridDoprava.DC_Postfix = ""
        Me.UPanelGridDoprava.ExportImport = false
        Me.UPanelGridDoprava.filteringUIContext = Nothing
        Me.UPanelGridDoprava.FormatColumnsDict = Nothing
        Me.UPanelGridDoprava.GridID = Nothing
        Me.UPanelGridDoprava.GridStatusBar = CType(0,Byte)
        Me.UPanelGridDoprava.IsLinqDatasource = false
        Me.UPanelGridDoprava.jePrezeraciMod = false
        Me.UPanelGridDoprava.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDoprava, "UPanelGridDoprava")
        Me.UPanelGridDoprava.MaSumary = false
        Me.UPanelGridDoprava.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDoprava.Name = "UPanelGridDoprava"
        Me.UPanelGridDoprava.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDoprava.NechcemNacitavatPohlady = false
        Me.UPanelGridDoprava.NechcemSpravuFiltrov = false
        Me.UPanelGridDoprava.NedavatMesiacDoTextu = false
        Me.UPanelGridDoprava.NotSaveRestore = false
        Me.UPanelGridDoprava.oAplikaciaData = Nothing
        Me.UPanelGridDoprava.oAplikaciaWin = Nothing
        Me.UPanelGridDoprava.ObdobiePanelu = Nothing
        Me.UPanelGridDoprava.Oid = ""
        Me.UPanelGridDoprava.oStlpceHelper = Nothing
        Me.UPanelGridDoprava.ParentPanel = Nothing
        Me.UPanelGridDoprava.PivotForm = Nothing
        Me.UPanelGridDoprava.PomObjectType = Nothing
        Me.UPanelGridDoprava.PovolDragDropNaPaneli = false
        Me.UPanelGridDoprava.PriamaTlac = false
        Me.UPanelGridDoprava.QuickSearchEnabled = false
        Me.UPanelGridDoprava.RiadkovaEditacia = false
        Me.UPanelGridDoprava.RokVisible = false
        Me.UPanelGridDoprava.SchovavatTooBar = false
        Me.UPanelGridDoprava.SchovavatZalozku = false
        Me.UPanelGridDoprava.SpravcaRozlozeni = Nothing
        Me.UPanelGridDoprava.StlpcePostFix = Nothing
        Me.UPanelGridDoprava.StlpcePostFixPivot = Nothing
        Me.UPanelGridDoprava.Uow = Nothing
        Me.UPanelGridDoprava.UseQuickSearch = true
        Me.UPanelGridDoprava.ZakazKopia = false
        Me.UPanelGridDoprava.ZobrazitBarNadpis = true
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = false
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlGroup1.TextVisible = false
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDoprava
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = false
        '
        'GridDoprava
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Image = My.Resources.Resources.delivery_new
        Me.Name = "GridDoprava"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(false)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDoprava As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
