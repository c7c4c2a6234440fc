Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridRpKarta
    Inherits uPanelGrid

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridRpKarta))
        Me.BarIOERP = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemAllToRP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemXToRP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmazPLU = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarIOERP})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemAllToRP, Me.BarButtonItemXToRP, Me.BarButtonItemZmazPLU})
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
        Me.GridControl.Location = New System.Drawing.Point(0, 52)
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
        'BarIOERP
        '
        Me.BarIOERP.BarName = "Custom 6"
        Me.BarIOERP.DockCol = 1
        Me.BarIOERP.DockRow = 1
        Me.BarIOERP.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarIOERP.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemAllToRP, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemXToRP, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmazPLU)})
        Me.BarIOERP.Offset = 220
        Me.BarIOERP.Text = "Custom 6"
        Me.BarIOERP.Visible = False
        '
        'BarButtonItemAllToRP
        '
        Me.BarButtonItemAllToRP.Caption = "Zapísať všetky do RP"
        Me.BarButtonItemAllToRP.Id = 106
        Me.BarButtonItemAllToRP.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.toERP
        Me.BarButtonItemAllToRP.Name = "BarButtonItemAllToRP"
        '
        'BarButtonItemXToRP
        '
        Me.BarButtonItemXToRP.Caption = "Zapísať iba označené X do RP"
        Me.BarButtonItemXToRP.Id = 107
        Me.BarButtonItemXToRP.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.toERP
        Me.BarButtonItemXToRP.Name = "BarButtonItemXToRP"
        '
        'BarButtonItemZmazPLU
        '
        Me.BarButtonItemZmazPLU.Caption = "Vymazať PLU v RP"
        Me.BarButtonItemZmazPLU.Id = 109
        Me.BarButtonItemZmazPLU.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.toERP
        Me.BarButtonItemZmazPLU.Name = "BarButtonItemZmazPLU"
        Me.BarButtonItemZmazPLU.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'uPanelGridRpKarta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelGridRpKarta"
        Me.ZobrazitBarNadpis = False
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarIOERP As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemAllToRP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemXToRP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmazPLU As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
