Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKartaSkladova
    Inherits bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKartaSkladova))
        Dim OdkladaciObjektKariet1 As ObneDor.EcoSun.Win.Fenrevel.OdkladaciObjektKariet = New ObneDor.EcoSun.Win.Fenrevel.OdkladaciObjektKariet()
        Me.RepositoryItemSpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePohyby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageRezervacie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageCenovePonuky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObrazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVarianty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKomponenty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVN = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVyrobCisla = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabZakazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabKontrahovane = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabStavNV = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVyrobnePrikazy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSarze = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageCenniky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageParametre = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPozicie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKarty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridKarta = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKarta()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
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
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePohyby, Me.BXtraTabPageRezervacie, Me.BXtraTabPageCenovePonuky, Me.BXtraTabPageObrazky, Me.BXtraTabPageVarianty, Me.BXtraTabPageKomponenty, Me.BXtraTabPageVN, Me.BXtraTabPagePoznamka, Me.TabPagePrilohy, Me.tabVyrobCisla, Me.tabZakazky, Me.tabKontrahovane, Me.tabStavNV, Me.tabVyrobnePrikazy, Me.tabSarze, Me.BXtraTabPageCenniky, Me.BXtraTabPageParametre, Me.tabPozicie, Me.BXtraTabPageKarty})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePohyby
        '
        Me.BXtraTabPagePohyby.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pol
        Me.BXtraTabPagePohyby.Name = "BXtraTabPagePohyby"
        Me.BXtraTabPagePohyby.PageVisibleByUser = True
        Me.BXtraTabPagePohyby.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePohyby.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePohyby, "BXtraTabPagePohyby")
        Me.BXtraTabPagePohyby.Visibility = True
        '
        'BXtraTabPageRezervacie
        '
        Me.BXtraTabPageRezervacie.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.objd
        Me.BXtraTabPageRezervacie.Name = "BXtraTabPageRezervacie"
        Me.BXtraTabPageRezervacie.PageVisibleByUser = True
        Me.BXtraTabPageRezervacie.PageVisibleOnFirstStart = True
        Me.BXtraTabPageRezervacie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageRezervacie, "BXtraTabPageRezervacie")
        Me.BXtraTabPageRezervacie.Visibility = True
        '
        'BXtraTabPageCenovePonuky
        '
        Me.BXtraTabPageCenovePonuky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.cp
        Me.BXtraTabPageCenovePonuky.Name = "BXtraTabPageCenovePonuky"
        Me.BXtraTabPageCenovePonuky.PageVisibleByUser = True
        Me.BXtraTabPageCenovePonuky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageCenovePonuky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageCenovePonuky, "BXtraTabPageCenovePonuky")
        Me.BXtraTabPageCenovePonuky.Visibility = True
        '
        'BXtraTabPageObrazky
        '
        Me.BXtraTabPageObrazky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Obrazky
        Me.BXtraTabPageObrazky.Name = "BXtraTabPageObrazky"
        Me.BXtraTabPageObrazky.PageVisibleByUser = True
        Me.BXtraTabPageObrazky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObrazky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageObrazky, "BXtraTabPageObrazky")
        Me.BXtraTabPageObrazky.Visibility = True
        '
        'BXtraTabPageVarianty
        '
        Me.BXtraTabPageVarianty.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.variacie16
        Me.BXtraTabPageVarianty.Name = "BXtraTabPageVarianty"
        Me.BXtraTabPageVarianty.PageVisibleByUser = True
        Me.BXtraTabPageVarianty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVarianty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVarianty, "BXtraTabPageVarianty")
        Me.BXtraTabPageVarianty.Visibility = True
        '
        'BXtraTabPageKomponenty
        '
        Me.BXtraTabPageKomponenty.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.treeview_16x16
        Me.BXtraTabPageKomponenty.Name = "BXtraTabPageKomponenty"
        Me.BXtraTabPageKomponenty.PageVisibleByUser = True
        Me.BXtraTabPageKomponenty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKomponenty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageKomponenty, "BXtraTabPageKomponenty")
        Me.BXtraTabPageKomponenty.Visibility = True
        '
        'BXtraTabPageVN
        '
        Me.BXtraTabPageVN.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.vyrobna_operacia
        Me.BXtraTabPageVN.Name = "BXtraTabPageVN"
        Me.BXtraTabPageVN.PageVisibleByUser = True
        Me.BXtraTabPageVN.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVN.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVN, "BXtraTabPageVN")
        Me.BXtraTabPageVN.Visibility = True
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePoznamka, "BXtraTabPagePoznamka")
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'tabVyrobCisla
        '
        Me.tabVyrobCisla.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.barcode2_16x16
        Me.tabVyrobCisla.Name = "tabVyrobCisla"
        Me.tabVyrobCisla.PageVisibleByUser = True
        Me.tabVyrobCisla.PageVisibleOnFirstStart = True
        Me.tabVyrobCisla.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVyrobCisla, "tabVyrobCisla")
        Me.tabVyrobCisla.Visibility = True
        '
        'tabZakazky
        '
        Me.tabZakazky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.zakazka
        Me.tabZakazky.Name = "tabZakazky"
        Me.tabZakazky.PageVisibleByUser = True
        Me.tabZakazky.PageVisibleOnFirstStart = True
        Me.tabZakazky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZakazky, "tabZakazky")
        Me.tabZakazky.Visibility = True
        '
        'tabKontrahovane
        '
        Me.tabKontrahovane.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.objv
        Me.tabKontrahovane.Name = "tabKontrahovane"
        Me.tabKontrahovane.PageVisibleByUser = True
        Me.tabKontrahovane.PageVisibleOnFirstStart = True
        Me.tabKontrahovane.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabKontrahovane, "tabKontrahovane")
        Me.tabKontrahovane.Visibility = True
        '
        'tabStavNV
        '
        Me.tabStavNV.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.showoutlineformpivottable_16x16
        Me.tabStavNV.Name = "tabStavNV"
        Me.tabStavNV.PageVisibleByUser = True
        Me.tabStavNV.PageVisibleOnFirstStart = True
        Me.tabStavNV.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabStavNV, "tabStavNV")
        Me.tabStavNV.Visibility = True
        '
        'tabVyrobnePrikazy
        '
        Me.tabVyrobnePrikazy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.showoutlineformpivottable_16x16
        Me.tabVyrobnePrikazy.Name = "tabVyrobnePrikazy"
        Me.tabVyrobnePrikazy.PageVisibleByUser = True
        Me.tabVyrobnePrikazy.PageVisibleOnFirstStart = True
        Me.tabVyrobnePrikazy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVyrobnePrikazy, "tabVyrobnePrikazy")
        Me.tabVyrobnePrikazy.Visibility = True
        '
        'tabSarze
        '
        Me.tabSarze.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.converttorange_16x16
        Me.tabSarze.Name = "tabSarze"
        Me.tabSarze.PageVisibleByUser = True
        Me.tabSarze.PageVisibleOnFirstStart = True
        Me.tabSarze.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSarze, "tabSarze")
        Me.tabSarze.Visibility = True
        '
        'BXtraTabPageCenniky
        '
        Me.BXtraTabPageCenniky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.cennik
        Me.BXtraTabPageCenniky.Name = "BXtraTabPageCenniky"
        Me.BXtraTabPageCenniky.PageVisibleByUser = True
        Me.BXtraTabPageCenniky.PageVisibleOnFirstStart = False
        Me.BXtraTabPageCenniky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageCenniky, "BXtraTabPageCenniky")
        Me.BXtraTabPageCenniky.Visibility = True
        '
        'BXtraTabPageParametre
        '
        Me.BXtraTabPageParametre.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.showoutlineformpivottable_16x16
        Me.BXtraTabPageParametre.Name = "BXtraTabPageParametre"
        Me.BXtraTabPageParametre.PageVisibleByUser = True
        Me.BXtraTabPageParametre.PageVisibleOnFirstStart = True
        Me.BXtraTabPageParametre.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageParametre, "BXtraTabPageParametre")
        Me.BXtraTabPageParametre.Visibility = True
        '
        'tabPozicie
        '
        Me.tabPozicie.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.SkladPozicia
        Me.tabPozicie.Name = "tabPozicie"
        Me.tabPozicie.PageVisibleByUser = True
        Me.tabPozicie.PageVisibleOnFirstStart = True
        Me.tabPozicie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPozicie, "tabPozicie")
        Me.tabPozicie.Visibility = True
        '
        'BXtraTabPageKarty
        '
        Me.BXtraTabPageKarty.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.SkladTovar
        Me.BXtraTabPageKarty.Name = "BXtraTabPageKarty"
        Me.BXtraTabPageKarty.PageVisibleByUser = True
        Me.BXtraTabPageKarty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKarty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageKarty, "BXtraTabPageKarty")
        Me.BXtraTabPageKarty.Visibility = True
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
        Me.UPanelGridKarta.ExportImport = False
        Me.UPanelGridKarta.filteringUIContext = Nothing
        Me.UPanelGridKarta.FormatColumnsDict = Nothing
        Me.UPanelGridKarta.GridID = Nothing
        Me.UPanelGridKarta.GridStatusBar = Global.ObneDor.Fw.Win.eGridStatusBar.Riadky
        Me.UPanelGridKarta.Hladanie = Nothing
        Me.UPanelGridKarta.IsLinqDatasource = False
        Me.UPanelGridKarta.jePrezeraciMod = False
        Me.UPanelGridKarta.KontrolovatChybneSumare = True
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
        Me.UPanelGridKarta.oStlpceHelper = Nothing
        Me.UPanelGridKarta.ParentPanel = Nothing
        Me.UPanelGridKarta.PivotForm = Nothing
        Me.UPanelGridKarta.PomObjectType = Nothing
        OdkladaciObjektKariet1.CenaVypocet = CType(0, Byte)
        OdkladaciObjektKariet1.lZaDatum = New Date(CType(0, Long))
        OdkladaciObjektKariet1.MamNacitane = False
        OdkladaciObjektKariet1.ObrazkyZapnute = False
        OdkladaciObjektKariet1.sDph = False
        OdkladaciObjektKariet1.typCenyZobr = CType(0, Byte)
        OdkladaciObjektKariet1.VybranySkladOid = New System.Guid("00000000-0000-0000-0000-000000000000")
        OdkladaciObjektKariet1.zaAktDatum = False
        Me.UPanelGridKarta.PomObjPreGridSkladoveKarty = OdkladaciObjektKariet1
        Me.UPanelGridKarta.PovolDragDropNaPaneli = True
        Me.UPanelGridKarta.PriamaTlac = False
        Me.UPanelGridKarta.QuickSearchEnabled = False
        Me.UPanelGridKarta.RepositoryCalcEditRucneZadaneMJPV = Me.RepositoryItemLookUpEdit1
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
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(969, 528)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKarta
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(969, 290)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 290)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(969, 10)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BXtraTabControl1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 300)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(969, 228)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'GridKartaSkladova
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKartaSkladova"
        Me.RokVisible = True
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKarta As ObneDor.EcoSun.Win.Fenrevel.uPanelGridKarta
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents RepositoryItemSpinEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePohyby As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObrazky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVarianty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageKomponenty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVN As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabZakazky As ObneDor.Fw.Win.bXtraTabPage

    Friend WithEvents tabVyrobCisla As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabStavNV As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabVyrobnePrikazy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabSarze As ObneDor.Fw.Win.bXtraTabPage

    Friend WithEvents BXtraTabPageCenniky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageRezervacie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageCenovePonuky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageParametre As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPozicie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabKontrahovane As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageKarty As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace 'ObneDor.EcoSun.Win.Fenrevel
