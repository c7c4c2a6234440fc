Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NakupyKartaPanel
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        BLayoutControlNakupy = New ObneDor.Fw.Win.bLayoutControl()
        UPanelGridNakupy = New ObneDor.EcoSun.Win.Fenrevel.NakupyPanel()
        UPanelGridRezervacie = New ObneDor.EcoSun.Win.Fenrevel.NakupyPanel()
        UPanelGridPohyby = New ObneDor.Fw.Win.uPanelGrid()
        Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        layNakupy = New ObneDor.Fw.Win.bLayoutControlItem()
        splitNakupy = New DevExpress.XtraLayout.SplitterItem()
        tabDetailyNakupu = New DevExpress.XtraLayout.TabbedControlGroup()
        grpRezervacie = New ObneDor.Fw.Win.bLayoutControlGroup()
        layRezervacie = New ObneDor.Fw.Win.bLayoutControlItem()
        grpPohyby = New ObneDor.Fw.Win.bLayoutControlGroup()
        layPohyby = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControlNakupy, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControlNakupy.SuspendLayout()
        CType(Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layNakupy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(splitNakupy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tabDetailyNakupu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grpRezervacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layRezervacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grpPohyby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layPohyby, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControlNakupy
        ' 
        BLayoutControlNakupy.Controls.Add(UPanelGridNakupy)
        BLayoutControlNakupy.Controls.Add(UPanelGridRezervacie)
        BLayoutControlNakupy.Controls.Add(UPanelGridPohyby)
        BLayoutControlNakupy.Dock = System.Windows.Forms.DockStyle.Fill
        BLayoutControlNakupy.Location = New System.Drawing.Point(0, 0)
        BLayoutControlNakupy.Name = "BLayoutControlNakupy"
        BLayoutControlNakupy.Root = Root
        BLayoutControlNakupy.Size = New System.Drawing.Size(1000, 600)
        BLayoutControlNakupy.TabIndex = 0
        BLayoutControlNakupy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        ' 
        ' UPanelGridNakupy
        ' 
        UPanelGridNakupy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridNakupy.BarBackgroundColor = Color.Transparent
        UPanelGridNakupy.ChangeColumnsDict = Nothing
        UPanelGridNakupy.DataObjectType = Nothing
        UPanelGridNakupy.DataSource = Nothing
        UPanelGridNakupy.DataTypeCollection = Nothing
        UPanelGridNakupy.DC_Postfix = ""
        UPanelGridNakupy.ExportImport = False
        UPanelGridNakupy.filteringUIContext = Nothing
        UPanelGridNakupy.FormatColumnsDict = Nothing
        UPanelGridNakupy.GridID = Nothing
        UPanelGridNakupy.GridStatusBar = 0
        UPanelGridNakupy.IsLinqDatasource = False
        UPanelGridNakupy.jePrezeraciMod = True
        UPanelGridNakupy.JeRezervacia = False
        UPanelGridNakupy.KontrolovatChybneSumare = False
        UPanelGridNakupy.LinqIFSource = Nothing
        UPanelGridNakupy.Location = New System.Drawing.Point(12, 12)
        UPanelGridNakupy.MaSumary = False
        UPanelGridNakupy.NahradnyTypPreTlacak = Nothing
        UPanelGridNakupy.Name = "UPanelGridNakupy"
        UPanelGridNakupy.NazovPracovnehoPrvku = Nothing
        UPanelGridNakupy.NechcemNacitavatPohlady = False
        UPanelGridNakupy.NechcemSpravuFiltrov = False
        UPanelGridNakupy.NedavatMesiacDoTextu = False
        UPanelGridNakupy.NotSaveRestore = False
        UPanelGridNakupy.oAplikaciaData = Nothing
        UPanelGridNakupy.oAplikaciaWin = Nothing
        UPanelGridNakupy.ObdobiePanelu = Nothing
        UPanelGridNakupy.Oid = ""
        UPanelGridNakupy.oStlpceHelper = Nothing
        UPanelGridNakupy.ParentPanel = Nothing
        UPanelGridNakupy.PivotForm = Nothing
        UPanelGridNakupy.PomObjectType = Nothing
        UPanelGridNakupy.PovolDragDropNaPaneli = False
        UPanelGridNakupy.PriamaTlac = False
        UPanelGridNakupy.QuickSearchEnabled = False
        UPanelGridNakupy.RiadkovaEditacia = False
        UPanelGridNakupy.RokVisible = False
        UPanelGridNakupy.SchovavatTooBar = False
        UPanelGridNakupy.SchovavatZalozku = False
        UPanelGridNakupy.Size = New System.Drawing.Size(976, 276)
        UPanelGridNakupy.SpravcaRozlozeni = Nothing
        UPanelGridNakupy.StlpcePostFix = Nothing
        UPanelGridNakupy.StlpcePostFixPivot = Nothing
        UPanelGridNakupy.TabIndex = 4
        UPanelGridNakupy.Uow = Nothing
        UPanelGridNakupy.UseQuickSearch = True
        UPanelGridNakupy.ZakazKopia = False
        UPanelGridNakupy.ZobrazitBarNadpis = True
        ' 
        ' UPanelGridRezervacie
        ' 
        UPanelGridRezervacie.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridRezervacie.BarBackgroundColor = Color.Transparent
        UPanelGridRezervacie.ChangeColumnsDict = Nothing
        UPanelGridRezervacie.DataObjectType = Nothing
        UPanelGridRezervacie.DataSource = Nothing
        UPanelGridRezervacie.DataTypeCollection = Nothing
        UPanelGridRezervacie.DC_Postfix = ""
        UPanelGridRezervacie.ExportImport = False
        UPanelGridRezervacie.filteringUIContext = Nothing
        UPanelGridRezervacie.FormatColumnsDict = Nothing
        UPanelGridRezervacie.GridID = Nothing
        UPanelGridRezervacie.GridStatusBar = 0
        UPanelGridRezervacie.IsLinqDatasource = False
        UPanelGridRezervacie.jePrezeraciMod = False
        UPanelGridRezervacie.JeRezervacia = True
        UPanelGridRezervacie.KontrolovatChybneSumare = False
        UPanelGridRezervacie.LinqIFSource = Nothing
        UPanelGridRezervacie.Location = New System.Drawing.Point(24, 337)
        UPanelGridRezervacie.MaSumary = False
        UPanelGridRezervacie.NahradnyTypPreTlacak = Nothing
        UPanelGridRezervacie.Name = "UPanelGridRezervacie"
        UPanelGridRezervacie.NazovPracovnehoPrvku = Nothing
        UPanelGridRezervacie.NechcemNacitavatPohlady = False
        UPanelGridRezervacie.NechcemSpravuFiltrov = False
        UPanelGridRezervacie.NedavatMesiacDoTextu = False
        UPanelGridRezervacie.NotSaveRestore = False
        UPanelGridRezervacie.oAplikaciaData = Nothing
        UPanelGridRezervacie.oAplikaciaWin = Nothing
        UPanelGridRezervacie.ObdobiePanelu = Nothing
        UPanelGridRezervacie.Oid = ""
        UPanelGridRezervacie.oStlpceHelper = Nothing
        UPanelGridRezervacie.ParentPanel = Nothing
        UPanelGridRezervacie.PivotForm = Nothing
        UPanelGridRezervacie.PomObjectType = Nothing
        UPanelGridRezervacie.PovolDragDropNaPaneli = False
        UPanelGridRezervacie.PriamaTlac = False
        UPanelGridRezervacie.QuickSearchEnabled = False
        UPanelGridRezervacie.RiadkovaEditacia = False
        UPanelGridRezervacie.RokVisible = False
        UPanelGridRezervacie.SchovavatTooBar = False
        UPanelGridRezervacie.SchovavatZalozku = False
        UPanelGridRezervacie.Size = New System.Drawing.Size(952, 239)
        UPanelGridRezervacie.SpravcaRozlozeni = Nothing
        UPanelGridRezervacie.StlpcePostFix = Nothing
        UPanelGridRezervacie.StlpcePostFixPivot = Nothing
        UPanelGridRezervacie.TabIndex = 5
        UPanelGridRezervacie.Uow = Nothing
        UPanelGridRezervacie.UseQuickSearch = True
        UPanelGridRezervacie.ZakazKopia = False
        UPanelGridRezervacie.ZobrazitBarNadpis = True
        ' 
        ' UPanelGridPohyby
        ' 
        UPanelGridPohyby.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridPohyby.BarBackgroundColor = Color.Transparent
        UPanelGridPohyby.ChangeColumnsDict = Nothing
        UPanelGridPohyby.DataObjectType = Nothing
        UPanelGridPohyby.DataSource = Nothing
        UPanelGridPohyby.DataTypeCollection = Nothing
        UPanelGridPohyby.DC_Postfix = ""
        UPanelGridPohyby.ExportImport = False
        UPanelGridPohyby.filteringUIContext = Nothing
        UPanelGridPohyby.FormatColumnsDict = Nothing
        UPanelGridPohyby.GridID = Nothing
        UPanelGridPohyby.GridStatusBar = 0
        UPanelGridPohyby.IsLinqDatasource = False
        UPanelGridPohyby.jePrezeraciMod = True
        UPanelGridPohyby.KontrolovatChybneSumare = False
        UPanelGridPohyby.LinqIFSource = Nothing
        UPanelGridPohyby.Location = New System.Drawing.Point(24, 337)
        UPanelGridPohyby.MaSumary = False
        UPanelGridPohyby.NahradnyTypPreTlacak = Nothing
        UPanelGridPohyby.Name = "UPanelGridPohyby"
        UPanelGridPohyby.NazovPracovnehoPrvku = Nothing
        UPanelGridPohyby.NechcemNacitavatPohlady = False
        UPanelGridPohyby.NechcemSpravuFiltrov = False
        UPanelGridPohyby.NedavatMesiacDoTextu = False
        UPanelGridPohyby.NotSaveRestore = False
        UPanelGridPohyby.oAplikaciaData = Nothing
        UPanelGridPohyby.oAplikaciaWin = Nothing
        UPanelGridPohyby.ObdobiePanelu = Nothing
        UPanelGridPohyby.Oid = ""
        UPanelGridPohyby.oStlpceHelper = Nothing
        UPanelGridPohyby.ParentPanel = Nothing
        UPanelGridPohyby.PivotForm = Nothing
        UPanelGridPohyby.PomObjectType = Nothing
        UPanelGridPohyby.PovolDragDropNaPaneli = False
        UPanelGridPohyby.PriamaTlac = False
        UPanelGridPohyby.QuickSearchEnabled = False
        UPanelGridPohyby.RiadkovaEditacia = False
        UPanelGridPohyby.RokVisible = False
        UPanelGridPohyby.SchovavatTooBar = False
        UPanelGridPohyby.SchovavatZalozku = False
        UPanelGridPohyby.Size = New System.Drawing.Size(952, 239)
        UPanelGridPohyby.SpravcaRozlozeni = Nothing
        UPanelGridPohyby.StlpcePostFix = Nothing
        UPanelGridPohyby.StlpcePostFixPivot = Nothing
        UPanelGridPohyby.TabIndex = 6
        UPanelGridPohyby.Uow = Nothing
        UPanelGridPohyby.UseQuickSearch = True
        UPanelGridPohyby.ZakazKopia = False
        UPanelGridPohyby.ZobrazitBarNadpis = True
        ' 
        ' Root
        ' 
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {layNakupy, splitNakupy, tabDetailyNakupu})
        Root.Name = "Root"
        Root.Size = New System.Drawing.Size(1000, 600)
        Root.TextVisible = False
        ' 
        ' layNakupy
        ' 
        layNakupy.Control = UPanelGridNakupy
        layNakupy.Location = New System.Drawing.Point(0, 0)
        layNakupy.Name = "layNakupy"
        layNakupy.Size = New System.Drawing.Size(980, 280)
        layNakupy.TextVisible = False
        ' 
        ' splitNakupy
        ' 
        splitNakupy.Location = New System.Drawing.Point(0, 280)
        splitNakupy.Name = "splitNakupy"
        splitNakupy.Size = New System.Drawing.Size(980, 10)
        ' 
        ' tabDetailyNakupu
        ' 
        tabDetailyNakupu.Location = New System.Drawing.Point(0, 290)
        tabDetailyNakupu.Name = "tabDetailyNakupu"
        tabDetailyNakupu.SelectedTabPage = grpRezervacie
        tabDetailyNakupu.Size = New System.Drawing.Size(980, 290)
        tabDetailyNakupu.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {grpRezervacie, grpPohyby})
        ' 
        ' grpRezervacie
        ' 
        grpRezervacie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {layRezervacie})
        grpRezervacie.Location = New System.Drawing.Point(0, 0)
        grpRezervacie.Name = "grpRezervacie"
        grpRezervacie.Size = New System.Drawing.Size(956, 243)
        grpRezervacie.Text = "Rezervácie"
        ' 
        ' layRezervacie
        ' 
        layRezervacie.Control = UPanelGridRezervacie
        layRezervacie.Location = New System.Drawing.Point(0, 0)
        layRezervacie.Name = "layRezervacie"
        layRezervacie.Size = New System.Drawing.Size(956, 243)
        layRezervacie.TextVisible = False
        ' 
        ' grpPohyby
        ' 
        grpPohyby.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {layPohyby})
        grpPohyby.Location = New System.Drawing.Point(0, 0)
        grpPohyby.Name = "grpPohyby"
        grpPohyby.Size = New System.Drawing.Size(956, 243)
        grpPohyby.Text = "Pohyby"
        ' 
        ' layPohyby
        ' 
        layPohyby.Control = UPanelGridPohyby
        layPohyby.Location = New System.Drawing.Point(0, 0)
        layPohyby.Name = "layPohyby"
        layPohyby.Size = New System.Drawing.Size(956, 243)
        layPohyby.TextVisible = False
        ' 
        ' NakupyKartaPanel
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Controls.Add(BLayoutControlNakupy)
        Name = "NakupyKartaPanel"
        Size = New System.Drawing.Size(1000, 600)
        CType(BLayoutControlNakupy, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControlNakupy.ResumeLayout(False)
        CType(Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layNakupy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(splitNakupy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tabDetailyNakupu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpRezervacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layRezervacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpPohyby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layPohyby, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControlNakupy As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridNakupy As NakupyPanel
    Friend WithEvents UPanelGridRezervacie As NakupyPanel
    Friend WithEvents UPanelGridPohyby As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents layNakupy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents splitNakupy As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents tabDetailyNakupu As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpRezervacie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents grpPohyby As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents layRezervacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layPohyby As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
