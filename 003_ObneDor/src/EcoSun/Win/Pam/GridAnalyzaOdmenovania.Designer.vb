Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridAnalyzaOdmenovania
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridVysledokMedian = New ObneDor.EcoSun.Win.Pam.uPanelGridAnalyzaVysledok()
        Me.UPanelGridVysledokKvartil = New ObneDor.EcoSun.Win.Pam.uPanelGridAnalyzaVysledok()
        Me.UPanelGridVysledokRozdiel = New ObneDor.EcoSun.Win.Pam.uPanelGridAnalyzaVysledok()
        Me.UPanelGridAnalyzaPracPomer1 = New ObneDor.EcoSun.Win.Pam.uPanelGridAnalyzaPracPomer()
        Me.UPanelGridAnalyzaOdmenovania1 = New ObneDor.EcoSun.Win.Pam.uPanelGridAnalyzaOdmenovania()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.tgVysledky = New ObneDor.Fw.Win.bTabbedGroup()
        Me.lcgKvartil = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgRozdiely = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgMedian = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tgVysledky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgKvartil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgRozdiely, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgMedian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVysledokMedian)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVysledokKvartil)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVysledokRozdiel)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridAnalyzaPracPomer1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridAnalyzaOdmenovania1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(957, 93, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(865, 420)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGridVysledokMedian
        '
        Me.UPanelGridVysledokMedian.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVysledokMedian.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVysledokMedian.ChangeColumnsDict = Nothing
        Me.UPanelGridVysledokMedian.DataObjectType = Nothing
        Me.UPanelGridVysledokMedian.DataSource = Nothing
        Me.UPanelGridVysledokMedian.DataTypeCollection = Nothing
        Me.UPanelGridVysledokMedian.DC_Postfix = "Median"
        Me.UPanelGridVysledokMedian.ExportImport = False
        Me.UPanelGridVysledokMedian.filteringUIContext = Nothing
        Me.UPanelGridVysledokMedian.FormatColumnsDict = Nothing
        Me.UPanelGridVysledokMedian.GridID = Nothing
        Me.UPanelGridVysledokMedian.GridStatusBar = 0
        Me.UPanelGridVysledokMedian.IsLinqDatasource = False
        Me.UPanelGridVysledokMedian.jePrezeraciMod = False
        Me.UPanelGridVysledokMedian.KontrolovatChybneSumare = False
        Me.UPanelGridVysledokMedian.LinqIFSource = Nothing
        Me.UPanelGridVysledokMedian.Location = New System.Drawing.Point(24, 243)
        Me.UPanelGridVysledokMedian.MaSumary = False
        Me.UPanelGridVysledokMedian.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVysledokMedian.Name = "UPanelGridVysledokMedian"
        Me.UPanelGridVysledokMedian.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVysledokMedian.NechcemNacitavatPohlady = False
        Me.UPanelGridVysledokMedian.NechcemSpravuFiltrov = False
        Me.UPanelGridVysledokMedian.NedavatMesiacDoTextu = False
        Me.UPanelGridVysledokMedian.NotSaveRestore = False
        Me.UPanelGridVysledokMedian.oAplikaciaData = Nothing
        Me.UPanelGridVysledokMedian.oAplikaciaWin = Nothing
        Me.UPanelGridVysledokMedian.ObdobiePanelu = Nothing
        Me.UPanelGridVysledokMedian.Oid = ""
        Me.UPanelGridVysledokMedian.oStlpceHelper = Nothing
        Me.UPanelGridVysledokMedian.ParentPanel = Nothing
        Me.UPanelGridVysledokMedian.PivotForm = Nothing
        Me.UPanelGridVysledokMedian.PomObjectType = Nothing
        Me.UPanelGridVysledokMedian.PovolDragDropNaPaneli = False
        Me.UPanelGridVysledokMedian.PriamaTlac = False
        Me.UPanelGridVysledokMedian.QuickSearchEnabled = False
        Me.UPanelGridVysledokMedian.RiadkovaEditacia = False
        Me.UPanelGridVysledokMedian.RokVisible = False
        Me.UPanelGridVysledokMedian.SchovavatTooBar = False
        Me.UPanelGridVysledokMedian.SchovavatZalozku = False
        Me.UPanelGridVysledokMedian.Size = New System.Drawing.Size(385, 153)
        Me.UPanelGridVysledokMedian.SpravcaRozlozeni = Nothing
        Me.UPanelGridVysledokMedian.StlpcePostFix = Nothing
        Me.UPanelGridVysledokMedian.StlpcePostFixPivot = Nothing
        Me.UPanelGridVysledokMedian.TabIndex = 8
        Me.UPanelGridVysledokMedian.Uow = Nothing
        Me.UPanelGridVysledokMedian.UseQuickSearch = True
        Me.UPanelGridVysledokMedian.ZakazKopia = False
        Me.UPanelGridVysledokMedian.ZobrazitBarNadpis = True
        '
        'UPanelGridVysledokKvartil
        '
        Me.UPanelGridVysledokKvartil.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVysledokKvartil.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVysledokKvartil.ChangeColumnsDict = Nothing
        Me.UPanelGridVysledokKvartil.DataObjectType = Nothing
        Me.UPanelGridVysledokKvartil.DataSource = Nothing
        Me.UPanelGridVysledokKvartil.DataTypeCollection = Nothing
        Me.UPanelGridVysledokKvartil.DC_Postfix = "Kvartil"
        Me.UPanelGridVysledokKvartil.ExportImport = False
        Me.UPanelGridVysledokKvartil.filteringUIContext = Nothing
        Me.UPanelGridVysledokKvartil.FormatColumnsDict = Nothing
        Me.UPanelGridVysledokKvartil.GridID = Nothing
        Me.UPanelGridVysledokKvartil.GridStatusBar = 0
        Me.UPanelGridVysledokKvartil.IsLinqDatasource = False
        Me.UPanelGridVysledokKvartil.jePrezeraciMod = False
        Me.UPanelGridVysledokKvartil.KontrolovatChybneSumare = False
        Me.UPanelGridVysledokKvartil.LinqIFSource = Nothing
        Me.UPanelGridVysledokKvartil.Location = New System.Drawing.Point(24, 243)
        Me.UPanelGridVysledokKvartil.MaSumary = False
        Me.UPanelGridVysledokKvartil.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVysledokKvartil.Name = "UPanelGridVysledokKvartil"
        Me.UPanelGridVysledokKvartil.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVysledokKvartil.NechcemNacitavatPohlady = False
        Me.UPanelGridVysledokKvartil.NechcemSpravuFiltrov = False
        Me.UPanelGridVysledokKvartil.NedavatMesiacDoTextu = False
        Me.UPanelGridVysledokKvartil.NotSaveRestore = False
        Me.UPanelGridVysledokKvartil.oAplikaciaData = Nothing
        Me.UPanelGridVysledokKvartil.oAplikaciaWin = Nothing
        Me.UPanelGridVysledokKvartil.ObdobiePanelu = Nothing
        Me.UPanelGridVysledokKvartil.Oid = ""
        Me.UPanelGridVysledokKvartil.oStlpceHelper = Nothing
        Me.UPanelGridVysledokKvartil.ParentPanel = Nothing
        Me.UPanelGridVysledokKvartil.PivotForm = Nothing
        Me.UPanelGridVysledokKvartil.PomObjectType = Nothing
        Me.UPanelGridVysledokKvartil.PovolDragDropNaPaneli = False
        Me.UPanelGridVysledokKvartil.PriamaTlac = False
        Me.UPanelGridVysledokKvartil.QuickSearchEnabled = False
        Me.UPanelGridVysledokKvartil.RiadkovaEditacia = False
        Me.UPanelGridVysledokKvartil.RokVisible = False
        Me.UPanelGridVysledokKvartil.SchovavatTooBar = False
        Me.UPanelGridVysledokKvartil.SchovavatZalozku = False
        Me.UPanelGridVysledokKvartil.Size = New System.Drawing.Size(385, 153)
        Me.UPanelGridVysledokKvartil.SpravcaRozlozeni = Nothing
        Me.UPanelGridVysledokKvartil.StlpcePostFix = Nothing
        Me.UPanelGridVysledokKvartil.StlpcePostFixPivot = Nothing
        Me.UPanelGridVysledokKvartil.TabIndex = 7
        Me.UPanelGridVysledokKvartil.Uow = Nothing
        Me.UPanelGridVysledokKvartil.UseQuickSearch = True
        Me.UPanelGridVysledokKvartil.ZakazKopia = False
        Me.UPanelGridVysledokKvartil.ZobrazitBarNadpis = True
        '
        'UPanelGridVysledokRozdiel
        '
        Me.UPanelGridVysledokRozdiel.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVysledokRozdiel.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVysledokRozdiel.ChangeColumnsDict = Nothing
        Me.UPanelGridVysledokRozdiel.DataObjectType = Nothing
        Me.UPanelGridVysledokRozdiel.DataSource = Nothing
        Me.UPanelGridVysledokRozdiel.DataTypeCollection = Nothing
        Me.UPanelGridVysledokRozdiel.DC_Postfix = "Rozdiel"
        Me.UPanelGridVysledokRozdiel.ExportImport = False
        Me.UPanelGridVysledokRozdiel.filteringUIContext = Nothing
        Me.UPanelGridVysledokRozdiel.FormatColumnsDict = Nothing
        Me.UPanelGridVysledokRozdiel.GridID = Nothing
        Me.UPanelGridVysledokRozdiel.GridStatusBar = 0
        Me.UPanelGridVysledokRozdiel.IsLinqDatasource = False
        Me.UPanelGridVysledokRozdiel.jePrezeraciMod = False
        Me.UPanelGridVysledokRozdiel.KontrolovatChybneSumare = False
        Me.UPanelGridVysledokRozdiel.LinqIFSource = Nothing
        Me.UPanelGridVysledokRozdiel.Location = New System.Drawing.Point(24, 243)
        Me.UPanelGridVysledokRozdiel.MaSumary = False
        Me.UPanelGridVysledokRozdiel.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVysledokRozdiel.Name = "UPanelGridVysledokRozdiel"
        Me.UPanelGridVysledokRozdiel.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVysledokRozdiel.NechcemNacitavatPohlady = False
        Me.UPanelGridVysledokRozdiel.NechcemSpravuFiltrov = False
        Me.UPanelGridVysledokRozdiel.NedavatMesiacDoTextu = False
        Me.UPanelGridVysledokRozdiel.NotSaveRestore = False
        Me.UPanelGridVysledokRozdiel.oAplikaciaData = Nothing
        Me.UPanelGridVysledokRozdiel.oAplikaciaWin = Nothing
        Me.UPanelGridVysledokRozdiel.ObdobiePanelu = Nothing
        Me.UPanelGridVysledokRozdiel.Oid = ""
        Me.UPanelGridVysledokRozdiel.oStlpceHelper = Nothing
        Me.UPanelGridVysledokRozdiel.ParentPanel = Nothing
        Me.UPanelGridVysledokRozdiel.PivotForm = Nothing
        Me.UPanelGridVysledokRozdiel.PomObjectType = Nothing
        Me.UPanelGridVysledokRozdiel.PovolDragDropNaPaneli = False
        Me.UPanelGridVysledokRozdiel.PriamaTlac = False
        Me.UPanelGridVysledokRozdiel.QuickSearchEnabled = False
        Me.UPanelGridVysledokRozdiel.RiadkovaEditacia = False
        Me.UPanelGridVysledokRozdiel.RokVisible = False
        Me.UPanelGridVysledokRozdiel.SchovavatTooBar = False
        Me.UPanelGridVysledokRozdiel.SchovavatZalozku = False
        Me.UPanelGridVysledokRozdiel.Size = New System.Drawing.Size(385, 153)
        Me.UPanelGridVysledokRozdiel.SpravcaRozlozeni = Nothing
        Me.UPanelGridVysledokRozdiel.StlpcePostFix = Nothing
        Me.UPanelGridVysledokRozdiel.StlpcePostFixPivot = Nothing
        Me.UPanelGridVysledokRozdiel.TabIndex = 6
        Me.UPanelGridVysledokRozdiel.Uow = Nothing
        Me.UPanelGridVysledokRozdiel.UseQuickSearch = True
        Me.UPanelGridVysledokRozdiel.ZakazKopia = False
        Me.UPanelGridVysledokRozdiel.ZobrazitBarNadpis = True
        '
        'UPanelGridAnalyzaPracPomer1
        '
        Me.UPanelGridAnalyzaPracPomer1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAnalyzaPracPomer1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridAnalyzaPracPomer1.ChangeColumnsDict = Nothing
        Me.UPanelGridAnalyzaPracPomer1.DataObjectType = Nothing
        Me.UPanelGridAnalyzaPracPomer1.DataSource = Nothing
        Me.UPanelGridAnalyzaPracPomer1.DataTypeCollection = Nothing
        Me.UPanelGridAnalyzaPracPomer1.DC_Postfix = ""
        Me.UPanelGridAnalyzaPracPomer1.ExportImport = False
        Me.UPanelGridAnalyzaPracPomer1.filteringUIContext = Nothing
        Me.UPanelGridAnalyzaPracPomer1.FormatColumnsDict = Nothing
        Me.UPanelGridAnalyzaPracPomer1.GridID = Nothing
        Me.UPanelGridAnalyzaPracPomer1.GridStatusBar = 0
        Me.UPanelGridAnalyzaPracPomer1.IsLinqDatasource = False
        Me.UPanelGridAnalyzaPracPomer1.jePrezeraciMod = False
        Me.UPanelGridAnalyzaPracPomer1.KontrolovatChybneSumare = False
        Me.UPanelGridAnalyzaPracPomer1.LinqIFSource = Nothing
        Me.UPanelGridAnalyzaPracPomer1.Location = New System.Drawing.Point(435, 12)
        Me.UPanelGridAnalyzaPracPomer1.MaSumary = False
        Me.UPanelGridAnalyzaPracPomer1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridAnalyzaPracPomer1.Name = "UPanelGridAnalyzaPracPomer1"
        Me.UPanelGridAnalyzaPracPomer1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAnalyzaPracPomer1.NechcemNacitavatPohlady = False
        Me.UPanelGridAnalyzaPracPomer1.NechcemSpravuFiltrov = False
        Me.UPanelGridAnalyzaPracPomer1.NedavatMesiacDoTextu = False
        Me.UPanelGridAnalyzaPracPomer1.NotSaveRestore = False
        Me.UPanelGridAnalyzaPracPomer1.oAplikaciaData = Nothing
        Me.UPanelGridAnalyzaPracPomer1.oAplikaciaWin = Nothing
        Me.UPanelGridAnalyzaPracPomer1.ObdobiePanelu = Nothing
        Me.UPanelGridAnalyzaPracPomer1.Oid = ""
        Me.UPanelGridAnalyzaPracPomer1.oStlpceHelper = Nothing
        Me.UPanelGridAnalyzaPracPomer1.ParentPanel = Nothing
        Me.UPanelGridAnalyzaPracPomer1.PivotForm = Nothing
        Me.UPanelGridAnalyzaPracPomer1.PomObjectType = Nothing
        Me.UPanelGridAnalyzaPracPomer1.PovolDragDropNaPaneli = False
        Me.UPanelGridAnalyzaPracPomer1.PriamaTlac = False
        Me.UPanelGridAnalyzaPracPomer1.QuickSearchEnabled = False
        Me.UPanelGridAnalyzaPracPomer1.RiadkovaEditacia = False
        Me.UPanelGridAnalyzaPracPomer1.RokVisible = False
        Me.UPanelGridAnalyzaPracPomer1.SchovavatTooBar = False
        Me.UPanelGridAnalyzaPracPomer1.SchovavatZalozku = False
        Me.UPanelGridAnalyzaPracPomer1.Size = New System.Drawing.Size(418, 396)
        Me.UPanelGridAnalyzaPracPomer1.SpravcaRozlozeni = Nothing
        Me.UPanelGridAnalyzaPracPomer1.StlpcePostFix = Nothing
        Me.UPanelGridAnalyzaPracPomer1.StlpcePostFixPivot = Nothing
        Me.UPanelGridAnalyzaPracPomer1.TabIndex = 5
        Me.UPanelGridAnalyzaPracPomer1.Uow = Nothing
        Me.UPanelGridAnalyzaPracPomer1.UseQuickSearch = True
        Me.UPanelGridAnalyzaPracPomer1.ZakazKopia = False
        Me.UPanelGridAnalyzaPracPomer1.ZobrazitBarNadpis = True
        '
        'UPanelGridAnalyzaOdmenovania1
        '
        Me.UPanelGridAnalyzaOdmenovania1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAnalyzaOdmenovania1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridAnalyzaOdmenovania1.ChangeColumnsDict = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.DataObjectType = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.DataSource = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.DataTypeCollection = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.DC_Postfix = ""
        Me.UPanelGridAnalyzaOdmenovania1.ExportImport = False
        Me.UPanelGridAnalyzaOdmenovania1.filteringUIContext = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.FormatColumnsDict = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.GridID = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.GridStatusBar = 0
        Me.UPanelGridAnalyzaOdmenovania1.IsLinqDatasource = False
        Me.UPanelGridAnalyzaOdmenovania1.jePrezeraciMod = False
        Me.UPanelGridAnalyzaOdmenovania1.KontrolovatChybneSumare = False
        Me.UPanelGridAnalyzaOdmenovania1.LinqIFSource = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridAnalyzaOdmenovania1.MaSumary = False
        Me.UPanelGridAnalyzaOdmenovania1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.Name = "UPanelGridAnalyzaOdmenovania1"
        Me.UPanelGridAnalyzaOdmenovania1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.NechcemNacitavatPohlady = False
        Me.UPanelGridAnalyzaOdmenovania1.NechcemSpravuFiltrov = False
        Me.UPanelGridAnalyzaOdmenovania1.NedavatMesiacDoTextu = False
        Me.UPanelGridAnalyzaOdmenovania1.NotSaveRestore = False
        Me.UPanelGridAnalyzaOdmenovania1.oAplikaciaData = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.oAplikaciaWin = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.ObdobiePanelu = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.Oid = ""
        Me.UPanelGridAnalyzaOdmenovania1.oStlpceHelper = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.ParentPanel = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.PivotForm = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.PomObjectType = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.PovolDragDropNaPaneli = False
        Me.UPanelGridAnalyzaOdmenovania1.PriamaTlac = False
        Me.UPanelGridAnalyzaOdmenovania1.QuickSearchEnabled = False
        Me.UPanelGridAnalyzaOdmenovania1.RiadkovaEditacia = False
        Me.UPanelGridAnalyzaOdmenovania1.RokVisible = False
        Me.UPanelGridAnalyzaOdmenovania1.SchovavatTooBar = False
        Me.UPanelGridAnalyzaOdmenovania1.SchovavatZalozku = False
        Me.UPanelGridAnalyzaOdmenovania1.Size = New System.Drawing.Size(409, 182)
        Me.UPanelGridAnalyzaOdmenovania1.SpravcaRozlozeni = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.StlpcePostFix = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.StlpcePostFixPivot = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.TabIndex = 4
        Me.UPanelGridAnalyzaOdmenovania1.Uow = Nothing
        Me.UPanelGridAnalyzaOdmenovania1.UseQuickSearch = True
        Me.UPanelGridAnalyzaOdmenovania1.ZakazKopia = False
        Me.UPanelGridAnalyzaOdmenovania1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.SplitterItem1, Me.SplitterItem2, Me.tgVysledky})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(865, 420)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridAnalyzaOdmenovania1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(413, 186)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridAnalyzaPracPomer1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(423, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(422, 400)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(413, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 400)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 186)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(413, 10)
        '
        'tgVysledky
        '
        Me.tgVysledky.Location = New System.Drawing.Point(0, 196)
        Me.tgVysledky.Name = "tgVysledky"
        Me.tgVysledky.SelectedTabPage = Me.lcgMedian
        Me.tgVysledky.Size = New System.Drawing.Size(413, 204)
        Me.tgVysledky.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgRozdiely, Me.lcgKvartil, Me.lcgMedian})
        '
        'lcgKvartil
        '
        Me.lcgKvartil.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.lcgKvartil.Location = New System.Drawing.Point(0, 0)
        Me.lcgKvartil.Name = "lcgKvartil"
        Me.lcgKvartil.Size = New System.Drawing.Size(389, 157)
        Me.lcgKvartil.Text = "Kvartilové pásmo odmeny"
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.UPanelGridVysledokKvartil
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(389, 157)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'lcgRozdiely
        '
        Me.lcgRozdiely.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.lcgRozdiely.Location = New System.Drawing.Point(0, 0)
        Me.lcgRozdiely.Name = "lcgRozdiely"
        Me.lcgRozdiely.Size = New System.Drawing.Size(389, 157)
        Me.lcgRozdiely.Text = "Rozdiely v odmeňovaní"
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridVysledokRozdiel
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(389, 157)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'lcgMedian
        '
        Me.lcgMedian.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.lcgMedian.Location = New System.Drawing.Point(0, 0)
        Me.lcgMedian.Name = "lcgMedian"
        Me.lcgMedian.Size = New System.Drawing.Size(389, 157)
        Me.lcgMedian.Text = "Medián úrovne odmeny"
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.UPanelGridVysledokMedian
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(389, 157)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'GridAnalyzaOdmenovania
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(865, 420)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Image = Global.ObneDor.My.Resources.Resources.book_info
        Me.Name = "GridAnalyzaOdmenovania"
        Me.Text = "Analýza odmeňovania"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tgVysledky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgKvartil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgRozdiely, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgMedian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridAnalyzaOdmenovania1 As uPanelGridAnalyzaOdmenovania
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridVysledokRozdiel As uPanelGridAnalyzaVysledok
    Friend WithEvents UPanelGridAnalyzaPracPomer1 As uPanelGridAnalyzaPracPomer
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents tgVysledky As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents lcgKvartil As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents lcgRozdiely As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcgMedian As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVysledokMedian As uPanelGridAnalyzaVysledok
    Friend WithEvents UPanelGridVysledokKvartil As uPanelGridAnalyzaVysledok
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
