Partial Class frmMDIEcoSunMain
    Inherits ObneDor.Fw.Win.bMDIMain

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDIEcoSunMain))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim PushTransition1 As DevExpress.Utils.Animation.PushTransition = New DevExpress.Utils.Animation.PushTransition()
        Me.BarMenuHLAVNE = New DevExpress.XtraBars.Bar()
        Me.BarEditItemObdobie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemButtonEditObdobie = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.BarSubItemModul = New DevExpress.XtraBars.BarSubItem()
        Me.BarHLAVNE_Pu = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_Ju = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_OASIS = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_Shop = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_Pam = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_Esc = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_BI = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_PRO = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_CRM = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_Vtz = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_Utz = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_CMMS = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHLAVNE_ESW = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItemLuboRozlozenie = New DevExpress.XtraBars.BarSubItem()
        Me.BarHLAVNE_MELVAVEL = New DevExpress.XtraBars.BarCheckItem()
        Me.RepositoryItemComboBoxRoky = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.WorkspaceManager1 = New DevExpress.Utils.WorkspaceManager(Me.components)
        Me.RepositoryItemProgressBarCRM1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.BarSubItemUlohy = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStopUlohy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemInfoUlohy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFloatWindInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarSubItemSpravy = New DevExpress.XtraBars.BarButtonItem()
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.BarButtonItemUlohy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDokoncene = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemDemo = New DevExpress.XtraBars.BarButtonItem()
        Me.AlertControl2 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.BarButtonItemZmeskaneHovory = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTelefonnyZoznam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItemImportExportNastaveni = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImportGlobal = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportUzivatel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportInyUser = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportGlobal = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportUzivatel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCPU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticText1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticText2 = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentManagerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedViewMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxRoky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBarCRM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarMenuSYSTEM
        '
        Me.BarMenuSYSTEM.DockRow = 1
        Me.BarMenuSYSTEM.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuSYSTEM.OptionsBar.DisableClose = True
        Me.BarMenuSYSTEM.OptionsBar.DisableCustomization = True
        Me.BarMenuSYSTEM.OptionsBar.DrawDragBorder = False
        Me.BarMenuSYSTEM.OptionsBar.Hidden = True
        '
        'BarSYSTEMSystemKoniec
        '
        Me.BarSYSTEMSystemKoniec.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemKoniec.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowCustomization = True
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowQuickCustomization = True
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuHLAVNE})
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarHLAVNE_OASIS, Me.BarHLAVNE_Pu, Me.BarHLAVNE_Pam, Me.BarHLAVNE_Esc, Me.BarHLAVNE_Ju, Me.BarHLAVNE_CRM, Me.BarHLAVNE_Vtz, Me.BarSubItemUlohy, Me.BarButtonItem7, Me.BarButtonItemStopUlohy, Me.BarButtonItemInfoUlohy, Me.BarSubItemSpravy, Me.BarButtonItemUlohy, Me.BarButtonItemDokoncene, Me.BarSubItemLuboRozlozenie, Me.BarButtonItemFloatWindInfo, Me.BarHLAVNE_ESW, Me.BarButtonItemDemo, Me.BarEditItemObdobie, Me.BarButtonItemZmeskaneHovory, Me.BarButtonItemTelefonnyZoznam, Me.BarButtonItem10, Me.BarHLAVNE_Shop, Me.BarHLAVNE_MELVAVEL, Me.BarHLAVNE_PRO, Me.BarHLAVNE_CMMS, Me.BarSubItemModul, Me.BarButtonItem1, Me.BarHLAVNE_Utz, Me.BarSubItem1, Me.BarSubItemImportExportNastaveni, Me.BarButtonItemImportGlobal, Me.BarButtonItemImportUzivatel, Me.BarButtonItemImportInyUser, Me.BarButtonItemExportGlobal, Me.BarButtonItemExportUzivatel, Me.BarHLAVNE_BI, Me.BarButtonItemCPU, Me.BarStaticText1, Me.BarStaticText2})
        Me.BarManagerMdi.MainMenu = Me.BarMenuHLAVNE
        Me.BarManagerMdi.MaxItemId = 511
        Me.BarManagerMdi.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBarCRM1, Me.RepositoryItemComboBoxRoky, Me.RepositoryItemButtonEditObdobie, Me.RepositoryItemHyperLinkEdit1})
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'BarStatus
        '
        Me.BarStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDemo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCPU), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmeskaneHovory), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemSpravy, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTelefonnyZoznam), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemDokoncene, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemUlohy, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemUlohy, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticText1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticText2)})
        Me.BarStatus.OptionsBar.AllowQuickCustomization = False
        Me.BarStatus.OptionsBar.DisableCustomization = True
        Me.BarStatus.OptionsBar.DrawDragBorder = False
        Me.BarStatus.OptionsBar.UseWholeRow = True
        '
        'BarStaticItemUzivatel
        '
        Me.BarStaticItemUzivatel.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.BarStaticItemUzivatel.ImageOptions.Image = CType(resources.GetObject("BarStaticItemUzivatel.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemVerziaCaption
        '
        Me.BarStaticItemVerziaCaption.ImageOptions.Image = CType(resources.GetObject("BarStaticItemVerziaCaption.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSYSTEMSystemKontrolaAktualizacie
        '
        Me.BarSYSTEMSystemKontrolaAktualizacie.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemKontrolaAktualizacie.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSYSTEMSystemHistoriaZmien
        '
        Me.BarSYSTEMSystemHistoriaZmien.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemHistoriaZmien.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSYSTEMSystemSkupiny
        '
        Me.BarSYSTEMSystemSkupiny.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemSkupiny.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemSpravaTabuliek
        '
        Me.BarButtonItemSpravaTabuliek.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSpravaTabuliek.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSYSTEMSystemOdhlasenie
        '
        Me.BarSYSTEMSystemOdhlasenie.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemOdhlasenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSYSTEMSystemOdhlasenie.ImageOptions.LargeImage = CType(resources.GetObject("BarSYSTEMSystemOdhlasenie.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'barToolMain
        '
        Me.barToolMain.DockCol = 1
        '
        'BarSYSTEMSystem
        '
        Me.BarSYSTEMSystem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemImportExportNastaveni)})
        '
        'BarSYSTEMSystemVzhlad
        '
        Me.BarSYSTEMSystemVzhlad.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemVzhlad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSYSTEMSystemSkryt
        '
        Me.BarSYSTEMSystemSkryt.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemSkryt.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSYSTEMVyvojarGodMode
        '
        Me.BarSYSTEMVyvojarGodMode.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMVyvojarGodMode.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSYSTEMVyvojarGodMode.ImageOptions.LargeImage = CType(resources.GetObject("BarSYSTEMVyvojarGodMode.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarMenuHLAVNE
        '
        Me.BarMenuHLAVNE.BarName = "Hlavné menu"
        Me.BarMenuHLAVNE.DockCol = 0
        Me.BarMenuHLAVNE.DockRow = 0
        Me.BarMenuHLAVNE.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuHLAVNE.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditItemObdobie, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemModul, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemLuboRozlozenie, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.BarMenuHLAVNE.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuHLAVNE.OptionsBar.DisableCustomization = True
        Me.BarMenuHLAVNE.OptionsBar.DrawDragBorder = False
        Me.BarMenuHLAVNE.OptionsBar.MultiLine = True
        Me.BarMenuHLAVNE.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarMenuHLAVNE, "BarMenuHLAVNE")
        '
        'BarEditItemObdobie
        '
        Me.BarEditItemObdobie.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarEditItemObdobie.Edit = Me.RepositoryItemButtonEditObdobie
        resources.ApplyResources(Me.BarEditItemObdobie, "BarEditItemObdobie")
        Me.BarEditItemObdobie.Id = 147
        Me.BarEditItemObdobie.Name = "BarEditItemObdobie"
        Me.BarEditItemObdobie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemButtonEditObdobie
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditObdobie, "RepositoryItemButtonEditObdobie")
        EditorButtonImageOptions1.Image = My.Resources.Resources.calendar_selection_month
        Me.RepositoryItemButtonEditObdobie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemButtonEditObdobie.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemButtonEditObdobie.Buttons1"), CType(resources.GetObject("RepositoryItemButtonEditObdobie.Buttons2"), Integer), CType(resources.GetObject("RepositoryItemButtonEditObdobie.Buttons3"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditObdobie.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditObdobie.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("RepositoryItemButtonEditObdobie.Buttons6"), CType(resources.GetObject("RepositoryItemButtonEditObdobie.Buttons7"), Object), CType(resources.GetObject("RepositoryItemButtonEditObdobie.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemButtonEditObdobie.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.RepositoryItemButtonEditObdobie.Name = "RepositoryItemButtonEditObdobie"
        '
        'BarSubItemModul
        '
        Me.BarSubItemModul.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarSubItemModul, "BarSubItemModul")
        Me.BarSubItemModul.Id = 492
        Me.BarSubItemModul.ImageOptions.Image = CType(resources.GetObject("BarSubItemModul.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemModul.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_Pu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_Ju), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_OASIS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_Shop), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_Pam), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_Esc), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_BI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_PRO, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_CRM), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_Vtz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_Utz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_CMMS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHLAVNE_ESW)})
        Me.BarSubItemModul.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.BarSubItemModul.Name = "BarSubItemModul"
        Me.BarSubItemModul.ShowMenuCaption = True
        '
        'BarHLAVNE_Pu
        '
        Me.BarHLAVNE_Pu.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_Pu, "BarHLAVNE_Pu")
        Me.BarHLAVNE_Pu.Id = 18
        Me.BarHLAVNE_Pu.Name = "BarHLAVNE_Pu"
        '
        'BarHLAVNE_Ju
        '
        Me.BarHLAVNE_Ju.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_Ju, "BarHLAVNE_Ju")
        Me.BarHLAVNE_Ju.Id = 2
        Me.BarHLAVNE_Ju.Name = "BarHLAVNE_Ju"
        '
        'BarHLAVNE_OASIS
        '
        Me.BarHLAVNE_OASIS.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_OASIS, "BarHLAVNE_OASIS")
        Me.BarHLAVNE_OASIS.Id = 17
        Me.BarHLAVNE_OASIS.Name = "BarHLAVNE_OASIS"
        '
        'BarHLAVNE_Shop
        '
        Me.BarHLAVNE_Shop.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_Shop, "BarHLAVNE_Shop")
        Me.BarHLAVNE_Shop.Id = 189
        Me.BarHLAVNE_Shop.Name = "BarHLAVNE_Shop"
        '
        'BarHLAVNE_Pam
        '
        Me.BarHLAVNE_Pam.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_Pam, "BarHLAVNE_Pam")
        Me.BarHLAVNE_Pam.Id = 19
        Me.BarHLAVNE_Pam.Name = "BarHLAVNE_Pam"
        '
        'BarHLAVNE_Esc
        '
        Me.BarHLAVNE_Esc.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_Esc, "BarHLAVNE_Esc")
        Me.BarHLAVNE_Esc.Id = 33
        Me.BarHLAVNE_Esc.Name = "BarHLAVNE_Esc"
        '
        'BarHLAVNE_BI
        '
        resources.ApplyResources(Me.BarHLAVNE_BI, "BarHLAVNE_BI")
        Me.BarHLAVNE_BI.Id = 505
        Me.BarHLAVNE_BI.Name = "BarHLAVNE_BI"
        '
        'BarHLAVNE_PRO
        '
        Me.BarHLAVNE_PRO.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_PRO, "BarHLAVNE_PRO")
        Me.BarHLAVNE_PRO.Id = 292
        Me.BarHLAVNE_PRO.Name = "BarHLAVNE_PRO"
        '
        'BarHLAVNE_CRM
        '
        Me.BarHLAVNE_CRM.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_CRM, "BarHLAVNE_CRM")
        Me.BarHLAVNE_CRM.Id = 8
        Me.BarHLAVNE_CRM.Name = "BarHLAVNE_CRM"
        '
        'BarHLAVNE_Vtz
        '
        Me.BarHLAVNE_Vtz.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_Vtz, "BarHLAVNE_Vtz")
        Me.BarHLAVNE_Vtz.Id = 17
        Me.BarHLAVNE_Vtz.Name = "BarHLAVNE_Vtz"
        '
        'BarHLAVNE_Utz
        '
        resources.ApplyResources(Me.BarHLAVNE_Utz, "BarHLAVNE_Utz")
        Me.BarHLAVNE_Utz.Id = 497
        Me.BarHLAVNE_Utz.Name = "BarHLAVNE_Utz"
        '
        'BarHLAVNE_CMMS
        '
        Me.BarHLAVNE_CMMS.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_CMMS, "BarHLAVNE_CMMS")
        Me.BarHLAVNE_CMMS.Id = 420
        Me.BarHLAVNE_CMMS.Name = "BarHLAVNE_CMMS"
        '
        'BarHLAVNE_ESW
        '
        Me.BarHLAVNE_ESW.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_ESW, "BarHLAVNE_ESW")
        Me.BarHLAVNE_ESW.Id = 132
        Me.BarHLAVNE_ESW.Name = "BarHLAVNE_ESW"
        Me.BarHLAVNE_ESW.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItemLuboRozlozenie
        '
        Me.BarSubItemLuboRozlozenie.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarSubItemLuboRozlozenie.Id = 80
        Me.BarSubItemLuboRozlozenie.ImageOptions.Image = CType(resources.GetObject("BarSubItemLuboRozlozenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemLuboRozlozenie.Name = "BarSubItemLuboRozlozenie"
        Me.BarSubItemLuboRozlozenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarHLAVNE_MELVAVEL
        '
        Me.BarHLAVNE_MELVAVEL.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarHLAVNE_MELVAVEL, "BarHLAVNE_MELVAVEL")
        Me.BarHLAVNE_MELVAVEL.Id = 230
        Me.BarHLAVNE_MELVAVEL.Name = "BarHLAVNE_MELVAVEL"
        '
        'RepositoryItemComboBoxRoky
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxRoky, "RepositoryItemComboBoxRoky")
        Me.RepositoryItemComboBoxRoky.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxRoky.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxRoky.Name = "RepositoryItemComboBoxRoky"
        '
        'WorkspaceManager1
        '
        Me.WorkspaceManager1.TargetControl = Me
        Me.WorkspaceManager1.TransitionType = PushTransition1
        '
        'RepositoryItemProgressBarCRM1
        '
        Me.RepositoryItemProgressBarCRM1.Name = "RepositoryItemProgressBarCRM1"
        '
        'BarSubItemUlohy
        '
        Me.BarSubItemUlohy.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarSubItemUlohy.Id = 42
        Me.BarSubItemUlohy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStopUlohy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemInfoUlohy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFloatWindInfo)})
        Me.BarSubItemUlohy.Name = "BarSubItemUlohy"
        '
        'BarButtonItem7
        '
        resources.ApplyResources(Me.BarButtonItem7, "BarButtonItem7")
        Me.BarButtonItem7.Id = 43
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItemStopUlohy
        '
        resources.ApplyResources(Me.BarButtonItemStopUlohy, "BarButtonItemStopUlohy")
        Me.BarButtonItemStopUlohy.Id = 44
        Me.BarButtonItemStopUlohy.Name = "BarButtonItemStopUlohy"
        '
        'BarButtonItemInfoUlohy
        '
        resources.ApplyResources(Me.BarButtonItemInfoUlohy, "BarButtonItemInfoUlohy")
        Me.BarButtonItemInfoUlohy.Id = 46
        Me.BarButtonItemInfoUlohy.Name = "BarButtonItemInfoUlohy"
        '
        'BarButtonItemFloatWindInfo
        '
        resources.ApplyResources(Me.BarButtonItemFloatWindInfo, "BarButtonItemFloatWindInfo")
        Me.BarButtonItemFloatWindInfo.Id = 110
        Me.BarButtonItemFloatWindInfo.Name = "BarButtonItemFloatWindInfo"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'BarSubItemSpravy
        '
        Me.BarSubItemSpravy.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarSubItemSpravy.Id = 49
        Me.BarSubItemSpravy.Name = "BarSubItemSpravy"
        '
        'AlertControl1
        '
        Me.AlertControl1.AutoFormDelay = 10000
        Me.AlertControl1.AutoHeight = True
        Me.AlertControl1.ShowPinButton = False
        '
        'BarButtonItemUlohy
        '
        Me.BarButtonItemUlohy.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemUlohy.Id = 59
        Me.BarButtonItemUlohy.Name = "BarButtonItemUlohy"
        '
        'BarButtonItemDokoncene
        '
        Me.BarButtonItemDokoncene.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemDokoncene.Id = 60
        Me.BarButtonItemDokoncene.Name = "BarButtonItemDokoncene"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 9"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 5
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.Hidden = True
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.Visible = False
        '
        'BarButtonItemDemo
        '
        resources.ApplyResources(Me.BarButtonItemDemo, "BarButtonItemDemo")
        Me.BarButtonItemDemo.Id = 143
        Me.BarButtonItemDemo.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDemo.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDemo.Name = "BarButtonItemDemo"
        Me.BarButtonItemDemo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.BarButtonItemDemo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZmeskaneHovory
        '
        Me.BarButtonItemZmeskaneHovory.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemZmeskaneHovory.Id = 183
        Me.BarButtonItemZmeskaneHovory.Name = "BarButtonItemZmeskaneHovory"
        Me.BarButtonItemZmeskaneHovory.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonItemTelefonnyZoznam
        '
        Me.BarButtonItemTelefonnyZoznam.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarButtonItemTelefonnyZoznam, "BarButtonItemTelefonnyZoznam")
        Me.BarButtonItemTelefonnyZoznam.Id = 509
        Me.BarButtonItemTelefonnyZoznam.ImageOptions.Image = My.Resources.Resources.Telephone
        Me.BarButtonItemTelefonnyZoznam.Name = "BarButtonItemTelefonnyZoznam"
        Me.BarButtonItemTelefonnyZoznam.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.BarButtonItemTelefonnyZoznam.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem10
        '
        resources.ApplyResources(Me.BarButtonItem10, "BarButtonItem10")
        Me.BarButtonItem10.Id = 185
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 10"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 7
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        resources.ApplyResources(Me.Bar2, "Bar2")
        Me.Bar2.Visible = False
        '
        'BarButtonItem29
        '
        resources.ApplyResources(Me.BarButtonItem29, "BarButtonItem29")
        Me.BarButtonItem29.Id = 26
        Me.BarButtonItem29.ImageOptions.Image = CType(resources.GetObject("BarButtonItem29.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'RepositoryItemHyperLinkEdit1
        '
        resources.ApplyResources(Me.RepositoryItemHyperLinkEdit1, "RepositoryItemHyperLinkEdit1")
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 496
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarSubItem1
        '
        resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
        Me.BarSubItem1.Id = 498
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarSubItemImportExportNastaveni
        '
        resources.ApplyResources(Me.BarSubItemImportExportNastaveni, "BarSubItemImportExportNastaveni")
        Me.BarSubItemImportExportNastaveni.Id = 499
        Me.BarSubItemImportExportNastaveni.ImageOptions.Image = My.Resources.Resources.convert_16x16
        Me.BarSubItemImportExportNastaveni.ImageOptions.LargeImage = My.Resources.Resources.convert_32x32
        Me.BarSubItemImportExportNastaveni.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportGlobal, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportUzivatel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportInyUser), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportGlobal, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportUzivatel)})
        Me.BarSubItemImportExportNastaveni.Name = "BarSubItemImportExportNastaveni"
        Me.BarSubItemImportExportNastaveni.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemImportGlobal
        '
        resources.ApplyResources(Me.BarButtonItemImportGlobal, "BarButtonItemImportGlobal")
        Me.BarButtonItemImportGlobal.Id = 500
        Me.BarButtonItemImportGlobal.Name = "BarButtonItemImportGlobal"
        '
        'BarButtonItemImportUzivatel
        '
        resources.ApplyResources(Me.BarButtonItemImportUzivatel, "BarButtonItemImportUzivatel")
        Me.BarButtonItemImportUzivatel.Id = 501
        Me.BarButtonItemImportUzivatel.Name = "BarButtonItemImportUzivatel"
        '
        'BarButtonItemImportInyUser
        '
        resources.ApplyResources(Me.BarButtonItemImportInyUser, "BarButtonItemImportInyUser")
        Me.BarButtonItemImportInyUser.Id = 502
        Me.BarButtonItemImportInyUser.Name = "BarButtonItemImportInyUser"
        '
        'BarButtonItemExportGlobal
        '
        resources.ApplyResources(Me.BarButtonItemExportGlobal, "BarButtonItemExportGlobal")
        Me.BarButtonItemExportGlobal.Id = 503
        Me.BarButtonItemExportGlobal.Name = "BarButtonItemExportGlobal"
        '
        'BarButtonItemExportUzivatel
        '
        resources.ApplyResources(Me.BarButtonItemExportUzivatel, "BarButtonItemExportUzivatel")
        Me.BarButtonItemExportUzivatel.Id = 504
        Me.BarButtonItemExportUzivatel.Name = "BarButtonItemExportUzivatel"
        '
        'BarButtonItemCPU
        '
        Me.BarButtonItemCPU.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemCPU.Id = 506
        Me.BarButtonItemCPU.Name = "BarButtonItemCPU"
        '
        'BarStaticText1
        '
        Me.BarStaticText1.Id = 507
        Me.BarStaticText1.Name = "BarStaticText1"
        Me.BarStaticText1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarStaticText2
        '
        Me.BarStaticText2.Id = 508
        Me.BarStaticText2.Name = "BarStaticText2"
        Me.BarStaticText2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'frmMDIEcoSunMain
        '
        resources.ApplyResources(Me, "$this")
        Me.IconOptions.Icon = CType(resources.GetObject("frmMDIEcoSunMain.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "frmMDIEcoSunMain"
        Me.Opacity = 0R
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentManagerMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedViewMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxRoky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBarCRM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
