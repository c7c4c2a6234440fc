<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridDPH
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

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridDPH))
        Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonIndZlavaNaPoloz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMnozstevnaZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTovarOdberZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZrusAllZlavyPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAllZlavyAllPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUkazDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolaICDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarFilter = New DevExpress.XtraBars.Bar()
        Me.BarEditItemZaradenie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxZaradenie = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemObdobie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditObdobie = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarButtonItemServisOpravaDphVykazKV = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxZaradenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFilter})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarButtonIndZlavaNaPoloz, Me.BarButtonZrusAllZlavyPolozky, Me.BarButtonItemAllZlavyAllPolozky, Me.BarButtonTovarOdberZlava, Me.BarButtonMnozstevnaZlava, Me.BarButtonItemUkazDoklad, Me.BarButtonItemKontrolaICDPH, Me.BarEditItemZaradenie, Me.BarEditItemObdobie, Me.BarButtonItemServisOpravaDphVykazKV})
        Me.BarManagerGrid.MaxItemId = 45
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxZaradenie, Me.RepositoryItemCheckedComboBoxEditObdobie})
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUkazDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaICDPH)})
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
        Me.BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarButtonItemMenu.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemServisOpravaDphVykazKV)})
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemTlacFA
        '
        resources.ApplyResources(Me.BarButtonItemTlacFA, "BarButtonItemTlacFA")
        Me.BarButtonItemTlacFA.Id = 32
        Me.BarButtonItemTlacFA.Name = "BarButtonItemTlacFA"
        '
        'BarButtonIndZlavaNaPoloz
        '
        resources.ApplyResources(Me.BarButtonIndZlavaNaPoloz, "BarButtonIndZlavaNaPoloz")
        Me.BarButtonIndZlavaNaPoloz.Id = 34
        Me.BarButtonIndZlavaNaPoloz.Name = "BarButtonIndZlavaNaPoloz"
        '
        'BarButtonMnozstevnaZlava
        '
        resources.ApplyResources(Me.BarButtonMnozstevnaZlava, "BarButtonMnozstevnaZlava")
        Me.BarButtonMnozstevnaZlava.Id = 38
        Me.BarButtonMnozstevnaZlava.Name = "BarButtonMnozstevnaZlava"
        '
        'BarButtonTovarOdberZlava
        '
        resources.ApplyResources(Me.BarButtonTovarOdberZlava, "BarButtonTovarOdberZlava")
        Me.BarButtonTovarOdberZlava.Id = 37
        Me.BarButtonTovarOdberZlava.Name = "BarButtonTovarOdberZlava"
        '
        'BarButtonZrusAllZlavyPolozky
        '
        resources.ApplyResources(Me.BarButtonZrusAllZlavyPolozky, "BarButtonZrusAllZlavyPolozky")
        Me.BarButtonZrusAllZlavyPolozky.Id = 35
        Me.BarButtonZrusAllZlavyPolozky.Name = "BarButtonZrusAllZlavyPolozky"
        '
        'BarButtonItemAllZlavyAllPolozky
        '
        resources.ApplyResources(Me.BarButtonItemAllZlavyAllPolozky, "BarButtonItemAllZlavyAllPolozky")
        Me.BarButtonItemAllZlavyAllPolozky.Enabled = False
        Me.BarButtonItemAllZlavyAllPolozky.Id = 36
        Me.BarButtonItemAllZlavyAllPolozky.Name = "BarButtonItemAllZlavyAllPolozky"
        '
        'BarButtonItemUkazDoklad
        '
        resources.ApplyResources(Me.BarButtonItemUkazDoklad, "BarButtonItemUkazDoklad")
        Me.BarButtonItemUkazDoklad.Id = 40
        Me.BarButtonItemUkazDoklad.Name = "BarButtonItemUkazDoklad"
        '
        'BarButtonItemKontrolaICDPH
        '
        resources.ApplyResources(Me.BarButtonItemKontrolaICDPH, "BarButtonItemKontrolaICDPH")
        Me.BarButtonItemKontrolaICDPH.Id = 41
        Me.BarButtonItemKontrolaICDPH.Name = "BarButtonItemKontrolaICDPH"
        '
        'BarFilter
        '
        Me.BarFilter.BarName = "Custom 6"
        Me.BarFilter.DockCol = 0
        Me.BarFilter.DockRow = 1
        Me.BarFilter.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFilter.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemZaradenie, "", False, True, True, 172), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemObdobie, "", False, True, True, 63)})
        Me.BarFilter.OptionsBar.AllowQuickCustomization = False
        Me.BarFilter.OptionsBar.DisableClose = True
        Me.BarFilter.OptionsBar.DisableCustomization = True
        Me.BarFilter.OptionsBar.DrawBorder = False
        Me.BarFilter.OptionsBar.DrawDragBorder = False
        Me.BarFilter.OptionsBar.DrawSizeGrip = True
        Me.BarFilter.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarFilter, "BarFilter")
        '
        'BarEditItemZaradenie
        '
        resources.ApplyResources(Me.BarEditItemZaradenie, "BarEditItemZaradenie")
        Me.BarEditItemZaradenie.Edit = Me.RepositoryItemComboBoxZaradenie
        Me.BarEditItemZaradenie.Id = 42
        Me.BarEditItemZaradenie.Name = "BarEditItemZaradenie"
        '
        'RepositoryItemComboBoxZaradenie
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxZaradenie, "RepositoryItemComboBoxZaradenie")
        Me.RepositoryItemComboBoxZaradenie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxZaradenie.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxZaradenie.Name = "RepositoryItemComboBoxZaradenie"
        '
        'BarEditItemObdobie
        '
        resources.ApplyResources(Me.BarEditItemObdobie, "BarEditItemObdobie")
        Me.BarEditItemObdobie.Edit = Me.RepositoryItemCheckedComboBoxEditObdobie
        Me.BarEditItemObdobie.Id = 43
        Me.BarEditItemObdobie.Name = "BarEditItemObdobie"
        '
        'RepositoryItemCheckedComboBoxEditObdobie
        '
        resources.ApplyResources(Me.RepositoryItemCheckedComboBoxEditObdobie, "RepositoryItemCheckedComboBoxEditObdobie")
        Me.RepositoryItemCheckedComboBoxEditObdobie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEditObdobie.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCheckedComboBoxEditObdobie.Name = "RepositoryItemCheckedComboBoxEditObdobie"
        '
        'BarButtonItemServisOpravaDphVykazKV
        '
        resources.ApplyResources(Me.BarButtonItemServisOpravaDphVykazKV, "BarButtonItemServisOpravaDphVykazKV")
        Me.BarButtonItemServisOpravaDphVykazKV.Id = 44
        Me.BarButtonItemServisOpravaDphVykazKV.Name = "BarButtonItemServisOpravaDphVykazKV"
        '
        'uPanelGridDPH
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridDPH"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxZaradenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonItemTlacFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonIndZlavaNaPoloz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonZrusAllZlavyPolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAllZlavyAllPolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTovarOdberZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMnozstevnaZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUkazDoklad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolaICDPH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarFilter As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemZaradenie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxZaradenie As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItemObdobie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckedComboBoxEditObdobie As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents BarButtonItemServisOpravaDphVykazKV As DevExpress.XtraBars.BarButtonItem
End Class
