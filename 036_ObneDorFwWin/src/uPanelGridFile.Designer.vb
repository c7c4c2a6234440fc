<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridFile
    Inherits ObneDor.Fw.Win.uPanelGrid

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridFile))
        Me.BarSubor = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemDropPridajSubor = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuPridajSubor = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonItemPridajSubor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKopiaExist = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdkaz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdkazFolder = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOtvorSubor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSuborPopis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSuborDoSchranky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUlozitPrilohu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSuborZoSchranky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemRozsah = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarSubItemSablony = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemSablonyVlozit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSablonyVlozitZlucit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSablonyVykonat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSablonyPriloha = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuPoslatMailom = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonItemAkoSkrytuKopiu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1A = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemNahlad = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuPridajSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuPoslatMailom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarSubor})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemPridajSubor, Me.BarButtonItemOtvorSubor, Me.BarButtonItemSuborPopis, Me.BarButtonItemSuborDoSchranky, Me.BarButtonItemSuborZoSchranky, Me.BarSubItem1, Me.BarSubItemSablony, Me.BarButtonItemSablonyVlozit, Me.BarButtonItemSablonyVykonat, Me.BarButtonItemAkoSkrytuKopiu, Me.BarButtonItemSablonyPriloha, Me.BarEditItemRozsah, Me.BarButtonItemKopiaExist, Me.BarButtonItemDropPridajSubor, Me.BarButtonItem1A, Me.BarButtonItemNahlad, Me.BarButtonItemOdkaz, Me.BarButtonItemOdkazFolder, Me.BarButtonItemSablonyVlozitZlucit, Me.BarButtonItemUlozitPrilohu})
        Me.BarManagerGrid.MaxItemId = 41
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxVyber})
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
        'BarItemMenu
        '
        Me.BarItemMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSablony), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNahlad)})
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
        'BarSubor
        '
        Me.BarSubor.BarName = "Súbor"
        Me.BarSubor.DockCol = 1
        Me.BarSubor.DockRow = 1
        Me.BarSubor.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarSubor.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDropPridajSubor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOtvorSubor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSuborPopis), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSuborDoSchranky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUlozitPrilohu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSuborZoSchranky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemRozsah)})
        Me.BarSubor.OptionsBar.DisableCustomization = True
        resources.ApplyResources(Me.BarSubor, "BarSubor")
        Me.BarSubor.Visible = False
        '
        'BarButtonItemDropPridajSubor
        '
        Me.BarButtonItemDropPridajSubor.ActAsDropDown = True
        Me.BarButtonItemDropPridajSubor.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        resources.ApplyResources(Me.BarButtonItemDropPridajSubor, "BarButtonItemDropPridajSubor")
        Me.BarButtonItemDropPridajSubor.DropDownControl = Me.BPopupMenuPridajSubor
        Me.BarButtonItemDropPridajSubor.Id = 34
        Me.BarButtonItemDropPridajSubor.ImageOptions.Image = My.Resources.Resources.BO_Attachment
        Me.BarButtonItemDropPridajSubor.Name = "BarButtonItemDropPridajSubor"
        '
        'BPopupMenuPridajSubor
        '
        Me.BPopupMenuPridajSubor.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPridajSubor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKopiaExist), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdkaz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdkazFolder)})
        Me.BPopupMenuPridajSubor.Manager = Me.BarManagerGrid
        Me.BPopupMenuPridajSubor.Name = "BPopupMenuPridajSubor"
        '
        'BarButtonItemPridajSubor
        '
        resources.ApplyResources(Me.BarButtonItemPridajSubor, "BarButtonItemPridajSubor")
        Me.BarButtonItemPridajSubor.Id = 18
        Me.BarButtonItemPridajSubor.ImageOptions.Image = My.Resources.Resources.BO_Attachment
        Me.BarButtonItemPridajSubor.Name = "BarButtonItemPridajSubor"
        '
        'BarButtonItemKopiaExist
        '
        resources.ApplyResources(Me.BarButtonItemKopiaExist, "BarButtonItemKopiaExist")
        Me.BarButtonItemKopiaExist.Id = 33
        Me.BarButtonItemKopiaExist.ImageOptions.Image = My.Resources.Resources.BO_Attachment_plus
        Me.BarButtonItemKopiaExist.Name = "BarButtonItemKopiaExist"
        '
        'BarButtonItemOdkaz
        '
        resources.ApplyResources(Me.BarButtonItemOdkaz, "BarButtonItemOdkaz")
        Me.BarButtonItemOdkaz.Id = 37
        Me.BarButtonItemOdkaz.ImageOptions.Image = My.Resources.Resources.BO_Attachment_Link
        Me.BarButtonItemOdkaz.Name = "BarButtonItemOdkaz"
        '
        'BarButtonItemOdkazFolder
        '
        resources.ApplyResources(Me.BarButtonItemOdkazFolder, "BarButtonItemOdkazFolder")
        Me.BarButtonItemOdkazFolder.Id = 38
        Me.BarButtonItemOdkazFolder.ImageOptions.Image = My.Resources.Resources.folder_link
        Me.BarButtonItemOdkazFolder.Name = "BarButtonItemOdkazFolder"
        '
        'BarButtonItemOtvorSubor
        '
        resources.ApplyResources(Me.BarButtonItemOtvorSubor, "BarButtonItemOtvorSubor")
        Me.BarButtonItemOtvorSubor.Id = 19
        Me.BarButtonItemOtvorSubor.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        Me.BarButtonItemOtvorSubor.Name = "BarButtonItemOtvorSubor"
        '
        'BarButtonItemSuborPopis
        '
        resources.ApplyResources(Me.BarButtonItemSuborPopis, "BarButtonItemSuborPopis")
        Me.BarButtonItemSuborPopis.Id = 20
        Me.BarButtonItemSuborPopis.ImageOptions.Image = My.Resources.Resources.MenuBar_ExecuteReport
        Me.BarButtonItemSuborPopis.Name = "BarButtonItemSuborPopis"
        '
        'BarButtonItemSuborDoSchranky
        '
        resources.ApplyResources(Me.BarButtonItemSuborDoSchranky, "BarButtonItemSuborDoSchranky")
        Me.BarButtonItemSuborDoSchranky.Id = 21
        Me.BarButtonItemSuborDoSchranky.ImageOptions.Image = My.Resources.Resources.MenuBar_Copy
        Me.BarButtonItemSuborDoSchranky.Name = "BarButtonItemSuborDoSchranky"
        '
        'BarButtonItemUlozitPrilohu
        '
        resources.ApplyResources(Me.BarButtonItemUlozitPrilohu, "BarButtonItemUlozitPrilohu")
        Me.BarButtonItemUlozitPrilohu.Id = 40
        Me.BarButtonItemUlozitPrilohu.ImageOptions.Image = My.Resources.Resources.Action_Save
        Me.BarButtonItemUlozitPrilohu.Name = "BarButtonItemUlozitPrilohu"
        '
        'BarButtonItemSuborZoSchranky
        '
        resources.ApplyResources(Me.BarButtonItemSuborZoSchranky, "BarButtonItemSuborZoSchranky")
        Me.BarButtonItemSuborZoSchranky.Id = 22
        Me.BarButtonItemSuborZoSchranky.ImageOptions.Image = My.Resources.Resources.MenuBar_Paste
        Me.BarButtonItemSuborZoSchranky.Name = "BarButtonItemSuborZoSchranky"
        '
        'BarEditItemRozsah
        '
        resources.ApplyResources(Me.BarEditItemRozsah, "BarEditItemRozsah")
        Me.BarEditItemRozsah.Edit = Me.RepositoryItemComboBoxVyber
        Me.BarEditItemRozsah.Id = 32
        Me.BarEditItemRozsah.Name = "BarEditItemRozsah"
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BarSubItemSablony
        '
        resources.ApplyResources(Me.BarSubItemSablony, "BarSubItemSablony")
        Me.BarSubItemSablony.Id = 26
        Me.BarSubItemSablony.ImageOptions.Image = My.Resources.Resources.Database_Schema
        Me.BarSubItemSablony.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSablonyVlozit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSablonyVlozitZlucit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSablonyVykonat, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSablonyPriloha)})
        Me.BarSubItemSablony.Name = "BarSubItemSablony"
        Me.BarSubItemSablony.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemSablonyVlozit
        '
        resources.ApplyResources(Me.BarButtonItemSablonyVlozit, "BarButtonItemSablonyVlozit")
        Me.BarButtonItemSablonyVlozit.Id = 27
        Me.BarButtonItemSablonyVlozit.ImageOptions.Image = My.Resources.Resources.BO_Attachment
        Me.BarButtonItemSablonyVlozit.Name = "BarButtonItemSablonyVlozit"
        '
        'BarButtonItemSablonyVlozitZlucit
        '
        resources.ApplyResources(Me.BarButtonItemSablonyVlozitZlucit, "BarButtonItemSablonyVlozitZlucit")
        Me.BarButtonItemSablonyVlozitZlucit.Id = 39
        Me.BarButtonItemSablonyVlozitZlucit.ImageOptions.Image = My.Resources.Resources.BO_Attachment_plus
        Me.BarButtonItemSablonyVlozitZlucit.Name = "BarButtonItemSablonyVlozitZlucit"
        '
        'BarButtonItemSablonyVykonat
        '
        resources.ApplyResources(Me.BarButtonItemSablonyVykonat, "BarButtonItemSablonyVykonat")
        Me.BarButtonItemSablonyVykonat.Id = 28
        Me.BarButtonItemSablonyVykonat.ImageOptions.Image = My.Resources.Resources.Edit_16x16
        Me.BarButtonItemSablonyVykonat.Name = "BarButtonItemSablonyVykonat"
        '
        'BarButtonItemSablonyPriloha
        '
        resources.ApplyResources(Me.BarButtonItemSablonyPriloha, "BarButtonItemSablonyPriloha")
        Me.BarButtonItemSablonyPriloha.Id = 31
        Me.BarButtonItemSablonyPriloha.ImageOptions.Image = My.Resources.Resources.FolderMailInBox
        Me.BarButtonItemSablonyPriloha.Name = "BarButtonItemSablonyPriloha"
        '
        'BPopupMenuPoslatMailom
        '
        Me.BPopupMenuPoslatMailom.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAkoSkrytuKopiu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1A)})
        Me.BPopupMenuPoslatMailom.Manager = Me.BarManagerGrid
        Me.BPopupMenuPoslatMailom.Name = "BPopupMenuPoslatMailom"
        '
        'BarButtonItemAkoSkrytuKopiu
        '
        resources.ApplyResources(Me.BarButtonItemAkoSkrytuKopiu, "BarButtonItemAkoSkrytuKopiu")
        Me.BarButtonItemAkoSkrytuKopiu.Id = 30
        Me.BarButtonItemAkoSkrytuKopiu.Name = "BarButtonItemAkoSkrytuKopiu"
        '
        'BarButtonItem1A
        '
        resources.ApplyResources(Me.BarButtonItem1A, "BarButtonItem1A")
        Me.BarButtonItem1A.Id = 35
        Me.BarButtonItem1A.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1A.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1A.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1A.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1A.Name = "BarButtonItem1A"
        '
        'BarSubItem1
        '
        resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
        Me.BarSubItem1.Id = 24
        Me.BarSubItem1.ImageOptions.Image = My.Resources.Resources.BO_Attachment
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPridajSubor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOtvorSubor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSuborPopis), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSuborDoSchranky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSuborZoSchranky)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItemNahlad
        '
        resources.ApplyResources(Me.BarButtonItemNahlad, "BarButtonItemNahlad")
        Me.BarButtonItemNahlad.Id = 36
        Me.BarButtonItemNahlad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNahlad.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNahlad.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNahlad.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemNahlad.Name = "BarButtonItemNahlad"
        Me.BarButtonItemNahlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'uPanelGridFile
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridFile"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuPridajSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuPoslatMailom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarSubor As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemPridajSubor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOtvorSubor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSuborPopis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSuborDoSchranky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSuborZoSchranky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemSablonyVlozit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSablonyVykonat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BPopupMenuPoslatMailom As bPopupMenu
    Friend WithEvents BarButtonItemAkoSkrytuKopiu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSablonyPriloha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BPopupMenuPridajSubor As bPopupMenu
    Friend WithEvents BarButtonItemKopiaExist As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarEditItemRozsah As DevExpress.XtraBars.BarEditItem
    Public WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemDropPridajSubor As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarSubItemSablony As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1A As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNahlad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdkaz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdkazFolder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSablonyVlozitZlucit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUlozitPrilohu As DevExpress.XtraBars.BarButtonItem
End Class
