Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridMJPV
    Inherits uPanelGrid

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridMJPV))
        Me.BarCheckItemZobrazovatLenMoje = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemZobrazitStrom = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckNeprecitane = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemPrepocet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetVsetky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemVyberSkladu = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxVyberSkladu = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarSubNovaKarta = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemNovaSkladova = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovaNeskladova = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovaObalova = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovaKomisna = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemVsetky = New DevExpress.XtraBars.BarCheckItem()
        Me.bPopupMenuNovaKarta = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItemEtikety = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyberSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bPopupMenuNovaKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItemZobrazovatLenMoje, Me.BarButtonItemZobrazitStrom, Me.BarCheckNeprecitane, Me.BarButtonItemPrepocet, Me.BarButtonItem1, Me.BarCheckItemVsetky, Me.BarButtonItemPrepocetVsetky, Me.BarEditItemVyberSkladu, Me.BarButtonItemNovaSkladova, Me.BarButtonItemNovaNeskladova, Me.BarButtonItemNovaObalova, Me.BarButtonItemNovaKomisna, Me.BarSubNovaKarta, Me.BarButtonItemEtikety})
        Me.BarManagerGrid.MaxItemId = 51
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxVyberSkladu})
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
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridControl.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridControl.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridControl.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        resources.ApplyResources(Me.GridControl, "GridControl")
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
        Me.BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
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
        Me.BarSubItemDalsie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemZobrazovatLenMoje, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckNeprecitane), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemVsetky)})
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEtikety)})
        '
        'BarCheckItemQuickSearch
        '
        Me.BarCheckItemQuickSearch.ImageOptions.Image = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemQuickSearch.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarCheckItemZobrazovatLenMoje
        '
        resources.ApplyResources(Me.BarCheckItemZobrazovatLenMoje, "BarCheckItemZobrazovatLenMoje")
        Me.BarCheckItemZobrazovatLenMoje.Id = 34
        Me.BarCheckItemZobrazovatLenMoje.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
        Me.BarCheckItemZobrazovatLenMoje.Name = "BarCheckItemZobrazovatLenMoje"
        '
        'BarButtonItemZobrazitStrom
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitStrom, "BarButtonItemZobrazitStrom")
        Me.BarButtonItemZobrazitStrom.Id = 35
        Me.BarButtonItemZobrazitStrom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys))
        Me.BarButtonItemZobrazitStrom.Name = "BarButtonItemZobrazitStrom"
        '
        'BarCheckNeprecitane
        '
        resources.ApplyResources(Me.BarCheckNeprecitane, "BarCheckNeprecitane")
        Me.BarCheckNeprecitane.Id = 36
        Me.BarCheckNeprecitane.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys))
        Me.BarCheckNeprecitane.Name = "BarCheckNeprecitane"
        '
        'BarButtonItemPrepocet
        '
        resources.ApplyResources(Me.BarButtonItemPrepocet, "BarButtonItemPrepocet")
        Me.BarButtonItemPrepocet.Id = 37
        Me.BarButtonItemPrepocet.ImageOptions.Image = My.Resources.Resources.karta_prepocet
        Me.BarButtonItemPrepocet.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrepocet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPrepocet.Name = "BarButtonItemPrepocet"
        '
        'BarButtonItemPrepocetVsetky
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetVsetky, "BarButtonItemPrepocetVsetky")
        Me.BarButtonItemPrepocetVsetky.Id = 42
        Me.BarButtonItemPrepocetVsetky.ImageOptions.Image = My.Resources.Resources.karty_prepocet
        Me.BarButtonItemPrepocetVsetky.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrepocetVsetky.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPrepocetVsetky.Name = "BarButtonItemPrepocetVsetky"
        '
        'BarEditItemVyberSkladu
        '
        resources.ApplyResources(Me.BarEditItemVyberSkladu, "BarEditItemVyberSkladu")
        Me.BarEditItemVyberSkladu.Edit = Me.RepositoryItemComboBoxVyberSkladu
        Me.BarEditItemVyberSkladu.Id = 43
        Me.BarEditItemVyberSkladu.Name = "BarEditItemVyberSkladu"
        '
        'RepositoryItemComboBoxVyberSkladu
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyberSkladu, "RepositoryItemComboBoxVyberSkladu")
        Me.RepositoryItemComboBoxVyberSkladu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyberSkladu.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyberSkladu.Name = "RepositoryItemComboBoxVyberSkladu"
        '
        'BarSubNovaKarta
        '
        resources.ApplyResources(Me.BarSubNovaKarta, "BarSubNovaKarta")
        Me.BarSubNovaKarta.Id = 48
        Me.BarSubNovaKarta.ImageOptions.Image = My.Resources.Resources.Action_New
        Me.BarSubNovaKarta.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaSkladova), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaNeskladova), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaObalova), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaKomisna)})
        Me.BarSubNovaKarta.Name = "BarSubNovaKarta"
        '
        'BarButtonItemNovaSkladova
        '
        resources.ApplyResources(Me.BarButtonItemNovaSkladova, "BarButtonItemNovaSkladova")
        Me.BarButtonItemNovaSkladova.Id = 44
        Me.BarButtonItemNovaSkladova.Name = "BarButtonItemNovaSkladova"
        '
        'BarButtonItemNovaNeskladova
        '
        resources.ApplyResources(Me.BarButtonItemNovaNeskladova, "BarButtonItemNovaNeskladova")
        Me.BarButtonItemNovaNeskladova.Id = 45
        Me.BarButtonItemNovaNeskladova.Name = "BarButtonItemNovaNeskladova"
        '
        'BarButtonItemNovaObalova
        '
        resources.ApplyResources(Me.BarButtonItemNovaObalova, "BarButtonItemNovaObalova")
        Me.BarButtonItemNovaObalova.Id = 46
        Me.BarButtonItemNovaObalova.Name = "BarButtonItemNovaObalova"
        '
        'BarButtonItemNovaKomisna
        '
        resources.ApplyResources(Me.BarButtonItemNovaKomisna, "BarButtonItemNovaKomisna")
        Me.BarButtonItemNovaKomisna.Id = 47
        Me.BarButtonItemNovaKomisna.Name = "BarButtonItemNovaKomisna"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 40
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarCheckItemVsetky
        '
        resources.ApplyResources(Me.BarCheckItemVsetky, "BarCheckItemVsetky")
        Me.BarCheckItemVsetky.Id = 41
        Me.BarCheckItemVsetky.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
        Me.BarCheckItemVsetky.Name = "BarCheckItemVsetky"
        '
        'bPopupMenuNovaKarta
        '
        Me.bPopupMenuNovaKarta.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaSkladova), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaNeskladova), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaObalova), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaKomisna)})
        Me.bPopupMenuNovaKarta.Manager = Me.BarManagerGrid
        Me.bPopupMenuNovaKarta.Name = "bPopupMenuNovaKarta"
        '
        'BarButtonItemEtikety
        '
        resources.ApplyResources(Me.BarButtonItemEtikety, "BarButtonItemEtikety")
        Me.BarButtonItemEtikety.Id = 50
        Me.BarButtonItemEtikety.Name = "BarButtonItemEtikety"
        Me.BarButtonItemEtikety.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'uPanelGridMJPV
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridMJPV"
        Me.SchovavatZalozku = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyberSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bPopupMenuNovaKarta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarCheckItemZobrazovatLenMoje As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemZobrazitStrom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckNeprecitane As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemPrepocet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItemVsetky As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemPrepocetVsetky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemVyberSkladu As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxVyberSkladu As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemNovaSkladova As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNovaNeskladova As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNovaObalova As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNovaKomisna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bPopupMenuNovaKarta As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarSubNovaKarta As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemEtikety As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
