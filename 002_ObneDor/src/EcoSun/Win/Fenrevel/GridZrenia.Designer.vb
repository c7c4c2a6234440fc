Imports DevExpress.XtraLayout

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZrenia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZrenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridSkladZrenia = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridZrenia()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSkladZrenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(627, 297, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridSkladZrenia
        '
        Me.UPanelGridSkladZrenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSkladZrenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSkladZrenia.ChangeColumnsDict = Nothing
        Me.UPanelGridSkladZrenia.DataObjectType = Nothing
        Me.UPanelGridSkladZrenia.DataSource = Nothing
        Me.UPanelGridSkladZrenia.DataTypeCollection = Nothing
        Me.UPanelGridSkladZrenia.DC_Postfix = ""
        Me.UPanelGridSkladZrenia.ExportImport = False
        Me.UPanelGridSkladZrenia.filteringUIContext = Nothing
        Me.UPanelGridSkladZrenia.FormatColumnsDict = Nothing
        Me.UPanelGridSkladZrenia.GridID = Nothing
        Me.UPanelGridSkladZrenia.GridStatusBar = 0
        Me.UPanelGridSkladZrenia.IsLinqDatasource = False
        Me.UPanelGridSkladZrenia.jePrezeraciMod = False
        Me.UPanelGridSkladZrenia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSkladZrenia, "UPanelGridSkladZrenia")
        Me.UPanelGridSkladZrenia.MaSumary = False
        Me.UPanelGridSkladZrenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSkladZrenia.Name = "UPanelGridSkladZrenia"
        Me.UPanelGridSkladZrenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSkladZrenia.NechcemNacitavatPohlady = False
        Me.UPanelGridSkladZrenia.NechcemSpravuFiltrov = False
        Me.UPanelGridSkladZrenia.NedavatMesiacDoTextu = False
        Me.UPanelGridSkladZrenia.NotSaveRestore = False
        Me.UPanelGridSkladZrenia.oAplikaciaData = Nothing
        Me.UPanelGridSkladZrenia.oAplikaciaWin = Nothing
        Me.UPanelGridSkladZrenia.ObdobiePanelu = Nothing
        Me.UPanelGridSkladZrenia.Oid = ""
        Me.UPanelGridSkladZrenia.oStlpceHelper = Nothing
        Me.UPanelGridSkladZrenia.ParentPanel = Nothing
        Me.UPanelGridSkladZrenia.PivotForm = Nothing
        Me.UPanelGridSkladZrenia.PomObjectType = Nothing
        Me.UPanelGridSkladZrenia.PovolDragDropNaPaneli = False
        Me.UPanelGridSkladZrenia.PriamaTlac = False
        Me.UPanelGridSkladZrenia.QuickSearchEnabled = False
        Me.UPanelGridSkladZrenia.RiadkovaEditacia = False
        Me.UPanelGridSkladZrenia.RokVisible = False
        Me.UPanelGridSkladZrenia.SchovavatTooBar = False
        Me.UPanelGridSkladZrenia.SchovavatZalozku = False
        Me.UPanelGridSkladZrenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridSkladZrenia.StlpcePostFix = Nothing
        Me.UPanelGridSkladZrenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridSkladZrenia.Uow = Nothing
        Me.UPanelGridSkladZrenia.UseQuickSearch = True
        Me.UPanelGridSkladZrenia.ZakazKopia = False
        Me.UPanelGridSkladZrenia.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(954, 429)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridSkladZrenia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(954, 429)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridZrenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZrenia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridSkladZrenia As uPanelGridZrenia
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
