Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridCennikPolozky
    Inherits ObneDor.Fw.Win.uPanelGrid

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

    'Poznámka: nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môže sa modifikovať pomocou programu Windows Form Designer  
    'Neupravovať pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridCennikPolozky))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarButtonItemVyberPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarKatalog = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovaCena = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemImportPoloziek = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImportVE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportVI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportINV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportODPFV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportOVPFD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportCP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportCD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPrehľadyKarty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrehladPohybov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPriemCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStavyPoSkladoch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPohybySkladAObd = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarKatalog})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemVyberPolozky, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItemNovaCena, Me.BarSubItemImportPoloziek, Me.BarButtonItemImportVE, Me.BarButtonItemImportPE, Me.BarButtonItemImportVI, Me.BarButtonItemImportPI, Me.BarButtonItemImportINV, Me.BarButtonItemImportODPFV, Me.BarButtonItemImportOVPFD, Me.BarButtonItemImportCP, Me.BarButtonItemImportCD, Me.BarSubItem1, Me.BarButtonItemPrehľadyKarty, Me.BarButtonItemPrehladPohybov, Me.BarButtonItemPriemCeny, Me.BarButtonItemStavyPoSkladoch, Me.BarButtonItemPohybySkladAObd})
        Me.BarManagerGrid.MaxItemId = 87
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
        Me.GridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 52)
        Me.GridControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Size = New System.Drawing.Size(948, 337)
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaCena), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemImportPoloziek), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        '
        'BarButtonItemPrezeranie
        '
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
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVyberPolozky
        '
        Me.BarButtonItemVyberPolozky.Id = 66
        Me.BarButtonItemVyberPolozky.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyberPolozky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVyberPolozky.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVyberPolozky.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVyberPolozky.Name = "BarButtonItemVyberPolozky"
        ToolTipTitleItem1.Text = "Výber z katalógu"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "K denému cenníku sa priradia položky z katalógu"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BarButtonItemVyberPolozky.SuperTip = SuperToolTip1
        '
        'BarKatalog
        '
        Me.BarKatalog.BarName = "Custom 6"
        Me.BarKatalog.DockCol = 1
        Me.BarKatalog.DockRow = 1
        Me.BarKatalog.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarKatalog.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemVyberPolozky, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarKatalog.Text = "Custom 6"
        Me.BarKatalog.Visible = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Zobraziť skladovú kartu"
        Me.BarButtonItem1.Id = 68
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.ShortcutKeyDisplayString = "K"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Predajné ceny na karte"
        Me.BarButtonItem2.Id = 69
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.ShortcutKeyDisplayString = "Alt+C"
        '
        'BarButtonItemNovaCena
        '
        Me.BarButtonItemNovaCena.Caption = "Zadanie ceny pomocou predajných cien"
        Me.BarButtonItemNovaCena.Id = 70
        Me.BarButtonItemNovaCena.Name = "BarButtonItemNovaCena"
        Me.BarButtonItemNovaCena.ShortcutKeyDisplayString = "Enter"
        '
        'BarSubItemImportPoloziek
        '
        Me.BarSubItemImportPoloziek.Caption = "Import položiek z dokladov"
        Me.BarSubItemImportPoloziek.Id = 71
        Me.BarSubItemImportPoloziek.ImageOptions.Image = My.Resources.Resources.polimport
        Me.BarSubItemImportPoloziek.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportVE), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportPE), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportVI, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportPI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportINV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportODPFV, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportOVPFD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportCP, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportCD)})
        Me.BarSubItemImportPoloziek.Name = "BarSubItemImportPoloziek"
        '
        'BarButtonItemImportVE
        '
        Me.BarButtonItemImportVE.Caption = "FA vystavené / DL"
        Me.BarButtonItemImportVE.Id = 72
        Me.BarButtonItemImportVE.Name = "BarButtonItemImportVE"
        '
        'BarButtonItemImportPE
        '
        Me.BarButtonItemImportPE.Caption = "FA došlé / Príjemky"
        Me.BarButtonItemImportPE.Id = 73
        Me.BarButtonItemImportPE.Name = "BarButtonItemImportPE"
        '
        'BarButtonItemImportVI
        '
        Me.BarButtonItemImportVI.Caption = "Interný výdaj"
        Me.BarButtonItemImportVI.Id = 74
        Me.BarButtonItemImportVI.Name = "BarButtonItemImportVI"
        '
        'BarButtonItemImportPI
        '
        Me.BarButtonItemImportPI.Caption = "Interný príjem"
        Me.BarButtonItemImportPI.Id = 75
        Me.BarButtonItemImportPI.Name = "BarButtonItemImportPI"
        '
        'BarButtonItemImportINV
        '
        Me.BarButtonItemImportINV.Caption = "Inventúrne doklady"
        Me.BarButtonItemImportINV.Id = 76
        Me.BarButtonItemImportINV.Name = "BarButtonItemImportINV"
        '
        'BarButtonItemImportODPFV
        '
        Me.BarButtonItemImportODPFV.Caption = "OBJ došlé / PF vystavené"
        Me.BarButtonItemImportODPFV.Id = 77
        Me.BarButtonItemImportODPFV.Name = "BarButtonItemImportODPFV"
        '
        'BarButtonItemImportOVPFD
        '
        Me.BarButtonItemImportOVPFD.Caption = "OBJ vystavené / PF došlé"
        Me.BarButtonItemImportOVPFD.Id = 78
        Me.BarButtonItemImportOVPFD.Name = "BarButtonItemImportOVPFD"
        '
        'BarButtonItemImportCP
        '
        Me.BarButtonItemImportCP.Caption = "Cenové ponuky"
        Me.BarButtonItemImportCP.Id = 79
        Me.BarButtonItemImportCP.Name = "BarButtonItemImportCP"
        '
        'BarButtonItemImportCD
        '
        Me.BarButtonItemImportCD.Caption = "Cenové dopyty"
        Me.BarButtonItemImportCD.Id = 80
        Me.BarButtonItemImportCD.Name = "BarButtonItemImportCD"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Prehľady"
        Me.BarSubItem1.Id = 81
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrehľadyKarty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrehladPohybov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPriemCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStavyPoSkladoch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPohybySkladAObd)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItemPrehľadyKarty
        '
        Me.BarButtonItemPrehľadyKarty.Caption = "Zobraziť prehľady karty"
        Me.BarButtonItemPrehľadyKarty.Id = 82
        Me.BarButtonItemPrehľadyKarty.Name = "BarButtonItemPrehľadyKarty"
        Me.BarButtonItemPrehľadyKarty.ShortcutKeyDisplayString = "1"
        '
        'BarButtonItemPrehladPohybov
        '
        Me.BarButtonItemPrehladPohybov.Caption = "Zobraziť prehľad pohybov"
        Me.BarButtonItemPrehladPohybov.Id = 83
        Me.BarButtonItemPrehladPohybov.Name = "BarButtonItemPrehladPohybov"
        Me.BarButtonItemPrehladPohybov.ShortcutKeyDisplayString = "2"
        '
        'BarButtonItemPriemCeny
        '
        Me.BarButtonItemPriemCeny.Caption = "Zobraziť priemerné ceny"
        Me.BarButtonItemPriemCeny.Id = 84
        Me.BarButtonItemPriemCeny.Name = "BarButtonItemPriemCeny"
        Me.BarButtonItemPriemCeny.ShortcutKeyDisplayString = "3"
        '
        'BarButtonItemStavyPoSkladoch
        '
        Me.BarButtonItemStavyPoSkladoch.Caption = "Zobraziť stavy po skladoch"
        Me.BarButtonItemStavyPoSkladoch.Id = 85
        Me.BarButtonItemStavyPoSkladoch.Name = "BarButtonItemStavyPoSkladoch"
        Me.BarButtonItemStavyPoSkladoch.ShortcutKeyDisplayString = "6"
        '
        'BarButtonItemPohybySkladAObd
        '
        Me.BarButtonItemPohybySkladAObd.Caption = "Zobraziť pohyby za sklady a obdobie"
        Me.BarButtonItemPohybySkladAObd.Id = 86
        Me.BarButtonItemPohybySkladAObd.Name = "BarButtonItemPohybySkladAObd"
        Me.BarButtonItemPohybySkladAObd.ShortcutKeyDisplayString = "9"
        '
        'uPanelGridCennikPolozky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "uPanelGridCennikPolozky"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonItemVyberPolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarKatalog As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNovaCena As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemImportPoloziek As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemImportVE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportVI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportINV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportODPFV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportOVPFD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportCP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportCD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemPrehľadyKarty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrehladPohybov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPriemCeny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStavyPoSkladoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPohybySkladAObd As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
