<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridSaldoPol
    Inherits Fw.Win.uPanelGrid

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridSaldoPol))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarButtonItemSaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrvDokl = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrikNauhr = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrevodSHOPZmenaPlatidiel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTlacitka = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemHotovostnaUhrada = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemServisOprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPocStavVysporiadaniaZaloh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravitDatumy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovyPredpis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravaShopUzavierkyChybajucaPokladna = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarTlacitka})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemSaldo, Me.BarButtonItemPrvDokl, Me.BarButtonItemPrikNauhr, Me.BarButtonItemKontacia, Me.BarButtonItemPrevodSHOPZmenaPlatidiel, Me.BarButtonItemHotovostnaUhrada, Me.BarButtonItemServisOprava, Me.BarButtonItemPocStavVysporiadaniaZaloh, Me.BarButtonItemOpravitDatumy, Me.BarButtonItemNovyPredpis, Me.BarButtonItemOpravaShopUzavierkyChybajucaPokladna})
        '
        'BarHlavny
        '
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawBorder = False
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarStatic
        '
        Me.BarStatic.OptionsBar.AllowQuickCustomization = False
        Me.BarStatic.OptionsBar.DrawBorder = False
        Me.BarStatic.OptionsBar.DrawDragBorder = False
        Me.BarStatic.OptionsBar.UseWholeRow = True
        '
        'GridControl
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl.EmbeddedNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl.EmbeddedNavigator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 52)
        Me.GridControl.Size = New System.Drawing.Size(691, 312)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.DockRow = 1
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVyber1
        '
        Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarButtonItemVyber1.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemZaznam
        '
        Me.BarSubItemZaznam.ImageOptions.Image = CType(resources.GetObject("BarSubItemZaznam.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemTabulka
        '
        Me.BarSubItemTabulka.ImageOptions.Image = CType(resources.GetObject("BarSubItemTabulka.ImageOptions.Image"), System.Drawing.Image)
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarSubItemDalsie
        '
        Me.BarSubItemDalsie.ImageOptions.Image = CType(resources.GetObject("BarSubItemDalsie.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVymaz
        '
        Me.BarButtonItemVymaz.Enabled = False
        Me.BarButtonItemVymaz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVymaz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarCheckItemFilter
        '
        Me.BarCheckItemFilter.ImageOptions.Image = CType(resources.GetObject("BarCheckItemFilter.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemFind
        '
        Me.BarButtonItemFind.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFind.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOprava
        '
        Me.BarButtonItemOprava.Enabled = False
        Me.BarButtonItemOprava.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOprava.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemPivot
        '
        Me.BarButtonItemPivot.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPivot.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemExportExcel
        '
        Me.BarButtonItemExportExcel.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExportExcel.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemCopy
        '
        Me.BarButtonItemCopy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCopy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemHromadnaZmena
        '
        Me.BarButtonItemHromadnaZmena.ImageOptions.Image = CType(resources.GetObject("BarButtonItemHromadnaZmena.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemMail
        '
        Me.BarButtonItemMail.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMail.ImageOptions.Image"), System.Drawing.Image)
        '
        'barButtonItemCriteriaSetting
        '
        Me.barButtonItemCriteriaSetting.ImageOptions.Image = CType(resources.GetObject("barButtonItemCriteriaSetting.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVlastnik
        '
        Me.BarButtonItemVlastnik.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVlastnik.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemPrehladDatSnap
        '
        Me.BarButtonItemPrehladDatSnap.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrehladDatSnap.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemDash
        '
        Me.BarButtonItemDash.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDash.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDash.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDash.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarButtonItemKategorie
        '
        Me.BarButtonItemKategorie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKategorie.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemNastavenia
        '
        Me.BarButtonItemNastavenia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNastavenia.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'barEditItemSposob1
        '
        Me.barEditItemSposob1.ImageOptions.Image = CType(resources.GetObject("barEditItemSposob1.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFunkcieBase
        '
        Me.BarSubItemFunkcieBase.ImageOptions.Image = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemFunkcieBase.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSaldo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrvDokl), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrikNauhr), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrevodSHOPZmenaPlatidiel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPocStavVysporiadaniaZaloh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpravitDatumy, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovyPredpis)})
        '
        'BarButtonItemPrezeranie
        '
        Me.BarButtonItemPrezeranie.Enabled = False
        Me.BarButtonItemPrezeranie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPrezeranie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarCheckItemQuickSearch
        '
        Me.BarCheckItemQuickSearch.ImageOptions.Image = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemQuickSearch.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarButtonItemMenu
        '
        Me.BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta = 3
        Me.BarButtonItemMenu.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemServisOprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpravaShopUzavierkyChybajucaPokladna)})
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemSaldo
        '
        Me.BarButtonItemSaldo.Caption = "Zobraziť hlavičku norritec"
        Me.BarButtonItemSaldo.Id = 69
        Me.BarButtonItemSaldo.Name = "BarButtonItemSaldo"
        Me.BarButtonItemSaldo.ShortcutKeyDisplayString = "Shift+F6"
        '
        'BarButtonItemPrvDokl
        '
        Me.BarButtonItemPrvDokl.Caption = "Zobraziť prvotný doklad"
        Me.BarButtonItemPrvDokl.Id = 70
        Me.BarButtonItemPrvDokl.Name = "BarButtonItemPrvDokl"
        Me.BarButtonItemPrvDokl.ShortcutKeyDisplayString = "F7"
        '
        'BarButtonItemPrikNauhr
        '
        Me.BarButtonItemPrikNauhr.Caption = "Zobraziť príkaz na úhradu"
        Me.BarButtonItemPrikNauhr.Id = 71
        Me.BarButtonItemPrikNauhr.Name = "BarButtonItemPrikNauhr"
        '
        'BarButtonItemKontacia
        '
        Me.BarButtonItemKontacia.Caption = "Zobraziť kontáciu"
        Me.BarButtonItemKontacia.Id = 72
        Me.BarButtonItemKontacia.Name = "BarButtonItemKontacia"
        '
        'BarButtonItemPrevodSHOPZmenaPlatidiel
        '
        Me.BarButtonItemPrevodSHOPZmenaPlatidiel.Caption = "Prevod do SHOP - zmena platidiel"
        Me.BarButtonItemPrevodSHOPZmenaPlatidiel.Id = 107
        Me.BarButtonItemPrevodSHOPZmenaPlatidiel.Name = "BarButtonItemPrevodSHOPZmenaPlatidiel"
        '
        'BarTlacitka
        '
        Me.BarTlacitka.BarName = "Tlačítka"
        Me.BarTlacitka.DockCol = 1
        Me.BarTlacitka.DockRow = 1
        Me.BarTlacitka.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTlacitka.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHotovostnaUhrada)})
        Me.BarTlacitka.Offset = 213
        Me.BarTlacitka.Text = "Tlačítka"
        Me.BarTlacitka.Visible = False
        '
        'BarButtonItemHotovostnaUhrada
        '
        Me.BarButtonItemHotovostnaUhrada.Caption = "Hotovostná úhrada"
        Me.BarButtonItemHotovostnaUhrada.Id = 108
        Me.BarButtonItemHotovostnaUhrada.ImageOptions.Image = My.Resources.Resources.predaj_cez_pokladnu16
        Me.BarButtonItemHotovostnaUhrada.Name = "BarButtonItemHotovostnaUhrada"
        ToolTipTitleItem1.Text = "Hotovostná úhrada (Ctrl+F6)"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Úhrada faktúry cez SHOP"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BarButtonItemHotovostnaUhrada.SuperTip = SuperToolTip1
        Me.BarButtonItemHotovostnaUhrada.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemServisOprava
        '
        Me.BarButtonItemServisOprava.Caption = "Servisná oprava dokladu"
        Me.BarButtonItemServisOprava.Id = 109
        Me.BarButtonItemServisOprava.Name = "BarButtonItemServisOprava"
        Me.BarButtonItemServisOprava.ShortcutKeyDisplayString = "Ctrl+Q"
        '
        'BarButtonItemPocStavVysporiadaniaZaloh
        '
        Me.BarButtonItemPocStavVysporiadaniaZaloh.Caption = "Poč. stav vysporiadania záloh"
        Me.BarButtonItemPocStavVysporiadaniaZaloh.Id = 110
        Me.BarButtonItemPocStavVysporiadaniaZaloh.Name = "BarButtonItemPocStavVysporiadaniaZaloh"
        '
        'BarButtonItemOpravitDatumy
        '
        Me.BarButtonItemOpravitDatumy.Caption = "Opraviť dátumy úhrad"
        Me.BarButtonItemOpravitDatumy.Id = 111
        Me.BarButtonItemOpravitDatumy.Name = "BarButtonItemOpravitDatumy"
        '
        'BarButtonItemNovyPredpis
        '
        Me.BarButtonItemNovyPredpis.Caption = "Nový predpis"
        Me.BarButtonItemNovyPredpis.Id = 116
        Me.BarButtonItemNovyPredpis.Name = "BarButtonItemNovyPredpis"
        '
        'BarButtonItemOpravaShopUzavierkyChybajucaPokladna
        '
        Me.BarButtonItemOpravaShopUzavierkyChybajucaPokladna.Caption = "Vytvoriť ku SHOP uzávierkám PDP"
        Me.BarButtonItemOpravaShopUzavierkyChybajucaPokladna.Id = 117
        Me.BarButtonItemOpravaShopUzavierkyChybajucaPokladna.Name = "BarButtonItem1"
        '
        'uPanelGridSaldoPol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridSaldoPol"
        Me.Size = New System.Drawing.Size(691, 390)
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonItemSaldo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrvDokl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrikNauhr As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontacia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrevodSHOPZmenaPlatidiel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTlacitka As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemHotovostnaUhrada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemServisOprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPocStavVysporiadaniaZaloh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpravitDatumy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNovyPredpis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpravaShopUzavierkyChybajucaPokladna As DevExpress.XtraBars.BarButtonItem
End Class
