Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKartaPohybyZaSklady
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Prepísaný formulár uvoľňuje zoznam komponentov.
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

    'Vyžadovaný dizajnérom formulárov
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúca procedúra je vyžadovaná dizajnérom formulárov
    'Môžete ju upraviť pomocou dizajnéra formulárov.  
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelKartaPohybyZaSklady))
        Me.BarFilter = New DevExpress.XtraBars.Bar()
        Me.BarEditItemSklad = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxSklad = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemObdobie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditObdobie = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarCheckItemNeskladovePohyby = New DevExpress.XtraBars.BarCheckItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFilter})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemSklad, Me.BarEditItemObdobie, Me.BarCheckItemNeskladovePohyby})
        Me.BarManagerGrid.MaxItemId = 74
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxSklad, Me.RepositoryItemLookUpEditObdobie, Me.RepositoryItemTextEdit1, Me.RepositoryItemComboBox1})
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
        Me.GridControl.Location = New System.Drawing.Point(0, 77)
        Me.GridControl.Size = New System.Drawing.Size(844, 286)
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
        'BarButtonItemIkonaKopia
        '
        Me.BarButtonItemIkonaKopia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemIkonaKopia.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarFilter
        '
        Me.BarFilter.BarName = "Custom 6"
        Me.BarFilter.DockCol = 0
        Me.BarFilter.DockRow = 1
        Me.BarFilter.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFilter.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.Width), DevExpress.XtraBars.BarLinkUserDefines), Me.BarEditItemSklad, "", False, True, True, 206, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.Width), DevExpress.XtraBars.BarLinkUserDefines), Me.BarEditItemObdobie, "", False, True, True, 165, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemNeskladovePohyby)})
        Me.BarFilter.OptionsBar.AllowQuickCustomization = False
        Me.BarFilter.OptionsBar.DrawBorder = False
        Me.BarFilter.OptionsBar.DrawDragBorder = False
        Me.BarFilter.OptionsBar.UseWholeRow = True
        Me.BarFilter.Text = "Custom 6"
        '
        'BarEditItemSklad
        '
        Me.BarEditItemSklad.Caption = "Výber skladu"
        Me.BarEditItemSklad.CaptionAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BarEditItemSklad.Edit = Me.RepositoryItemComboBoxSklad
        Me.BarEditItemSklad.EditWidth = 170
        Me.BarEditItemSklad.Id = 69
        Me.BarEditItemSklad.Name = "BarEditItemSklad"
        Me.BarEditItemSklad.Size = New System.Drawing.Size(231, 24)
        '
        'RepositoryItemComboBoxSklad
        '
        Me.RepositoryItemComboBoxSklad.AutoHeight = False
        Me.RepositoryItemComboBoxSklad.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxSklad.Name = "RepositoryItemComboBoxSklad"
        Me.RepositoryItemComboBoxSklad.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarEditItemObdobie
        '
        Me.BarEditItemObdobie.Caption = "Výber obdobia"
        Me.BarEditItemObdobie.CaptionAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BarEditItemObdobie.Edit = Me.RepositoryItemLookUpEditObdobie
        Me.BarEditItemObdobie.EditWidth = 116
        Me.BarEditItemObdobie.Id = 72
        Me.BarEditItemObdobie.Name = "BarEditItemObdobie"
        Me.BarEditItemObdobie.Size = New System.Drawing.Size(185, 24)
        '
        'RepositoryItemLookUpEditObdobie
        '
        Me.RepositoryItemLookUpEditObdobie.AutoHeight = False
        Me.RepositoryItemLookUpEditObdobie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditObdobie.Name = "RepositoryItemLookUpEditObdobie"
        '
        'BarCheckItemNeskladovePohyby
        '
        Me.BarCheckItemNeskladovePohyby.Caption = "Zobraziť aj vyradené doklady"
        Me.BarCheckItemNeskladovePohyby.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.BarCheckItemNeskladovePohyby.Id = 73
        Me.BarCheckItemNeskladovePohyby.Name = "BarCheckItemNeskladovePohyby"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'uPanelKartaPohybyZaSklady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelKartaPohybyZaSklady"
        Me.Size = New System.Drawing.Size(844, 389)
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarFilter As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemSklad As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxSklad As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemLookUpEditObdobie As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarEditItemObdobie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarCheckItemNeskladovePohyby As DevExpress.XtraBars.BarCheckItem
End Class
End Namespace
