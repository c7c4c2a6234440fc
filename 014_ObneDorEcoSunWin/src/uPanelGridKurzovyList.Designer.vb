<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridKurzovyList
    Inherits ObneDor.Fw.Win.uPanelGrid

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridKurzovyList))
        Me.RepositoryItemGridLookUpEditZamestnanec = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarEditItemMENY = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditZamestnanec = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarEditItemRychlyFilterDatum = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxFilterDatum = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemGD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIDOrd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonNacitajzECB = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuViacKL = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocitatMzdu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVykazPracePoDnoch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVykazPracePrePersonalistu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.BPopupMenu1 = New ObneDor.Fw.Win.bPopupMenu()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEditZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxFilterDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuViacKL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemMENY, Me.BarEditItemRychlyFilterDatum, Me.BarButtonItemGD, Me.BarButtonItemIDOrd, Me.BarButtonNacitajzECB, Me.BarButtonItemPrepocitatMzdu, Me.BarButtonVykazPracePoDnoch, Me.BarButtonVykazPracePrePersonalistu, Me.BarButtonItem1, Me.BarSubItem1, Me.BarEditItem1, Me.BarButtonItem2})
        Me.BarManagerGrid.MaxItemId = 63
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemGridLookUpEditZamestnanec, Me.RepositoryItemLookUpEditZamestnanec, Me.RepositoryItemComboBoxFilterDatum, Me.RepositoryItemPopupContainerEdit1})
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
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditItemMENY, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemRychlyFilterDatum), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonNacitajzECB)})
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarItemMenu
        '
        Me.BarItemMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemPrepocitatMzdu, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'RepositoryItemGridLookUpEditZamestnanec
        '
        resources.ApplyResources(Me.RepositoryItemGridLookUpEditZamestnanec, "RepositoryItemGridLookUpEditZamestnanec")
        Me.RepositoryItemGridLookUpEditZamestnanec.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemGridLookUpEditZamestnanec.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemGridLookUpEditZamestnanec.Name = "RepositoryItemGridLookUpEditZamestnanec"
        Me.RepositoryItemGridLookUpEditZamestnanec.PopupView = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BarEditItemMENY
        '
        resources.ApplyResources(Me.BarEditItemMENY, "BarEditItemMENY")
        Me.BarEditItemMENY.Edit = Me.RepositoryItemLookUpEditZamestnanec
        Me.BarEditItemMENY.Id = 49
        Me.BarEditItemMENY.Name = "BarEditItemMENY"
        '
        'RepositoryItemLookUpEditZamestnanec
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditZamestnanec, "RepositoryItemLookUpEditZamestnanec")
        Me.RepositoryItemLookUpEditZamestnanec.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditZamestnanec.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEditZamestnanec.Name = "RepositoryItemLookUpEditZamestnanec"
        '
        'BarEditItemRychlyFilterDatum
        '
        resources.ApplyResources(Me.BarEditItemRychlyFilterDatum, "BarEditItemRychlyFilterDatum")
        Me.BarEditItemRychlyFilterDatum.Edit = Me.RepositoryItemComboBoxFilterDatum
        Me.BarEditItemRychlyFilterDatum.Id = 50
        Me.BarEditItemRychlyFilterDatum.Name = "BarEditItemRychlyFilterDatum"
        '
        'RepositoryItemComboBoxFilterDatum
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxFilterDatum, "RepositoryItemComboBoxFilterDatum")
        Me.RepositoryItemComboBoxFilterDatum.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxFilterDatum.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxFilterDatum.DropDownRows = 20
        Me.RepositoryItemComboBoxFilterDatum.Name = "RepositoryItemComboBoxFilterDatum"
        Me.RepositoryItemComboBoxFilterDatum.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BarButtonItemGD
        '
        resources.ApplyResources(Me.BarButtonItemGD, "BarButtonItemGD")
        Me.BarButtonItemGD.Id = 53
        Me.BarButtonItemGD.Name = "BarButtonItemGD"
        '
        'BarButtonItemIDOrd
        '
        resources.ApplyResources(Me.BarButtonItemIDOrd, "BarButtonItemIDOrd")
        Me.BarButtonItemIDOrd.Id = 54
        Me.BarButtonItemIDOrd.Name = "BarButtonItemIDOrd"
        '
        'BarButtonNacitajzECB
        '
        Me.BarButtonNacitajzECB.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarButtonNacitajzECB.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        resources.ApplyResources(Me.BarButtonNacitajzECB, "BarButtonNacitajzECB")
        Me.BarButtonNacitajzECB.DropDownControl = Me.BPopupMenuViacKL
        Me.BarButtonNacitajzECB.Id = 55
        Me.BarButtonNacitajzECB.ImageOptions.Image = My.Resources.Resources.money_banknote_download
        Me.BarButtonNacitajzECB.Name = "BarButtonNacitajzECB"
        Me.BarButtonNacitajzECB.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BPopupMenuViacKL
        '
        Me.BPopupMenuViacKL.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.BPopupMenuViacKL.Manager = Me.BarManagerGrid
        Me.BPopupMenuViacKL.Name = "BPopupMenuViacKL"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 62
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItemPrepocitatMzdu
        '
        resources.ApplyResources(Me.BarButtonItemPrepocitatMzdu, "BarButtonItemPrepocitatMzdu")
        Me.BarButtonItemPrepocitatMzdu.Id = 56
        Me.BarButtonItemPrepocitatMzdu.ImageOptions.Image = My.Resources.Resources.calculator_employee
        Me.BarButtonItemPrepocitatMzdu.Name = "BarButtonItemPrepocitatMzdu"
        '
        'BarButtonVykazPracePoDnoch
        '
        resources.ApplyResources(Me.BarButtonVykazPracePoDnoch, "BarButtonVykazPracePoDnoch")
        Me.BarButtonVykazPracePoDnoch.Id = 57
        Me.BarButtonVykazPracePoDnoch.ImageOptions.Image = My.Resources.Resources.graph_sales_employee
        Me.BarButtonVykazPracePoDnoch.Name = "BarButtonVykazPracePoDnoch"
        Me.BarButtonVykazPracePoDnoch.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonVykazPracePrePersonalistu
        '
        resources.ApplyResources(Me.BarButtonVykazPracePrePersonalistu, "BarButtonVykazPracePrePersonalistu")
        Me.BarButtonVykazPracePrePersonalistu.Id = 58
        Me.BarButtonVykazPracePrePersonalistu.ImageOptions.Image = My.Resources.Resources.graph_sales_employee
        Me.BarButtonVykazPracePrePersonalistu.Name = "BarButtonVykazPracePrePersonalistu"
        Me.BarButtonVykazPracePrePersonalistu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 59
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarSubItem1
        '
        resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
        Me.BarSubItem1.Id = 60
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarEditItem1
        '
        resources.ApplyResources(Me.BarEditItem1, "BarEditItem1")
        Me.BarEditItem1.Edit = Me.RepositoryItemPopupContainerEdit1
        Me.BarEditItem1.Id = 61
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemPopupContainerEdit1
        '
        resources.ApplyResources(Me.RepositoryItemPopupContainerEdit1, "RepositoryItemPopupContainerEdit1")
        Me.RepositoryItemPopupContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemPopupContainerEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemPopupContainerEdit1.Name = "RepositoryItemPopupContainerEdit1"
        '
        'BPopupMenu1
        '
        Me.BPopupMenu1.Manager = Me.BarManagerGrid
        Me.BPopupMenu1.Name = "BPopupMenu1"
        '
        'uPanelGridKurzovyList
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridKurzovyList"
        Me.SchovavatZalozku = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEditZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxFilterDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuViacKL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RepositoryItemGridLookUpEditZamestnanec As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarEditItemMENY As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarEditItemRychlyFilterDatum As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxFilterDatum As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemGD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemIDOrd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonNacitajzECB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocitatMzdu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVykazPracePoDnoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVykazPracePrePersonalistu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemLookUpEditZamestnanec As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents BPopupMenuViacKL As Fw.Win.bPopupMenu
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BPopupMenu1 As Fw.Win.bPopupMenu

End Class
