Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridOdpisyMajetok
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Window Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Window Form Designer
    'It can be modified using the Window Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridOdpisyMajetok))
        Me.BarActions = New DevExpress.XtraBars.Bar()
        Me.BarButtonNapocet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemManualnaUprava = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemZrusitManualne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZamknut = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdomknut = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemServisnaOprava = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarActions})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonNapocet, Me.BarCheckItemManualnaUprava, Me.BarButtonItemZrusitManualne, Me.BarButtonItemZamknut, Me.BarButtonItemOdomknut, Me.BarButtonItemKontacia, Me.BarButtonItemServisnaOprava})
        Me.BarManagerGrid.MaxItemId = 68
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
        Me.GridControl.Location = New System.Drawing.Point(0, 96)
        Me.GridControl.Size = New System.Drawing.Size(948, 292)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.FloatLocation = New System.Drawing.Point(34, 173)
        Me.Bar2.Offset = 0
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVyber1
        '
        Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVyber1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.LargeImage"), System.Drawing.Image)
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZamknut), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdomknut), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZrusitManualne, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemManualnaUprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontacia, True)})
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
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemServisnaOprava)})
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarActions
        '
        Me.BarActions.BarName = "Custom 6"
        Me.BarActions.DockCol = 0
        Me.BarActions.DockRow = 1
        Me.BarActions.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonNapocet)})
        Me.BarActions.OptionsBar.AllowQuickCustomization = False
        Me.BarActions.OptionsBar.DisableClose = True
        Me.BarActions.OptionsBar.DisableCustomization = True
        Me.BarActions.OptionsBar.DrawDragBorder = False
        Me.BarActions.OptionsBar.UseWholeRow = True
        Me.BarActions.Text = "Výpočet"
        Me.BarActions.Visible = False
        '
        'BarButtonNapocet
        '
        Me.BarButtonNapocet.Caption = "Prepočet od roku"
        Me.BarButtonNapocet.Id = 56
        Me.BarButtonNapocet.ImageOptions.Image = My.Resources.Resources.autosum_16x16
        Me.BarButtonNapocet.ImageOptions.LargeImage = My.Resources.Resources.autosum_32x32
        Me.BarButtonNapocet.Name = "BarButtonNapocet"
        Me.BarButtonNapocet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItemManualnaUprava
        '
        Me.BarCheckItemManualnaUprava.Caption = "Povoliť manuálnu úpravu odpisov"
        Me.BarCheckItemManualnaUprava.Id = 62
        Me.BarCheckItemManualnaUprava.Name = "BarCheckItemManualnaUprava"
        '
        'BarButtonItemZrusitManualne
        '
        Me.BarButtonItemZrusitManualne.Caption = "Zrušiť manuálne zadané odpisy"
        Me.BarButtonItemZrusitManualne.Id = 63
        Me.BarButtonItemZrusitManualne.Name = "BarButtonItemZrusitManualne"
        '
        'BarButtonItemZamknut
        '
        Me.BarButtonItemZamknut.Caption = "Zamknúť"
        Me.BarButtonItemZamknut.Id = 64
        Me.BarButtonItemZamknut.Name = "BarButtonItemZamknut"
        '
        'BarButtonItemOdomknut
        '
        Me.BarButtonItemOdomknut.Caption = "Odomknúť"
        Me.BarButtonItemOdomknut.Id = 65
        Me.BarButtonItemOdomknut.Name = "BarButtonItemOdomknut"
        '
        'BarButtonItemKontacia
        '
        Me.BarButtonItemKontacia.Caption = "Zobraziť kontáciu"
        Me.BarButtonItemKontacia.Id = 66
        Me.BarButtonItemKontacia.Name = "BarButtonItemKontacia"
        '
        'BarButtonItemServisnaOprava
        '
        Me.BarButtonItemServisnaOprava.Caption = "Servisná oprava dokladu"
        Me.BarButtonItemServisnaOprava.Id = 67
        Me.BarButtonItemServisnaOprava.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q)
        Me.BarButtonItemServisnaOprava.Name = "BarButtonItemServisnaOprava"
        '
        'uPanelGridOdpisyMajetok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridOdpisyMajetok"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarActions As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonNapocet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItemManualnaUprava As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemZrusitManualne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZamknut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdomknut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontacia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemServisnaOprava As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
