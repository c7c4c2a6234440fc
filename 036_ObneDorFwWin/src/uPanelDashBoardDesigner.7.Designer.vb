Imports DevExpress.XtraPivotGrid
Imports ObneDor.Fw.Base
Imports DevExpress.XtraPrinting
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.DXperience.Demos
Imports System.ComponentModel
Imports DevExpress.Utils.Commands
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraRichEdit.Commands
Imports System.Drawing
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.Dashboard
Imports DevExpress.DashboardCommon
Imports DevExpress.DashboardCommon.ViewModel
Imports DevExpress.DashboardWin
Imports DevExpress.DashboardWin.Bars
Imports DevExpress.DashboardWin.Commands
Imports DevExpress.XtraBars.Commands
Imports DevExpress.XtraBars.Commands.Ribbon

Partial Class uPanelDashBoardDesigner
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelDashBoardDesigner))
        Dim chartInsideHorizontalLegendGalleryGroup As DevExpress.DashboardWin.Bars.ChartInsideHorizontalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.ChartInsideHorizontalLegendGalleryGroup()
        Dim chartLegendInsideTopLeftHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideTopLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopLeftHorizontalGalleryItem()
        Dim chartLegendInsideTopCenterHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideTopCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopCenterHorizontalGalleryItem()
        Dim chartLegendInsideTopRightHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideTopRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopRightHorizontalGalleryItem()
        Dim chartLegendInsideBottomLeftHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomLeftHorizontalGalleryItem()
        Dim chartLegendInsideBottomCenterHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomCenterHorizontalGalleryItem()
        Dim chartLegendInsideBottomRightHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomRightHorizontalGalleryItem()
        Dim chartInsideVerticalLegendGalleryGroup As DevExpress.DashboardWin.Bars.ChartInsideVerticalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.ChartInsideVerticalLegendGalleryGroup()
        Dim chartLegendInsideTopLeftVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideTopLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopLeftVerticalGalleryItem()
        Dim chartLegendInsideTopCenterVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideTopCenterVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopCenterVerticalGalleryItem()
        Dim chartLegendInsideTopRightVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideTopRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopRightVerticalGalleryItem()
        Dim chartLegendInsideBottomLeftVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomLeftVerticalGalleryItem()
        Dim chartLegendInsideBottomCenterVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomCenterVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomCenterVerticalGalleryItem()
        Dim chartLegendInsideBottomRightVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomRightVerticalGalleryItem()
        Dim chartOutsideHorizontalLegendGalleryGroup As DevExpress.DashboardWin.Bars.ChartOutsideHorizontalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.ChartOutsideHorizontalLegendGalleryGroup()
        Dim chartLegendOutsideTopLeftHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopLeftHorizontalGalleryItem()
        Dim chartLegendOutsideTopCenterHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopCenterHorizontalGalleryItem()
        Dim chartLegendOutsideTopRightHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopRightHorizontalGalleryItem()
        Dim chartLegendOutsideBottomLeftHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomLeftHorizontalGalleryItem()
        Dim chartLegendOutsideBottomCenterHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomCenterHorizontalGalleryItem()
        Dim chartLegendOutsideBottomRightHorizontalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomRightHorizontalGalleryItem()
        Dim chartOutsideVerticalLegendGalleryGroup As DevExpress.DashboardWin.Bars.ChartOutsideVerticalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.ChartOutsideVerticalLegendGalleryGroup()
        Dim chartLegendOutsideTopLeftVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopLeftVerticalGalleryItem()
        Dim chartLegendOutsideTopRightVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopRightVerticalGalleryItem()
        Dim chartLegendOutsideBottomLeftVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomLeftVerticalGalleryItem()
        Dim chartLegendOutsideBottomRightVerticalGalleryItem As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomRightVerticalGalleryItem()
        ConvertToRangeFilterBarItem5.Name = "ConvertToRangeFilterBarItem5"
        ConvertToComboBoxBarItem4.Id = -1
        ConvertToComboBoxBarItem4.Name = "ConvertToComboBoxBarItem4"
        ConvertToListBoxBarItem4.Id = -1
        ConvertToListBoxBarItem4.Name = "ConvertToListBoxBarItem4"
        ConvertToTreeViewBarItem4.Id = -1
        ConvertToTreeViewBarItem4.Name = "ConvertToTreeViewBarItem4"
        ConvertToPivotBarItem6.Id = -1
        ConvertToPivotBarItem6.Name = "ConvertToPivotBarItem6"
        ConvertToGridBarItem6.Id = -1
        ConvertToGridBarItem6.Name = "ConvertToGridBarItem6"
        ConvertToChartBarItem6.Id = -1
        ConvertToChartBarItem6.Name = "ConvertToChartBarItem6"
        ConvertToScatterChartBarItem3.Id = -1
        ConvertToScatterChartBarItem3.Name = "ConvertToScatterChartBarItem3"
        ConvertToPieBarItem6.Id = -1
        ConvertToPieBarItem6.Name = "ConvertToPieBarItem6"
        ConvertToGaugeBarItem6.Id = -1
        ConvertToGaugeBarItem6.Name = "ConvertToGaugeBarItem6"
        ConvertToCardBarItem6.Id = -1
        ConvertToCardBarItem6.Name = "ConvertToCardBarItem6"
        ConvertToChoroplethMapBarItem6.Id = -1
        ConvertToChoroplethMapBarItem6.Name = "ConvertToChoroplethMapBarItem6"
        ConvertToBoundImageBarItem2.Id = -1
        ConvertToBoundImageBarItem2.Name = "ConvertToBoundImageBarItem2"
        ConvertToTextBoxBarItem2.Id = -1
        ConvertToTextBoxBarItem2.Name = "ConvertToTextBoxBarItem2"
        ConvertGeoPointMapBaseBarItem6.Id = -1
        CType(ConvertGeoPointMapBaseBarItem6, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ConvertToGeoPointMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToBubbleMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToPieMapBarItem1)})
        ConvertGeoPointMapBaseBarItem6.Name = "ConvertGeoPointMapBaseBarItem6"
        ConvertToGeoPointMapBarItem6.Id = -1
        ConvertToGeoPointMapBarItem6.Name = "ConvertToGeoPointMapBarItem6"
        ConvertToBubbleMapBarItem6.Id = -1
        ConvertToBubbleMapBarItem6.Name = "ConvertToBubbleMapBarItem6"
        ConvertToPieMapBarItem6.Id = -1
        ConvertToPieMapBarItem6.Name = "ConvertToPieMapBarItem6"
        ConvertToRangeFilterBarItem6.Id = -1
        ConvertToRangeFilterBarItem6.Name = "ConvertToRangeFilterBarItem6"
        ConvertToFilterElementsBaseBarItem2.Id = -1
        CType(ConvertToFilterElementsBaseBarItem2, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ConvertToComboBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToListBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToTreeViewBarItem1)})
        ConvertToFilterElementsBaseBarItem2.Name = "ConvertToFilterElementsBaseBarItem2"
        ConvertToComboBoxBarItem5.Id = -1
        ConvertToComboBoxBarItem5.Name = "ConvertToComboBoxBarItem5"
        ConvertToListBoxBarItem5.Id = -1
        ConvertToListBoxBarItem5.Name = "ConvertToListBoxBarItem5"
        ConvertToTreeViewBarItem5.Id = -1
        ConvertToTreeViewBarItem5.Name = "ConvertToTreeViewBarItem5"
        ConvertToPivotBarItem7.Id = -1
        ConvertToPivotBarItem7.Name = "ConvertToPivotBarItem7"
        ConvertToGridBarItem7.Id = -1
        ConvertToGridBarItem7.Name = "ConvertToGridBarItem7"
        ConvertToChartBarItem7.Id = -1
        ConvertToChartBarItem7.Name = "ConvertToChartBarItem7"
        ConvertToScatterChartBarItem4.Id = -1
        ConvertToScatterChartBarItem4.Name = "ConvertToScatterChartBarItem4"
        ConvertToPieBarItem7.Id = -1
        ConvertToPieBarItem7.Name = "ConvertToPieBarItem7"
        ConvertToGaugeBarItem7.Id = -1
        ConvertToGaugeBarItem7.Name = "ConvertToGaugeBarItem7"
        ConvertToCardBarItem7.Id = -1
        ConvertToCardBarItem7.Name = "ConvertToCardBarItem7"
        ConvertToChoroplethMapBarItem7.Id = -1
        ConvertToChoroplethMapBarItem7.Name = "ConvertToChoroplethMapBarItem7"
        ConvertToBoundImageBarItem3.Id = -1
        ConvertToBoundImageBarItem3.Name = "ConvertToBoundImageBarItem3"
        ConvertToTextBoxBarItem3.Id = -1
        ConvertToTextBoxBarItem3.Name = "ConvertToTextBoxBarItem3"
        ConvertGeoPointMapBaseBarItem7.Id = -1
        CType(ConvertGeoPointMapBaseBarItem7, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ConvertToGeoPointMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToBubbleMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToPieMapBarItem1)})
        ConvertGeoPointMapBaseBarItem7.Name = "ConvertGeoPointMapBaseBarItem7"
        ConvertToGeoPointMapBarItem7.Id = -1
        ConvertToGeoPointMapBarItem7.Name = "ConvertToGeoPointMapBarItem7"
        ConvertToBubbleMapBarItem7.Id = -1
        ConvertToBubbleMapBarItem7.Name = "ConvertToBubbleMapBarItem7"
        ConvertToPieMapBarItem7.Id = -1
        ConvertToPieMapBarItem7.Name = "ConvertToPieMapBarItem7"
        ConvertToRangeFilterBarItem7.Id = -1
        ConvertToRangeFilterBarItem7.Name = "ConvertToRangeFilterBarItem7"
        ConvertToFilterElementsBaseBarItem3.Id = -1
        CType(ConvertToFilterElementsBaseBarItem3, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ConvertToComboBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToListBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToTreeViewBarItem1)})
        ConvertToFilterElementsBaseBarItem3.Name = "ConvertToFilterElementsBaseBarItem3"
        ConvertToComboBoxBarItem6.Id = -1
        ConvertToComboBoxBarItem6.Name = "ConvertToComboBoxBarItem6"
        ConvertToListBoxBarItem6.Id = -1
        ConvertToListBoxBarItem6.Name = "ConvertToListBoxBarItem6"
        ConvertToTreeViewBarItem6.Id = -1
        ConvertToTreeViewBarItem6.Name = "ConvertToTreeViewBarItem6"
        TextBoxEditorBarController1.BarItems.Add(UndoItem1)
        TextBoxEditorBarController1.BarItems.Add(RedoItem1)
        TextBoxEditorBarController1.BarItems.Add(FileOpenItem1)
        TextBoxEditorBarController1.BarItems.Add(PasteItem1)
        TextBoxEditorBarController1.BarItems.Add(CutItem1)
        TextBoxEditorBarController1.BarItems.Add(CopyItem1)
        TextBoxEditorBarController1.BarItems.Add(PasteSpecialItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeFontNameItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeFontSizeItem1)
        TextBoxEditorBarController1.BarItems.Add(FontSizeIncreaseItem1)
        TextBoxEditorBarController1.BarItems.Add(FontSizeDecreaseItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFontBoldItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFontItalicItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFontUnderlineItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFontDoubleUnderlineItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFontStrikeoutItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFontDoubleStrikeoutItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFontSuperscriptItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFontSubscriptItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeFontColorItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeFontHighlightColorItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeTextCaseItem1)
        TextBoxEditorBarController1.BarItems.Add(MakeTextUpperCaseItem1)
        TextBoxEditorBarController1.BarItems.Add(MakeTextLowerCaseItem1)
        TextBoxEditorBarController1.BarItems.Add(CapitalizeEachWordCaseItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTextCaseItem1)
        TextBoxEditorBarController1.BarItems.Add(ClearFormattingItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleBulletedListItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleNumberingListItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleMultiLevelListItem1)
        TextBoxEditorBarController1.BarItems.Add(DecreaseIndentItem1)
        TextBoxEditorBarController1.BarItems.Add(IncreaseIndentItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleParagraphAlignmentLeftItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleParagraphAlignmentCenterItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleParagraphAlignmentRightItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleParagraphAlignmentJustifyItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleShowWhitespaceItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeParagraphLineSpacingItem1)
        TextBoxEditorBarController1.BarItems.Add(SetSingleParagraphSpacingItem1)
        TextBoxEditorBarController1.BarItems.Add(SetSesquialteralParagraphSpacingItem1)
        TextBoxEditorBarController1.BarItems.Add(SetDoubleParagraphSpacingItem1)
        TextBoxEditorBarController1.BarItems.Add(ShowLineSpacingFormItem1)
        TextBoxEditorBarController1.BarItems.Add(AddSpacingBeforeParagraphItem1)
        TextBoxEditorBarController1.BarItems.Add(RemoveSpacingBeforeParagraphItem1)
        TextBoxEditorBarController1.BarItems.Add(AddSpacingAfterParagraphItem1)
        TextBoxEditorBarController1.BarItems.Add(RemoveSpacingAfterParagraphItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeParagraphBackColorItem1)
        TextBoxEditorBarController1.BarItems.Add(GalleryChangeStyleItem1)
        TextBoxEditorBarController1.BarItems.Add(FindItem1)
        TextBoxEditorBarController1.BarItems.Add(ReplaceItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertTableItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertPictureItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertFloatingPictureItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertBookmarkItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertHyperlinkItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertSymbolItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangePageColorItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFirstRowItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleLastRowItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleBandedRowsItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleFirstColumnItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleLastColumnItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleBandedColumnsItem1)
        TextBoxEditorBarController1.BarItems.Add(GalleryChangeTableStyleItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeTableBorderLineStyleItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeTableBorderLineWeightItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeTableBorderColorItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeTableBordersItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsBottomBorderItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsTopBorderItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsLeftBorderItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsRightBorderItem1)
        TextBoxEditorBarController1.BarItems.Add(ResetTableCellsAllBordersItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsAllBordersItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsOutsideBorderItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsInsideBorderItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsInsideHorizontalBorderItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsInsideVerticalBorderItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleShowTableGridLinesItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeTableCellsShadingItem1)
        TextBoxEditorBarController1.BarItems.Add(SelectTableElementsItem1)
        TextBoxEditorBarController1.BarItems.Add(SelectTableCellItem1)
        TextBoxEditorBarController1.BarItems.Add(SelectTableColumnItem1)
        TextBoxEditorBarController1.BarItems.Add(SelectTableRowItem1)
        TextBoxEditorBarController1.BarItems.Add(SelectTableItem1)
        TextBoxEditorBarController1.BarItems.Add(ShowTablePropertiesFormItem1)
        TextBoxEditorBarController1.BarItems.Add(DeleteTableElementsItem1)
        TextBoxEditorBarController1.BarItems.Add(ShowDeleteTableCellsFormItem1)
        TextBoxEditorBarController1.BarItems.Add(DeleteTableColumnsItem1)
        TextBoxEditorBarController1.BarItems.Add(DeleteTableRowsItem1)
        TextBoxEditorBarController1.BarItems.Add(DeleteTableItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertTableRowAboveItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertTableRowBelowItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertTableColumnToLeftItem1)
        TextBoxEditorBarController1.BarItems.Add(InsertTableColumnToRightItem1)
        TextBoxEditorBarController1.BarItems.Add(MergeTableCellsItem1)
        TextBoxEditorBarController1.BarItems.Add(ShowSplitTableCellsForm1)
        TextBoxEditorBarController1.BarItems.Add(SplitTableItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableAutoFitItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableAutoFitContentsItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableAutoFitWindowItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableFixedColumnWidthItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsTopLeftAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsMiddleLeftAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsBottomLeftAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsTopCenterAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsMiddleCenterAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsBottomCenterAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsTopRightAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsMiddleRightAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(ToggleTableCellsBottomRightAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(ShowTableOptionsFormItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeFloatingObjectFillColorItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeFloatingObjectOutlineColorItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeFloatingObjectOutlineWeightItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeFloatingObjectTextWrapTypeItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectSquareTextWrapTypeItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectTightTextWrapTypeItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectThroughTextWrapTypeItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectTopAndBottomTextWrapTypeItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectBehindTextWrapTypeItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectInFrontOfTextWrapTypeItem1)
        TextBoxEditorBarController1.BarItems.Add(ChangeFloatingObjectAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectTopLeftAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectTopCenterAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectTopRightAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectMiddleLeftAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectMiddleCenterAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectMiddleRightAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectBottomLeftAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectBottomCenterAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(SetFloatingObjectBottomRightAlignmentItem1)
        TextBoxEditorBarController1.BarItems.Add(FloatingObjectBringForwardSubItem1)
        TextBoxEditorBarController1.BarItems.Add(FloatingObjectBringForwardItem1)
        TextBoxEditorBarController1.BarItems.Add(FloatingObjectBringToFrontItem1)
        TextBoxEditorBarController1.BarItems.Add(FloatingObjectBringInFrontOfTextItem1)
        TextBoxEditorBarController1.BarItems.Add(FloatingObjectSendBackwardSubItem1)
        TextBoxEditorBarController1.BarItems.Add(FloatingObjectSendBackwardItem1)
        TextBoxEditorBarController1.BarItems.Add(FloatingObjectSendToBackItem1)
        TextBoxEditorBarController1.BarItems.Add(FloatingObjectSendBehindTextItem1)
        TextBoxEditorBarController1.Designer = Me.DashboardDesigner1
        '
        'AddCalculatedFieldBarItem1
        '
        AddCalculatedFieldBarItem1.Id = 405
        AddCalculatedFieldBarItem1.Name = "AddCalculatedFieldBarItem1"
        '
        'InsertTreemapBarItem1
        '
        InsertTreemapBarItem1.Id = 406
        InsertTreemapBarItem1.Name = "InsertTreemapBarItem1"
        '
        'ConvertDashboardItemTypeBarItem1
        '
        ConvertDashboardItemTypeBarItem1.Id = 407
        ConvertDashboardItemTypeBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ConvertToPivotBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToGridBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToChartBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToScatterChartBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToPieBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToGaugeBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToCardBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToTreemapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToChoroplethMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertGeoPointMapBaseBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToRangeFilterBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToFilterElementsBaseBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToBoundImageBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToTextBoxBarItem1)})
        ConvertDashboardItemTypeBarItem1.Name = "ConvertDashboardItemTypeBarItem1"
        '
        'ConvertToPivotBarItem8
        '
        ConvertToPivotBarItem8.Id = -1
        ConvertToPivotBarItem8.Name = "ConvertToPivotBarItem8"
        '
        'ConvertToGridBarItem8
        '
        ConvertToGridBarItem8.Id = -1
        ConvertToGridBarItem8.Name = "ConvertToGridBarItem8"
        '
        'ConvertToChartBarItem8
        '
        ConvertToChartBarItem8.Id = -1
        ConvertToChartBarItem8.Name = "ConvertToChartBarItem8"
        '
        'ConvertToScatterChartBarItem5
        '
        ConvertToScatterChartBarItem5.Id = -1
        ConvertToScatterChartBarItem5.Name = "ConvertToScatterChartBarItem5"
        '
        'ConvertToPieBarItem8
        '
        ConvertToPieBarItem8.Id = -1
        ConvertToPieBarItem8.Name = "ConvertToPieBarItem8"
        '
        'ConvertToGaugeBarItem8
        '
        ConvertToGaugeBarItem8.Id = -1
        ConvertToGaugeBarItem8.Name = "ConvertToGaugeBarItem8"
        '
        'ConvertToCardBarItem8
        '
        ConvertToCardBarItem8.Id = -1
        ConvertToCardBarItem8.Name = "ConvertToCardBarItem8"
        '
        'ConvertToTreemapBarItem1
        '
        ConvertToTreemapBarItem1.Id = 408
        ConvertToTreemapBarItem1.Name = "ConvertToTreemapBarItem1"
        '
        'ConvertToChoroplethMapBarItem8
        '
        ConvertToChoroplethMapBarItem8.Id = -1
        ConvertToChoroplethMapBarItem8.Name = "ConvertToChoroplethMapBarItem8"
        '
        'ConvertGeoPointMapBaseBarItem8
        '
        ConvertGeoPointMapBaseBarItem8.Id = -1
        CType(ConvertGeoPointMapBaseBarItem8, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ConvertToGeoPointMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToBubbleMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToPieMapBarItem1)})
        ConvertGeoPointMapBaseBarItem8.Name = "ConvertGeoPointMapBaseBarItem8"
        '
        'ConvertToGeoPointMapBarItem8
        '
        ConvertToGeoPointMapBarItem8.Id = -1
        ConvertToGeoPointMapBarItem8.Name = "ConvertToGeoPointMapBarItem8"
        '
        'ConvertToBubbleMapBarItem8
        '
        ConvertToBubbleMapBarItem8.Id = -1
        ConvertToBubbleMapBarItem8.Name = "ConvertToBubbleMapBarItem8"
        '
        'ConvertToPieMapBarItem8
        '
        ConvertToPieMapBarItem8.Id = -1
        ConvertToPieMapBarItem8.Name = "ConvertToPieMapBarItem8"
        '
        'ConvertToRangeFilterBarItem8
        '
        ConvertToRangeFilterBarItem8.Id = -1
        ConvertToRangeFilterBarItem8.Name = "ConvertToRangeFilterBarItem8"
        '
        'ConvertToFilterElementsBaseBarItem4
        '
        ConvertToFilterElementsBaseBarItem4.Id = -1
        CType(ConvertToFilterElementsBaseBarItem4, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ConvertToComboBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToListBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(ConvertToTreeViewBarItem1)})
        ConvertToFilterElementsBaseBarItem4.Name = "ConvertToFilterElementsBaseBarItem4"
        '
        'ConvertToComboBoxBarItem7
        '
        ConvertToComboBoxBarItem7.Id = -1
        ConvertToComboBoxBarItem7.Name = "ConvertToComboBoxBarItem7"
        '
        'ConvertToListBoxBarItem7
        '
        ConvertToListBoxBarItem7.Id = -1
        ConvertToListBoxBarItem7.Name = "ConvertToListBoxBarItem7"
        '
        'ConvertToTreeViewBarItem7
        '
        ConvertToTreeViewBarItem7.Id = -1
        ConvertToTreeViewBarItem7.Name = "ConvertToTreeViewBarItem7"
        '
        'ConvertToBoundImageBarItem4
        '
        ConvertToBoundImageBarItem4.Id = -1
        ConvertToBoundImageBarItem4.Name = "ConvertToBoundImageBarItem4"
        '
        'ConvertToTextBoxBarItem4
        '
        ConvertToTextBoxBarItem4.Id = -1
        ConvertToTextBoxBarItem4.Name = "ConvertToTextBoxBarItem4"
        '
        'DashboardParametersBarItem1
        '
        DashboardParametersBarItem1.Id = 409
        DashboardParametersBarItem1.Name = "DashboardParametersBarItem1"
        '
        'DataRibbonPage17
        '
        FilteringRibbonPageGroup16.ItemLinks.Add(EditFilterBarItem1)
        FilteringRibbonPageGroup16.ItemLinks.Add(ClearFilterBarItem1)
        FilteringRibbonPageGroup16.Name = "FilteringRibbonPageGroup16"
        DataRibbonPage17.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {FilteringRibbonPageGroup16, MasterFilterRibbonPageGroup12, InteractivitySettingsRibbonPageGroup16})
        DataRibbonPage17.Name = "DataRibbonPage17"
        DataRibbonPage17.Visible = False
        '
        'TreemapToolsRibbonPageCategory1
        '
        TreemapToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        TreemapToolsRibbonPageCategory1.Name = "TreemapToolsRibbonPageCategory1"
        TreemapToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {DataRibbonPage17, DashboardItemDesignRibbonPage18})
        resources.ApplyResources(TreemapToolsRibbonPageCategory1, "TreemapToolsRibbonPageCategory1")
        '
        'MasterFilterRibbonPageGroup12
        '
        MasterFilterRibbonPageGroup12.ItemLinks.Add(MasterFilterBarItem1)
        MasterFilterRibbonPageGroup12.ItemLinks.Add(MultipleValuesMasterFilterBarItem1)
        MasterFilterRibbonPageGroup12.Name = "MasterFilterRibbonPageGroup12"
        '
        'InteractivitySettingsRibbonPageGroup16
        '
        InteractivitySettingsRibbonPageGroup16.ItemLinks.Add(CrossDataSourceFilteringBarItem1)
        InteractivitySettingsRibbonPageGroup16.ItemLinks.Add(IgnoreMasterFiltersBarItem1)
        InteractivitySettingsRibbonPageGroup16.Name = "InteractivitySettingsRibbonPageGroup16"
        '
        'CommonItemDesignRibbonPageGroup18
        '
        CommonItemDesignRibbonPageGroup18.ItemLinks.Add(ShowItemCaptionBarItem1)
        CommonItemDesignRibbonPageGroup18.ItemLinks.Add(EditItemNamesBarItem1)
        CommonItemDesignRibbonPageGroup18.Name = "CommonItemDesignRibbonPageGroup18"
        '
        'DashboardItemDesignRibbonPage18
        '
        DashboardItemDesignRibbonPage18.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {CommonItemDesignRibbonPageGroup18, TreemapLayoutRibbonPageGroup1, TreemapTileLabelsRibbonPageGroup1, TreemapGroupLabelsRibbonPageGroup1, ColoringOptionsRibbonPageGroup6})
        DashboardItemDesignRibbonPage18.Name = "DashboardItemDesignRibbonPage18"
        DashboardItemDesignRibbonPage18.Visible = False
        '
        'GalleryChartLegendPositionItem1
        '
        Me.GalleryChartLegendPositionItem1.Gallery.ColumnCount = 3
        '
        'ChartLegendInsideTopLeftHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideTopLeftHorizontalGalleryItem, "ChartLegendInsideTopLeftHorizontalGalleryItem1")
        '
        'ChartLegendInsideTopCenterHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideTopCenterHorizontalGalleryItem, "ChartLegendInsideTopCenterHorizontalGalleryItem1")
        '
        'ChartLegendInsideTopRightHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideTopRightHorizontalGalleryItem, "ChartLegendInsideTopRightHorizontalGalleryItem1")
        '
        'ChartLegendInsideBottomLeftHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideBottomLeftHorizontalGalleryItem, "ChartLegendInsideBottomLeftHorizontalGalleryItem1")
        '
        'ChartLegendInsideBottomCenterHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideBottomCenterHorizontalGalleryItem, "ChartLegendInsideBottomCenterHorizontalGalleryItem1")
        '
        'ChartLegendInsideBottomRightHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideBottomRightHorizontalGalleryItem, "ChartLegendInsideBottomRightHorizontalGalleryItem1")
        chartInsideHorizontalLegendGalleryGroup.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {chartLegendInsideTopLeftHorizontalGalleryItem, chartLegendInsideTopCenterHorizontalGalleryItem, chartLegendInsideTopRightHorizontalGalleryItem, chartLegendInsideBottomLeftHorizontalGalleryItem, chartLegendInsideBottomCenterHorizontalGalleryItem, chartLegendInsideBottomRightHorizontalGalleryItem})
        '
        'ChartLegendInsideTopLeftVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideTopLeftVerticalGalleryItem, "ChartLegendInsideTopLeftVerticalGalleryItem1")
        '
        'ChartLegendInsideTopCenterVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideTopCenterVerticalGalleryItem, "ChartLegendInsideTopCenterVerticalGalleryItem1")
        '
        'ChartLegendInsideTopRightVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideTopRightVerticalGalleryItem, "ChartLegendInsideTopRightVerticalGalleryItem1")
        '
        'ChartLegendInsideBottomLeftVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideBottomLeftVerticalGalleryItem, "ChartLegendInsideBottomLeftVerticalGalleryItem1")
        '
        'ChartLegendInsideBottomCenterVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideBottomCenterVerticalGalleryItem, "ChartLegendInsideBottomCenterVerticalGalleryItem1")
        '
        'ChartLegendInsideBottomRightVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendInsideBottomRightVerticalGalleryItem, "ChartLegendInsideBottomRightVerticalGalleryItem1")
        chartInsideVerticalLegendGalleryGroup.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {chartLegendInsideTopLeftVerticalGalleryItem, chartLegendInsideTopCenterVerticalGalleryItem, chartLegendInsideTopRightVerticalGalleryItem, chartLegendInsideBottomLeftVerticalGalleryItem, chartLegendInsideBottomCenterVerticalGalleryItem, chartLegendInsideBottomRightVerticalGalleryItem})
        '
        'ChartLegendOutsideTopLeftHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideTopLeftHorizontalGalleryItem, "ChartLegendOutsideTopLeftHorizontalGalleryItem1")
        '
        'ChartLegendOutsideTopCenterHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideTopCenterHorizontalGalleryItem, "ChartLegendOutsideTopCenterHorizontalGalleryItem1")
        '
        'ChartLegendOutsideTopRightHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideTopRightHorizontalGalleryItem, "ChartLegendOutsideTopRightHorizontalGalleryItem1")
        '
        'ChartLegendOutsideBottomLeftHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideBottomLeftHorizontalGalleryItem, "ChartLegendOutsideBottomLeftHorizontalGalleryItem1")
        '
        'ChartLegendOutsideBottomCenterHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideBottomCenterHorizontalGalleryItem, "ChartLegendOutsideBottomCenterHorizontalGalleryItem1")
        '
        'ChartLegendOutsideBottomRightHorizontalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideBottomRightHorizontalGalleryItem, "ChartLegendOutsideBottomRightHorizontalGalleryItem1")
        chartOutsideHorizontalLegendGalleryGroup.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {chartLegendOutsideTopLeftHorizontalGalleryItem, chartLegendOutsideTopCenterHorizontalGalleryItem, chartLegendOutsideTopRightHorizontalGalleryItem, chartLegendOutsideBottomLeftHorizontalGalleryItem, chartLegendOutsideBottomCenterHorizontalGalleryItem, chartLegendOutsideBottomRightHorizontalGalleryItem})
        '
        'ChartLegendOutsideTopLeftVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideTopLeftVerticalGalleryItem, "ChartLegendOutsideTopLeftVerticalGalleryItem1")
        '
        'ChartLegendOutsideTopRightVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideTopRightVerticalGalleryItem, "ChartLegendOutsideTopRightVerticalGalleryItem1")
        '
        'ChartLegendOutsideBottomLeftVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideBottomLeftVerticalGalleryItem, "ChartLegendOutsideBottomLeftVerticalGalleryItem1")
        '
        'ChartLegendOutsideBottomRightVerticalGalleryItem1
        '
        resources.ApplyResources(chartLegendOutsideBottomRightVerticalGalleryItem, "ChartLegendOutsideBottomRightVerticalGalleryItem1")
        chartOutsideVerticalLegendGalleryGroup.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {chartLegendOutsideTopLeftVerticalGalleryItem, chartLegendOutsideTopRightVerticalGalleryItem, chartLegendOutsideBottomLeftVerticalGalleryItem, chartLegendOutsideBottomRightVerticalGalleryItem})
        Me.GalleryChartLegendPositionItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {chartInsideHorizontalLegendGalleryGroup, chartInsideVerticalLegendGalleryGroup, chartOutsideHorizontalLegendGalleryGroup, chartOutsideVerticalLegendGalleryGroup})
        Me.GalleryChartLegendPositionItem1.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.GalleryChartLegendPositionItem1.Gallery.RowCount = 8
        Me.GalleryChartLegendPositionItem1.Id = 410
        Me.GalleryChartLegendPositionItem1.Name = "GalleryChartLegendPositionItem1"
        '
        'GalleryScatterChartLegendPositionItem1
        '
        Me.GalleryScatterChartLegendPositionItem1.Gallery.ColumnCount = 3
    End Sub

End Class
