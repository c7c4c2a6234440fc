Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridRocneZD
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
        Me.UPanelGridDetiNaPotvrdenie2 = New ObneDor.EcoSun.Win.Pam.uPanelGridDetiNaPotvrdeni()
        Me.UPanelRocneZDPrijem = New ObneDor.EcoSun.Win.Pam.uPanelGridRocneZDPrijem()
        Me.UPanelRocneZD = New ObneDor.EcoSun.Win.Pam.uPanelGridRocneZD()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.ZalozkaDetiNaDB = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.PrijmyZamestnanca = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZalozkaDetiNaDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrijmyZamestnanca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDetiNaPotvrdenie2)
        Me.BLayoutControl1.Controls.Add(Me.UPanelRocneZDPrijem)
        Me.BLayoutControl1.Controls.Add(Me.UPanelRocneZD)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(772, 182, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(688, 444)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = ObneDor.Fw.Win.bLayoutControl.Vzhlad.Zakladny
        '
        'UPanelGridDetiNaPotvrdenie2
        '
        Me.UPanelGridDetiNaPotvrdenie2.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDetiNaPotvrdenie2.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDetiNaPotvrdenie2.ChangeColumnsDict = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.DataObjectType = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.DataSource = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.DataTypeCollection = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.DC_Postfix = "RocneZD"
        Me.UPanelGridDetiNaPotvrdenie2.ExportImport = False
        Me.UPanelGridDetiNaPotvrdenie2.filteringUIContext = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.FormatColumnsDict = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.GridID = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.GridStatusBar = ObneDor.Fw.Win.uPanelGrid.GridBar.Ziadna
        Me.UPanelGridDetiNaPotvrdenie2.IsLinqDatasource = False
        Me.UPanelGridDetiNaPotvrdenie2.jePrezeraciMod = False
        Me.UPanelGridDetiNaPotvrdenie2.KontrolovatChybneSumare = False
        Me.UPanelGridDetiNaPotvrdenie2.LinqIFSource = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.Location = New System.Drawing.Point(7, 312)
        Me.UPanelGridDetiNaPotvrdenie2.MaSumary = False
        Me.UPanelGridDetiNaPotvrdenie2.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.Name = "UPanelGridDetiNaPotvrdenie2"
        Me.UPanelGridDetiNaPotvrdenie2.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.NechcemNacitavatPohlady = False
        Me.UPanelGridDetiNaPotvrdenie2.NechcemSpravuFiltrov = False
        Me.UPanelGridDetiNaPotvrdenie2.NedavatMesiacDoTextu = False
        Me.UPanelGridDetiNaPotvrdenie2.NotSaveRestore = False
        Me.UPanelGridDetiNaPotvrdenie2.oAplikaciaData = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.oAplikaciaWin = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.ObdobiePanelu = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.Oid = ""
        Me.UPanelGridDetiNaPotvrdenie2.oStlpceHelper = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.ParentPanel = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.PivotForm = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.PomObjectType = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.PovolDragDropNaPaneli = False
        Me.UPanelGridDetiNaPotvrdenie2.PriamaTlac = False
        Me.UPanelGridDetiNaPotvrdenie2.QuickSearchEnabled = False
        Me.UPanelGridDetiNaPotvrdenie2.RiadkovaEditacia = False
        Me.UPanelGridDetiNaPotvrdenie2.RokVisible = False
        Me.UPanelGridDetiNaPotvrdenie2.SchovavatTooBar = False
        Me.UPanelGridDetiNaPotvrdenie2.SchovavatZalozku = False
        Me.UPanelGridDetiNaPotvrdenie2.Size = New System.Drawing.Size(674, 125)
        Me.UPanelGridDetiNaPotvrdenie2.SpravcaRozlozeni = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.StlpcePostFix = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.StlpcePostFixPivot = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.TabIndex = 6
        Me.UPanelGridDetiNaPotvrdenie2.Uow = Nothing
        Me.UPanelGridDetiNaPotvrdenie2.UseQuickSearch = True
        Me.UPanelGridDetiNaPotvrdenie2.ZakazKopia = False
        Me.UPanelGridDetiNaPotvrdenie2.ZobrazitBarNadpis = True
        '
        'UPanelRocneZDPrijem
        '
        Me.UPanelRocneZDPrijem.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelRocneZDPrijem.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelRocneZDPrijem.ChangeColumnsDict = Nothing
        Me.UPanelRocneZDPrijem.DataObjectType = Nothing
        Me.UPanelRocneZDPrijem.DataSource = Nothing
        Me.UPanelRocneZDPrijem.DataTypeCollection = Nothing
        Me.UPanelRocneZDPrijem.DC_Postfix = ""
        Me.UPanelRocneZDPrijem.ExportImport = False
        Me.UPanelRocneZDPrijem.filteringUIContext = Nothing
        Me.UPanelRocneZDPrijem.FormatColumnsDict = Nothing
        Me.UPanelRocneZDPrijem.GridID = Nothing
        Me.UPanelRocneZDPrijem.GridStatusBar = ObneDor.Fw.Win.uPanelGrid.GridBar.Ziadna
        Me.UPanelRocneZDPrijem.IsLinqDatasource = False
        Me.UPanelRocneZDPrijem.jePrezeraciMod = False
        Me.UPanelRocneZDPrijem.KontrolovatChybneSumare = False
        Me.UPanelRocneZDPrijem.LinqIFSource = Nothing
        Me.UPanelRocneZDPrijem.Location = New System.Drawing.Point(7, 312)
        Me.UPanelRocneZDPrijem.MaSumary = False
        Me.UPanelRocneZDPrijem.NahradnyTypPreTlacak = Nothing
        Me.UPanelRocneZDPrijem.Name = "UPanelRocneZDPrijem"
        Me.UPanelRocneZDPrijem.NazovPracovnehoPrvku = Nothing
        Me.UPanelRocneZDPrijem.NechcemNacitavatPohlady = False
        Me.UPanelRocneZDPrijem.NechcemSpravuFiltrov = False
        Me.UPanelRocneZDPrijem.NedavatMesiacDoTextu = False
        Me.UPanelRocneZDPrijem.NotSaveRestore = False
        Me.UPanelRocneZDPrijem.oAplikaciaData = Nothing
        Me.UPanelRocneZDPrijem.oAplikaciaWin = Nothing
        Me.UPanelRocneZDPrijem.ObdobiePanelu = Nothing
        Me.UPanelRocneZDPrijem.Oid = ""
        Me.UPanelRocneZDPrijem.oStlpceHelper = Nothing
        Me.UPanelRocneZDPrijem.ParentPanel = Nothing
        Me.UPanelRocneZDPrijem.PivotForm = Nothing
        Me.UPanelRocneZDPrijem.PomObjectType = Nothing
        Me.UPanelRocneZDPrijem.PovolDragDropNaPaneli = False
        Me.UPanelRocneZDPrijem.PriamaTlac = False
        Me.UPanelRocneZDPrijem.QuickSearchEnabled = False
        Me.UPanelRocneZDPrijem.RiadkovaEditacia = False
        Me.UPanelRocneZDPrijem.RokVisible = False
        Me.UPanelRocneZDPrijem.SchovavatTooBar = False
        Me.UPanelRocneZDPrijem.SchovavatZalozku = False
        Me.UPanelRocneZDPrijem.Size = New System.Drawing.Size(674, 125)
        Me.UPanelRocneZDPrijem.SpravcaRozlozeni = Nothing
        Me.UPanelRocneZDPrijem.StlpcePostFix = Nothing
        Me.UPanelRocneZDPrijem.StlpcePostFixPivot = Nothing
        Me.UPanelRocneZDPrijem.TabIndex = 5
        Me.UPanelRocneZDPrijem.Uow = Nothing
        Me.UPanelRocneZDPrijem.UseQuickSearch = True
        Me.UPanelRocneZDPrijem.ZakazKopia = False
        Me.UPanelRocneZDPrijem.ZobrazitBarNadpis = True
        '
        'UPanelRocneZD
        '
        Me.UPanelRocneZD.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelRocneZD.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelRocneZD.ChangeColumnsDict = Nothing
        Me.UPanelRocneZD.DataObjectType = Nothing
        Me.UPanelRocneZD.DataSource = Nothing
        Me.UPanelRocneZD.DataTypeCollection = Nothing
        Me.UPanelRocneZD.DC_Postfix = ""
        Me.UPanelRocneZD.ExportImport = False
        Me.UPanelRocneZD.filteringUIContext = Nothing
        Me.UPanelRocneZD.FormatColumnsDict = Nothing
        Me.UPanelRocneZD.GridID = Nothing
        Me.UPanelRocneZD.GridStatusBar = ObneDor.Fw.Win.uPanelGrid.GridBar.Ziadna
        Me.UPanelRocneZD.IsLinqDatasource = False
        Me.UPanelRocneZD.jePrezeraciMod = False
        Me.UPanelRocneZD.KontrolovatChybneSumare = False
        Me.UPanelRocneZD.LinqIFSource = Nothing
        Me.UPanelRocneZD.Location = New System.Drawing.Point(5, 5)
        Me.UPanelRocneZD.MaSumary = False
        Me.UPanelRocneZD.NahradnyTypPreTlacak = Nothing
        Me.UPanelRocneZD.Name = "UPanelRocneZD"
        Me.UPanelRocneZD.NazovPracovnehoPrvku = Nothing
        Me.UPanelRocneZD.NechcemNacitavatPohlady = False
        Me.UPanelRocneZD.NechcemSpravuFiltrov = False
        Me.UPanelRocneZD.NedavatMesiacDoTextu = False
        Me.UPanelRocneZD.NotSaveRestore = False
        Me.UPanelRocneZD.oAplikaciaData = Nothing
        Me.UPanelRocneZD.oAplikaciaWin = Nothing
        Me.UPanelRocneZD.ObdobiePanelu = Nothing
        Me.UPanelRocneZD.Oid = ""
        Me.UPanelRocneZD.oStlpceHelper = Nothing
        Me.UPanelRocneZD.ParentPanel = Nothing
        Me.UPanelRocneZD.PivotForm = Nothing
        Me.UPanelRocneZD.PomObjectType = Nothing
        Me.UPanelRocneZD.PovolDragDropNaPaneli = False
        Me.UPanelRocneZD.PriamaTlac = False
        Me.UPanelRocneZD.QuickSearchEnabled = False
        Me.UPanelRocneZD.RiadkovaEditacia = False
        Me.UPanelRocneZD.RokVisible = True
        Me.UPanelRocneZD.SchovavatTooBar = False
        Me.UPanelRocneZD.SchovavatZalozku = False
        Me.UPanelRocneZD.Size = New System.Drawing.Size(678, 262)
        Me.UPanelRocneZD.SpravcaRozlozeni = Nothing
        Me.UPanelRocneZD.StlpcePostFix = Nothing
        Me.UPanelRocneZD.StlpcePostFixPivot = Nothing
        Me.UPanelRocneZD.TabIndex = 4
        Me.UPanelRocneZD.Uow = Nothing
        Me.UPanelRocneZD.UseQuickSearch = True
        Me.UPanelRocneZD.ZakazKopia = True
        Me.UPanelRocneZD.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(688, 444)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelRocneZD
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(688, 272)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 272)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(688, 10)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 282)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.PrijmyZamestnanca
        Me.BTabbedGroup1.Size = New System.Drawing.Size(688, 162)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PrijmyZamestnanca, Me.ZalozkaDetiNaDB})
        '
        'ZalozkaDetiNaDB
        '
        Me.ZalozkaDetiNaDB.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.ZalozkaDetiNaDB.Location = New System.Drawing.Point(0, 0)
        Me.ZalozkaDetiNaDB.Name = "ZalozkaDetiNaDB"
        Me.ZalozkaDetiNaDB.Size = New System.Drawing.Size(684, 135)
        Me.ZalozkaDetiNaDB.Text = "Deti pre daňový bonus"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridDetiNaPotvrdenie2
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(684, 135)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'PrijmyZamestnanca
        '
        Me.PrijmyZamestnanca.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.PrijmyZamestnanca.Location = New System.Drawing.Point(0, 0)
        Me.PrijmyZamestnanca.Name = "PrijmyZamestnanca"
        Me.PrijmyZamestnanca.Size = New System.Drawing.Size(684, 135)
        Me.PrijmyZamestnanca.Text = "Príjmy zamestnanc"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelRocneZDPrijem
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(684, 135)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridRocneZD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(688, 444)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridRocneZD"
        Me.Text = "Ročné zúčtovanie dane"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZalozkaDetiNaDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrijmyZamestnanca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UPanelGridRocneZD1 As ObneDor.EcoSun.Win.Pam.uPanelGridRocneZD

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelRocneZDPrijem As uPanelGridRocneZDPrijem
    Friend WithEvents UPanelRocneZD As uPanelGridRocneZD
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents PrijmyZamestnanca As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ZalozkaDetiNaDB As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDetiNaPotvrdenie2 As ObneDor.EcoSun.Win.Pam.uPanelGridDetiNaPotvrdeni
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
