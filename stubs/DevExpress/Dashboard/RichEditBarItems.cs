// Stands in for the rich-text ribbon items, pages and groups (DevExpress.XtraRichEdit.UI) used by the dashboard designer's text-box editor: each is the plain XtraBars item/page/group it is shown as.
namespace DevExpress.XtraRichEdit.UI
{
    using DevExpress;
    public partial class AddSpacingAfterParagraphItem : XtraBars.BarButtonItem { }
    public partial class AddSpacingBeforeParagraphItem : XtraBars.BarButtonItem { }
    public partial class CapitalizeEachWordCaseItem : XtraBars.BarButtonItem { }
    public partial class ChangeFloatingObjectAlignmentItem : XtraBars.BarSubItem { }
    public partial class ChangeFloatingObjectFillColorItem : XtraBars.BarButtonItem { }
    public partial class ChangeFloatingObjectOutlineColorItem : XtraBars.BarButtonItem { }
    public partial class ChangeFloatingObjectOutlineWeightItem : XtraBars.BarEditItem { }
    public partial class ChangeFloatingObjectTextWrapTypeItem : XtraBars.BarSubItem { }
    public partial class ChangeFontColorItem : XtraBars.BarButtonItem { }
    public partial class ChangeFontHighlightColorItem : XtraBars.BarButtonItem { }
    public partial class ChangeFontNameItem : XtraBars.BarEditItem { }
    public partial class ChangeFontSizeItem : XtraBars.BarEditItem { }
    public partial class ChangePageColorItem : XtraBars.BarButtonItem { }
    public partial class ChangeParagraphBackColorItem : XtraBars.BarButtonItem { }
    public partial class ChangeParagraphLineSpacingItem : XtraBars.BarSubItem { }
    public partial class ChangeTableBorderColorItem : XtraBars.BarButtonItem { }
    public partial class ChangeTableBorderLineStyleItem : XtraBars.BarEditItem { }
    public partial class ChangeTableBorderLineWeightItem : XtraBars.BarEditItem { }
    public partial class ChangeTableBordersItem : XtraBars.BarSubItem { }
    public partial class ChangeTableCellsShadingItem : XtraBars.BarButtonItem { }
    public partial class ChangeTextCaseItem : XtraBars.BarSubItem { }
    public partial class ClearFormattingItem : XtraBars.BarButtonItem { }
    public partial class ClipboardRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class CommonRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class CopyItem : XtraBars.BarButtonItem { }
    public partial class CutItem : XtraBars.BarButtonItem { }
    public partial class DecreaseIndentItem : XtraBars.BarButtonItem { }
    public partial class DeleteTableColumnsItem : XtraBars.BarButtonItem { }
    public partial class DeleteTableElementsItem : XtraBars.BarSubItem { }
    public partial class DeleteTableItem : XtraBars.BarButtonItem { }
    public partial class DeleteTableRowsItem : XtraBars.BarButtonItem { }
    public partial class EditingRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FileOpenItem : XtraBars.BarButtonItem { }
    public partial class FileRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FindItem : XtraBars.BarButtonItem { }
    public partial class FloatingObjectBringForwardItem : XtraBars.BarButtonItem { }
    public partial class FloatingObjectBringForwardSubItem : XtraBars.BarSubItem { }
    public partial class FloatingObjectBringInFrontOfTextItem : XtraBars.BarButtonItem { }
    public partial class FloatingObjectBringToFrontItem : XtraBars.BarButtonItem { }
    public partial class FloatingObjectSendBackwardItem : XtraBars.BarButtonItem { }
    public partial class FloatingObjectSendBackwardSubItem : XtraBars.BarSubItem { }
    public partial class FloatingObjectSendBehindTextItem : XtraBars.BarButtonItem { }
    public partial class FloatingObjectSendToBackItem : XtraBars.BarButtonItem { }
    public partial class FloatingPictureToolsArrangePageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FloatingPictureToolsFormatPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FloatingPictureToolsShapeStylesPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FontRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FontSizeDecreaseItem : XtraBars.BarButtonItem { }
    public partial class FontSizeIncreaseItem : XtraBars.BarButtonItem { }
    public partial class GalleryChangeStyleItem : XtraBars.RibbonGalleryBarItem { }
    public partial class GalleryChangeTableStyleItem : XtraBars.RibbonGalleryBarItem { }
    public partial class HomeRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class IllustrationsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class IncreaseIndentItem : XtraBars.BarButtonItem { }
    public partial class InsertBookmarkItem : XtraBars.BarButtonItem { }
    public partial class InsertFloatingPictureItem : XtraBars.BarButtonItem { }
    public partial class InsertHyperlinkItem : XtraBars.BarButtonItem { }
    public partial class InsertPictureItem : XtraBars.BarButtonItem { }
    public partial class InsertRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class InsertSymbolItem : XtraBars.BarButtonItem { }
    public partial class InsertTableColumnToLeftItem : XtraBars.BarButtonItem { }
    public partial class InsertTableColumnToRightItem : XtraBars.BarButtonItem { }
    public partial class InsertTableItem : XtraBars.BarButtonItem { }
    public partial class InsertTableRowAboveItem : XtraBars.BarButtonItem { }
    public partial class InsertTableRowBelowItem : XtraBars.BarButtonItem { }
    public partial class LinksRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class MakeTextLowerCaseItem : XtraBars.BarButtonItem { }
    public partial class MakeTextUpperCaseItem : XtraBars.BarButtonItem { }
    public partial class MergeTableCellsItem : XtraBars.BarButtonItem { }
    public partial class PageBackgroundRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class PageLayoutRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ParagraphRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class PasteItem : XtraBars.BarButtonItem { }
    public partial class PasteSpecialItem : XtraBars.BarButtonItem { }
    public partial class RedoItem : XtraBars.BarButtonItem { }
    public partial class RemoveSpacingAfterParagraphItem : XtraBars.BarButtonItem { }
    public partial class RemoveSpacingBeforeParagraphItem : XtraBars.BarButtonItem { }
    public partial class ReplaceItem : XtraBars.BarButtonItem { }
    public partial class ResetTableCellsAllBordersItem : XtraBars.BarButtonItem { }
    public partial class SelectTableCellItem : XtraBars.BarButtonItem { }
    public partial class SelectTableColumnItem : XtraBars.BarButtonItem { }
    public partial class SelectTableElementsItem : XtraBars.BarSubItem { }
    public partial class SelectTableItem : XtraBars.BarButtonItem { }
    public partial class SelectTableRowItem : XtraBars.BarButtonItem { }
    public partial class SetDoubleParagraphSpacingItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectBehindTextWrapTypeItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectBottomCenterAlignmentItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectBottomLeftAlignmentItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectBottomRightAlignmentItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectInFrontOfTextWrapTypeItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectMiddleCenterAlignmentItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectMiddleLeftAlignmentItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectMiddleRightAlignmentItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectSquareTextWrapTypeItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectThroughTextWrapTypeItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectTightTextWrapTypeItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectTopAndBottomTextWrapTypeItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectTopCenterAlignmentItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectTopLeftAlignmentItem : XtraBars.BarButtonItem { }
    public partial class SetFloatingObjectTopRightAlignmentItem : XtraBars.BarButtonItem { }
    public partial class SetSesquialteralParagraphSpacingItem : XtraBars.BarButtonItem { }
    public partial class SetSingleParagraphSpacingItem : XtraBars.BarButtonItem { }
    public partial class ShowDeleteTableCellsFormItem : XtraBars.BarButtonItem { }
    public partial class ShowLineSpacingFormItem : XtraBars.BarButtonItem { }
    public partial class ShowSplitTableCellsForm : XtraBars.BarButtonItem { }
    public partial class ShowTableOptionsFormItem : XtraBars.BarButtonItem { }
    public partial class ShowTablePropertiesFormItem : XtraBars.BarButtonItem { }
    public partial class SplitTableItem : XtraBars.BarButtonItem { }
    public partial class StylesRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class SymbolsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableAlignmentRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableCellSizeRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableDesignRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableDrawBordersRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableLayoutRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableMergeRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableRowsAndColumnsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableStyleOptionsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableStylesRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TableTableRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TablesRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ToggleBandedColumnsItem : XtraBars.BarCheckItem { }
    public partial class ToggleBandedRowsItem : XtraBars.BarCheckItem { }
    public partial class ToggleBulletedListItem : XtraBars.BarCheckItem { }
    public partial class ToggleFirstColumnItem : XtraBars.BarCheckItem { }
    public partial class ToggleFirstRowItem : XtraBars.BarCheckItem { }
    public partial class ToggleFontBoldItem : XtraBars.BarCheckItem { }
    public partial class ToggleFontDoubleStrikeoutItem : XtraBars.BarCheckItem { }
    public partial class ToggleFontDoubleUnderlineItem : XtraBars.BarCheckItem { }
    public partial class ToggleFontItalicItem : XtraBars.BarCheckItem { }
    public partial class ToggleFontStrikeoutItem : XtraBars.BarCheckItem { }
    public partial class ToggleFontSubscriptItem : XtraBars.BarCheckItem { }
    public partial class ToggleFontSuperscriptItem : XtraBars.BarCheckItem { }
    public partial class ToggleFontUnderlineItem : XtraBars.BarCheckItem { }
    public partial class ToggleLastColumnItem : XtraBars.BarCheckItem { }
    public partial class ToggleLastRowItem : XtraBars.BarCheckItem { }
    public partial class ToggleMultiLevelListItem : XtraBars.BarCheckItem { }
    public partial class ToggleNumberingListItem : XtraBars.BarCheckItem { }
    public partial class ToggleParagraphAlignmentCenterItem : XtraBars.BarCheckItem { }
    public partial class ToggleParagraphAlignmentJustifyItem : XtraBars.BarCheckItem { }
    public partial class ToggleParagraphAlignmentLeftItem : XtraBars.BarCheckItem { }
    public partial class ToggleParagraphAlignmentRightItem : XtraBars.BarCheckItem { }
    public partial class ToggleShowTableGridLinesItem : XtraBars.BarCheckItem { }
    public partial class ToggleShowWhitespaceItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableAutoFitContentsItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableAutoFitItem : XtraBars.BarSubItem { }
    public partial class ToggleTableAutoFitWindowItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsAllBordersItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsBottomBorderItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsBottomCenterAlignmentItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsBottomLeftAlignmentItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsBottomRightAlignmentItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsInsideBorderItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsInsideHorizontalBorderItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsInsideVerticalBorderItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsLeftBorderItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsMiddleCenterAlignmentItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsMiddleLeftAlignmentItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsMiddleRightAlignmentItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsOutsideBorderItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsRightBorderItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsTopBorderItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsTopCenterAlignmentItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsTopLeftAlignmentItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableCellsTopRightAlignmentItem : XtraBars.BarCheckItem { }
    public partial class ToggleTableFixedColumnWidthItem : XtraBars.BarCheckItem { }
    public partial class ToggleTextCaseItem : XtraBars.BarCheckItem { }
    public partial class UndoItem : XtraBars.BarButtonItem { }
}
