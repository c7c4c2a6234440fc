<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridOoppSkupina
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOoppSkupina))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.uPanelGridOoppKarta = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridOoppKarta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(456, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'uPanelGridOoppKarta
        '
        Me.uPanelGridOoppKarta.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridOoppKarta.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridOoppKarta.ChangeColumnsDict = Nothing
        Me.uPanelGridOoppKarta.DataObjectType = Nothing
        Me.uPanelGridOoppKarta.DataSource = Nothing
        Me.uPanelGridOoppKarta.DataTypeCollection = Nothing
        Me.uPanelGridOoppKarta.DC_Postfix = ""
        Me.uPanelGridOoppKarta.filteringUIContext = Nothing
        Me.uPanelGridOoppKarta.FormatColumnsDict = Nothing
        Me.uPanelGridOoppKarta.GridID = Nothing
        Me.uPanelGridOoppKarta.GridStatusBar = ObneDor.Fw.Win.Moznosti.Predvolene
        Me.uPanelGridOoppKarta.IsLinqDatasource = False
        Me.uPanelGridOoppKarta.jePrezeraciMod = False
        Me.uPanelGridOoppKarta.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridOoppKarta, "uPanelGridOoppKarta")
        Me.uPanelGridOoppKarta.MaSumary = False
        Me.uPanelGridOoppKarta.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridOoppKarta.Name = "uPanelGridOoppKarta"
        Me.uPanelGridOoppKarta.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridOoppKarta.NechcemNacitavatPohlady = False
        Me.uPanelGridOoppKarta.NechcemSpravuFiltrov = False
        Me.uPanelGridOoppKarta.NedavatMesiacDoTextu = False
        Me.uPanelGridOoppKarta.NotSaveRestore = False
        Me.uPanelGridOoppKarta.oAplikaciaData = Nothing
        Me.uPanelGridOoppKarta.oAplikaciaWin = Nothing
        Me.uPanelGridOoppKarta.ObdobiePanelu = Nothing
        Me.uPanelGridOoppKarta.Oid = ""
        Me.uPanelGridOoppKarta.oStlpceHelper = Nothing
        Me.uPanelGridOoppKarta.ParentPanel = Nothing
        Me.uPanelGridOoppKarta.PivotForm = Nothing
        Me.uPanelGridOoppKarta.PomObjectType = Nothing
        Me.uPanelGridOoppKarta.PovolDragDropNaPaneli = False
        Me.uPanelGridOoppKarta.PriamaTlac = False
        Me.uPanelGridOoppKarta.QuickSearchEnabled = False
        Me.uPanelGridOoppKarta.RiadkovaEditacia = False
        Me.uPanelGridOoppKarta.RokVisible = False
        Me.uPanelGridOoppKarta.SchovavatTooBar = False
        Me.uPanelGridOoppKarta.SchovavatZalozku = False
        Me.uPanelGridOoppKarta.SpravcaRozlozeni = Nothing
        Me.uPanelGridOoppKarta.StlpcePostFix = Nothing
        Me.uPanelGridOoppKarta.StlpcePostFixPivot = Nothing
        Me.uPanelGridOoppKarta.Uow = Nothing
        Me.uPanelGridOoppKarta.UseQuickSearch = True
        Me.uPanelGridOoppKarta.ZakazKopia = False
        Me.uPanelGridOoppKarta.ZobrazitBarNadpis = True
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
        Me.LayoutControlItem7.Control = Me.uPanelGridOoppKarta
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(820, 509)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'GridOoppSkupina
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridOoppSkupina.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridOoppSkupina"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents uPanelGridOoppKarta As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
End Class
