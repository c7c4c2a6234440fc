Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPelvinoPE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPelvinoPE))
        Dim QRCodeGenerator4 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BarCodeControlPE = New DevExpress.XtraEditors.BarCodeControl()
        Me.uPanelGridPolozky = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridPE = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPelvinoPE()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItemPolozky = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupPolozky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupQR = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemQR = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupQR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemQR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BarCodeControlPE)
        Me.BLayoutControlMain.Controls.Add(Me.uPanelGridPolozky)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridPE)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1140, 299, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.Root
        '
        'BarCodeControlPE
        '
        Me.BarCodeControlPE.AutoModule = True
        resources.ApplyResources(Me.BarCodeControlPE, "BarCodeControlPE")
        Me.BarCodeControlPE.Name = "BarCodeControlPE"
        Me.BarCodeControlPE.StyleController = Me.BLayoutControlMain
        QRCodeGenerator4.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        QRCodeGenerator4.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version1
        Me.BarCodeControlPE.Symbology = QRCodeGenerator4
        '
        'uPanelGridPolozky
        '
        Me.uPanelGridPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridPolozky.ChangeColumnsDict = Nothing
        Me.uPanelGridPolozky.DataObjectType = Nothing
        Me.uPanelGridPolozky.DataSource = Nothing
        Me.uPanelGridPolozky.DataTypeCollection = Nothing
        Me.uPanelGridPolozky.DC_Postfix = ""
        Me.uPanelGridPolozky.filteringUIContext = Nothing
        Me.uPanelGridPolozky.FormatColumnsDict = Nothing
        Me.uPanelGridPolozky.GridID = Nothing
        Me.uPanelGridPolozky.GridStatusBar = 0
        Me.uPanelGridPolozky.IsLinqDatasource = False
        Me.uPanelGridPolozky.jePrezeraciMod = False
        Me.uPanelGridPolozky.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridPolozky, "uPanelGridPolozky")
        Me.uPanelGridPolozky.MaSumary = False
        Me.uPanelGridPolozky.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridPolozky.Name = "uPanelGridPolozky"
        Me.uPanelGridPolozky.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridPolozky.NechcemNacitavatPohlady = False
        Me.uPanelGridPolozky.NechcemSpravuFiltrov = False
        Me.uPanelGridPolozky.NedavatMesiacDoTextu = False
        Me.uPanelGridPolozky.NotSaveRestore = False
        Me.uPanelGridPolozky.oAplikaciaData = Nothing
        Me.uPanelGridPolozky.oAplikaciaWin = Nothing
        Me.uPanelGridPolozky.ObdobiePanelu = Nothing
        Me.uPanelGridPolozky.Oid = ""
        Me.uPanelGridPolozky.oStlpceHelper = Nothing
        Me.uPanelGridPolozky.ParentPanel = Nothing
        Me.uPanelGridPolozky.PivotForm = Nothing
        Me.uPanelGridPolozky.PomObjectType = Nothing
        Me.uPanelGridPolozky.PovolDragDropNaPaneli = False
        Me.uPanelGridPolozky.PriamaTlac = False
        Me.uPanelGridPolozky.QuickSearchEnabled = False
        Me.uPanelGridPolozky.RiadkovaEditacia = False
        Me.uPanelGridPolozky.RokVisible = False
        Me.uPanelGridPolozky.SchovavatTooBar = False
        Me.uPanelGridPolozky.SchovavatZalozku = False
        Me.uPanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.uPanelGridPolozky.StlpcePostFix = Nothing
        Me.uPanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.uPanelGridPolozky.Uow = Nothing
        Me.uPanelGridPolozky.UseQuickSearch = True
        Me.uPanelGridPolozky.ZakazKopia = False
        Me.uPanelGridPolozky.ZobrazitBarNadpis = True
        '
        'UPanelGridPE
        '
        Me.UPanelGridPE.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPE.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPE.ChangeColumnsDict = Nothing
        Me.UPanelGridPE.DataObjectType = Nothing
        Me.UPanelGridPE.DataSource = Nothing
        Me.UPanelGridPE.DataTypeCollection = Nothing
        Me.UPanelGridPE.DC_Postfix = ""
        Me.UPanelGridPE.filteringUIContext = Nothing
        Me.UPanelGridPE.FormatColumnsDict = Nothing
        Me.UPanelGridPE.GridID = Nothing
        Me.UPanelGridPE.GridStatusBar = 0
        Me.UPanelGridPE.IsLinqDatasource = False
        Me.UPanelGridPE.jePrezeraciMod = False
        Me.UPanelGridPE.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPE, "UPanelGridPE")
        Me.UPanelGridPE.MaSumary = False
        Me.UPanelGridPE.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPE.Name = "UPanelGridPE"
        Me.UPanelGridPE.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPE.NechcemNacitavatPohlady = False
        Me.UPanelGridPE.NechcemSpravuFiltrov = False
        Me.UPanelGridPE.NedavatMesiacDoTextu = False
        Me.UPanelGridPE.NotSaveRestore = False
        Me.UPanelGridPE.oAplikaciaData = Nothing
        Me.UPanelGridPE.oAplikaciaWin = Nothing
        Me.UPanelGridPE.ObdobiePanelu = Nothing
        Me.UPanelGridPE.Oid = ""
        Me.UPanelGridPE.oStlpceHelper = Nothing
        Me.UPanelGridPE.ParentPanel = Nothing
        Me.UPanelGridPE.PivotForm = Nothing
        Me.UPanelGridPE.PomObjectType = Nothing
        Me.UPanelGridPE.PovolDragDropNaPaneli = False
        Me.UPanelGridPE.PriamaTlac = False
        Me.UPanelGridPE.QuickSearchEnabled = False
        Me.UPanelGridPE.RiadkovaEditacia = False
        Me.UPanelGridPE.RokVisible = False
        Me.UPanelGridPE.SchovavatTooBar = False
        Me.UPanelGridPE.SchovavatZalozku = False
        Me.UPanelGridPE.SpravcaRozlozeni = Nothing
        Me.UPanelGridPE.StlpcePostFix = Nothing
        Me.UPanelGridPE.StlpcePostFixPivot = Nothing
        Me.UPanelGridPE.Uow = Nothing
        Me.UPanelGridPE.UseQuickSearch = True
        Me.UPanelGridPE.ZakazKopia = False
        Me.UPanelGridPE.ZobrazitBarNadpis = True
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItemPolozky, Me.TabbedControlGroup1})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(741, 472)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPE
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(741, 305)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItemPolozky
        '
        Me.SplitterItemPolozky.AllowHotTrack = True
        Me.SplitterItemPolozky.Inverted = True
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 305)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(741, 5)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 310)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupPolozky
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(741, 162)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPolozky, Me.BLayoutControlGroupQR})
        '
        'LayoutControlGroupPolozky
        '
        Me.LayoutControlGroupPolozky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroupPolozky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPolozky.Name = "LayoutControlGroupPolozky"
        Me.LayoutControlGroupPolozky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPolozky.Size = New System.Drawing.Size(733, 132)
        resources.ApplyResources(Me.LayoutControlGroupPolozky, "LayoutControlGroupPolozky")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.uPanelGridPolozky
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(733, 132)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BLayoutControlGroupQR
        '
        Me.BLayoutControlGroupQR.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemQR})
        Me.BLayoutControlGroupQR.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupQR.Name = "BLayoutControlGroupQR"
        Me.BLayoutControlGroupQR.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroupQR.Size = New System.Drawing.Size(733, 132)
        resources.ApplyResources(Me.BLayoutControlGroupQR, "BLayoutControlGroupQR")
        '
        'BLayoutControlItemQR
        '
        Me.BLayoutControlItemQR.Control = Me.BarCodeControlPE
        Me.BLayoutControlItemQR.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemQR.MinSize = New System.Drawing.Size(60, 26)
        Me.BLayoutControlItemQR.Name = "BLayoutControlItemQR"
        Me.BLayoutControlItemQR.Size = New System.Drawing.Size(733, 132)
        Me.BLayoutControlItemQR.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemQR.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemQR.TextVisible = False
        '
        'GridPelvinoPE
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridPelvinoPE"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupQR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemQR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents uPanelGridPolozky As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridPE As ObneDor.EcoSun.Win.Fenrevel.uPanelGridPelvinoPE
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupPolozky As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SplitterItemPolozky As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroupQR As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BarCodeControlPE As DevExpress.XtraEditors.BarCodeControl
    Friend WithEvents BLayoutControlItemQR As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
