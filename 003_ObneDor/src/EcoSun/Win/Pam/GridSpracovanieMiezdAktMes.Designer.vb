Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSpracovanieMiezdAktMes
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
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridNepritomnost1 = New uPanelGridNepritomnost()
        Me.UPanelGridOdchylkyPodlaCisla1 = New uPanelGridOdchylkyPodlaCisla()
        Me.UPanelGridMzdovePlozky1 = New uPanelGridMzdovePlozky()
        Me.UPanelDisplayMzdy1 = New uPanelDisplayMzdy()
        Me.UPanelGridPracovnyPomerVypocet1 = New uPanelGridPracovnyPomerVypocet()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BRepositoryItemCalcEdit1
        '
        Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
        '
        'BRepositoryItemCalcEdit2
        '
        Me.BRepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemCalcEdit2.Name = "BRepositoryItemCalcEdit2"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNepritomnost1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdchylkyPodlaCisla1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMzdovePlozky1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelDisplayMzdy1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPracovnyPomerVypocet1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1069, 294, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(779, 540)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGridNepritomnost1
        '
        Me.UPanelGridNepritomnost1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNepritomnost1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridNepritomnost1.ChangeColumnsDict = Nothing
        Me.UPanelGridNepritomnost1.DataObjectType = Nothing
        Me.UPanelGridNepritomnost1.DataSource = Nothing
        Me.UPanelGridNepritomnost1.DataTypeCollection = Nothing
        Me.UPanelGridNepritomnost1.DC_Postfix = ""
        Me.UPanelGridNepritomnost1.ExportImport = False
        Me.UPanelGridNepritomnost1.filteringUIContext = Nothing
        Me.UPanelGridNepritomnost1.FormatColumnsDict = Nothing
        Me.UPanelGridNepritomnost1.GridID = Nothing
        Me.UPanelGridNepritomnost1.GridStatusBar = 0
        Me.UPanelGridNepritomnost1.IsLinqDatasource = False
        Me.UPanelGridNepritomnost1.jePrezeraciMod = False
        Me.UPanelGridNepritomnost1.KontrolovatChybneSumare = False
        Me.UPanelGridNepritomnost1.LinqIFSource = Nothing
        Me.UPanelGridNepritomnost1.Location = New System.Drawing.Point(24, 370)
        Me.UPanelGridNepritomnost1.MaSumary = False
        Me.UPanelGridNepritomnost1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridNepritomnost1.Name = "UPanelGridNepritomnost1"
        Me.UPanelGridNepritomnost1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNepritomnost1.NechcemNacitavatPohlady = False
        Me.UPanelGridNepritomnost1.NechcemSpravuFiltrov = False
        Me.UPanelGridNepritomnost1.NedavatMesiacDoTextu = False
        Me.UPanelGridNepritomnost1.NotSaveRestore = False
        Me.UPanelGridNepritomnost1.oAplikaciaData = Nothing
        Me.UPanelGridNepritomnost1.oAplikaciaWin = Nothing
        Me.UPanelGridNepritomnost1.ObdobiePanelu = Nothing
        Me.UPanelGridNepritomnost1.Oid = ""
        Me.UPanelGridNepritomnost1.oStlpceHelper = Nothing
        Me.UPanelGridNepritomnost1.ParentPanel = Nothing
        Me.UPanelGridNepritomnost1.PivotForm = Nothing
        Me.UPanelGridNepritomnost1.PomObjectType = Nothing
        Me.UPanelGridNepritomnost1.PovolDragDropNaPaneli = False
        Me.UPanelGridNepritomnost1.PriamaTlac = False
        Me.UPanelGridNepritomnost1.QuickSearchEnabled = False
        Me.UPanelGridNepritomnost1.RiadkovaEditacia = False
        Me.UPanelGridNepritomnost1.RokVisible = True
        Me.UPanelGridNepritomnost1.SchovavatTooBar = False
        Me.UPanelGridNepritomnost1.SchovavatZalozku = False
        Me.UPanelGridNepritomnost1.Size = New System.Drawing.Size(475, 146)
        Me.UPanelGridNepritomnost1.SpravcaRozlozeni = Nothing
        Me.UPanelGridNepritomnost1.StlpcePostFix = Nothing
        Me.UPanelGridNepritomnost1.StlpcePostFixPivot = Nothing
        Me.UPanelGridNepritomnost1.TabIndex = 8
        Me.UPanelGridNepritomnost1.Uow = Nothing
        Me.UPanelGridNepritomnost1.UseQuickSearch = True
        Me.UPanelGridNepritomnost1.ZakazKopia = False
        Me.UPanelGridNepritomnost1.ZobrazitBarNadpis = True
        '
        'UPanelGridOdchylkyPodlaCisla1
        '
        Me.UPanelGridOdchylkyPodlaCisla1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOdchylkyPodlaCisla1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOdchylkyPodlaCisla1.ChangeColumnsDict = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.DataObjectType = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.DataSource = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.DataTypeCollection = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.DC_Postfix = "Cislo"
        Me.UPanelGridOdchylkyPodlaCisla1.ExportImport = False
        Me.UPanelGridOdchylkyPodlaCisla1.filteringUIContext = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.FormatColumnsDict = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.GridID = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.GridStatusBar = 0
        Me.UPanelGridOdchylkyPodlaCisla1.IsLinqDatasource = False
        Me.UPanelGridOdchylkyPodlaCisla1.jePrezeraciMod = False
        Me.UPanelGridOdchylkyPodlaCisla1.KontrolovatChybneSumare = False
        Me.UPanelGridOdchylkyPodlaCisla1.LinqIFSource = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.Location = New System.Drawing.Point(24, 370)
        Me.UPanelGridOdchylkyPodlaCisla1.MaSumary = False
        Me.UPanelGridOdchylkyPodlaCisla1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.Name = "UPanelGridOdchylkyPodlaCisla1"
        Me.UPanelGridOdchylkyPodlaCisla1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.NechcemNacitavatPohlady = False
        Me.UPanelGridOdchylkyPodlaCisla1.NechcemSpravuFiltrov = False
        Me.UPanelGridOdchylkyPodlaCisla1.NedavatMesiacDoTextu = False
        Me.UPanelGridOdchylkyPodlaCisla1.NotSaveRestore = False
        Me.UPanelGridOdchylkyPodlaCisla1.oAplikaciaData = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.oAplikaciaWin = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.ObdobiePanelu = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.Oid = ""
        Me.UPanelGridOdchylkyPodlaCisla1.oStlpceHelper = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.ParentPanel = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.PivotForm = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.PomObjectType = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.PovolDragDropNaPaneli = False
        Me.UPanelGridOdchylkyPodlaCisla1.PriamaTlac = False
        Me.UPanelGridOdchylkyPodlaCisla1.QuickSearchEnabled = False
        Me.UPanelGridOdchylkyPodlaCisla1.repositoryHodnota1 = Me.BRepositoryItemCalcEdit1
        Me.UPanelGridOdchylkyPodlaCisla1.repositoryHodnota2 = Me.BRepositoryItemCalcEdit2
        Me.UPanelGridOdchylkyPodlaCisla1.RiadkovaEditacia = False
        Me.UPanelGridOdchylkyPodlaCisla1.RokVisible = True
        Me.UPanelGridOdchylkyPodlaCisla1.SchovavatTooBar = False
        Me.UPanelGridOdchylkyPodlaCisla1.SchovavatZalozku = False
        Me.UPanelGridOdchylkyPodlaCisla1.Size = New System.Drawing.Size(475, 146)
        Me.UPanelGridOdchylkyPodlaCisla1.SpravcaRozlozeni = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.StlpcePostFix = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.StlpcePostFixPivot = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.TabIndex = 7
        Me.UPanelGridOdchylkyPodlaCisla1.Uow = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.UseQuickSearch = True
        Me.UPanelGridOdchylkyPodlaCisla1.ZakazKopia = False
        Me.UPanelGridOdchylkyPodlaCisla1.ZobrazitBarNadpis = True
        '
        'UPanelGridMzdovePlozky1
        '
        Me.UPanelGridMzdovePlozky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMzdovePlozky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridMzdovePlozky1.ChangeColumnsDict = Nothing
        Me.UPanelGridMzdovePlozky1.DataObjectType = Nothing
        Me.UPanelGridMzdovePlozky1.DataSource = Nothing
        Me.UPanelGridMzdovePlozky1.DataTypeCollection = Nothing
        Me.UPanelGridMzdovePlozky1.DC_Postfix = ""
        Me.UPanelGridMzdovePlozky1.ExportImport = False
        Me.UPanelGridMzdovePlozky1.filteringUIContext = Nothing
        Me.UPanelGridMzdovePlozky1.FormatColumnsDict = Nothing
        Me.UPanelGridMzdovePlozky1.GridID = Nothing
        Me.UPanelGridMzdovePlozky1.GridStatusBar = 0
        Me.UPanelGridMzdovePlozky1.IsLinqDatasource = False
        Me.UPanelGridMzdovePlozky1.jePrezeraciMod = False
        Me.UPanelGridMzdovePlozky1.KontrolovatChybneSumare = False
        Me.UPanelGridMzdovePlozky1.LinqIFSource = Nothing
        Me.UPanelGridMzdovePlozky1.Location = New System.Drawing.Point(24, 370)
        Me.UPanelGridMzdovePlozky1.MaSumary = False
        Me.UPanelGridMzdovePlozky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridMzdovePlozky1.Name = "UPanelGridMzdovePlozky1"
        Me.UPanelGridMzdovePlozky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMzdovePlozky1.NechcemNacitavatPohlady = False
        Me.UPanelGridMzdovePlozky1.NechcemSpravuFiltrov = False
        Me.UPanelGridMzdovePlozky1.NedavatMesiacDoTextu = False
        Me.UPanelGridMzdovePlozky1.NotSaveRestore = False
        Me.UPanelGridMzdovePlozky1.oAplikaciaData = Nothing
        Me.UPanelGridMzdovePlozky1.oAplikaciaWin = Nothing
        Me.UPanelGridMzdovePlozky1.ObdobiePanelu = Nothing
        Me.UPanelGridMzdovePlozky1.Oid = ""
        Me.UPanelGridMzdovePlozky1.oStlpceHelper = Nothing
        Me.UPanelGridMzdovePlozky1.ParentPanel = Nothing
        Me.UPanelGridMzdovePlozky1.PivotForm = Nothing
        Me.UPanelGridMzdovePlozky1.PomObjectType = Nothing
        Me.UPanelGridMzdovePlozky1.PovolDragDropNaPaneli = False
        Me.UPanelGridMzdovePlozky1.PriamaTlac = False
        Me.UPanelGridMzdovePlozky1.QuickSearchEnabled = False
        Me.UPanelGridMzdovePlozky1.RiadkovaEditacia = False
        Me.UPanelGridMzdovePlozky1.RokVisible = False
        Me.UPanelGridMzdovePlozky1.SchovavatTooBar = False
        Me.UPanelGridMzdovePlozky1.SchovavatZalozku = False
        Me.UPanelGridMzdovePlozky1.Size = New System.Drawing.Size(475, 146)
        Me.UPanelGridMzdovePlozky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridMzdovePlozky1.StlpcePostFix = Nothing
        Me.UPanelGridMzdovePlozky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridMzdovePlozky1.TabIndex = 6
        Me.UPanelGridMzdovePlozky1.Uow = Nothing
        Me.UPanelGridMzdovePlozky1.UseQuickSearch = True
        Me.UPanelGridMzdovePlozky1.ZakazKopia = False
        Me.UPanelGridMzdovePlozky1.ZobrazitBarNadpis = True
        '
        'UPanelDisplayMzdy1
        '
        Me.UPanelDisplayMzdy1.Location = New System.Drawing.Point(525, 12)
        Me.UPanelDisplayMzdy1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.UPanelDisplayMzdy1.Name = "UPanelDisplayMzdy1"
        Me.UPanelDisplayMzdy1.ParentPanel = Nothing
        Me.UPanelDisplayMzdy1.Size = New System.Drawing.Size(242, 516)
        Me.UPanelDisplayMzdy1.TabIndex = 5
        '
        'UPanelGridPracovnyPomerVypocet1
        '
        Me.UPanelGridPracovnyPomerVypocet1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPracovnyPomerVypocet1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPracovnyPomerVypocet1.ChangeColumnsDict = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.DataObjectType = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.DataSource = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.DataTypeCollection = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.DC_Postfix = ""
        Me.UPanelGridPracovnyPomerVypocet1.ExportImport = False
        Me.UPanelGridPracovnyPomerVypocet1.filteringUIContext = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.FormatColumnsDict = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.GridID = "PPVYP"
        Me.UPanelGridPracovnyPomerVypocet1.GridStatusBar = 0
        Me.UPanelGridPracovnyPomerVypocet1.IsLinqDatasource = False
        Me.UPanelGridPracovnyPomerVypocet1.jePrezeraciMod = False
        Me.UPanelGridPracovnyPomerVypocet1.KontrolovatChybneSumare = False
        Me.UPanelGridPracovnyPomerVypocet1.LinqIFSource = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPracovnyPomerVypocet1.MaSumary = False
        Me.UPanelGridPracovnyPomerVypocet1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.Name = "UPanelGridPracovnyPomerVypocet1"
        Me.UPanelGridPracovnyPomerVypocet1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.NechcemNacitavatPohlady = False
        Me.UPanelGridPracovnyPomerVypocet1.NechcemSpravuFiltrov = False
        Me.UPanelGridPracovnyPomerVypocet1.NedavatMesiacDoTextu = False
        Me.UPanelGridPracovnyPomerVypocet1.NotSaveRestore = False
        Me.UPanelGridPracovnyPomerVypocet1.oAplikaciaData = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.oAplikaciaWin = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.ObdobiePanelu = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.Oid = ""
        Me.UPanelGridPracovnyPomerVypocet1.oStlpceHelper = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.ParentPanel = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.PivotForm = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.PomObjectType = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.PovolDragDropNaPaneli = False
        Me.UPanelGridPracovnyPomerVypocet1.PriamaTlac = False
        Me.UPanelGridPracovnyPomerVypocet1.QuickSearchEnabled = False
        Me.UPanelGridPracovnyPomerVypocet1.RiadkovaEditacia = False
        Me.UPanelGridPracovnyPomerVypocet1.RokVisible = True
        Me.UPanelGridPracovnyPomerVypocet1.SchovavatTooBar = False
        Me.UPanelGridPracovnyPomerVypocet1.SchovavatZalozku = False
        Me.UPanelGridPracovnyPomerVypocet1.Size = New System.Drawing.Size(499, 309)
        Me.UPanelGridPracovnyPomerVypocet1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.StlpcePostFix = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.TabIndex = 4
        Me.UPanelGridPracovnyPomerVypocet1.Uow = Nothing
        Me.UPanelGridPracovnyPomerVypocet1.UseQuickSearch = True
        Me.UPanelGridPracovnyPomerVypocet1.ZakazKopia = False
        Me.UPanelGridPracovnyPomerVypocet1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.SplitterItem1, Me.SplitterItem2, Me.BTabbedGroup1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(779, 540)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPracovnyPomerVypocet1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(503, 313)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelDisplayMzdy1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(513, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(246, 520)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(503, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 520)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 313)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(503, 10)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 323)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(503, 197)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(479, 150)
        Me.BLayoutControlGroup1.Text = "Základné mzdové položky"
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridMzdovePlozky1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(479, 150)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(479, 150)
        Me.BLayoutControlGroup2.Text = "Odchýlky"
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.UPanelGridOdchylkyPodlaCisla1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(479, 150)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(479, 150)
        Me.BLayoutControlGroup3.Text = "Neprítomnosť"
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.UPanelGridNepritomnost1
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(479, 150)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'GridSpracovanieMiezdAktMes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(779, 540)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "GridSpracovanieMiezdAktMes"
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPracovnyPomerVypocet1 As uPanelGridPracovnyPomerVypocet
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelDisplayMzdy1 As uPanelDisplayMzdy
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridNepritomnost1 As uPanelGridNepritomnost
    Friend WithEvents UPanelGridOdchylkyPodlaCisla1 As uPanelGridOdchylkyPodlaCisla
    Friend WithEvents UPanelGridMzdovePlozky1 As uPanelGridMzdovePlozky
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRepositoryItemCalcEdit1 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BRepositoryItemCalcEdit2 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
End Class
End Namespace
