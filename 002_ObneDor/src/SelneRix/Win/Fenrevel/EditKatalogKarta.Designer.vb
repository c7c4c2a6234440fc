Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKatalogKarta
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKatalogKarta))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageZakladneUdaje = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageDoplnUdaj = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePopisy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePredajCeny = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageCenniky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageViacMJ = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVarianty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKomponenty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVN = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVyrobaSumar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObrazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageOdpRecyPopl = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageNetBiz = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageEshopPopis = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageParametre = New ObneDor.Fw.Win.bXtraTabPage()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BarButtonItemKopiaKarty = New DevExpress.XtraBars.BarButtonItem()
        Me.BXtraTabPagePohyby = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemKopiaKarty})
        Me.BarManagerEdit.MaxItemId = 20
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarButtonItemKopiaKarty, DevExpress.XtraBars.BarItem))})
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(850, 172, 250, 346)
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
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageZakladneUdaje
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageZakladneUdaje, Me.BXtraTabPageDoplnUdaj, Me.BXtraTabPagePopisy, Me.BXtraTabPagePredajCeny, Me.BXtraTabPageCenniky, Me.BXtraTabPageViacMJ, Me.BXtraTabPageVarianty, Me.BXtraTabPageKomponenty, Me.BXtraTabPageVN, Me.BXtraTabPageVyrobaSumar, Me.BXtraTabPagePohyby, Me.BXtraTabPagePoznamka, Me.TabPagePrilohy, Me.BXtraTabPageObrazky, Me.BXtraTabPageOdpRecyPopl, Me.BXtraTabPageNetBiz, Me.BXtraTabPageEshopPopis, Me.BXtraTabPageParametre})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageZakladneUdaje
        '
        Me.BXtraTabPageZakladneUdaje.ImageOptions.Image = My.Resources.Resources.katalog
        Me.BXtraTabPageZakladneUdaje.Name = "BXtraTabPageZakladneUdaje"
        Me.BXtraTabPageZakladneUdaje.PageVisibleByUser = True
        Me.BXtraTabPageZakladneUdaje.PageVisibleOnFirstStart = True
        Me.BXtraTabPageZakladneUdaje.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageZakladneUdaje, "BXtraTabPageZakladneUdaje")
        Me.BXtraTabPageZakladneUdaje.Visibility = True
        '
        'BXtraTabPageDoplnUdaj
        '
        Me.BXtraTabPageDoplnUdaj.ImageOptions.Image = My.Resources.Resources.insert_16x16
        Me.BXtraTabPageDoplnUdaj.Name = "BXtraTabPageDoplnUdaj"
        Me.BXtraTabPageDoplnUdaj.PageVisibleByUser = True
        Me.BXtraTabPageDoplnUdaj.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDoplnUdaj.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageDoplnUdaj, "BXtraTabPageDoplnUdaj")
        Me.BXtraTabPageDoplnUdaj.Visibility = True
        '
        'BXtraTabPagePopisy
        '
        Me.BXtraTabPagePopisy.ImageOptions.Image = CType(resources.GetObject("BXtraTabPagePopisy.ImageOptions.Image"), System.Drawing.Image)
        Me.BXtraTabPagePopisy.Name = "BXtraTabPagePopisy"
        Me.BXtraTabPagePopisy.PageVisibleByUser = True
        Me.BXtraTabPagePopisy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePopisy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePopisy, "BXtraTabPagePopisy")
        Me.BXtraTabPagePopisy.Visibility = True
        '
        'BXtraTabPagePredajCeny
        '
        Me.BXtraTabPagePredajCeny.ImageOptions.Image = My.Resources.Resources.ceny
        Me.BXtraTabPagePredajCeny.Name = "BXtraTabPagePredajCeny"
        Me.BXtraTabPagePredajCeny.PageVisibleByUser = True
        Me.BXtraTabPagePredajCeny.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePredajCeny.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePredajCeny, "BXtraTabPagePredajCeny")
        Me.BXtraTabPagePredajCeny.Visibility = True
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
        'BXtraTabPageViacMJ
        '
        Me.BXtraTabPageViacMJ.ImageOptions.Image = My.Resources.Resources.mj
        Me.BXtraTabPageViacMJ.Name = "BXtraTabPageViacMJ"
        Me.BXtraTabPageViacMJ.PageVisibleByUser = True
        Me.BXtraTabPageViacMJ.PageVisibleOnFirstStart = True
        Me.BXtraTabPageViacMJ.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageViacMJ, "BXtraTabPageViacMJ")
        Me.BXtraTabPageViacMJ.Visibility = True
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
        'BXtraTabPageVN
        '
        Me.BXtraTabPageVN.ImageOptions.Image = My.Resources.Resources.vyrobna_operacia
        Me.BXtraTabPageVN.Name = "BXtraTabPageVN"
        Me.BXtraTabPageVN.PageVisibleByUser = True
        Me.BXtraTabPageVN.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVN.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVN, "BXtraTabPageVN")
        Me.BXtraTabPageVN.Visibility = True
        '
        'BXtraTabPageVyrobaSumar
        '
        Me.BXtraTabPageVyrobaSumar.ImageOptions.Image = CType(resources.GetObject("BXtraTabPageVyrobaSumar.ImageOptions.Image"), System.Drawing.Image)
        Me.BXtraTabPageVyrobaSumar.Name = "BXtraTabPageVyrobaSumar"
        Me.BXtraTabPageVyrobaSumar.PageVisibleByUser = True
        Me.BXtraTabPageVyrobaSumar.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVyrobaSumar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVyrobaSumar, "BXtraTabPageVyrobaSumar")
        Me.BXtraTabPageVyrobaSumar.Visibility = True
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
        'BXtraTabPageOdpRecyPopl
        '
        Me.BXtraTabPageOdpRecyPopl.ImageOptions.Image = My.Resources.Resources.trash_16x16
        Me.BXtraTabPageOdpRecyPopl.Name = "BXtraTabPageOdpRecyPopl"
        Me.BXtraTabPageOdpRecyPopl.PageVisibleByUser = True
        Me.BXtraTabPageOdpRecyPopl.PageVisibleOnFirstStart = True
        Me.BXtraTabPageOdpRecyPopl.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageOdpRecyPopl, "BXtraTabPageOdpRecyPopl")
        Me.BXtraTabPageOdpRecyPopl.Visibility = True
        '
        'BXtraTabPageNetBiz
        '
        Me.BXtraTabPageNetBiz.ImageOptions.Image = My.Resources.Resources.publish_16x16
        Me.BXtraTabPageNetBiz.Name = "BXtraTabPageNetBiz"
        Me.BXtraTabPageNetBiz.PageVisibleByUser = True
        Me.BXtraTabPageNetBiz.PageVisibleOnFirstStart = False
        Me.BXtraTabPageNetBiz.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageNetBiz, "BXtraTabPageNetBiz")
        Me.BXtraTabPageNetBiz.Visibility = True
        '
        'BXtraTabPageEshopPopis
        '
        Me.BXtraTabPageEshopPopis.ImageOptions.Image = My.Resources.Resources.language_16x16
        Me.BXtraTabPageEshopPopis.Name = "BXtraTabPageEshopPopis"
        Me.BXtraTabPageEshopPopis.PageVisibleByUser = True
        Me.BXtraTabPageEshopPopis.PageVisibleOnFirstStart = False
        Me.BXtraTabPageEshopPopis.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageEshopPopis, "BXtraTabPageEshopPopis")
        Me.BXtraTabPageEshopPopis.Visibility = True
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
        'LayoutControlItem27
        '
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(350, 26)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(233, 280)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1251, 532)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BXtraTabControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1251, 532)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEdit2View
        '
        Me.BGridLookUpEdit2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit2View.Name = "BGridLookUpEdit2View"
        Me.BGridLookUpEdit2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit2View.OptionsView.ShowGroupPanel = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BarButtonItemKopiaKarty
        '
        resources.ApplyResources(Me.BarButtonItemKopiaKarty, "BarButtonItemKopiaKarty")
        Me.BarButtonItemKopiaKarty.Id = 19
        Me.BarButtonItemKopiaKarty.Name = "BarButtonItemKopiaKarty"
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
        'EditKatalogKarta
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKatalogKarta"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEdit2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UPanelPredajneCeny1 As uPanelPredajneCeny
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageZakladneUdaje As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageDoplnUdaj As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePredajCeny As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageViacMJ As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVN As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVarianty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPageKomponenty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageOdpRecyPopl As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BarButtonItemKopiaKarty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BXtraTabPageVyrobaSumar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePopisy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageNetBiz As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObrazky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageCenniky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageEshopPopis As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageParametre As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePohyby As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
