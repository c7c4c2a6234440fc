Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKartaObal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKartaObal))
        Dim OdkladaciObjektKariet1 As OdkladaciObjektKariet = New OdkladaciObjektKariet()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControlKomponenty = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePohyby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObrazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVarianty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKomponenty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSaldoObalov = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridKarta = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKarta()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControlKomponenty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlKomponenty.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSpinEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControlKomponenty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKarta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControlKomponenty
        '
        Me.BXtraTabControlKomponenty.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControlKomponenty, "BXtraTabControlKomponenty")
        Me.BXtraTabControlKomponenty.Name = "BXtraTabControlKomponenty"
        Me.BXtraTabControlKomponenty.NoRestoreFromStorage = False
        Me.BXtraTabControlKomponenty.SelectedTabPage = Me.BXtraTabPagePohyby
        Me.BXtraTabControlKomponenty.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePohyby, Me.BXtraTabPageObrazky, Me.BXtraTabPageVarianty, Me.BXtraTabPageKomponenty, Me.tabSaldoObalov, Me.BXtraTabPagePoznamka, Me.TabPagePrilohy})
        Me.BXtraTabControlKomponenty.TabStop = False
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
        'BXtraTabPageKomponenty
        '
        Me.BXtraTabPageKomponenty.ImageOptions.Image = My.Resources.Resources.treeview_16x16
        Me.BXtraTabPageKomponenty.Name = "BXtraTabPageKomponenty"
        Me.BXtraTabPageKomponenty.PageVisibleByUser = True
        Me.BXtraTabPageKomponenty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKomponenty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageKomponenty, "BXtraTabPageKomponenty")
        Me.BXtraTabPageKomponenty.Visibility = True
        '
        'tabSaldoObalov
        '
        Me.tabSaldoObalov.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.tabSaldoObalov.Name = "tabSaldoObalov"
        Me.tabSaldoObalov.PageVisibleByUser = True
        Me.tabSaldoObalov.PageVisibleOnFirstStart = True
        Me.tabSaldoObalov.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSaldoObalov, "tabSaldoObalov")
        Me.tabSaldoObalov.Visibility = True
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
        Me.UPanelGridKarta.GridStatusBar = CType(0, Byte)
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
        Me.UPanelGridKarta.oStlpceHelper = Nothing
        Me.UPanelGridKarta.ParentPanel = Nothing
        Me.UPanelGridKarta.PivotForm = Nothing
        Me.UPanelGridKarta.PomObjectType = Nothing
        OdkladaciObjektKariet1.CenaVypocet = CType(0, Short)
        OdkladaciObjektKariet1.lZaDatum = New Date(0L)
        OdkladaciObjektKariet1.MamNacitane = False
        OdkladaciObjektKariet1.ObrazkyZapnute = False
        OdkladaciObjektKariet1.sDph = False
        OdkladaciObjektKariet1.typCenyZobr = CType(0, Short)
        OdkladaciObjektKariet1.VybranySkladOid = New System.Guid("00000000-0000-0000-0000-000000000000")
        OdkladaciObjektKariet1.zaAktDatum = False
        Me.UPanelGridKarta.PomObjPreGridSkladoveKarty = OdkladaciObjektKariet1
        Me.UPanelGridKarta.PovolDragDropNaPaneli = False
        Me.UPanelGridKarta.PriamaTlac = False
        Me.UPanelGridKarta.QuickSearchEnabled = False
        Me.UPanelGridKarta.RepositoryCalcEditRucneZadaneMJPV = Me.RepositoryItemLookUpEdit1
        Me.UPanelGridKarta.RepositoryCalcEditRucneZadaneMnozstvo = Me.RepositoryItemSpinEdit1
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
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(698, 511)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKarta
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(698, 315)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControlKomponenty
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 325)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(698, 186)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 315)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(698, 10)
        '
        'GridKartaObal
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKartaObal"
        Me.RokVisible = True
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControlKomponenty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlKomponenty.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKarta As uPanelGridKarta
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControlKomponenty As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePohyby As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObrazky As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BXtraTabPageVarianty As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamka As Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents tabSaldoObalov As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageKomponenty As Fw.Win.bXtraTabPage
End Class
End Namespace
