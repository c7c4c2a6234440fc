Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelGridPracovnyPomerVypocet
    Inherits Fw.Win.uPanelGrid

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPracovnyPomerVypocet))
        Dim PushTransition3 As DevExpress.Utils.Animation.PushTransition = New DevExpress.Utils.Animation.PushTransition()
        Me.BarButtonItemPoistne = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.UdajePreVypocetDVZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButonItemVypocetMzdy = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.UdajePreVypocetPriemeru = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PrijmyNepravidelneOdmenovani = New DevExpress.XtraBars.BarButtonItem()
        Me.KontoPracovnehoCasu = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItemViewLog = New DevExpress.XtraBars.BarButtonItem()
        Me.BarWorkspaceMenuItem1 = New DevExpress.XtraBars.BarWorkspaceMenuItem()
        Me.WorkspaceManager1 = New DevExpress.Utils.WorkspaceManager(Me.components)
        Me.BarLinkContainerItem1 = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.BarSubItemPracPomer = New DevExpress.XtraBars.BarSubItem()
        Me.BarCheckItemSkrytPP = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemInfoVypocetMzdy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVypOdstupOdchod = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSpatnyPrepOdvodov = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemPoistne, Me.UdajePreVypocetDVZ, Me.BarButonItemVypocetMzdy, Me.barStaticItem1, Me.UdajePreVypocetPriemeru, Me.PrijmyNepravidelneOdmenovani, Me.KontoPracovnehoCasu, Me.barButtonItemViewLog, Me.BarWorkspaceMenuItem1, Me.BarLinkContainerItem1, Me.BarSubItemPracPomer, Me.BarCheckItemSkrytPP, Me.BarButtonItemInfoVypocetMzdy, Me.BarButtonItemVypOdstupOdchod, Me.BarButtonItemSpatnyPrepOdvodov})
        Me.BarManagerGrid.MaxItemId = 76
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEdit1, Me.RepositoryItemTextEdit1})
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
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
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
        Me.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemSkrytPP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemInfoVypocetMzdy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVypOdstupOdchod), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSpatnyPrepOdvodov)})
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
        'BarButtonItemPoistne
        '
        resources.ApplyResources(Me.BarButtonItemPoistne, "BarButtonItemPoistne")
        Me.BarButtonItemPoistne.Id = 50
        Me.BarButtonItemPoistne.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPoistne.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPoistne.Name = "BarButtonItemPoistne"
        '
        'RepositoryItemSpinEdit1
        '
        resources.ApplyResources(Me.RepositoryItemSpinEdit1, "RepositoryItemSpinEdit1")
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSpinEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'UdajePreVypocetDVZ
        '
        resources.ApplyResources(Me.UdajePreVypocetDVZ, "UdajePreVypocetDVZ")
        Me.UdajePreVypocetDVZ.Id = 56
        Me.UdajePreVypocetDVZ.ImageOptions.Image = My.Resources.Resources.pin_green16
        Me.UdajePreVypocetDVZ.Name = "UdajePreVypocetDVZ"
        '
        'BarButonItemVypocetMzdy
        '
        resources.ApplyResources(Me.BarButonItemVypocetMzdy, "BarButonItemVypocetMzdy")
        Me.BarButonItemVypocetMzdy.Id = 57
        Me.BarButonItemVypocetMzdy.ImageOptions.Image = My.Resources.Resources.money_coins_execute
        Me.BarButonItemVypocetMzdy.Name = "BarButonItemVypocetMzdy"
        Me.BarButonItemVypocetMzdy.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticItem1
        '
        resources.ApplyResources(Me.barStaticItem1, "barStaticItem1")
        Me.barStaticItem1.Id = 58
        Me.barStaticItem1.Name = "barStaticItem1"
        '
        'UdajePreVypocetPriemeru
        '
        resources.ApplyResources(Me.UdajePreVypocetPriemeru, "UdajePreVypocetPriemeru")
        Me.UdajePreVypocetPriemeru.Id = 59
        Me.UdajePreVypocetPriemeru.ImageOptions.Image = My.Resources.Resources.pin_blue2
        Me.UdajePreVypocetPriemeru.Name = "UdajePreVypocetPriemeru"
        '
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'PrijmyNepravidelneOdmenovani
        '
        resources.ApplyResources(Me.PrijmyNepravidelneOdmenovani, "PrijmyNepravidelneOdmenovani")
        Me.PrijmyNepravidelneOdmenovani.Id = 65
        Me.PrijmyNepravidelneOdmenovani.ImageOptions.Image = My.Resources.Resources.RevenueSplit_16x16
        Me.PrijmyNepravidelneOdmenovani.Name = "PrijmyNepravidelneOdmenovani"
        '
        'KontoPracovnehoCasu
        '
        resources.ApplyResources(Me.KontoPracovnehoCasu, "KontoPracovnehoCasu")
        Me.KontoPracovnehoCasu.Id = 66
        Me.KontoPracovnehoCasu.ImageOptions.Image = My.Resources.Resources.RevenueSplit_16x16
        Me.KontoPracovnehoCasu.Name = "KontoPracovnehoCasu"
        '
        'barButtonItemViewLog
        '
        resources.ApplyResources(Me.barButtonItemViewLog, "barButtonItemViewLog")
        Me.barButtonItemViewLog.Id = 67
        Me.barButtonItemViewLog.ImageOptions.Image = My.Resources.Resources.Notes
        Me.barButtonItemViewLog.Name = "barButtonItemViewLog"
        '
        'BarWorkspaceMenuItem1
        '
        resources.ApplyResources(Me.BarWorkspaceMenuItem1, "BarWorkspaceMenuItem1")
        Me.BarWorkspaceMenuItem1.Id = 67
        Me.BarWorkspaceMenuItem1.Name = "BarWorkspaceMenuItem1"
        Me.BarWorkspaceMenuItem1.WorkspaceManager = Me.WorkspaceManager1
        '
        'WorkspaceManager1
        '
        Me.WorkspaceManager1.TargetControl = Me
        Me.WorkspaceManager1.TransitionType = PushTransition3
        '
        'BarLinkContainerItem1
        '
        resources.ApplyResources(Me.BarLinkContainerItem1, "BarLinkContainerItem1")
        Me.BarLinkContainerItem1.Id = 68
        Me.BarLinkContainerItem1.Name = "BarLinkContainerItem1"
        '
        'BarSubItemPracPomer
        '
        resources.ApplyResources(Me.BarSubItemPracPomer, "BarSubItemPracPomer")
        Me.BarSubItemPracPomer.Id = 70
        Me.BarSubItemPracPomer.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPoistne), New DevExpress.XtraBars.LinkPersistInfo(Me.UdajePreVypocetDVZ), New DevExpress.XtraBars.LinkPersistInfo(Me.UdajePreVypocetPriemeru), New DevExpress.XtraBars.LinkPersistInfo(Me.PrijmyNepravidelneOdmenovani), New DevExpress.XtraBars.LinkPersistInfo(Me.KontoPracovnehoCasu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButonItemVypocetMzdy, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItemViewLog)})
        Me.BarSubItemPracPomer.Name = "BarSubItemPracPomer"
        '
        'BarCheckItemSkrytPP
        '
        resources.ApplyResources(Me.BarCheckItemSkrytPP, "BarCheckItemSkrytPP")
        Me.BarCheckItemSkrytPP.Id = 72
        Me.BarCheckItemSkrytPP.Name = "BarCheckItemSkrytPP"
        '
        'BarButtonItemInfoVypocetMzdy
        '
        resources.ApplyResources(Me.BarButtonItemInfoVypocetMzdy, "BarButtonItemInfoVypocetMzdy")
        Me.BarButtonItemInfoVypocetMzdy.Id = 73
        Me.BarButtonItemInfoVypocetMzdy.Name = "BarButtonItemInfoVypocetMzdy"
        '
        'BarButtonItemVypOdstupOdchod
        '
        resources.ApplyResources(Me.BarButtonItemVypOdstupOdchod, "BarButtonItemVypOdstupOdchod")
        Me.BarButtonItemVypOdstupOdchod.Id = 74
        Me.BarButtonItemVypOdstupOdchod.Name = "BarButtonItemVypOdstupOdchod"
        '
        'BarButtonItemSpatnyPrepOdvodov
        '
        resources.ApplyResources(Me.BarButtonItemSpatnyPrepOdvodov, "BarButtonItemSpatnyPrepOdvodov")
        Me.BarButtonItemSpatnyPrepOdvodov.Id = 75
        Me.BarButtonItemSpatnyPrepOdvodov.Name = "BarButtonItemSpatnyPrepOdvodov"
        '
        'uPanelGridPracovnyPomerVypocet
        '
        resources.ApplyResources(Me, "$this")
        Me.GridID = "PPVYP"
        Me.Name = "uPanelGridPracovnyPomerVypocet"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonItemPoistne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents UdajePreVypocetDVZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButonItemVypocetMzdy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents UdajePreVypocetPriemeru As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barEditItemSposob As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PrijmyNepravidelneOdmenovani As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents KontoPracovnehoCasu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonItemViewLog As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarWorkspaceMenuItem1 As DevExpress.XtraBars.BarWorkspaceMenuItem
    Friend WithEvents WorkspaceManager1 As DevExpress.Utils.WorkspaceManager
    Friend WithEvents BarLinkContainerItem1 As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents BarSubItemPracPomer As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItemSkrytPP As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemInfoVypocetMzdy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVypOdstupOdchod As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSpatnyPrepOdvodov As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
