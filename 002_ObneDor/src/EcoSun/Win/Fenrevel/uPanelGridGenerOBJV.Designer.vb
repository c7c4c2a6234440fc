Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridGenerOBJV
    Inherits ObneDor.Fw.Win.uPanelGrid

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridGenerOBJV))
        Me.BarButtonItemZobrazitPrehlady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPrehlad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPriemCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPohybyAdv = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKomponTree = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitSkladovuKartu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitStavyNaSkladoch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPredajneCeny = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemZobrazitPrehlady, Me.BarButtonItemZobrazitPrehlad, Me.BarButtonItemZobrazitPriemCeny, Me.BarButtonItemZobrazitPohybyAdv, Me.BarButtonItemKomponTree, Me.BarButtonItemZobrazitSkladovuKartu, Me.BarButtonItemZobrazitStavyNaSkladoch, Me.BarButtonItemPredajneCeny})
        Me.BarManagerGrid.MaxItemId = 89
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
        '
        'GridControl.EmbeddedNavigator
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridControl.EmbeddedNavigator.Margin = CType(resources.GetObject("GridControl.EmbeddedNavigator.Margin"), System.Windows.Forms.Padding)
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitSkladovuKartu, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPredajneCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPrehlady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPrehlad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPriemCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitStavyNaSkladoch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPohybyAdv), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKomponTree)})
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
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemZobrazitPrehlady
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPrehlady, "BarButtonItemZobrazitPrehlady")
        Me.BarButtonItemZobrazitPrehlady.Id = 70
        Me.BarButtonItemZobrazitPrehlady.Name = "BarButtonItemZobrazitPrehlady"
        '
        'BarButtonItemZobrazitPrehlad
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPrehlad, "BarButtonItemZobrazitPrehlad")
        Me.BarButtonItemZobrazitPrehlad.Id = 71
        Me.BarButtonItemZobrazitPrehlad.Name = "BarButtonItemZobrazitPrehlad"
        '
        'BarButtonItemZobrazitPriemCeny
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPriemCeny, "BarButtonItemZobrazitPriemCeny")
        Me.BarButtonItemZobrazitPriemCeny.Id = 72
        Me.BarButtonItemZobrazitPriemCeny.Name = "BarButtonItemZobrazitPriemCeny"
        '
        'BarButtonItemZobrazitPohybyAdv
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPohybyAdv, "BarButtonItemZobrazitPohybyAdv")
        Me.BarButtonItemZobrazitPohybyAdv.Id = 73
        Me.BarButtonItemZobrazitPohybyAdv.Name = "BarButtonItemZobrazitPohybyAdv"
        '
        'BarButtonItemKomponTree
        '
        resources.ApplyResources(Me.BarButtonItemKomponTree, "BarButtonItemKomponTree")
        Me.BarButtonItemKomponTree.Id = 78
        Me.BarButtonItemKomponTree.Name = "BarButtonItemKomponTree"
        '
        'BarButtonItemZobrazitSkladovuKartu
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitSkladovuKartu, "BarButtonItemZobrazitSkladovuKartu")
        Me.BarButtonItemZobrazitSkladovuKartu.Id = 81
        Me.BarButtonItemZobrazitSkladovuKartu.Name = "BarButtonItemZobrazitSkladovuKartu"
        '
        'BarButtonItemZobrazitStavyNaSkladoch
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitStavyNaSkladoch, "BarButtonItemZobrazitStavyNaSkladoch")
        Me.BarButtonItemZobrazitStavyNaSkladoch.Id = 86
        Me.BarButtonItemZobrazitStavyNaSkladoch.Name = "BarButtonItemZobrazitStavyNaSkladoch"
        '
        'BarButtonItemPredajneCeny
        '
        resources.ApplyResources(Me.BarButtonItemPredajneCeny, "BarButtonItemPredajneCeny")
        Me.BarButtonItemPredajneCeny.Id = 87
        Me.BarButtonItemPredajneCeny.Name = "BarButtonItemPredajneCeny"
        '
        'uPanelGridGenerOBJV
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridGenerOBJV"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonItemZobrazitPrehlady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPrehlad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPriemCeny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPohybyAdv As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKomponTree As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitSkladovuKartu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitStavyNaSkladoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPredajneCeny As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
