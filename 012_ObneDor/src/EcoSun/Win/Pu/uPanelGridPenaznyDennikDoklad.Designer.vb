Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridPenaznyDennikDoklad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPenaznyDennikDoklad))
        Me.BarFunkcie = New DevExpress.XtraBars.Bar()
        Me.BarEditItemVyberPokladne = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemPV = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxPV = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemImportVypisovHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportVypisovCezAPI = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemToggleSwitch1 = New DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch()
        Me.BarButtonIStavPokladne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZaradit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemServisnaOprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZKR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonInventarizaciaPokladne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrecislovanieDokladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNaskenovatBlocky = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarButtonItemStavAgend = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrecislovaniePoloziekDennika = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetDennik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPredkontacie = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemToggleSwitch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFunkcie})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemVyberPokladne, Me.BarButtonIStavPokladne, Me.BarButtonItemKontacia, Me.BarButtonItemZaradit, Me.BarButtonItemServisnaOprava, Me.BarButtonItemZKR, Me.BarButtonInventarizaciaPokladne, Me.BarButtonItemPrecislovanieDokladov, Me.BarButtonItemNaskenovatBlocky, Me.BarButtonItemImportVypisovHB, Me.BarEditItemPV, Me.BarButtonItemStavAgend, Me.BarButtonItemPrecislovaniePoloziekDennika, Me.BarButtonItemPrepocetDennik, Me.BarButtonItemImportVypisovCezAPI, Me.BarButtonItemPredkontacie})
        Me.BarManagerGrid.MaxItemId = 61
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxVyber, Me.RepositoryItemToggleSwitch1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemComboBoxPV})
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
        Me.Bar2.Offset = 0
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStavAgend), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonIStavPokladne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZaradit, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNaskenovatBlocky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZKR, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonInventarizaciaPokladne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPredkontacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrecislovanieDokladov, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrecislovaniePoloziekDennika)})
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
        Me.BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarButtonItemMenu.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemServisnaOprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetDennik)})
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemIkonaKopia
        '
        Me.BarButtonItemIkonaKopia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemIkonaKopia.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarFunkcie
        '
        Me.BarFunkcie.BarName = "Custom 6"
        Me.BarFunkcie.DockCol = 0
        Me.BarFunkcie.DockRow = 1
        Me.BarFunkcie.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFunkcie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemVyberPokladne, "", False, True, True, 379), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemPV, "", False, True, True, 144), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportVypisovHB), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportVypisovCezAPI)})
        Me.BarFunkcie.OptionsBar.AllowQuickCustomization = False
        Me.BarFunkcie.OptionsBar.DisableClose = True
        Me.BarFunkcie.OptionsBar.DisableCustomization = True
        Me.BarFunkcie.OptionsBar.DrawBorder = False
        Me.BarFunkcie.OptionsBar.DrawDragBorder = False
        Me.BarFunkcie.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarFunkcie, "BarFunkcie")
        '
        'BarEditItemVyberPokladne
        '
        resources.ApplyResources(Me.BarEditItemVyberPokladne, "BarEditItemVyberPokladne")
        Me.BarEditItemVyberPokladne.Edit = Me.RepositoryItemComboBoxVyber
        Me.BarEditItemVyberPokladne.Id = 40
        Me.BarEditItemVyberPokladne.Name = "BarEditItemVyberPokladne"
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        Me.RepositoryItemComboBoxVyber.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarEditItemPV
        '
        resources.ApplyResources(Me.BarEditItemPV, "BarEditItemPV")
        Me.BarEditItemPV.Edit = Me.RepositoryItemComboBoxPV
        Me.BarEditItemPV.Id = 55
        Me.BarEditItemPV.Name = "BarEditItemPV"
        '
        'RepositoryItemComboBoxPV
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxPV, "RepositoryItemComboBoxPV")
        Me.RepositoryItemComboBoxPV.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxPV.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxPV.Name = "RepositoryItemComboBoxPV"
        '
        'BarButtonItemImportVypisovHB
        '
        resources.ApplyResources(Me.BarButtonItemImportVypisovHB, "BarButtonItemImportVypisovHB")
        Me.BarButtonItemImportVypisovHB.Id = 53
        Me.BarButtonItemImportVypisovHB.ImageOptions.Image = My.Resources.Resources.bank_vypis
        Me.BarButtonItemImportVypisovHB.Name = "BarButtonItemImportVypisovHB"
        Me.BarButtonItemImportVypisovHB.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemImportVypisovCezAPI
        '
        resources.ApplyResources(Me.BarButtonItemImportVypisovCezAPI, "BarButtonItemImportVypisovCezAPI")
        Me.BarButtonItemImportVypisovCezAPI.Id = 59
        Me.BarButtonItemImportVypisovCezAPI.ImageOptions.Image = My.Resources.Resources.bank_vypis_tb
        Me.BarButtonItemImportVypisovCezAPI.Name = "BarButtonItemImportVypisovCezAPI"
        Me.BarButtonItemImportVypisovCezAPI.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RepositoryItemCheckEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCheckEdit1, "RepositoryItemCheckEdit1")
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemToggleSwitch1
        '
        resources.ApplyResources(Me.RepositoryItemToggleSwitch1, "RepositoryItemToggleSwitch1")
        Me.RepositoryItemToggleSwitch1.Name = "RepositoryItemToggleSwitch1"
        '
        'BarButtonIStavPokladne
        '
        resources.ApplyResources(Me.BarButtonIStavPokladne, "BarButtonIStavPokladne")
        Me.BarButtonIStavPokladne.Id = 44
        Me.BarButtonIStavPokladne.Name = "BarButtonIStavPokladne"
        '
        'BarButtonItemKontacia
        '
        resources.ApplyResources(Me.BarButtonItemKontacia, "BarButtonItemKontacia")
        Me.BarButtonItemKontacia.Id = 45
        Me.BarButtonItemKontacia.Name = "BarButtonItemKontacia"
        '
        'BarButtonItemZaradit
        '
        resources.ApplyResources(Me.BarButtonItemZaradit, "BarButtonItemZaradit")
        Me.BarButtonItemZaradit.Id = 46
        Me.BarButtonItemZaradit.Name = "BarButtonItemZaradit"
        '
        'BarButtonItemServisnaOprava
        '
        resources.ApplyResources(Me.BarButtonItemServisnaOprava, "BarButtonItemServisnaOprava")
        Me.BarButtonItemServisnaOprava.Id = 48
        Me.BarButtonItemServisnaOprava.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys))
        Me.BarButtonItemServisnaOprava.Name = "BarButtonItemServisnaOprava"
        '
        'BarButtonItemZKR
        '
        resources.ApplyResources(Me.BarButtonItemZKR, "BarButtonItemZKR")
        Me.BarButtonItemZKR.Id = 49
        Me.BarButtonItemZKR.Name = "BarButtonItemZKR"
        '
        'BarButtonInventarizaciaPokladne
        '
        resources.ApplyResources(Me.BarButtonInventarizaciaPokladne, "BarButtonInventarizaciaPokladne")
        Me.BarButtonInventarizaciaPokladne.Id = 50
        Me.BarButtonInventarizaciaPokladne.Name = "BarButtonInventarizaciaPokladne"
        '
        'BarButtonItemPrecislovanieDokladov
        '
        resources.ApplyResources(Me.BarButtonItemPrecislovanieDokladov, "BarButtonItemPrecislovanieDokladov")
        Me.BarButtonItemPrecislovanieDokladov.Id = 51
        Me.BarButtonItemPrecislovanieDokladov.Name = "BarButtonItemPrecislovanieDokladov"
        '
        'BarButtonItemNaskenovatBlocky
        '
        resources.ApplyResources(Me.BarButtonItemNaskenovatBlocky, "BarButtonItemNaskenovatBlocky")
        Me.BarButtonItemNaskenovatBlocky.Id = 52
        Me.BarButtonItemNaskenovatBlocky.Name = "BarButtonItemNaskenovatBlocky"
        '
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BarButtonItemStavAgend
        '
        resources.ApplyResources(Me.BarButtonItemStavAgend, "BarButtonItemStavAgend")
        Me.BarButtonItemStavAgend.Id = 56
        Me.BarButtonItemStavAgend.Name = "BarButtonItemStavAgend"
        '
        'BarButtonItemPrecislovaniePoloziekDennika
        '
        resources.ApplyResources(Me.BarButtonItemPrecislovaniePoloziekDennika, "BarButtonItemPrecislovaniePoloziekDennika")
        Me.BarButtonItemPrecislovaniePoloziekDennika.Id = 57
        Me.BarButtonItemPrecislovaniePoloziekDennika.Name = "BarButtonItemPrecislovaniePoloziekDennika"
        '
        'BarButtonItemPrepocetDennik
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetDennik, "BarButtonItemPrepocetDennik")
        Me.BarButtonItemPrepocetDennik.Id = 58
        Me.BarButtonItemPrepocetDennik.Name = "BarButtonItemPrepocetDennik"
        '
        'BarButtonItemPredkontacie
        '
        resources.ApplyResources(Me.BarButtonItemPredkontacie, "BarButtonItemPredkontacie")
        Me.BarButtonItemPredkontacie.Id = 60
        Me.BarButtonItemPredkontacie.Name = "BarButtonItemPredkontacie"
        '
        'uPanelGridPenaznyDennikDoklad
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridPenaznyDennikDoklad"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemToggleSwitch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Public WithEvents BarFunkcie As DevExpress.XtraBars.Bar
    Public WithEvents BarEditItemVyberPokladne As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemToggleSwitch1 As DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarButtonIStavPokladne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontacia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZaradit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemServisnaOprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZKR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonInventarizaciaPokladne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrecislovanieDokladov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNaskenovatBlocky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportVypisovHB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemPV As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxPV As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarButtonItemStavAgend As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrecislovaniePoloziekDennika As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetDennik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportVypisovCezAPI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPredkontacie As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
