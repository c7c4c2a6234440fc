Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridBiPrehlad
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridBiPrehlad))
        Me.BarButtonItemBiExcelKT = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuExcel = New bPopupMenu()
        Me.BarButtonItemExcelAktualizujBezPrehladu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExcelOtvor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExcelDefault = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExcelParametre = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBiPivotTable = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBiDashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBiRawData = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBiSQL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBiCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemReport = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuReport = New bPopupMenu()
        Me.BarButtonReportToPdf = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExcelDx = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBi2Xml = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemQueryBuilder = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemAddFavorites = New DevExpress.XtraBars.BarSubItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemFavAddExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFavAddPivot = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFavAddDash = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFavAddTlac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFavAddDXExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemBiExcelKT, Me.BarButtonItemBiPivotTable, Me.BarButtonItemBiDashboard, Me.BarButtonItemBiRawData, Me.BarButtonItemBiSQL, Me.BarButtonItemBiCSV, Me.BarButtonItemExcelDefault, Me.BarButtonItemExcelAktualizujBezPrehladu, Me.BarButtonItemReport, Me.BarButtonItemExcelDx, Me.BarButtonItemBi2Xml, Me.BarButtonItemExcelParametre, Me.BarButtonItemExcelOtvor, Me.BarButtonItemQueryBuilder, Me.BarSubItemAddFavorites, Me.BarButtonItemFavAddPivot, Me.BarButtonItemFavAddExcel, Me.BarButtonItemFavAddDash, Me.BarButtonItemFavAddTlac, Me.BarButtonItemFavAddDXExcel, Me.BarHeaderItem1, Me.BarButtonReportToPdf, Me.BarButtonExport, Me.BarButtonItem1})
        Me.BarManagerGrid.MaxItemId = 132
        '
        'BarHlavny
        '
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemAddFavorites, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBiExcelKT), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemBiPivotTable, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemBiDashboard, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBiRawData), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemReport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBiCSV, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBi2Xml), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelDx), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBiSQL, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemQueryBuilder), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonExport, True)})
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
        'BarButtonItemBiExcelKT
        '
        Me.BarButtonItemBiExcelKT.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarButtonItemBiExcelKT.Caption = resources.GetString("BarButtonItemBiExcelKT.Caption")
        Me.BarButtonItemBiExcelKT.DropDownControl = Me.BPopupMenuExcel
        Me.BarButtonItemBiExcelKT.Id = 105
        Me.BarButtonItemBiExcelKT.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.ExcelKT
        Me.BarButtonItemBiExcelKT.Name = "BarButtonItemBiExcelKT"
        '
        'BPopupMenuExcel
        '
        Me.BPopupMenuExcel.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelAktualizujBezPrehladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelOtvor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelDefault), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelParametre)})
        Me.BPopupMenuExcel.Manager = Me.BarManagerGrid
        Me.BPopupMenuExcel.Name = "BPopupMenuExcel"
        '
        'BarButtonItemExcelAktualizujBezPrehladu
        '
        Me.BarButtonItemExcelAktualizujBezPrehladu.Caption = resources.GetString("BarButtonItemExcelAktualizujBezPrehladu.Caption")
        Me.BarButtonItemExcelAktualizujBezPrehladu.Id = 112
        Me.BarButtonItemExcelAktualizujBezPrehladu.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.ExcelKTbg
        Me.BarButtonItemExcelAktualizujBezPrehladu.Name = "BarButtonItemExcelAktualizujBezPrehladu"
        '
        'BarButtonItemExcelOtvor
        '
        Me.BarButtonItemExcelOtvor.Caption = resources.GetString("BarButtonItemExcelOtvor.Caption")
        Me.BarButtonItemExcelOtvor.Id = 120
        Me.BarButtonItemExcelOtvor.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.ExcelKTopen
        Me.BarButtonItemExcelOtvor.Name = "BarButtonItemExcelOtvor"
        '
        'BarButtonItemExcelDefault
        '
        Me.BarButtonItemExcelDefault.Caption = resources.GetString("BarButtonItemExcelDefault.Caption")
        Me.BarButtonItemExcelDefault.Id = 111
        Me.BarButtonItemExcelDefault.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.ExcelKTdf
        Me.BarButtonItemExcelDefault.Name = "BarButtonItemExcelDefault"
        '
        'BarButtonItemExcelParametre
        '
        Me.BarButtonItemExcelParametre.Caption = resources.GetString("BarButtonItemExcelParametre.Caption")
        Me.BarButtonItemExcelParametre.Id = 119
        Me.BarButtonItemExcelParametre.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.ExcelKTset
        Me.BarButtonItemExcelParametre.Name = "BarButtonItemExcelParametre"
        '
        'BarButtonItemBiPivotTable
        '
        Me.BarButtonItemBiPivotTable.Caption = resources.GetString("BarButtonItemBiPivotTable.Caption")
        Me.BarButtonItemBiPivotTable.Id = 106
        Me.BarButtonItemBiPivotTable.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.bopivotchart_16x16
        Me.BarButtonItemBiPivotTable.ImageOptions.LargeImage = Global.ObneDor.EcoSun.Win.My.Resources.Resources.bopivotchart_32x32
        Me.BarButtonItemBiPivotTable.Name = "BarButtonItemBiPivotTable"
        '
        'BarButtonItemBiDashboard
        '
        Me.BarButtonItemBiDashboard.Caption = "Dashboard"
        Me.BarButtonItemBiDashboard.Id = 107
        Me.BarButtonItemBiDashboard.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarButtonItemBiDashboard.Name = "BarButtonItemBiDashboard"
        '
        'BarButtonItemBiRawData
        '
        Me.BarButtonItemBiRawData.Caption = resources.GetString("BarButtonItemBiRawData.Caption")
        Me.BarButtonItemBiRawData.Id = 108
        Me.BarButtonItemBiRawData.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.selectdatamember_16x161
        Me.BarButtonItemBiRawData.ImageOptions.LargeImage = Global.ObneDor.EcoSun.Win.My.Resources.Resources.selectdatamember_32x32
        Me.BarButtonItemBiRawData.Name = "BarButtonItemBiRawData"
        '
        'BarButtonItemBiSQL
        '
        Me.BarButtonItemBiSQL.Caption = resources.GetString("BarButtonItemBiSQL.Caption")
        Me.BarButtonItemBiSQL.Id = 109
        Me.BarButtonItemBiSQL.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.SQL_analyza
        Me.BarButtonItemBiSQL.Name = "BarButtonItemBiSQL"
        '
        'BarButtonItemBiCSV
        '
        Me.BarButtonItemBiCSV.Caption = resources.GetString("BarButtonItemBiCSV.Caption")
        Me.BarButtonItemBiCSV.Id = 110
        Me.BarButtonItemBiCSV.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.exporttocsv_16x16
        Me.BarButtonItemBiCSV.Name = "BarButtonItemBiCSV"
        '
        'BarButtonItemReport
        '
        Me.BarButtonItemReport.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarButtonItemReport.Caption = resources.GetString("BarButtonItemReport.Caption")
        Me.BarButtonItemReport.DropDownControl = Me.BPopupMenuReport
        Me.BarButtonItemReport.Id = 113
        Me.BarButtonItemReport.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.boreport_16x16
        Me.BarButtonItemReport.ImageOptions.LargeImage = Global.ObneDor.EcoSun.Win.My.Resources.Resources.boreport_32x32
        Me.BarButtonItemReport.Name = "BarButtonItemReport"
        '
        'BPopupMenuReport
        '
        Me.BPopupMenuReport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonReportToPdf)})
        Me.BPopupMenuReport.Manager = Me.BarManagerGrid
        Me.BPopupMenuReport.Name = "BPopupMenuReport"
        '
        'BarButtonReportToPdf
        '
        Me.BarButtonReportToPdf.Caption = resources.GetString("BarButtonReportToPdf.Caption")
        Me.BarButtonReportToPdf.Id = 129
        Me.BarButtonReportToPdf.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.exporttopdf_16x16
        Me.BarButtonReportToPdf.Name = "BarButtonReportToPdf"
        '
        'BarButtonItemExcelDx
        '
        Me.BarButtonItemExcelDx.Caption = resources.GetString("BarButtonItemExcelDx.Caption")
        Me.BarButtonItemExcelDx.Id = 114
        Me.BarButtonItemExcelDx.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExcelDx.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemExcelDx.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemExcelDx.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemExcelDx.Name = "BarButtonItemExcelDx"
        Me.BarButtonItemExcelDx.RememberLastCommand = True
        '
        'BarButtonItemBi2Xml
        '
        Me.BarButtonItemBi2Xml.Caption = resources.GetString("BarButtonItemBi2Xml.Caption")
        Me.BarButtonItemBi2Xml.Id = 115
        Me.BarButtonItemBi2Xml.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBi2Xml.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBi2Xml.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBi2Xml.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBi2Xml.Name = "BarButtonItemBi2Xml"
        '
        'BarButtonItemQueryBuilder
        '
        Me.BarButtonItemQueryBuilder.Caption = "Query builder"
        Me.BarButtonItemQueryBuilder.Id = 121
        Me.BarButtonItemQueryBuilder.Name = "BarButtonItemQueryBuilder"
        Me.BarButtonItemQueryBuilder.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItemAddFavorites
        '
        Me.BarSubItemAddFavorites.Hint = "Pridať prehľad do obľúbených"
        Me.BarSubItemAddFavorites.Id = 122
        Me.BarSubItemAddFavorites.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Favorites
        Me.BarSubItemAddFavorites.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFavAddExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFavAddPivot), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFavAddDash), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFavAddTlac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFavAddDXExcel)})
        Me.BarSubItemAddFavorites.Name = "BarSubItemAddFavorites"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = resources.GetString("BarHeaderItem1.Caption")
        Me.BarHeaderItem1.Id = 128
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarButtonItemFavAddExcel
        '
        Me.BarButtonItemFavAddExcel.Caption = resources.GetString("BarButtonItemFavAddExcel.Caption")
        Me.BarButtonItemFavAddExcel.Id = 124
        Me.BarButtonItemFavAddExcel.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.ExcelKT
        Me.BarButtonItemFavAddExcel.Name = "BarButtonItemFavAddExcel"
        Me.BarButtonItemFavAddExcel.Tag = "1"
        '
        'BarButtonItemFavAddPivot
        '
        Me.BarButtonItemFavAddPivot.Caption = resources.GetString("BarButtonItemFavAddPivot.Caption")
        Me.BarButtonItemFavAddPivot.Id = 123
        Me.BarButtonItemFavAddPivot.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.bopivotchart_16x16
        Me.BarButtonItemFavAddPivot.Name = "BarButtonItemFavAddPivot"
        Me.BarButtonItemFavAddPivot.Tag = "2"
        '
        'BarButtonItemFavAddDash
        '
        Me.BarButtonItemFavAddDash.Caption = "Dashboard"
        Me.BarButtonItemFavAddDash.Id = 125
        Me.BarButtonItemFavAddDash.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarButtonItemFavAddDash.Name = "BarButtonItemFavAddDash"
        Me.BarButtonItemFavAddDash.Tag = "3"
        '
        'BarButtonItemFavAddTlac
        '
        Me.BarButtonItemFavAddTlac.Caption = resources.GetString("BarButtonItemFavAddTlac.Caption")
        Me.BarButtonItemFavAddTlac.Id = 126
        Me.BarButtonItemFavAddTlac.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Report
        Me.BarButtonItemFavAddTlac.Name = "BarButtonItemFavAddTlac"
        Me.BarButtonItemFavAddTlac.Tag = "4"
        '
        'BarButtonItemFavAddDXExcel
        '
        Me.BarButtonItemFavAddDXExcel.Caption = resources.GetString("BarButtonItemFavAddDXExcel.Caption")
        Me.BarButtonItemFavAddDXExcel.Id = 127
        Me.BarButtonItemFavAddDXExcel.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Action_Export_ToExcel
        Me.BarButtonItemFavAddDXExcel.Name = "BarButtonItemFavAddDXExcel"
        Me.BarButtonItemFavAddDXExcel.Tag = "5"
        '
        'BarButtonExport
        '
        Me.BarButtonExport.Caption = resources.GetString("BarButtonExport.Caption")
        Me.BarButtonExport.Id = 130
        Me.BarButtonExport.Name = "BarButtonExport"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = resources.GetString("BarButtonItem1.Caption")
        Me.BarButtonItem1.Id = 131
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'uPanelGridBiPrehlad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridBiPrehlad"
        Me.RokVisible = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarButtonItemBiExcelKT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiPivotTable As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiDashboard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiRawData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiSQL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBiCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExcelDefault As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExcelAktualizujBezPrehladu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BPopupMenuExcel As bPopupMenu
    Friend WithEvents BarButtonItemReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExcelDx As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBi2Xml As BarButtonItem
    Friend WithEvents BarButtonItemExcelParametre As BarButtonItem
    Friend WithEvents BarButtonItemExcelOtvor As BarButtonItem
    Friend WithEvents BarButtonItemQueryBuilder As BarButtonItem
    Friend WithEvents BarSubItemAddFavorites As BarSubItem
    Friend WithEvents BarButtonItemFavAddExcel As BarButtonItem
    Friend WithEvents BarButtonItemFavAddPivot As BarButtonItem
    Friend WithEvents BarButtonItemFavAddDash As BarButtonItem
    Friend WithEvents BarButtonItemFavAddTlac As BarButtonItem
    Friend WithEvents BarButtonItemFavAddDXExcel As BarButtonItem
    Friend WithEvents BarHeaderItem1 As BarHeaderItem
    Friend WithEvents BarButtonReportToPdf As BarButtonItem
    Friend WithEvents BPopupMenuReport As bPopupMenu
    Friend WithEvents BarButtonExport As BarButtonItem
    Friend WithEvents BarButtonItem1 As BarButtonItem
End Class
