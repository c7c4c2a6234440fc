Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKatalogKomponenty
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKatalogKomponenty))
        Dim OdkladaciObjektKariet1 As Fenrevel.OdkladaciObjektKariet = New Fenrevel.OdkladaciObjektKariet()
        Dim RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Dim RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridKomponenty = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKartaKomponent()
        Me.UPanelGridKarta = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKarta()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKomponenty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKarta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridKomponenty
        '
        Me.UPanelGridKomponenty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKomponenty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKomponenty.ChangeColumnsDict = Nothing
        Me.UPanelGridKomponenty.DataObjectType = Nothing
        Me.UPanelGridKomponenty.DataSource = Nothing
        Me.UPanelGridKomponenty.DataTypeCollection = Nothing
        Me.UPanelGridKomponenty.DC_Postfix = ""
        Me.UPanelGridKomponenty.filteringUIContext = Nothing
        Me.UPanelGridKomponenty.FormatColumnsDict = Nothing
        Me.UPanelGridKomponenty.GridID = Nothing
        Me.UPanelGridKomponenty.GridStatusBar = Nothing
        Me.UPanelGridKomponenty.IsLinqDatasource = False
        Me.UPanelGridKomponenty.jePrezeraciMod = False
        Me.UPanelGridKomponenty.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridKomponenty, "UPanelGridKomponenty")
        Me.UPanelGridKomponenty.MaSumary = False
        Me.UPanelGridKomponenty.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKomponenty.Name = "UPanelGridKomponenty"
        Me.UPanelGridKomponenty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKomponenty.NechcemNacitavatPohlady = False
        Me.UPanelGridKomponenty.NechcemSpravuFiltrov = False
        Me.UPanelGridKomponenty.NedavatMesiacDoTextu = False
        Me.UPanelGridKomponenty.NotSaveRestore = False
        Me.UPanelGridKomponenty.oAplikaciaData = Nothing
        Me.UPanelGridKomponenty.oAplikaciaWin = Nothing
        Me.UPanelGridKomponenty.ObdobiePanelu = Nothing
        Me.UPanelGridKomponenty.Oid = ""
        Me.UPanelGridKomponenty.ParentPanel = Nothing
        Me.UPanelGridKomponenty.PivotForm = Nothing
        Me.UPanelGridKomponenty.PomObjectType = Nothing
        Me.UPanelGridKomponenty.PovolDragDropNaPaneli = False
        Me.UPanelGridKomponenty.PriamaTlac = False
        Me.UPanelGridKomponenty.QuickSearchEnabled = False
        Me.UPanelGridKomponenty.RiadkovaEditacia = False
        Me.UPanelGridKomponenty.RokVisible = False
        Me.UPanelGridKomponenty.SchovavatTooBar = False
        Me.UPanelGridKomponenty.SchovavatZalozku = True
        Me.UPanelGridKomponenty.SpravcaRozlozeni = Nothing
        Me.UPanelGridKomponenty.StlpcePostFix = Nothing
        Me.UPanelGridKomponenty.StlpcePostFixPivot = Nothing
        Me.UPanelGridKomponenty.Uow = Nothing
        Me.UPanelGridKomponenty.UseQuickSearch = True
        Me.UPanelGridKomponenty.ZakazKopia = False
        Me.UPanelGridKomponenty.ZobrazitBarNadpis = True
        '
        'UPanelGridKarta
        '
        Me.UPanelGridKarta.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKarta.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKarta.ChangeColumnsDict = Nothing
        Me.UPanelGridKarta.DataObjectType = Nothing
        Me.UPanelGridKarta.DataSource = Nothing
        Me.UPanelGridKarta.DataTypeCollection = Nothing
        Me.UPanelGridKarta.DC_Postfix = ""
        Me.UPanelGridKarta.filteringUIContext = Nothing
        Me.UPanelGridKarta.FormatColumnsDict = Nothing
        Me.UPanelGridKarta.GridID = Nothing
        Me.UPanelGridKarta.GridStatusBar = Nothing
        Me.UPanelGridKarta.Hladanie = Nothing
        Me.UPanelGridKarta.IsLinqDatasource = False
        Me.UPanelGridKarta.jePrezeraciMod = False
        Me.UPanelGridKarta.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridKarta, "UPanelGridKarta")
        Me.UPanelGridKarta.MaSumary = False
        Me.UPanelGridKarta.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKarta.Name = "UPanelGridKarta"
        Me.UPanelGridKarta.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKarta.NechcemNacitavatPohlady = False
        Me.UPanelGridKarta.NechcemSpravuFiltrov = False
        Me.UPanelGridKarta.NedavatMesiacDoTextu = False
        Me.UPanelGridKarta.NotSaveRestore = False
        Me.UPanelGridKarta.oAplikaciaData = Nothing
        Me.UPanelGridKarta.oAplikaciaWin = Nothing
        Me.UPanelGridKarta.ObdobiePanelu = Nothing
        Me.UPanelGridKarta.Oid = ""
        Me.UPanelGridKarta.ParentPanel = Nothing
        Me.UPanelGridKarta.PivotForm = Nothing
        Me.UPanelGridKarta.PomObjectType = Nothing
        OdkladaciObjektKariet1.CenaVypocet = CType(0, Byte)
        OdkladaciObjektKariet1.lZaDatum = New Date(0L)
        OdkladaciObjektKariet1.MamNacitane = False
        OdkladaciObjektKariet1.ObrazkyZapnute = False
        OdkladaciObjektKariet1.sDph = False
        OdkladaciObjektKariet1.typCenyZobr = CType(0, Byte)
        OdkladaciObjektKariet1.VybranySkladOid = New System.Guid("00000000-0000-0000-0000-000000000000")
        OdkladaciObjektKariet1.zaAktDatum = False
        Me.UPanelGridKarta.PomObjPreGridSkladoveKarty = OdkladaciObjektKariet1
        Me.UPanelGridKarta.PovolDragDropNaPaneli = False
        Me.UPanelGridKarta.PriamaTlac = False
        Me.UPanelGridKarta.QuickSearchEnabled = False
        RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.UPanelGridKarta.RepositoryCalcEditRucneZadaneMJPV = RepositoryItemLookUpEdit1
        RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSpinEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.UPanelGridKarta.RepositoryCalcEditRucneZadaneMnozstvo = RepositoryItemSpinEdit1
        Me.UPanelGridKarta.RiadkovaEditacia = False
        Me.UPanelGridKarta.RokVisible = False
        Me.UPanelGridKarta.SchovavatTooBar = False
        Me.UPanelGridKarta.SchovavatZalozku = False
        Me.UPanelGridKarta.SpravcaRozlozeni = Nothing
        Me.UPanelGridKarta.StlpcePostFix = Nothing
        Me.UPanelGridKarta.StlpcePostFixPivot = Nothing
        Me.UPanelGridKarta.Uow = Nothing
        Me.UPanelGridKarta.UseQuickSearch = True
        Me.UPanelGridKarta.ZakazKopia = False
        Me.UPanelGridKarta.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(630, 452)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKarta
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(630, 245)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 245)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(630, 5)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 250)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(630, 202)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridKomponenty
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(624, 178)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridKatalogKomponenty
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKatalogKomponenty"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Public WithEvents UPanelGridKarta As uPanelGridKarta
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridKomponenty As uPanelGridKartaKomponent
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
End Class
End Namespace
