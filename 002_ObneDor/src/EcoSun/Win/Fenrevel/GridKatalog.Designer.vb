Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKatalog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKatalog))
        Dim OdkladaciObjektPanelKatalogu1 As ObneDor.EcoSun.Win.Fenrevel.OdkladaciObjektPanelKatalogu = New ObneDor.EcoSun.Win.Fenrevel.OdkladaciObjektPanelKatalogu()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageObrazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePohyby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVykNorma = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKarty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVarianty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageCenniky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageParametre = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridKatalog = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKatalog()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKatalog)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1102, 297, 250, 350)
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
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageObrazky
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePohyby, Me.BXtraTabPageObrazky, Me.BXtraTabPageVykNorma, Me.BXtraTabPageKarty, Me.BXtraTabPageVarianty, Me.BXtraTabPagePoznamka, Me.TabPagePrilohy, Me.BXtraTabPageCenniky, Me.BXtraTabPageParametre})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageObrazky
        '
        Me.BXtraTabPageObrazky.ImageOptions.Image = My.Resources.Resources.Obrazky
        Me.BXtraTabPageObrazky.Name = "BXtraTabPageObrazky"
        Me.BXtraTabPageObrazky.PageVisibleByUser = True
        Me.BXtraTabPageObrazky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObrazky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageObrazky, "BXtraTabPageObrazky")
        Me.BXtraTabPageObrazky.Visibility = True
        '
        'BXtraTabPagePohyby
        '
        Me.BXtraTabPagePohyby.ImageOptions.Image = My.Resources.Resources.pol
        Me.BXtraTabPagePohyby.Name = "BXtraTabPagePohyby"
        Me.BXtraTabPagePohyby.PageVisibleByUser = True
        Me.BXtraTabPagePohyby.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePohyby.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePohyby, "BXtraTabPagePohyby")
        Me.BXtraTabPagePohyby.Visibility = True
        '
        'BXtraTabPageVykNorma
        '
        Me.BXtraTabPageVykNorma.ImageOptions.Image = My.Resources.Resources.vykonova_norma
        Me.BXtraTabPageVykNorma.Name = "BXtraTabPageVykNorma"
        Me.BXtraTabPageVykNorma.PageVisibleByUser = True
        Me.BXtraTabPageVykNorma.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykNorma.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVykNorma, "BXtraTabPageVykNorma")
        Me.BXtraTabPageVykNorma.Visibility = True
        '
        'BXtraTabPageKarty
        '
        Me.BXtraTabPageKarty.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BXtraTabPageKarty.Name = "BXtraTabPageKarty"
        Me.BXtraTabPageKarty.PageVisibleByUser = True
        Me.BXtraTabPageKarty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKarty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageKarty, "BXtraTabPageKarty")
        Me.BXtraTabPageKarty.Visibility = True
        '
        'BXtraTabPageVarianty
        '
        Me.BXtraTabPageVarianty.ImageOptions.Image = My.Resources.Resources.variacie16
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
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePoznamka, "BXtraTabPagePoznamka")
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'BXtraTabPageCenniky
        '
        Me.BXtraTabPageCenniky.ImageOptions.Image = My.Resources.Resources.cennik
        Me.BXtraTabPageCenniky.Name = "BXtraTabPageCenniky"
        Me.BXtraTabPageCenniky.PageVisibleByUser = True
        Me.BXtraTabPageCenniky.PageVisibleOnFirstStart = False
        Me.BXtraTabPageCenniky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageCenniky, "BXtraTabPageCenniky")
        Me.BXtraTabPageCenniky.Visibility = True
        '
        'BXtraTabPageParametre
        '
        Me.BXtraTabPageParametre.ImageOptions.Image = My.Resources.Resources.showoutlineformpivottable_16x16
        Me.BXtraTabPageParametre.Name = "BXtraTabPageParametre"
        Me.BXtraTabPageParametre.PageVisibleByUser = True
        Me.BXtraTabPageParametre.PageVisibleOnFirstStart = True
        Me.BXtraTabPageParametre.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageParametre, "BXtraTabPageParametre")
        Me.BXtraTabPageParametre.Visibility = True
        '
        'UPanelGridKatalog
        '
        Me.UPanelGridKatalog.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKatalog.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKatalog.ChangeColumnsDict = Nothing
        Me.UPanelGridKatalog.DataObjectType = Nothing
        Me.UPanelGridKatalog.DataSource = Nothing
        Me.UPanelGridKatalog.DataTypeCollection = Nothing
        Me.UPanelGridKatalog.DC_Postfix = ""
        Me.UPanelGridKatalog.ExportImport = False
        Me.UPanelGridKatalog.filteringUIContext = Nothing
        Me.UPanelGridKatalog.FormatColumnsDict = Nothing
        Me.UPanelGridKatalog.GridID = Nothing
        Me.UPanelGridKatalog.GridStatusBar = 0
        Me.UPanelGridKatalog.IsLinqDatasource = False
        Me.UPanelGridKatalog.jePrezeraciMod = False
        Me.UPanelGridKatalog.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridKatalog, "UPanelGridKatalog")
        Me.UPanelGridKatalog.MaSumary = False
        Me.UPanelGridKatalog.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKatalog.Name = "UPanelGridKatalog"
        Me.UPanelGridKatalog.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKatalog.NechcemNacitavatPohlady = False
        Me.UPanelGridKatalog.NechcemSpravuFiltrov = False
        Me.UPanelGridKatalog.NedavatMesiacDoTextu = False
        Me.UPanelGridKatalog.NotSaveRestore = False
        Me.UPanelGridKatalog.oAplikaciaData = Nothing
        Me.UPanelGridKatalog.oAplikaciaWin = Nothing
        Me.UPanelGridKatalog.ObdobiePanelu = Nothing
        Me.UPanelGridKatalog.Oid = ""
        Me.UPanelGridKatalog.oStlpceHelper = Nothing
        Me.UPanelGridKatalog.ParentPanel = Nothing
        Me.UPanelGridKatalog.PivotForm = Nothing
        Me.UPanelGridKatalog.PomObjectType = Nothing
        OdkladaciObjektPanelKatalogu1.ObrazkyZapnute = False
        Me.UPanelGridKatalog.PomObjPreGridKatalogoveKarty = OdkladaciObjektPanelKatalogu1
        Me.UPanelGridKatalog.PovolDragDropNaPaneli = True
        Me.UPanelGridKatalog.PriamaTlac = False
        Me.UPanelGridKatalog.QuickSearchEnabled = False
        Me.UPanelGridKatalog.RiadkovaEditacia = False
        Me.UPanelGridKatalog.RokVisible = False
        Me.UPanelGridKatalog.SchovavatTooBar = False
        Me.UPanelGridKatalog.SchovavatZalozku = False
        Me.UPanelGridKatalog.SpravcaRozlozeni = Nothing
        Me.UPanelGridKatalog.StlpcePostFix = Nothing
        Me.UPanelGridKatalog.StlpcePostFixPivot = Nothing
        Me.UPanelGridKatalog.Uow = Nothing
        Me.UPanelGridKatalog.UseQuickSearch = True
        Me.UPanelGridKatalog.ZakazKopia = False
        Me.UPanelGridKatalog.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(838, 503)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKatalog
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(838, 291)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 291)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(838, 10)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BXtraTabControl1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 301)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(838, 202)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'GridKatalog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKatalog"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKatalog As uPanelGridKatalog
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageObrazky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVykNorma As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageKarty As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePoznamka As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVarianty As Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageCenniky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePohyby As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageParametre As Fw.Win.bXtraTabPage
End Class
End Namespace
