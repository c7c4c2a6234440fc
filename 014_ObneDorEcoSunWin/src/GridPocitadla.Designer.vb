Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPocitadla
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPocitadla))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.uPanelGridPocitadla = New ObneDor.EcoSun.Win.uPanelGridPocitadla()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.LayoutControlItem7 = New bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridPocitadla)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(456, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'uPanelGridPocitadla
        '
        Me.uPanelGridPocitadla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridPocitadla.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridPocitadla.ChangeColumnsDict = CType(Nothing, System.Collections.Generic.Dictionary(Of String, ObneDor.Fw.Win.ChangeSunColumn))
        Me.uPanelGridPocitadla.DataObjectType = Nothing
        Me.uPanelGridPocitadla.DataSource = Nothing
        Me.uPanelGridPocitadla.DataTypeCollection = Nothing
        Me.uPanelGridPocitadla.DC_Postfix = ""
        Me.uPanelGridPocitadla.filteringUIContext = Nothing
        Me.uPanelGridPocitadla.FormatColumnsDict = CType(Nothing, System.Collections.Generic.Dictionary(Of String, String))
        Me.uPanelGridPocitadla.GridID = Nothing
        Me.uPanelGridPocitadla.GridStatusBar = 0
        Me.uPanelGridPocitadla.IsLinqDatasource = False
        Me.uPanelGridPocitadla.jePrezeraciMod = False
        Me.uPanelGridPocitadla.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridPocitadla, "uPanelGridPocitadla")
        Me.uPanelGridPocitadla.MaSumary = False
        Me.uPanelGridPocitadla.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridPocitadla.Name = "uPanelGridPocitadla"
        Me.uPanelGridPocitadla.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridPocitadla.NechcemNacitavatPohlady = False
        Me.uPanelGridPocitadla.NechcemSpravuFiltrov = False
        Me.uPanelGridPocitadla.NedavatMesiacDoTextu = False
        Me.uPanelGridPocitadla.NotSaveRestore = False
        Me.uPanelGridPocitadla.oAplikaciaData = Nothing
        Me.uPanelGridPocitadla.oAplikaciaWin = Nothing
        Me.uPanelGridPocitadla.ObdobiePanelu = Nothing
        Me.uPanelGridPocitadla.Oid = ""
        Me.uPanelGridPocitadla.oStlpceHelper = Nothing
        Me.uPanelGridPocitadla.ParentPanel = Nothing
        Me.uPanelGridPocitadla.PivotForm = Nothing
        Me.uPanelGridPocitadla.PomObjectType = Nothing
        Me.uPanelGridPocitadla.PovolDragDropNaPaneli = False
        Me.uPanelGridPocitadla.PriamaTlac = False
        Me.uPanelGridPocitadla.QuickSearchEnabled = False
        Me.uPanelGridPocitadla.RiadkovaEditacia = False
        Me.uPanelGridPocitadla.RokVisible = False
        Me.uPanelGridPocitadla.SchovavatTooBar = False
        Me.uPanelGridPocitadla.SchovavatZalozku = False
        Me.uPanelGridPocitadla.SpravcaRozlozeni = Nothing
        Me.uPanelGridPocitadla.StlpcePostFix = Nothing
        Me.uPanelGridPocitadla.StlpcePostFixPivot = Nothing
        Me.uPanelGridPocitadla.Uow = Nothing
        Me.uPanelGridPocitadla.UseQuickSearch = True
        Me.uPanelGridPocitadla.ZakazKopia = False
        Me.uPanelGridPocitadla.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(820, 509)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.uPanelGridPocitadla
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(820, 509)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'GridPocitadla
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridPocitadla.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridPocitadla"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents uPanelGridPocitadla As uPanelGridPocitadla
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
End Class
