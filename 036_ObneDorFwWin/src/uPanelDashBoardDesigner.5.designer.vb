Partial Class uPanelDashBoardDesigner
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelDashBoardDesigner))
        CType(Me.ClipboardRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FontRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParagraphRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditingRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InsertRibbonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TablesRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IllustrationsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinksRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymbolsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageLayoutRibbonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageBackgroundRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableDesignRibbonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableStyleOptionsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableStylesRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableDrawBordersRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableLayoutRibbonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableTableRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableRowsAndColumnsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableMergeRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableCellSizeRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableAlignmentRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FloatingPictureToolsFormatPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FloatingPictureToolsShapeStylesPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FloatingPictureToolsArrangePageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomeRibbonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InsertRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemOperationRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DashboardDesignRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuickAccessHistoryRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupOperationRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSourceRibbonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSourceRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSourceFilteringRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SqlDataSourceQueryRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtractSourceRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewRibbonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkinsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DashboardPopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DashboardBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CutItem1
        '
        '
        'CopyItem1
        '
        '
        'ClipboardRibbonPageGroup1
        '
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.CutItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.CopyItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.PasteSpecialItem1)
        Me.ClipboardRibbonPageGroup1.Name = "ClipboardRibbonPageGroup1"
        '
        'BarButtonGroup1
        '
        '
        'BarButtonGroup2
        '
        '
        'BarButtonGroup3
        '
        '
        'FontRibbonPageGroup1
        '
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup2)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup3)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ChangeTextCaseItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.ClearFormattingItem1)
        Me.FontRibbonPageGroup1.Name = "FontRibbonPageGroup1"
        '
        'BarButtonGroup4
        '
        '
        'BarButtonGroup5
        '
        '
        'BarButtonGroup6
        '
        '
        'BarButtonGroup7
        '
        '
        'ParagraphRibbonPageGroup1
        '
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup4)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup5)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup6)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup7)
        Me.ParagraphRibbonPageGroup1.Name = "ParagraphRibbonPageGroup1"
        '
        'FindItem1
        '
        '
        'ReplaceItem1
        '
        '
        'EditingRibbonPageGroup1
        '
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.FindItem1)
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.ReplaceItem1)
        Me.EditingRibbonPageGroup1.Name = "EditingRibbonPageGroup1"
        '
        'InsertRibbonPage1
        '
        Me.InsertRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TablesRibbonPageGroup1, Me.IllustrationsRibbonPageGroup1, Me.LinksRibbonPageGroup1, Me.SymbolsRibbonPageGroup1})
        Me.InsertRibbonPage1.Name = "InsertRibbonPage1"
        Me.InsertRibbonPage1.Visible = False
        '
        'TablesRibbonPageGroup1
        '
        Me.TablesRibbonPageGroup1.AllowTextClipping = False
        Me.TablesRibbonPageGroup1.ItemLinks.Add(Me.InsertTableItem1)
        Me.TablesRibbonPageGroup1.Name = "TablesRibbonPageGroup1"
        '
        'InsertPictureItem1
        '
        '
        'InsertFloatingPictureItem1
        '
        '
        'IllustrationsRibbonPageGroup1
        '
        Me.IllustrationsRibbonPageGroup1.ItemLinks.Add(Me.InsertPictureItem1)
        Me.IllustrationsRibbonPageGroup1.ItemLinks.Add(Me.InsertFloatingPictureItem1)
        Me.IllustrationsRibbonPageGroup1.Name = "IllustrationsRibbonPageGroup1"
        '
        'InsertBookmarkItem1
        '
        '
        'InsertHyperlinkItem1
        '
        '
        'LinksRibbonPageGroup1
        '
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.InsertBookmarkItem1)
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.InsertHyperlinkItem1)
        Me.LinksRibbonPageGroup1.Name = "LinksRibbonPageGroup1"
        '
        'SymbolsRibbonPageGroup1
        '
        Me.SymbolsRibbonPageGroup1.AllowTextClipping = False
        Me.SymbolsRibbonPageGroup1.ItemLinks.Add(Me.InsertSymbolItem1)
        Me.SymbolsRibbonPageGroup1.Name = "SymbolsRibbonPageGroup1"
        '
        'PageLayoutRibbonPage1
        '
        Me.PageLayoutRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PageBackgroundRibbonPageGroup1})
        Me.PageLayoutRibbonPage1.Name = "PageLayoutRibbonPage1"
        Me.PageLayoutRibbonPage1.Visible = False
        '
        'PageBackgroundRibbonPageGroup1
        '
        Me.PageBackgroundRibbonPageGroup1.AllowTextClipping = False
        Me.PageBackgroundRibbonPageGroup1.ItemLinks.Add(Me.ChangePageColorItem1)
        Me.PageBackgroundRibbonPageGroup1.Name = "PageBackgroundRibbonPageGroup1"
        '
        'TableDesignRibbonPage1
        '
        Me.TableDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TableStyleOptionsRibbonPageGroup1, Me.TableStylesRibbonPageGroup1, Me.TableDrawBordersRibbonPageGroup1})
        Me.TableDesignRibbonPage1.Name = "TableDesignRibbonPage1"
        Me.TableDesignRibbonPage1.Visible = False
        '
        'ToggleFirstRowItem1
        '
        '
        'ToggleLastRowItem1
        '
        '
        'ToggleBandedRowsItem1
        '
        '
        'ToggleFirstColumnItem1
        '
        '
        'ToggleLastColumnItem1
        '
        '
        'ToggleBandedColumnsItem1
        '
        '
        'TableStyleOptionsRibbonPageGroup1
        '
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleFirstRowItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleLastRowItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleBandedRowsItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleFirstColumnItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleLastColumnItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleBandedColumnsItem1)
        Me.TableStyleOptionsRibbonPageGroup1.Name = "TableStyleOptionsRibbonPageGroup1"
        '
        'GalleryChangeTableStyleItem1
        '
        '
        'TableStylesRibbonPageGroup1
        '
        Me.TableStylesRibbonPageGroup1.ItemLinks.Add(Me.GalleryChangeTableStyleItem1)
        Me.TableStylesRibbonPageGroup1.Name = "TableStylesRibbonPageGroup1"
        '
        'ChangeTableBorderLineStyleItem1
        '
        '
        'ChangeTableBorderLineWeightItem1
        '
        '
        'ChangeTableBorderColorItem1
        '
        '
        'ChangeTableBordersItem1
        '
        '
        'ChangeTableCellsShadingItem1
        '
        '
        'TableDrawBordersRibbonPageGroup1
        '
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBorderLineStyleItem1)
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBorderLineWeightItem1)
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBorderColorItem1)
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBordersItem1)
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableCellsShadingItem1)
        Me.TableDrawBordersRibbonPageGroup1.Name = "TableDrawBordersRibbonPageGroup1"
        '
        'TableLayoutRibbonPage1
        '
        Me.TableLayoutRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TableTableRibbonPageGroup1, Me.TableRowsAndColumnsRibbonPageGroup1, Me.TableMergeRibbonPageGroup1, Me.TableCellSizeRibbonPageGroup1, Me.TableAlignmentRibbonPageGroup1})
        Me.TableLayoutRibbonPage1.Name = "TableLayoutRibbonPage1"
        Me.TableLayoutRibbonPage1.Visible = False
        '
        'SelectTableElementsItem1
        '
        '
        'ToggleShowTableGridLinesItem1
        '
        '
        'ShowTablePropertiesFormItem1
        '
        '
        'TableTableRibbonPageGroup1
        '
        Me.TableTableRibbonPageGroup1.ItemLinks.Add(Me.SelectTableElementsItem1)
        Me.TableTableRibbonPageGroup1.ItemLinks.Add(Me.ToggleShowTableGridLinesItem1)
        Me.TableTableRibbonPageGroup1.ItemLinks.Add(Me.ShowTablePropertiesFormItem1)
        Me.TableTableRibbonPageGroup1.Name = "TableTableRibbonPageGroup1"
        '
        'DeleteTableElementsItem1
        '
        '
        'InsertTableRowAboveItem1
        '
        '
        'InsertTableRowBelowItem1
        '
        '
        'InsertTableColumnToLeftItem1
        '
        '
        'InsertTableColumnToRightItem1
        '
        '
        'TableRowsAndColumnsRibbonPageGroup1
        '
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.DeleteTableElementsItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableRowAboveItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableRowBelowItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableColumnToLeftItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableColumnToRightItem1)
        Me.TableRowsAndColumnsRibbonPageGroup1.Name = "TableRowsAndColumnsRibbonPageGroup1"
        '
        'MergeTableCellsItem1
        '
        '
        'ShowSplitTableCellsForm1
        '
        '
        'SplitTableItem1
        '
        '
        'TableMergeRibbonPageGroup1
        '
        Me.TableMergeRibbonPageGroup1.ItemLinks.Add(Me.MergeTableCellsItem1)
        Me.TableMergeRibbonPageGroup1.ItemLinks.Add(Me.ShowSplitTableCellsForm1)
        Me.TableMergeRibbonPageGroup1.ItemLinks.Add(Me.SplitTableItem1)
        Me.TableMergeRibbonPageGroup1.Name = "TableMergeRibbonPageGroup1"
        '
        'TableCellSizeRibbonPageGroup1
        '
        Me.TableCellSizeRibbonPageGroup1.AllowTextClipping = False
        Me.TableCellSizeRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableAutoFitItem1)
        Me.TableCellSizeRibbonPageGroup1.Name = "TableCellSizeRibbonPageGroup1"
        '
        'ToggleTableCellsTopLeftAlignmentItem1
        '
        '
        'ToggleTableCellsMiddleLeftAlignmentItem1
        '
        '
        'ToggleTableCellsBottomLeftAlignmentItem1
        '
        '
        'ToggleTableCellsTopCenterAlignmentItem1
        '
        '
        'ToggleTableCellsMiddleCenterAlignmentItem1
        '
        '
        'ToggleTableCellsBottomCenterAlignmentItem1
        '
        '
        'ToggleTableCellsTopRightAlignmentItem1
        '
        '
        'ToggleTableCellsMiddleRightAlignmentItem1
        '
        '
        'ToggleTableCellsBottomRightAlignmentItem1
        '
        '
        'ShowTableOptionsFormItem1
        '
        '
        'TableAlignmentRibbonPageGroup1
        '
        Me.TableAlignmentRibbonPageGroup1.Glyph = CType(resources.GetObject("TableAlignmentRibbonPageGroup1.Glyph"), System.Drawing.Image)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsTopLeftAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsMiddleLeftAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsBottomLeftAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsTopCenterAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsMiddleCenterAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsBottomCenterAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsTopRightAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsMiddleRightAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsBottomRightAlignmentItem1)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ShowTableOptionsFormItem1)
        Me.TableAlignmentRibbonPageGroup1.Name = "TableAlignmentRibbonPageGroup1"
        '
        'FloatingPictureToolsFormatPage1
        '
        Me.FloatingPictureToolsFormatPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FloatingPictureToolsShapeStylesPageGroup1, Me.FloatingPictureToolsArrangePageGroup1})
        Me.FloatingPictureToolsFormatPage1.Name = "FloatingPictureToolsFormatPage1"
        Me.FloatingPictureToolsFormatPage1.Visible = False
        '
        'ChangeFloatingObjectFillColorItem1
        '
        '
        'ChangeFloatingObjectOutlineColorItem1
        '
        '
        'ChangeFloatingObjectOutlineWeightItem1
        '
        '
        'FloatingPictureToolsShapeStylesPageGroup1
        '
        Me.FloatingPictureToolsShapeStylesPageGroup1.ItemLinks.Add(Me.ChangeFloatingObjectFillColorItem1)
        Me.FloatingPictureToolsShapeStylesPageGroup1.ItemLinks.Add(Me.ChangeFloatingObjectOutlineColorItem1)
        Me.FloatingPictureToolsShapeStylesPageGroup1.ItemLinks.Add(Me.ChangeFloatingObjectOutlineWeightItem1)
        Me.FloatingPictureToolsShapeStylesPageGroup1.Name = "FloatingPictureToolsShapeStylesPageGroup1"
        '
        'ChangeFloatingObjectTextWrapTypeItem1
        '
        '
        'ChangeFloatingObjectAlignmentItem1
        '
        '
        'FloatingObjectBringForwardSubItem1
        '
        '
        'FloatingObjectSendBackwardSubItem1
        '
        '
        'FloatingPictureToolsArrangePageGroup1
        '
        Me.FloatingPictureToolsArrangePageGroup1.ItemLinks.Add(Me.ChangeFloatingObjectTextWrapTypeItem1)
        Me.FloatingPictureToolsArrangePageGroup1.ItemLinks.Add(Me.ChangeFloatingObjectAlignmentItem1)
        Me.FloatingPictureToolsArrangePageGroup1.ItemLinks.Add(Me.FloatingObjectBringForwardSubItem1)
        Me.FloatingPictureToolsArrangePageGroup1.ItemLinks.Add(Me.FloatingObjectSendBackwardSubItem1)
        Me.FloatingPictureToolsArrangePageGroup1.Name = "FloatingPictureToolsArrangePageGroup1"
        '
        'HomeRibbonPage1
        '
        Me.HomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FileRibbonPageGroup1, Me.HistoryRibbonPageGroup1, Me.InsertRibbonPageGroup1, Me.ItemOperationRibbonPageGroup1, Me.DashboardDesignRibbonPageGroup1, Me.QuickAccessHistoryRibbonPageGroup1, Me.GroupOperationRibbonPageGroup1})
        Me.HomeRibbonPage1.Name = "HomeRibbonPage1"
        '
        'FileNewBarItem1
        '
        '
        'FileOpenBarItem1
        '
        '
        'FileSaveBarItem1
        '
        '
        'FileSaveAsBarItem1
        '
        '
        'FileRibbonPageGroup1
        '
        Me.FileRibbonPageGroup1.ItemLinks.Add(Me.FileNewBarItem1)
        Me.FileRibbonPageGroup1.ItemLinks.Add(Me.FileOpenBarItem1)
        Me.FileRibbonPageGroup1.ItemLinks.Add(Me.FileSaveBarItem1)
        Me.FileRibbonPageGroup1.ItemLinks.Add(Me.FileSaveAsBarItem1)
        Me.FileRibbonPageGroup1.Name = "FileRibbonPageGroup1"
        '
        'UndoBarItem1
        '
        '
        'RedoBarItem1
        '
        '
        'HistoryRibbonPageGroup1
        '
        Me.HistoryRibbonPageGroup1.ItemLinks.Add(Me.UndoBarItem1)
        Me.HistoryRibbonPageGroup1.ItemLinks.Add(Me.RedoBarItem1)
        Me.HistoryRibbonPageGroup1.Name = "HistoryRibbonPageGroup1"
        '
        'InsertPivotBarItem1
        '
        '
        'InsertGridBarItem1
        '
        '
        'InsertChartBarItem1
        '
        '
        'InsertPiesBarItem1
        '
        '
        'InsertGaugesBarItem1
        '
        '
        'InsertCardsBarItem1
        '
        '
        'InsertChoroplethMapBarItem1
        '
        '
        'InsertRangeFilterBarItem1
        '
        '
        'InsertTextBoxBarItem1
        '
        '
        'InsertGeoPointMapBarSubItem1
        '
        '
        'InsertFilterElementSubItem1
        '
        '
        'InsertGroupBarItem1
        '
        '
        'InsertScatterChartBarItem1
        '
        '
        'InsertImagesBarSubItem1
        '
        '
        'InsertTreemapBarItem1
        '
        '
        'InsertRibbonPageGroup1
        '
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertPivotBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertGridBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertChartBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertPiesBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertGaugesBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertCardsBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertChoroplethMapBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertRangeFilterBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertTextBoxBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertGeoPointMapBarSubItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertFilterElementSubItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertGroupBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertScatterChartBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertImagesBarSubItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertTreemapBarItem1)
        Me.InsertRibbonPageGroup1.Name = "InsertRibbonPageGroup1"
        '
        'DuplicateItemBarItem1
        '
        '
        'DeleteItemBarItem1
        '
        '
        'RemoveDataItemsBarItem1
        '
        '
        'TransposeItemBarItem1
        '
        '
        'EditRulesBarItem1
        '
        '
        'ConvertDashboardItemTypeBarItem1
        '
        '
        'ItemOperationRibbonPageGroup1
        '
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.DuplicateItemBarItem1)
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.DeleteItemBarItem1)
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.RemoveDataItemsBarItem1)
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.TransposeItemBarItem1)
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.EditRulesBarItem1)
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.ConvertDashboardItemTypeBarItem1)
        Me.ItemOperationRibbonPageGroup1.Name = "ItemOperationRibbonPageGroup1"
        Me.ItemOperationRibbonPageGroup1.Visible = False
        '
        'DashboardTitleBarItem1
        '
        '
        'SetCurrencyCultureBarItem1
        '
        '
        'DashboardColorSchemeBarItem1
        '
        '
        'DashboardAutomaticUpdatesBarItem1
        '
        '
        'UpdateDataBarItem1
        '
        '
        'DashboardParametersBarItem1
        '
        '
        'DashboardDesignRibbonPageGroup1
        '
        Me.DashboardDesignRibbonPageGroup1.ItemLinks.Add(Me.DashboardTitleBarItem1)
        Me.DashboardDesignRibbonPageGroup1.ItemLinks.Add(Me.SetCurrencyCultureBarItem1)
        Me.DashboardDesignRibbonPageGroup1.ItemLinks.Add(Me.DashboardColorSchemeBarItem1)
        Me.DashboardDesignRibbonPageGroup1.ItemLinks.Add(Me.DashboardAutomaticUpdatesBarItem1)
        Me.DashboardDesignRibbonPageGroup1.ItemLinks.Add(Me.UpdateDataBarItem1)
        Me.DashboardDesignRibbonPageGroup1.ItemLinks.Add(Me.DashboardParametersBarItem1)
        Me.DashboardDesignRibbonPageGroup1.Name = "DashboardDesignRibbonPageGroup1"
        '
        'QuickAccessUndoBarItem1
        '
        '
        'QuickAccessRedoBarItem1
        '
        '
        'QuickAccessHistoryRibbonPageGroup1
        '
        Me.QuickAccessHistoryRibbonPageGroup1.ItemLinks.Add(Me.QuickAccessUndoBarItem1)
        Me.QuickAccessHistoryRibbonPageGroup1.ItemLinks.Add(Me.QuickAccessRedoBarItem1)
        Me.QuickAccessHistoryRibbonPageGroup1.Name = "QuickAccessHistoryRibbonPageGroup1"
        Me.QuickAccessHistoryRibbonPageGroup1.Visible = False
        '
        'DeleteGroupBarItem1
        '
        '
        'GroupOperationRibbonPageGroup1
        '
        Me.GroupOperationRibbonPageGroup1.ItemLinks.Add(Me.DeleteGroupBarItem1)
        Me.GroupOperationRibbonPageGroup1.Name = "GroupOperationRibbonPageGroup1"
        Me.GroupOperationRibbonPageGroup1.Visible = False
        '
        'DataSourceRibbonPage1
        '
        Me.DataSourceRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DataSourceRibbonPageGroup1, Me.DataSourceFilteringRibbonPageGroup1, Me.SqlDataSourceQueryRibbonPageGroup1, Me.ExtractSourceRibbonPageGroup1})
        Me.DataSourceRibbonPage1.Name = "DataSourceRibbonPage1"
        '
        'NewDataSourceBarItem1
        '
        '
        'DeleteDataSourceBarItem1
        '
        '
        'RenameDataSourceBarItem1
        '
        '
        'ServerModeBarItem1
        '
        '
        'EditSqlConnectionBarItem1
        '
        '
        'EditOlapConnectionBarItem1
        '
        '
        'EditObjectDataSourceBarItem1
        '
        '
        'EditEFDataSourceBarItem1
        '
        '
        'EditExcelDataSourceBarItem1
        '
        '
        'EditExtractOptionsBarItem1
        '
        '
        'UpateDataExtractBarItem1
        '
        '
        'AddCalculatedFieldBarItem1
        '
        '
        'DataSourceRibbonPageGroup1
        '
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.NewDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.DeleteDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.RenameDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.ServerModeBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.EditSqlConnectionBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.EditOlapConnectionBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.EditObjectDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.EditEFDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.EditExcelDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.EditExtractOptionsBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.UpateDataExtractBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.AddCalculatedFieldBarItem1)
        Me.DataSourceRibbonPageGroup1.Name = "DataSourceRibbonPageGroup1"
        '
        'EditDataSourceFilterBarItem1
        '
        '
        'ClearDataSourceFilterBarItem1
        '
        '
        'DataSourceFilteringRibbonPageGroup1
        '
        Me.DataSourceFilteringRibbonPageGroup1.ItemLinks.Add(Me.EditDataSourceFilterBarItem1)
        Me.DataSourceFilteringRibbonPageGroup1.ItemLinks.Add(Me.ClearDataSourceFilterBarItem1)
        Me.DataSourceFilteringRibbonPageGroup1.Name = "DataSourceFilteringRibbonPageGroup1"
        Me.DataSourceFilteringRibbonPageGroup1.Visible = False
        '
        'AddQueryBarItem1
        '
        '
        'EditQueryBarItem1
        '
        '
        'RenameQueryBarItem1
        '
        '
        'EditQueryFilterBarItem1
        '
        '
        'DeleteQueryBarItem1
        '
        '
        'SqlDataSourceQueryRibbonPageGroup1
        '
        Me.SqlDataSourceQueryRibbonPageGroup1.ItemLinks.Add(Me.AddQueryBarItem1)
        Me.SqlDataSourceQueryRibbonPageGroup1.ItemLinks.Add(Me.EditQueryBarItem1)
        Me.SqlDataSourceQueryRibbonPageGroup1.ItemLinks.Add(Me.RenameQueryBarItem1)
        Me.SqlDataSourceQueryRibbonPageGroup1.ItemLinks.Add(Me.EditQueryFilterBarItem1)
        Me.SqlDataSourceQueryRibbonPageGroup1.ItemLinks.Add(Me.DeleteQueryBarItem1)
        Me.SqlDataSourceQueryRibbonPageGroup1.Name = "SqlDataSourceQueryRibbonPageGroup1"
        Me.SqlDataSourceQueryRibbonPageGroup1.Visible = False
        '
        'EditExtractSourceConnectionBarItem1
        '
        '
        'EditExtractSourceBarItem1
        '
        '
        'EditExtractSourceQueryBarItem1
        '
        '
        'ExtractSourceRibbonPageGroup1
        '
        Me.ExtractSourceRibbonPageGroup1.ItemLinks.Add(Me.EditExtractSourceConnectionBarItem1)
        Me.ExtractSourceRibbonPageGroup1.ItemLinks.Add(Me.EditExtractSourceBarItem1)
        Me.ExtractSourceRibbonPageGroup1.ItemLinks.Add(Me.EditExtractSourceQueryBarItem1)
        Me.ExtractSourceRibbonPageGroup1.Name = "ExtractSourceRibbonPageGroup1"
        Me.ExtractSourceRibbonPageGroup1.Visible = False
        '
        'ViewRibbonPage1
        '
        Me.ViewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.SkinsRibbonPageGroup1})
        Me.ViewRibbonPage1.Name = "ViewRibbonPage1"
        '
        'DashboardSkinsBarItem1
        '
        '
        'SkinsRibbonPageGroup1
        '
        Me.SkinsRibbonPageGroup1.ItemLinks.Add(Me.DashboardSkinsBarItem1)
        Me.SkinsRibbonPageGroup1.Name = "SkinsRibbonPageGroup1"
        '
        'DashboardPopupMenu1
        '
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.DuplicateItemBarItem1, True)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.DeleteItemBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.ConvertDashboardItemTypeBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.RemoveDataItemsBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.TransposeItemBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.EditRulesBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.EditItemNamesBarItem1, True)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.DeleteGroupBarItem1, True)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.EditFilterBarItem1, True)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.UpdateDataBarItem1, True)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.MapLoadBarItem1, True)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.MapImportBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.MapDefaultShapefileBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.MapFullExtentBarItem1, True)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.ImageLoadBarItem1, True)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.ImageImportBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.TextBoxEditTextBarItem1, True)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.TextBoxInsertFieldBarItem1)
        Me.DashboardPopupMenu1.ItemLinks.Add(Me.RangeFilterEditDateTimePeriodsBarItem1, True)
        Me.DashboardPopupMenu1.Name = "DashboardPopupMenu1"
        Me.DashboardPopupMenu1.Ribbon = Me.RibbonControl1
        '
        'DashboardBarController1
        '
        Me.DashboardBarController1.BarItems.Add(Me.FileNewBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.FileOpenBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.FileSaveBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.FileSaveAsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.UndoBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.RedoBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.NewDataSourceBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DeleteDataSourceBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.EditDataSourceFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ClearDataSourceFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertPivotBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertGridBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertChartBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertPiesBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertGaugesBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertCardsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertChoroplethMapBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertRangeFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertTextBoxBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DuplicateItemBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DeleteItemBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DashboardTitleBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.SetCurrencyCultureBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DashboardSkinsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.EditFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ClearFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MasterFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DrillDownBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ChartTargetDimensionsArgumentsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ChartTargetDimensionsSeriesBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieTargetDimensionsArgumentsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieTargetDimensionsSeriesBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ShowItemCaptionBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.EditItemNamesBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ContentAutoArrangeBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ContentArrangeInColumnsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ContentArrangeInRowsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ContentArrangementCountBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ChartRotateBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ChartXAxisSettingsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ChartYAxisSettingsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ChartShowLegendBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsDataLabelsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsDataLabelsNoneBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsDataLabelArgumentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsDataLabelsValueBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsDataLabelsArgumentAndValueBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsDataLabelsPercentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsDataLabelsValueAndPercentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsDataLabelsArgumentAndPercentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieTooltipsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsTooltipsNoneBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsTooltipsArgumentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsTooltipsValueBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsTooltipsArgumentAndValueBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsTooltipsPercentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsTooltipsValueAndPercentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsTooltipsArgumentAndPercentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieStylePieBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieStyleDonutBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PieShowCaptionsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.GaugeStyleFullCircularBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.GaugeStyleHalfCircularBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.GaugeStyleLeftQuarterCircularBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.GaugeStyleRightQuarterCircularBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.GaugeStyleThreeForthCircularBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.GaugeStyleLinearHorizontalBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.GaugeStyleLinearVerticalBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.GaugeShowCaptionsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageLoadBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageImportBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageSizeModeClipBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageSizeModeStretchBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageSizeModeSqueezeBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageSizeModeZoomBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageAlignmentTopLeftBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageAlignmentCenterLeftBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageAlignmentBottomLeftBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageAlignmentTopCenterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageAlignmentCenterCenterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageAlignmentBottomCenterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageAlignmentTopRightBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageAlignmentCenterRightBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ImageAlignmentBottomRightBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PivotInitialStateBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PivotAutoExpandColumnBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.PivotAutoExpandRowBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapShowLegendBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapLoadBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapImportBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapDefaultShapefileBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapWorldCountriesBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapEuropeBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapAsiaBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapNorthAmericaBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapSouthAmericaBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapAfricaBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapUSABarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.MapCanadaBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.QuickAccessUndoBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.QuickAccessRedoBarItem1)
        CType(Me.ClipboardRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FontRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParagraphRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditingRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InsertRibbonPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TablesRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IllustrationsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinksRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymbolsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageLayoutRibbonPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageBackgroundRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableDesignRibbonPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableStyleOptionsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableStylesRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableDrawBordersRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableLayoutRibbonPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableTableRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableRowsAndColumnsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableMergeRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableCellSizeRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableAlignmentRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FloatingPictureToolsFormatPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FloatingPictureToolsShapeStylesPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FloatingPictureToolsArrangePageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomeRibbonPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InsertRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemOperationRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DashboardDesignRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuickAccessHistoryRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupOperationRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSourceRibbonPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSourceRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSourceFilteringRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SqlDataSourceQueryRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtractSourceRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewRibbonPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkinsRibbonPageGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DashboardPopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DashboardBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
