Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZakaznickyCennik
    Inherits bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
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
        components = New ComponentModel.Container()
        Dim OdkladaciObjektKariet1 As OdkladaciObjektKariet = New OdkladaciObjektKariet()
        RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        UPanelGridKarta = New uPanelGridKarta()
        BLayoutControl1 = New Fw.Win.bLayoutControl()
        Root = New Fw.Win.bLayoutControlGroup()
        BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(RepositoryItemLookUpEdit1, ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemSpinEdit1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' RepositoryItemLookUpEdit1
        ' 
        RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        ' 
        ' RepositoryItemSpinEdit1
        ' 
        RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        ' 
        ' UPanelGridKarta
        ' 
        UPanelGridKarta.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridKarta.BarBackgroundColor = Color.Transparent
        UPanelGridKarta.ChangeColumnsDict = Nothing
        UPanelGridKarta.DataObjectType = Nothing
        UPanelGridKarta.DataSource = Nothing
        UPanelGridKarta.DataTypeCollection = Nothing
        UPanelGridKarta.DC_Postfix = ""
        UPanelGridKarta.filteringUIContext = Nothing
        UPanelGridKarta.FormatColumnsDict = Nothing
        UPanelGridKarta.GridID = Nothing
        UPanelGridKarta.GridStatusBar = CType(0, Byte)
        UPanelGridKarta.Hladanie = Nothing
        UPanelGridKarta.IsLinqDatasource = False
        UPanelGridKarta.jePrezeraciMod = False
        UPanelGridKarta.LinqIFSource = Nothing
        UPanelGridKarta.Location = New Point(12, 12)
        UPanelGridKarta.MaSumary = False
        UPanelGridKarta.NahradnyTypPreTlacak = Nothing
        UPanelGridKarta.Name = "UPanelGridKarta"
        UPanelGridKarta.NazovPracovnehoPrvku = Nothing
        UPanelGridKarta.NechcemNacitavatPohlady = False
        UPanelGridKarta.NechcemSpravuFiltrov = False
        UPanelGridKarta.NedavatMesiacDoTextu = False
        UPanelGridKarta.NotSaveRestore = False
        UPanelGridKarta.oAplikaciaData = Nothing
        UPanelGridKarta.oAplikaciaWin = Nothing
        UPanelGridKarta.ObdobiePanelu = Nothing
        UPanelGridKarta.Oid = ""
        UPanelGridKarta.oStlpceHelper = Nothing
        UPanelGridKarta.ParentPanel = Nothing
        UPanelGridKarta.PivotForm = Nothing
        UPanelGridKarta.PomObjectType = Nothing
        OdkladaciObjektKariet1.CenaVypocet = 0
        OdkladaciObjektKariet1.lZaDatum = New Date(CType(0, Long))
        OdkladaciObjektKariet1.MamNacitane = False
        OdkladaciObjektKariet1.ObrazkyZapnute = False
        OdkladaciObjektKariet1.sDph = False
        OdkladaciObjektKariet1.typCenyZobr = 0
        OdkladaciObjektKariet1.VybranySkladOid = New Guid("00000000-0000-0000-0000-000000000000")
        OdkladaciObjektKariet1.zaAktDatum = False
        UPanelGridKarta.PomObjPreGridSkladoveKarty = OdkladaciObjektKariet1
        UPanelGridKarta.PovolDragDropNaPaneli = False
        UPanelGridKarta.PriamaTlac = False
        UPanelGridKarta.QuickSearchEnabled = False
        UPanelGridKarta.RepositoryCalcEditRucneZadaneMJPV = RepositoryItemLookUpEdit1
        UPanelGridKarta.RepositoryCalcEditRucneZadaneMnozstvo = RepositoryItemSpinEdit1
        UPanelGridKarta.RiadkovaEditacia = False
        UPanelGridKarta.RokVisible = True
        UPanelGridKarta.SchovavatTooBar = False
        UPanelGridKarta.SchovavatZalozku = True
        UPanelGridKarta.Size = New Size(971, 485)
        UPanelGridKarta.SpravcaRozlozeni = Nothing
        UPanelGridKarta.StlpcePostFix = Nothing
        UPanelGridKarta.StlpcePostFixPivot = Nothing
        UPanelGridKarta.TabIndex = 0
        UPanelGridKarta.Uow = Nothing
        UPanelGridKarta.UseQuickSearch = True
        UPanelGridKarta.ZakazKopia = False
        UPanelGridKarta.ZobrazitBarNadpis = True
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(UPanelGridKarta)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.Root = Root
        BLayoutControl1.Size = New Size(995, 509)
        BLayoutControl1.TabIndex = 1
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' Root
        ' 
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1})
        Root.Name = "Root"
        Root.Size = New Size(995, 509)
        Root.TextVisible = False
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = UPanelGridKarta
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(975, 489)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' GridZakaznickyCennik
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(995, 509)
        Controls.Add(BLayoutControl1)
        Name = "GridZakaznickyCennik"
        Text = "Zákaznícky cenník"
        CType(RepositoryItemLookUpEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemSpinEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents UPanelGridKarta As uPanelGridKarta
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
