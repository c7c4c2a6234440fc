Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridVyrobnyPrikaz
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridVyrobnyPrikaz))
        Me.BarFilter = New DevExpress.XtraBars.Bar()
        Me.BarEditItemStav = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxStav = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemGenerovat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdradit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenPrijemHV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdraditPrijemHV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVygenerovatUL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMaterialPotreba = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOznacitVpAkoVybavene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKorekciaVP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZrusitKorekciuVP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSkenovanieVyrobnychOperacii = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnyPrepocetVP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetStavovVyrobnychPrikazov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenPrijemZmatkov = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxStav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFilter})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemStav, Me.BarButtonItemGenerovat, Me.BarButtonItemOdradit, Me.BarButtonItemGenPrijemHV, Me.BarButtonItemOdraditPrijemHV, Me.BarButtonItemVygenerovatUL, Me.BarButtonItemMaterialPotreba, Me.BarButtonItemOznacitVpAkoVybavene, Me.BarButtonItemKorekciaVP, Me.BarButtonItemZrusitKorekciuVP, Me.BarButtonItemSkenovanieVyrobnychOperacii, Me.BarButtonItemHromadnyPrepocetVP, Me.BarButtonItemPrepocetStavovVyrobnychPrikazov, Me.BarButtonItemGenPrijemZmatkov})
        Me.BarManagerGrid.MaxItemId = 85
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxStav})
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
        Me.GridControl.Location = New System.Drawing.Point(0, 73)
        Me.GridControl.Size = New System.Drawing.Size(948, 316)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.Offset = 0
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdradit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenPrijemHV, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenPrijemZmatkov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdraditPrijemHV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVygenerovatUL, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMaterialPotreba, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOznacitVpAkoVybavene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKorekciaVP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZrusitKorekciuVP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSkenovanieVyrobnychOperacii), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnyPrepocetVP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetStavovVyrobnychPrikazov)})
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
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarFilter
        '
        Me.BarFilter.BarName = "Filter"
        Me.BarFilter.DockCol = 0
        Me.BarFilter.DockRow = 1
        Me.BarFilter.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFilter.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemStav, "", False, True, True, 135)})
        Me.BarFilter.OptionsBar.DrawBorder = False
        Me.BarFilter.OptionsBar.UseWholeRow = True
        Me.BarFilter.Text = "Filter"
        '
        'BarEditItemStav
        '
        Me.BarEditItemStav.Caption = "Stav"
        Me.BarEditItemStav.Edit = Me.RepositoryItemComboBoxStav
        Me.BarEditItemStav.Id = 70
        Me.BarEditItemStav.Name = "BarEditItemStav"
        '
        'RepositoryItemComboBoxStav
        '
        Me.RepositoryItemComboBoxStav.AutoHeight = False
        Me.RepositoryItemComboBoxStav.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxStav.Name = "RepositoryItemComboBoxStav"
        Me.RepositoryItemComboBoxStav.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarButtonItemGenerovat
        '
        Me.BarButtonItemGenerovat.Caption = "Generovať prevod materiálu do výroby"
        Me.BarButtonItemGenerovat.Id = 71
        Me.BarButtonItemGenerovat.ImageOptions.Image = CType(resources.GetObject("BarButtonItemGenerovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemGenerovat.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGenerovat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGenerovat.Name = "BarButtonItemGenerovat"
        Me.BarButtonItemGenerovat.ShortcutKeyDisplayString = "Ctrl+G"
        '
        'BarButtonItemOdradit
        '
        Me.BarButtonItemOdradit.Caption = "Odradiť z výroby (vymazať doklady)"
        Me.BarButtonItemOdradit.Id = 72
        Me.BarButtonItemOdradit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdradit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOdradit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOdradit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOdradit.Name = "BarButtonItemOdradit"
        Me.BarButtonItemOdradit.ShortcutKeyDisplayString = "Ctrl+Alt+G"
        '
        'BarButtonItemGenPrijemHV
        '
        Me.BarButtonItemGenPrijemHV.Caption = "Vygenerovať príjem HV a výdaj materiálu"
        Me.BarButtonItemGenPrijemHV.Id = 73
        Me.BarButtonItemGenPrijemHV.ImageOptions.Image = My.Resources.Resources.addheader_16x16
        Me.BarButtonItemGenPrijemHV.ImageOptions.LargeImage = My.Resources.Resources.addheader_32x32
        Me.BarButtonItemGenPrijemHV.Name = "BarButtonItemGenPrijemHV"
        '
        'BarButtonItemOdraditPrijemHV
        '
        Me.BarButtonItemOdraditPrijemHV.Caption = "Odradiť príjem HV a výdaj NV"
        Me.BarButtonItemOdraditPrijemHV.Id = 74
        Me.BarButtonItemOdraditPrijemHV.ImageOptions.Image = My.Resources.Resources.deleteheader_16x16
        Me.BarButtonItemOdraditPrijemHV.ImageOptions.LargeImage = My.Resources.Resources.deleteheader_32x32
        Me.BarButtonItemOdraditPrijemHV.Name = "BarButtonItemOdraditPrijemHV"
        '
        'BarButtonItemVygenerovatUL
        '
        Me.BarButtonItemVygenerovatUL.Caption = "Vygenerovať mzdové (úkolové) lístky"
        Me.BarButtonItemVygenerovatUL.Id = 75
        Me.BarButtonItemVygenerovatUL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVygenerovatUL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVygenerovatUL.Name = "BarButtonItemVygenerovatUL"
        '
        'BarButtonItemMaterialPotreba
        '
        Me.BarButtonItemMaterialPotreba.Caption = "Materiálová potreba"
        Me.BarButtonItemMaterialPotreba.Id = 76
        Me.BarButtonItemMaterialPotreba.Name = "BarButtonItemMaterialPotreba"
        Me.BarButtonItemMaterialPotreba.ShortcutKeyDisplayString = "Ctrl+M"
        '
        'BarButtonItemOznacitVpAkoVybavene
        '
        Me.BarButtonItemOznacitVpAkoVybavene.Caption = "Označiť VP ako vybavené"
        Me.BarButtonItemOznacitVpAkoVybavene.Id = 77
        Me.BarButtonItemOznacitVpAkoVybavene.Name = "BarButtonItemOznacitVpAkoVybavene"
        '
        'BarButtonItemKorekciaVP
        '
        Me.BarButtonItemKorekciaVP.Caption = "Ručné dovybavenie (korekcia)"
        Me.BarButtonItemKorekciaVP.Id = 78
        Me.BarButtonItemKorekciaVP.ImageOptions.Image = My.Resources.Resources.list_edit
        Me.BarButtonItemKorekciaVP.Name = "BarButtonItemKorekciaVP"
        '
        'BarButtonItemZrusitKorekciuVP
        '
        Me.BarButtonItemZrusitKorekciuVP.Caption = "Zrušiť ručné dovybavenie (korekciu)"
        Me.BarButtonItemZrusitKorekciuVP.Id = 79
        Me.BarButtonItemZrusitKorekciuVP.ImageOptions.Image = My.Resources.Resources.list_edit
        Me.BarButtonItemZrusitKorekciuVP.Name = "BarButtonItemZrusitKorekciuVP"
        '
        'BarButtonItemSkenovanieVyrobnychOperacii
        '
        Me.BarButtonItemSkenovanieVyrobnychOperacii.Caption = "Skenovanie výrobných operácií"
        Me.BarButtonItemSkenovanieVyrobnychOperacii.Id = 80
        Me.BarButtonItemSkenovanieVyrobnychOperacii.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSkenovanieVyrobnychOperacii.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSkenovanieVyrobnychOperacii.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSkenovanieVyrobnychOperacii.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSkenovanieVyrobnychOperacii.Name = "BarButtonItemSkenovanieVyrobnychOperacii"
        '
        'BarButtonItemHromadnyPrepocetVP
        '
        Me.BarButtonItemHromadnyPrepocetVP.Caption = "Hromadný prepočet VP"
        Me.BarButtonItemHromadnyPrepocetVP.Id = 81
        Me.BarButtonItemHromadnyPrepocetVP.ImageOptions.Image = CType(resources.GetObject("BarButtonItemHromadnyPrepocetVP.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemHromadnyPrepocetVP.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemHromadnyPrepocetVP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemHromadnyPrepocetVP.Name = "BarButtonItemHromadnyPrepocetVP"
        '
        'BarButtonItemPrepocetStavovVyrobnychPrikazov
        '
        Me.BarButtonItemPrepocetStavovVyrobnychPrikazov.Caption = "Prepočet stavov výrobných príkazov"
        Me.BarButtonItemPrepocetStavovVyrobnychPrikazov.Id = 83
        Me.BarButtonItemPrepocetStavovVyrobnychPrikazov.Name = "BarButtonItemPrepocetStavovVyrobnychPrikazov"
        '
        'BarButtonItemGenPrijemZmatkov
        '
        Me.BarButtonItemGenPrijemZmatkov.Caption = "Vygenerovať príjem zmätkov"
        Me.BarButtonItemGenPrijemZmatkov.Id = 84
        Me.BarButtonItemGenPrijemZmatkov.Name = "BarButtonItemGenPrijemZmatkov"
        '
        'uPanelGridVyrobnyPrikaz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelGridVyrobnyPrikaz"
        Me.RokVisible = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxStav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarFilter As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemStav As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxStav As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemGenerovat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdradit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenPrijemHV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdraditPrijemHV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVygenerovatUL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMaterialPotreba As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOznacitVpAkoVybavene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKorekciaVP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZrusitKorekciuVP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSkenovanieVyrobnychOperacii As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnyPrepocetVP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetStavovVyrobnychPrikazov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenPrijemZmatkov As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
