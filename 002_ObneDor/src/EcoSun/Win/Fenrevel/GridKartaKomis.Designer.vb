Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKartaKomis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKartaKomis))
        Dim PomObjPreGridSkladoveKarty2 As ObneDor.EcoSun.Win.Fenrevel.OdkladaciObjektKariet = New ObneDor.EcoSun.Win.Fenrevel.OdkladaciObjektKariet()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePohyby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObrazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVarianty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridKarta = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKartaKomis()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        '
        'RepositoryItemSpinEdit2
        '
        Me.RepositoryItemSpinEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSpinEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemSpinEdit2.Name = "RepositoryItemSpinEdit2"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKarta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(627, 297, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePohyby
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePohyby, Me.BXtraTabPageObrazky, Me.BXtraTabPageVarianty, Me.BXtraTabPagePoznamka, Me.TabPagePrilohy})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePohyby
        '
        Me.BXtraTabPagePohyby.ImageOptions.Image = My.Resources.Resources.pol
        Me.BXtraTabPagePohyby.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPagePohyby.Name = "BXtraTabPagePohyby"
        Me.BXtraTabPagePohyby.PageVisibleByUser = True
        Me.BXtraTabPagePohyby.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePohyby.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePohyby, "BXtraTabPagePohyby")
        Me.BXtraTabPagePohyby.Visibility = True
        '
        'BXtraTabPageObrazky
        '
        Me.BXtraTabPageObrazky.ImageOptions.Image = My.Resources.Resources.Obrazky
        Me.BXtraTabPageObrazky.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPageObrazky.Name = "BXtraTabPageObrazky"
        Me.BXtraTabPageObrazky.PageVisibleByUser = True
        Me.BXtraTabPageObrazky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObrazky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageObrazky, "BXtraTabPageObrazky")
        Me.BXtraTabPageObrazky.Visibility = True
        '
        'BXtraTabPageVarianty
        '
        Me.BXtraTabPageVarianty.ImageOptions.Image = My.Resources.Resources.variacie16
        Me.BXtraTabPageVarianty.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPageVarianty.Name = "BXtraTabPageVarianty"
        Me.BXtraTabPageVarianty.PageVisibleByUser = True
        Me.BXtraTabPageVarianty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVarianty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVarianty, "BXtraTabPageVarianty")
        Me.BXtraTabPageVarianty.Visibility = True
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePoznamka, "BXtraTabPagePoznamka")
        Me.BXtraTabPagePoznamka.Visibility = True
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
        Me.UPanelGridKarta.GridStatusBar = ObneDor.Fw.Win.bSubvisibleVoslacType.Ano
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
        Me.UPanelGridKarta.NotSaveRestore = False
        Me.UPanelGridKarta.oAplikaciaData = Nothing
        Me.UPanelGridKarta.oAplikaciaWin = Nothing
        Me.UPanelGridKarta.ObdobiePanelu = Nothing
        Me.UPanelGridKarta.Oid = ""
        Me.UPanelGridKarta.ParentPanel = Nothing
        Me.UPanelGridKarta.PivotForm = Nothing
        Me.UPanelGridKarta.PomObjectType = Nothing
        PomObjPreGridSkladoveKarty2.CenaVypocet = CType(0, Byte)
        PomObjPreGridSkladoveKarty2.lZaDatum = New Date(CType(0, Long))
        PomObjPreGridSkladoveKarty2.MamNacitane = False
        PomObjPreGridSkladoveKarty2.ObrazkyZapnute = False
        PomObjPreGridSkladoveKarty2.sDph = False
        PomObjPreGridSkladoveKarty2.typCenyZobr = CType(0, Byte)
        PomObjPreGridSkladoveKarty2.VybranySkladOid = New System.Guid("00000000-0000-0000-0000-000000000000")
        PomObjPreGridSkladoveKarty2.zaAktDatum = False
        Me.UPanelGridKarta.PomObjPreGridSkladoveKarty = PomObjPreGridSkladoveKarty2
        Me.UPanelGridKarta.PovolDragDropNaPaneli = False
        Me.UPanelGridKarta.PriamaTlac = False
        Me.UPanelGridKarta.QuickSearchEnabled = False
        Me.UPanelGridKarta.RepositoryCalcEditRucneZadaneMJPV = Me.RepositoryItemLookUpEdit2
        Me.UPanelGridKarta.RepositoryCalcEditRucneZadaneMnozstvo = Me.RepositoryItemSpinEdit2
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(678, 488)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKarta
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(678, 283)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(678, 200)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 283)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(678, 5)
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'GridKartaKomis
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKartaKomis"
        Me.RokVisible = True
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKarta As ObneDor.EcoSun.Win.Fenrevel.uPanelGridKartaKomis
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePohyby As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObrazky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BXtraTabPageVarianty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
