Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridObvofenVyskladnovanie
    Inherits bXtraFormEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridObvofenVyskladnovanie))
        Dim QRCodeGenerator As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BarCodeControlVE = New DevExpress.XtraEditors.BarCodeControl()
        Me.uPanelGridPolozky = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridVE = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridObvofenVyskladnovanie()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupPolozky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemQR = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItemPolozky = New ObneDor.Fw.Win.bSplitterItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemQR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BarCodeControlVE)
        Me.BLayoutControlMain.Controls.Add(Me.uPanelGridPolozky)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridVE)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1140, 299, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.Root
        '
        'BarCodeControlVE
        '
        Me.BarCodeControlVE.AutoModule = True
        resources.ApplyResources(Me.BarCodeControlVE, "BarCodeControlVE")
        Me.BarCodeControlVE.Name = "BarCodeControlVE"
        Me.BarCodeControlVE.StyleController = Me.BLayoutControlMain
        QRCodeGenerator.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        QRCodeGenerator.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version1
        Me.BarCodeControlVE.Symbology = QRCodeGenerator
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
        Me.uPanelGridPolozky.ExportImport = False
        Me.uPanelGridPolozky.filteringUIContext = Nothing
        Me.uPanelGridPolozky.FormatColumnsDict = Nothing
        Me.uPanelGridPolozky.GridID = Nothing
        Me.uPanelGridPolozky.GridStatusBar = Nothing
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
        'UPanelGridVE
        '
        Me.UPanelGridVE.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVE.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVE.ChangeColumnsDict = Nothing
        Me.UPanelGridVE.DataObjectType = Nothing
        Me.UPanelGridVE.DataSource = Nothing
        Me.UPanelGridVE.DataTypeCollection = Nothing
        Me.UPanelGridVE.DC_Postfix = ""
        Me.UPanelGridVE.ExportImport = False
        Me.UPanelGridVE.filteringUIContext = Nothing
        Me.UPanelGridVE.FormatColumnsDict = Nothing
        Me.UPanelGridVE.GridID = Nothing
        Me.UPanelGridVE.GridStatusBar = Nothing
        Me.UPanelGridVE.IsLinqDatasource = False
        Me.UPanelGridVE.jePrezeraciMod = False
        Me.UPanelGridVE.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVE, "UPanelGridVE")
        Me.UPanelGridVE.MaSumary = False
        Me.UPanelGridVE.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVE.Name = "UPanelGridVE"
        Me.UPanelGridVE.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVE.NechcemNacitavatPohlady = False
        Me.UPanelGridVE.NechcemSpravuFiltrov = False
        Me.UPanelGridVE.NedavatMesiacDoTextu = False
        Me.UPanelGridVE.NotSaveRestore = False
        Me.UPanelGridVE.oAplikaciaData = Nothing
        Me.UPanelGridVE.oAplikaciaWin = Nothing
        Me.UPanelGridVE.ObdobiePanelu = Nothing
        Me.UPanelGridVE.Oid = ""
        Me.UPanelGridVE.oStlpceHelper = Nothing
        Me.UPanelGridVE.ParentPanel = Nothing
        Me.UPanelGridVE.PivotForm = Nothing
        Me.UPanelGridVE.PomObjectType = Nothing
        Me.UPanelGridVE.PovolDragDropNaPaneli = False
        Me.UPanelGridVE.PriamaTlac = False
        Me.UPanelGridVE.QuickSearchEnabled = False
        Me.UPanelGridVE.RiadkovaEditacia = False
        Me.UPanelGridVE.RokVisible = False
        Me.UPanelGridVE.SchovavatTooBar = False
        Me.UPanelGridVE.SchovavatZalozku = False
        Me.UPanelGridVE.SpravcaRozlozeni = Nothing
        Me.UPanelGridVE.StlpcePostFix = Nothing
        Me.UPanelGridVE.StlpcePostFixPivot = Nothing
        Me.UPanelGridVE.Uow = Nothing
        Me.UPanelGridVE.UseQuickSearch = True
        Me.UPanelGridVE.ZakazKopia = False
        Me.UPanelGridVE.ZobrazitBarNadpis = True
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.BLayoutControlItemQR, Me.EmptySpaceItem1, Me.SplitterItem1, Me.SplitterItemPolozky, Me.SplitterItem2})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(741, 472)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVE
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(642, 317)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 327)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupPolozky
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(741, 145)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPolozky})
        '
        'LayoutControlGroupPolozky
        '
        Me.LayoutControlGroupPolozky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroupPolozky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPolozky.Name = "LayoutControlGroupPolozky"
        Me.LayoutControlGroupPolozky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPolozky.Size = New System.Drawing.Size(737, 118)
        resources.ApplyResources(Me.LayoutControlGroupPolozky, "LayoutControlGroupPolozky")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.uPanelGridPolozky
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(737, 118)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemQR
        '
        Me.BLayoutControlItemQR.Control = Me.BarCodeControlVE
        Me.BLayoutControlItemQR.Location = New System.Drawing.Point(652, 0)
        Me.BLayoutControlItemQR.MinSize = New System.Drawing.Size(60, 26)
        Me.BLayoutControlItemQR.Name = "BLayoutControlItemQR"
        Me.BLayoutControlItemQR.Size = New System.Drawing.Size(89, 83)
        Me.BLayoutControlItemQR.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemQR.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemQR.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(652, 93)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(89, 224)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(642, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 317)
        '
        'SplitterItemPolozky
        '
        Me.SplitterItemPolozky.AllowHotTrack = True
        Me.SplitterItemPolozky.Inverted = True
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 317)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(741, 10)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(652, 83)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(89, 10)
        '
        'GridObvofenVyskladnovanie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridObvofenVyskladnovanie"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemQR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents uPanelGridPolozky As uPanelGrid
    Friend WithEvents UPanelGridVE As uPanelGridObvofenVyskladnovanie
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlGroupPolozky As bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SplitterItemPolozky As bSplitterItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BarCodeControlVE As DevExpress.XtraEditors.BarCodeControl
    Friend WithEvents BLayoutControlItemQR As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
