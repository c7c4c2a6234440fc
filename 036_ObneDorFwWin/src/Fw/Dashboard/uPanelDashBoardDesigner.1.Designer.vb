' The opening part of the dashboard designer panel, which the other parts call and use: the constructor that
' runs InitializeComponent, Dispose, the components container, the fields the other parts create but do not
' declare, and InitializeComponentPart2, which creates the declared items no part creates and joins the
' designer, the ribbon and the bar controller (items, pages, categories).
Partial Class uPanelDashBoardDesigner
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents AddSpacingAfterParagraphItem1 As DevExpress.XtraRichEdit.UI.AddSpacingAfterParagraphItem
    Friend WithEvents AddSpacingBeforeParagraphItem1 As DevExpress.XtraRichEdit.UI.AddSpacingBeforeParagraphItem
    Friend WithEvents BarButtonGroup2 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonGroup3 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonGroup4 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonGroup5 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonGroup6 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonGroup7 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents CapitalizeEachWordCaseItem1 As DevExpress.XtraRichEdit.UI.CapitalizeEachWordCaseItem
    Friend WithEvents ChangeFloatingObjectAlignmentItem1 As DevExpress.XtraRichEdit.UI.ChangeFloatingObjectAlignmentItem
    Friend WithEvents ChangeFloatingObjectFillColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFloatingObjectFillColorItem
    Friend WithEvents ChangeFloatingObjectOutlineColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFloatingObjectOutlineColorItem
    Friend WithEvents ChangeFloatingObjectOutlineWeightItem1 As DevExpress.XtraRichEdit.UI.ChangeFloatingObjectOutlineWeightItem
    Friend WithEvents ChangeFloatingObjectTextWrapTypeItem1 As DevExpress.XtraRichEdit.UI.ChangeFloatingObjectTextWrapTypeItem
    Friend WithEvents ChangeFontColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFontColorItem
    Friend WithEvents ChangeFontHighlightColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFontHighlightColorItem
    Friend WithEvents ChangeFontNameItem1 As DevExpress.XtraRichEdit.UI.ChangeFontNameItem
    Friend WithEvents ChangeFontSizeItem1 As DevExpress.XtraRichEdit.UI.ChangeFontSizeItem
    Friend WithEvents ChangePageColorItem1 As DevExpress.XtraRichEdit.UI.ChangePageColorItem
    Friend WithEvents ChangeParagraphBackColorItem1 As DevExpress.XtraRichEdit.UI.ChangeParagraphBackColorItem
    Friend WithEvents ChangeParagraphLineSpacingItem1 As DevExpress.XtraRichEdit.UI.ChangeParagraphLineSpacingItem
    Friend WithEvents ChangeTableBorderColorItem1 As DevExpress.XtraRichEdit.UI.ChangeTableBorderColorItem
    Friend WithEvents ChangeTableBorderLineStyleItem1 As DevExpress.XtraRichEdit.UI.ChangeTableBorderLineStyleItem
    Friend WithEvents ChangeTableBorderLineWeightItem1 As DevExpress.XtraRichEdit.UI.ChangeTableBorderLineWeightItem
    Friend WithEvents ChangeTableBordersItem1 As DevExpress.XtraRichEdit.UI.ChangeTableBordersItem
    Friend WithEvents ChangeTableCellsShadingItem1 As DevExpress.XtraRichEdit.UI.ChangeTableCellsShadingItem
    Friend WithEvents ChangeTextCaseItem1 As DevExpress.XtraRichEdit.UI.ChangeTextCaseItem
    Friend WithEvents ClearFormattingItem1 As DevExpress.XtraRichEdit.UI.ClearFormattingItem
    Friend WithEvents ColoringOptionsRibbonPageGroup4 As DevExpress.DashboardWin.Bars.ColoringOptionsRibbonPageGroup
    Friend WithEvents ColoringOptionsRibbonPageGroup5 As DevExpress.DashboardWin.Bars.ColoringOptionsRibbonPageGroup
    Friend WithEvents DataRibbonPage16 As DevExpress.DashboardWin.Bars.DataRibbonPage
    Friend WithEvents DecreaseIndentItem1 As DevExpress.XtraRichEdit.UI.DecreaseIndentItem
    Friend WithEvents DeleteTableColumnsItem1 As DevExpress.XtraRichEdit.UI.DeleteTableColumnsItem
    Friend WithEvents DeleteTableElementsItem1 As DevExpress.XtraRichEdit.UI.DeleteTableElementsItem
    Friend WithEvents DeleteTableItem1 As DevExpress.XtraRichEdit.UI.DeleteTableItem
    Friend WithEvents DeleteTableRowsItem1 As DevExpress.XtraRichEdit.UI.DeleteTableRowsItem
    Friend WithEvents FilteringRibbonPageGroup15 As DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup
    Friend WithEvents FindItem1 As DevExpress.XtraRichEdit.UI.FindItem
    Friend WithEvents FloatingObjectBringForwardItem1 As DevExpress.XtraRichEdit.UI.FloatingObjectBringForwardItem
    Friend WithEvents FloatingObjectBringForwardSubItem1 As DevExpress.XtraRichEdit.UI.FloatingObjectBringForwardSubItem
    Friend WithEvents FloatingObjectBringInFrontOfTextItem1 As DevExpress.XtraRichEdit.UI.FloatingObjectBringInFrontOfTextItem
    Friend WithEvents FloatingObjectBringToFrontItem1 As DevExpress.XtraRichEdit.UI.FloatingObjectBringToFrontItem
    Friend WithEvents FloatingObjectSendBackwardItem1 As DevExpress.XtraRichEdit.UI.FloatingObjectSendBackwardItem
    Friend WithEvents FloatingObjectSendBackwardSubItem1 As DevExpress.XtraRichEdit.UI.FloatingObjectSendBackwardSubItem
    Friend WithEvents FloatingObjectSendBehindTextItem1 As DevExpress.XtraRichEdit.UI.FloatingObjectSendBehindTextItem
    Friend WithEvents FloatingObjectSendToBackItem1 As DevExpress.XtraRichEdit.UI.FloatingObjectSendToBackItem
    Friend WithEvents FontSizeDecreaseItem1 As DevExpress.XtraRichEdit.UI.FontSizeDecreaseItem
    Friend WithEvents FontSizeIncreaseItem1 As DevExpress.XtraRichEdit.UI.FontSizeIncreaseItem
    Friend WithEvents GalleryChangeStyleItem1 As DevExpress.XtraRichEdit.UI.GalleryChangeStyleItem
    Friend WithEvents GalleryChangeTableStyleItem1 As DevExpress.XtraRichEdit.UI.GalleryChangeTableStyleItem
    Friend WithEvents IncreaseIndentItem1 As DevExpress.XtraRichEdit.UI.IncreaseIndentItem
    Friend WithEvents InsertBookmarkItem1 As DevExpress.XtraRichEdit.UI.InsertBookmarkItem
    Friend WithEvents InsertFloatingPictureItem1 As DevExpress.XtraRichEdit.UI.InsertFloatingPictureItem
    Friend WithEvents InsertHyperlinkItem1 As DevExpress.XtraRichEdit.UI.InsertHyperlinkItem
    Friend WithEvents InsertPictureItem1 As DevExpress.XtraRichEdit.UI.InsertPictureItem
    Friend WithEvents InsertSymbolItem1 As DevExpress.XtraRichEdit.UI.InsertSymbolItem
    Friend WithEvents InsertTableColumnToLeftItem1 As DevExpress.XtraRichEdit.UI.InsertTableColumnToLeftItem
    Friend WithEvents InsertTableColumnToRightItem1 As DevExpress.XtraRichEdit.UI.InsertTableColumnToRightItem
    Friend WithEvents InsertTableItem1 As DevExpress.XtraRichEdit.UI.InsertTableItem
    Friend WithEvents InsertTableRowAboveItem1 As DevExpress.XtraRichEdit.UI.InsertTableRowAboveItem
    Friend WithEvents InsertTableRowBelowItem1 As DevExpress.XtraRichEdit.UI.InsertTableRowBelowItem
    Friend WithEvents InteractivitySettingsRibbonPageGroup15 As DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup
    Friend WithEvents MakeTextLowerCaseItem1 As DevExpress.XtraRichEdit.UI.MakeTextLowerCaseItem
    Friend WithEvents MakeTextUpperCaseItem1 As DevExpress.XtraRichEdit.UI.MakeTextUpperCaseItem
    Friend WithEvents MergeTableCellsItem1 As DevExpress.XtraRichEdit.UI.MergeTableCellsItem
    Friend WithEvents RangeFilterInteractivityRibbonPageGroup1 As DevExpress.DashboardWin.Bars.RangeFilterInteractivityRibbonPageGroup
    Friend WithEvents RemoveSpacingAfterParagraphItem1 As DevExpress.XtraRichEdit.UI.RemoveSpacingAfterParagraphItem
    Friend WithEvents RemoveSpacingBeforeParagraphItem1 As DevExpress.XtraRichEdit.UI.RemoveSpacingBeforeParagraphItem
    Friend WithEvents ReplaceItem1 As DevExpress.XtraRichEdit.UI.ReplaceItem
    Friend WithEvents RepositoryItemBorderLineStyle1 As DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineStyle
    Friend WithEvents RepositoryItemBorderLineWeight1 As DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineWeight
    Friend WithEvents RepositoryItemFloatingObjectOutlineWeight1 As DevExpress.XtraRichEdit.Forms.Design.RepositoryItemFloatingObjectOutlineWeight
    Friend WithEvents RepositoryItemFontEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemFontEdit
    Friend WithEvents RepositoryItemRichEditFontSizeEdit1 As DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit
    Friend WithEvents ResetTableCellsAllBordersItem1 As DevExpress.XtraRichEdit.UI.ResetTableCellsAllBordersItem
    Friend WithEvents SelectTableCellItem1 As DevExpress.XtraRichEdit.UI.SelectTableCellItem
    Friend WithEvents SelectTableColumnItem1 As DevExpress.XtraRichEdit.UI.SelectTableColumnItem
    Friend WithEvents SelectTableElementsItem1 As DevExpress.XtraRichEdit.UI.SelectTableElementsItem
    Friend WithEvents SelectTableItem1 As DevExpress.XtraRichEdit.UI.SelectTableItem
    Friend WithEvents SelectTableRowItem1 As DevExpress.XtraRichEdit.UI.SelectTableRowItem
    Friend WithEvents SetDoubleParagraphSpacingItem1 As DevExpress.XtraRichEdit.UI.SetDoubleParagraphSpacingItem
    Friend WithEvents SetFloatingObjectBehindTextWrapTypeItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectBehindTextWrapTypeItem
    Friend WithEvents SetFloatingObjectBottomCenterAlignmentItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectBottomCenterAlignmentItem
    Friend WithEvents SetFloatingObjectBottomLeftAlignmentItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectBottomLeftAlignmentItem
    Friend WithEvents SetFloatingObjectBottomRightAlignmentItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectBottomRightAlignmentItem
    Friend WithEvents SetFloatingObjectInFrontOfTextWrapTypeItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectInFrontOfTextWrapTypeItem
    Friend WithEvents SetFloatingObjectMiddleCenterAlignmentItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectMiddleCenterAlignmentItem
    Friend WithEvents SetFloatingObjectMiddleLeftAlignmentItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectMiddleLeftAlignmentItem
    Friend WithEvents SetFloatingObjectMiddleRightAlignmentItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectMiddleRightAlignmentItem
    Friend WithEvents SetFloatingObjectSquareTextWrapTypeItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectSquareTextWrapTypeItem
    Friend WithEvents SetFloatingObjectThroughTextWrapTypeItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectThroughTextWrapTypeItem
    Friend WithEvents SetFloatingObjectTightTextWrapTypeItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectTightTextWrapTypeItem
    Friend WithEvents SetFloatingObjectTopAndBottomTextWrapTypeItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectTopAndBottomTextWrapTypeItem
    Friend WithEvents SetFloatingObjectTopCenterAlignmentItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectTopCenterAlignmentItem
    Friend WithEvents SetFloatingObjectTopLeftAlignmentItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectTopLeftAlignmentItem
    Friend WithEvents SetFloatingObjectTopRightAlignmentItem1 As DevExpress.XtraRichEdit.UI.SetFloatingObjectTopRightAlignmentItem
    Friend WithEvents SetSesquialteralParagraphSpacingItem1 As DevExpress.XtraRichEdit.UI.SetSesquialteralParagraphSpacingItem
    Friend WithEvents SetSingleParagraphSpacingItem1 As DevExpress.XtraRichEdit.UI.SetSingleParagraphSpacingItem
    Friend WithEvents ShowDeleteTableCellsFormItem1 As DevExpress.XtraRichEdit.UI.ShowDeleteTableCellsFormItem
    Friend WithEvents ShowLineSpacingFormItem1 As DevExpress.XtraRichEdit.UI.ShowLineSpacingFormItem
    Friend WithEvents ShowSplitTableCellsForm1 As DevExpress.XtraRichEdit.UI.ShowSplitTableCellsForm
    Friend WithEvents ShowTableOptionsFormItem1 As DevExpress.XtraRichEdit.UI.ShowTableOptionsFormItem
    Friend WithEvents ShowTablePropertiesFormItem1 As DevExpress.XtraRichEdit.UI.ShowTablePropertiesFormItem
    Friend WithEvents SplitTableItem1 As DevExpress.XtraRichEdit.UI.SplitTableItem
    Friend WithEvents StylesRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.StylesRibbonPageGroup
    Friend WithEvents TextBoxEditingRibbonPageGroup1 As DevExpress.DashboardWin.Bars.TextBoxEditingRibbonPageGroup
    Friend WithEvents ToggleBandedColumnsItem1 As DevExpress.XtraRichEdit.UI.ToggleBandedColumnsItem
    Friend WithEvents ToggleBandedRowsItem1 As DevExpress.XtraRichEdit.UI.ToggleBandedRowsItem
    Friend WithEvents ToggleBulletedListItem1 As DevExpress.XtraRichEdit.UI.ToggleBulletedListItem
    Friend WithEvents ToggleFirstColumnItem1 As DevExpress.XtraRichEdit.UI.ToggleFirstColumnItem
    Friend WithEvents ToggleFirstRowItem1 As DevExpress.XtraRichEdit.UI.ToggleFirstRowItem
    Friend WithEvents ToggleFontBoldItem1 As DevExpress.XtraRichEdit.UI.ToggleFontBoldItem
    Friend WithEvents ToggleFontDoubleStrikeoutItem1 As DevExpress.XtraRichEdit.UI.ToggleFontDoubleStrikeoutItem
    Friend WithEvents ToggleFontDoubleUnderlineItem1 As DevExpress.XtraRichEdit.UI.ToggleFontDoubleUnderlineItem
    Friend WithEvents ToggleFontItalicItem1 As DevExpress.XtraRichEdit.UI.ToggleFontItalicItem
    Friend WithEvents ToggleFontStrikeoutItem1 As DevExpress.XtraRichEdit.UI.ToggleFontStrikeoutItem
    Friend WithEvents ToggleFontSubscriptItem1 As DevExpress.XtraRichEdit.UI.ToggleFontSubscriptItem
    Friend WithEvents ToggleFontSuperscriptItem1 As DevExpress.XtraRichEdit.UI.ToggleFontSuperscriptItem
    Friend WithEvents ToggleFontUnderlineItem1 As DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem
    Friend WithEvents ToggleLastColumnItem1 As DevExpress.XtraRichEdit.UI.ToggleLastColumnItem
    Friend WithEvents ToggleLastRowItem1 As DevExpress.XtraRichEdit.UI.ToggleLastRowItem
    Friend WithEvents ToggleMultiLevelListItem1 As DevExpress.XtraRichEdit.UI.ToggleMultiLevelListItem
    Friend WithEvents ToggleNumberingListItem1 As DevExpress.XtraRichEdit.UI.ToggleNumberingListItem
    Friend WithEvents ToggleParagraphAlignmentCenterItem1 As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentCenterItem
    Friend WithEvents ToggleParagraphAlignmentJustifyItem1 As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyItem
    Friend WithEvents ToggleParagraphAlignmentLeftItem1 As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentLeftItem
    Friend WithEvents ToggleParagraphAlignmentRightItem1 As DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentRightItem
    Friend WithEvents ToggleShowTableGridLinesItem1 As DevExpress.XtraRichEdit.UI.ToggleShowTableGridLinesItem
    Friend WithEvents ToggleShowWhitespaceItem1 As DevExpress.XtraRichEdit.UI.ToggleShowWhitespaceItem
    Friend WithEvents ToggleTableAutoFitContentsItem1 As DevExpress.XtraRichEdit.UI.ToggleTableAutoFitContentsItem
    Friend WithEvents ToggleTableAutoFitItem1 As DevExpress.XtraRichEdit.UI.ToggleTableAutoFitItem
    Friend WithEvents ToggleTableAutoFitWindowItem1 As DevExpress.XtraRichEdit.UI.ToggleTableAutoFitWindowItem
    Friend WithEvents ToggleTableCellsAllBordersItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsAllBordersItem
    Friend WithEvents ToggleTableCellsBottomBorderItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomBorderItem
    Friend WithEvents ToggleTableCellsBottomCenterAlignmentItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomCenterAlignmentItem
    Friend WithEvents ToggleTableCellsBottomLeftAlignmentItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomLeftAlignmentItem
    Friend WithEvents ToggleTableCellsBottomRightAlignmentItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomRightAlignmentItem
    Friend WithEvents ToggleTableCellsInsideBorderItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideBorderItem
    Friend WithEvents ToggleTableCellsInsideHorizontalBorderItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideHorizontalBorderItem
    Friend WithEvents ToggleTableCellsInsideVerticalBorderItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideVerticalBorderItem
    Friend WithEvents ToggleTableCellsLeftBorderItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsLeftBorderItem
    Friend WithEvents ToggleTableCellsMiddleCenterAlignmentItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleCenterAlignmentItem
    Friend WithEvents ToggleTableCellsMiddleLeftAlignmentItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleLeftAlignmentItem
    Friend WithEvents ToggleTableCellsMiddleRightAlignmentItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleRightAlignmentItem
    Friend WithEvents ToggleTableCellsOutsideBorderItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsOutsideBorderItem
    Friend WithEvents ToggleTableCellsRightBorderItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsRightBorderItem
    Friend WithEvents ToggleTableCellsTopBorderItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopBorderItem
    Friend WithEvents ToggleTableCellsTopCenterAlignmentItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopCenterAlignmentItem
    Friend WithEvents ToggleTableCellsTopLeftAlignmentItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopLeftAlignmentItem
    Friend WithEvents ToggleTableCellsTopRightAlignmentItem1 As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopRightAlignmentItem
    Friend WithEvents ToggleTableFixedColumnWidthItem1 As DevExpress.XtraRichEdit.UI.ToggleTableFixedColumnWidthItem
    Friend WithEvents ToggleTextCaseItem1 As DevExpress.XtraRichEdit.UI.ToggleTextCaseItem
    Friend WithEvents BoundImageToolsRibbonPageCategory1 As DevExpress.DashboardWin.Bars.BoundImageToolsRibbonPageCategory
    Friend WithEvents ClipboardRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.ClipboardRibbonPageGroup
    Friend WithEvents CommonItemDesignRibbonPageGroup17 As DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup
    Friend WithEvents CommonRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.CommonRibbonPageGroup
    Friend WithEvents DashboardItemDesignRibbonPage17 As DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage
    Friend WithEvents DataRibbonPage15 As DevExpress.DashboardWin.Bars.DataRibbonPage
    Friend WithEvents EditingRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.EditingRibbonPageGroup
    Friend WithEvents FileRibbonPage1 As DevExpress.XtraRichEdit.UI.FileRibbonPage
    Friend WithEvents FilteringRibbonPageGroup14 As DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup
    Friend WithEvents FontRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.FontRibbonPageGroup
    Friend WithEvents HomeRibbonPage2 As DevExpress.XtraRichEdit.UI.HomeRibbonPage
    Friend WithEvents IllustrationsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.IllustrationsRibbonPageGroup
    Friend WithEvents ImageAlignmentRibbonPageGroup2 As DevExpress.DashboardWin.Bars.ImageAlignmentRibbonPageGroup
    Friend WithEvents ImageSizeModeRibbonPageGroup2 As DevExpress.DashboardWin.Bars.ImageSizeModeRibbonPageGroup
    Friend WithEvents InsertRibbonPage1 As DevExpress.XtraRichEdit.UI.InsertRibbonPage
    Friend WithEvents InteractivitySettingsRibbonPageGroup14 As DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup
    Friend WithEvents LinksRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.LinksRibbonPageGroup
    Friend WithEvents PageBackgroundRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.PageBackgroundRibbonPageGroup
    Friend WithEvents PageLayoutRibbonPage1 As DevExpress.XtraRichEdit.UI.PageLayoutRibbonPage
    Friend WithEvents ParagraphRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.ParagraphRibbonPageGroup
    Friend WithEvents SymbolsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.SymbolsRibbonPageGroup
    Friend WithEvents TableAlignmentRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableAlignmentRibbonPageGroup
    Friend WithEvents TableCellSizeRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableCellSizeRibbonPageGroup
    Friend WithEvents TableDesignRibbonPage1 As DevExpress.XtraRichEdit.UI.TableDesignRibbonPage
    Friend WithEvents TableDrawBordersRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableDrawBordersRibbonPageGroup
    Friend WithEvents TableLayoutRibbonPage1 As DevExpress.XtraRichEdit.UI.TableLayoutRibbonPage
    Friend WithEvents TableMergeRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableMergeRibbonPageGroup
    Friend WithEvents TableRowsAndColumnsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableRowsAndColumnsRibbonPageGroup
    Friend WithEvents TableStyleOptionsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableStyleOptionsRibbonPageGroup
    Friend WithEvents TableStylesRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableStylesRibbonPageGroup
    Friend WithEvents TableTableRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableTableRibbonPageGroup
    Friend WithEvents TablesRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TablesRibbonPageGroup
    Friend WithEvents TextBoxEditorRibbonPageCategory1 As DevExpress.DashboardWin.Bars.TextBoxEditorRibbonPageCategory

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.AddCalculatedFieldBarItem1 = New DevExpress.DashboardWin.Bars.AddCalculatedFieldBarItem()
        Me.BoundImageToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.BoundImageToolsRibbonPageCategory()
        Me.ClipboardRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.ClipboardRibbonPageGroup()
        Me.ColoringOptionsRibbonPageGroup3 = New DevExpress.DashboardWin.Bars.ColoringOptionsRibbonPageGroup()
        Me.ColoringOptionsRibbonPageGroup6 = New DevExpress.DashboardWin.Bars.ColoringOptionsRibbonPageGroup()
        Me.CommonItemDesignRibbonPageGroup14 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.CommonItemDesignRibbonPageGroup15 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.CommonItemDesignRibbonPageGroup16 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.CommonItemDesignRibbonPageGroup17 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.CommonItemDesignRibbonPageGroup18 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.CommonRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.CommonRibbonPageGroup()
        Me.ConvertDashboardItemTypeBarItem1 = New DevExpress.DashboardWin.Bars.ConvertDashboardItemTypeBarItem()
        Me.ConvertGeoPointMapBaseBarItem2 = New DevExpress.DashboardWin.Bars.ConvertGeoPointMapBaseBarItem()
        Me.ConvertGeoPointMapBaseBarItem3 = New DevExpress.DashboardWin.Bars.ConvertGeoPointMapBaseBarItem()
        Me.ConvertGeoPointMapBaseBarItem4 = New DevExpress.DashboardWin.Bars.ConvertGeoPointMapBaseBarItem()
        Me.ConvertGeoPointMapBaseBarItem5 = New DevExpress.DashboardWin.Bars.ConvertGeoPointMapBaseBarItem()
        Me.ConvertGeoPointMapBaseBarItem6 = New DevExpress.DashboardWin.Bars.ConvertGeoPointMapBaseBarItem()
        Me.ConvertGeoPointMapBaseBarItem7 = New DevExpress.DashboardWin.Bars.ConvertGeoPointMapBaseBarItem()
        Me.ConvertGeoPointMapBaseBarItem8 = New DevExpress.DashboardWin.Bars.ConvertGeoPointMapBaseBarItem()
        Me.ConvertToBoundImageBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToBoundImageBarItem()
        Me.ConvertToBoundImageBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToBoundImageBarItem()
        Me.ConvertToBoundImageBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToBoundImageBarItem()
        Me.ConvertToBubbleMapBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToBubbleMapBarItem()
        Me.ConvertToBubbleMapBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToBubbleMapBarItem()
        Me.ConvertToBubbleMapBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToBubbleMapBarItem()
        Me.ConvertToBubbleMapBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToBubbleMapBarItem()
        Me.ConvertToBubbleMapBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToBubbleMapBarItem()
        Me.ConvertToBubbleMapBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToBubbleMapBarItem()
        Me.ConvertToBubbleMapBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToBubbleMapBarItem()
        Me.ConvertToCardBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToCardBarItem()
        Me.ConvertToCardBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToCardBarItem()
        Me.ConvertToCardBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToCardBarItem()
        Me.ConvertToCardBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToCardBarItem()
        Me.ConvertToCardBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToCardBarItem()
        Me.ConvertToCardBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToCardBarItem()
        Me.ConvertToCardBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToCardBarItem()
        Me.ConvertToChartBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToChartBarItem()
        Me.ConvertToChartBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToChartBarItem()
        Me.ConvertToChartBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToChartBarItem()
        Me.ConvertToChartBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToChartBarItem()
        Me.ConvertToChartBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToChartBarItem()
        Me.ConvertToChartBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToChartBarItem()
        Me.ConvertToChartBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToChartBarItem()
        Me.ConvertToChoroplethMapBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToChoroplethMapBarItem()
        Me.ConvertToChoroplethMapBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToChoroplethMapBarItem()
        Me.ConvertToChoroplethMapBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToChoroplethMapBarItem()
        Me.ConvertToChoroplethMapBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToChoroplethMapBarItem()
        Me.ConvertToChoroplethMapBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToChoroplethMapBarItem()
        Me.ConvertToChoroplethMapBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToChoroplethMapBarItem()
        Me.ConvertToChoroplethMapBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToChoroplethMapBarItem()
        Me.ConvertToComboBoxBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToComboBoxBarItem()
        Me.ConvertToComboBoxBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToComboBoxBarItem()
        Me.ConvertToComboBoxBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToComboBoxBarItem()
        Me.ConvertToComboBoxBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToComboBoxBarItem()
        Me.ConvertToComboBoxBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToComboBoxBarItem()
        Me.ConvertToComboBoxBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToComboBoxBarItem()
        Me.ConvertToFilterElementsBaseBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToFilterElementsBaseBarItem()
        Me.ConvertToFilterElementsBaseBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToFilterElementsBaseBarItem()
        Me.ConvertToFilterElementsBaseBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToFilterElementsBaseBarItem()
        Me.ConvertToGaugeBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToGaugeBarItem()
        Me.ConvertToGaugeBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToGaugeBarItem()
        Me.ConvertToGaugeBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToGaugeBarItem()
        Me.ConvertToGaugeBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToGaugeBarItem()
        Me.ConvertToGaugeBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToGaugeBarItem()
        Me.ConvertToGaugeBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToGaugeBarItem()
        Me.ConvertToGaugeBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToGaugeBarItem()
        Me.ConvertToGeoPointMapBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToGeoPointMapBarItem()
        Me.ConvertToGeoPointMapBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToGeoPointMapBarItem()
        Me.ConvertToGeoPointMapBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToGeoPointMapBarItem()
        Me.ConvertToGeoPointMapBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToGeoPointMapBarItem()
        Me.ConvertToGeoPointMapBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToGeoPointMapBarItem()
        Me.ConvertToGeoPointMapBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToGeoPointMapBarItem()
        Me.ConvertToGeoPointMapBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToGeoPointMapBarItem()
        Me.ConvertToGridBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToGridBarItem()
        Me.ConvertToGridBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToGridBarItem()
        Me.ConvertToGridBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToGridBarItem()
        Me.ConvertToGridBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToGridBarItem()
        Me.ConvertToGridBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToGridBarItem()
        Me.ConvertToGridBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToGridBarItem()
        Me.ConvertToGridBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToGridBarItem()
        Me.ConvertToListBoxBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToListBoxBarItem()
        Me.ConvertToListBoxBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToListBoxBarItem()
        Me.ConvertToListBoxBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToListBoxBarItem()
        Me.ConvertToListBoxBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToListBoxBarItem()
        Me.ConvertToListBoxBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToListBoxBarItem()
        Me.ConvertToListBoxBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToListBoxBarItem()
        Me.ConvertToPieBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToPieBarItem()
        Me.ConvertToPieBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToPieBarItem()
        Me.ConvertToPieBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToPieBarItem()
        Me.ConvertToPieBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToPieBarItem()
        Me.ConvertToPieBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToPieBarItem()
        Me.ConvertToPieBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToPieBarItem()
        Me.ConvertToPieBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToPieBarItem()
        Me.ConvertToPieMapBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToPieMapBarItem()
        Me.ConvertToPieMapBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToPieMapBarItem()
        Me.ConvertToPieMapBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToPieMapBarItem()
        Me.ConvertToPieMapBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToPieMapBarItem()
        Me.ConvertToPieMapBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToPieMapBarItem()
        Me.ConvertToPieMapBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToPieMapBarItem()
        Me.ConvertToPieMapBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToPieMapBarItem()
        Me.ConvertToPivotBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToPivotBarItem()
        Me.ConvertToPivotBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToPivotBarItem()
        Me.ConvertToPivotBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToPivotBarItem()
        Me.ConvertToPivotBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToPivotBarItem()
        Me.ConvertToPivotBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToPivotBarItem()
        Me.ConvertToPivotBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToPivotBarItem()
        Me.ConvertToPivotBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToPivotBarItem()
        Me.ConvertToRangeFilterBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToRangeFilterBarItem()
        Me.ConvertToRangeFilterBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToRangeFilterBarItem()
        Me.ConvertToRangeFilterBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToRangeFilterBarItem()
        Me.ConvertToRangeFilterBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToRangeFilterBarItem()
        Me.ConvertToRangeFilterBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToRangeFilterBarItem()
        Me.ConvertToRangeFilterBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToRangeFilterBarItem()
        Me.ConvertToRangeFilterBarItem8 = New DevExpress.DashboardWin.Bars.ConvertToRangeFilterBarItem()
        Me.ConvertToScatterChartBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToScatterChartBarItem()
        Me.ConvertToScatterChartBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToScatterChartBarItem()
        Me.ConvertToScatterChartBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToScatterChartBarItem()
        Me.ConvertToScatterChartBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToScatterChartBarItem()
        Me.ConvertToTextBoxBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToTextBoxBarItem()
        Me.ConvertToTextBoxBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToTextBoxBarItem()
        Me.ConvertToTextBoxBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToTextBoxBarItem()
        Me.ConvertToTreeViewBarItem2 = New DevExpress.DashboardWin.Bars.ConvertToTreeViewBarItem()
        Me.ConvertToTreeViewBarItem3 = New DevExpress.DashboardWin.Bars.ConvertToTreeViewBarItem()
        Me.ConvertToTreeViewBarItem4 = New DevExpress.DashboardWin.Bars.ConvertToTreeViewBarItem()
        Me.ConvertToTreeViewBarItem5 = New DevExpress.DashboardWin.Bars.ConvertToTreeViewBarItem()
        Me.ConvertToTreeViewBarItem6 = New DevExpress.DashboardWin.Bars.ConvertToTreeViewBarItem()
        Me.ConvertToTreeViewBarItem7 = New DevExpress.DashboardWin.Bars.ConvertToTreeViewBarItem()
        Me.ConvertToTreemapBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToTreemapBarItem()
        Me.DashboardBarController1 = New DevExpress.DashboardWin.Bars.DashboardBarController()
        Me.DashboardDesignRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.DashboardDesignRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage14 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.DashboardItemDesignRibbonPage15 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.DashboardItemDesignRibbonPage16 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.DashboardItemDesignRibbonPage17 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.DashboardItemDesignRibbonPage18 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.DashboardParametersBarItem1 = New DevExpress.DashboardWin.Bars.DashboardParametersBarItem()
        Me.DashboardPopupMenu1 = New DevExpress.DashboardWin.DashboardPopupMenu()
        Me.DataRibbonPage12 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.DataRibbonPage13 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.DataRibbonPage14 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.DataRibbonPage15 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.DataRibbonPage17 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.DataSourceFilteringRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.DataSourceFilteringRibbonPageGroup()
        Me.DataSourceRibbonPage1 = New DevExpress.DashboardWin.Bars.DataSourceRibbonPage()
        Me.DataSourceRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.DataSourceRibbonPageGroup()
        Me.EditingRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.EditingRibbonPageGroup()
        Me.ExtractSourceRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.ExtractSourceRibbonPageGroup()
        Me.FileRibbonPage1 = New DevExpress.XtraRichEdit.UI.FileRibbonPage()
        Me.FileRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.FileRibbonPageGroup()
        Me.FilterElementItemOptionsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.FilterElementItemOptionsRibbonPageGroup()
        Me.FilterElementTypeRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.FilterElementTypeRibbonPageGroup()
        Me.FilteringRibbonPageGroup12 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.FilteringRibbonPageGroup13 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.FilteringRibbonPageGroup14 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.FilteringRibbonPageGroup16 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.FloatingPictureToolsArrangePageGroup1 = New DevExpress.XtraRichEdit.UI.FloatingPictureToolsArrangePageGroup()
        Me.FloatingPictureToolsFormatPage1 = New DevExpress.XtraRichEdit.UI.FloatingPictureToolsFormatPage()
        Me.FloatingPictureToolsShapeStylesPageGroup1 = New DevExpress.XtraRichEdit.UI.FloatingPictureToolsShapeStylesPageGroup()
        Me.FontRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.FontRibbonPageGroup()
        Me.GalleryChartLegendPositionItem1 = New DevExpress.DashboardWin.Bars.GalleryChartLegendPositionItem()
        Me.GalleryChartSeriesTypeItem1 = New DevExpress.DashboardWin.Bars.GalleryChartSeriesTypeItem()
        Me.GalleryMapLegendPositionItem1 = New DevExpress.DashboardWin.Bars.GalleryMapLegendPositionItem()
        Me.GalleryRangeFilterSeriesTypeItem1 = New DevExpress.DashboardWin.Bars.GalleryRangeFilterSeriesTypeItem()
        Me.GalleryScatterChartLegendPositionItem1 = New DevExpress.DashboardWin.Bars.GalleryScatterChartLegendPositionItem()
        Me.GalleryWeightedLegendPositionItem1 = New DevExpress.DashboardWin.Bars.GalleryWeightedLegendPositionItem()
        Me.GroupOperationRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.GroupOperationRibbonPageGroup()
        Me.GroupToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.GroupToolsRibbonPageCategory()
        Me.HistoryRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.HistoryRibbonPageGroup()
        Me.HomeRibbonPage1 = New DevExpress.DashboardWin.Bars.HomeRibbonPage()
        Me.HomeRibbonPage2 = New DevExpress.XtraRichEdit.UI.HomeRibbonPage()
        Me.IllustrationsRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.IllustrationsRibbonPageGroup()
        Me.ImageAlignmentRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.ImageAlignmentRibbonPageGroup()
        Me.ImageSizeModeRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.ImageSizeModeRibbonPageGroup()
        Me.InsertRibbonPage1 = New DevExpress.XtraRichEdit.UI.InsertRibbonPage()
        Me.InsertRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.InsertRibbonPageGroup()
        Me.InsertTreemapBarItem1 = New DevExpress.DashboardWin.Bars.InsertTreemapBarItem()
        Me.InteractivitySettingsRibbonPageGroup12 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup13 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup14 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup16 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.ItemOperationRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.ItemOperationRibbonPageGroup()
        Me.LinksRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.LinksRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup10 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup11 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup12 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.PageBackgroundRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.PageBackgroundRibbonPageGroup()
        Me.PageLayoutRibbonPage1 = New DevExpress.XtraRichEdit.UI.PageLayoutRibbonPage()
        Me.ParagraphRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.ParagraphRibbonPageGroup()
        Me.QuickAccessHistoryRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.QuickAccessHistoryRibbonPageGroup()
        Me.ScatterChartLayoutPageGroup1 = New DevExpress.DashboardWin.Bars.ScatterChartLayoutPageGroup()
        Me.ScatterChartLegendPositionPageGroup1 = New DevExpress.DashboardWin.Bars.ScatterChartLegendPositionPageGroup()
        Me.ScatterChartPointLabelPageGroup1 = New DevExpress.DashboardWin.Bars.ScatterChartPointLabelPageGroup()
        Me.ScatterChartToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.ScatterChartToolsRibbonPageCategory()
        Me.SkinsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.SkinsRibbonPageGroup()
        Me.SqlDataSourceQueryRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.SqlDataSourceQueryRibbonPageGroup()
        Me.SymbolsRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.SymbolsRibbonPageGroup()
        Me.TableAlignmentRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableAlignmentRibbonPageGroup()
        Me.TableCellSizeRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableCellSizeRibbonPageGroup()
        Me.TableDesignRibbonPage1 = New DevExpress.XtraRichEdit.UI.TableDesignRibbonPage()
        Me.TableDrawBordersRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableDrawBordersRibbonPageGroup()
        Me.TableLayoutRibbonPage1 = New DevExpress.XtraRichEdit.UI.TableLayoutRibbonPage()
        Me.TableMergeRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableMergeRibbonPageGroup()
        Me.TableRowsAndColumnsRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableRowsAndColumnsRibbonPageGroup()
        Me.TableStyleOptionsRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableStyleOptionsRibbonPageGroup()
        Me.TableStylesRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableStylesRibbonPageGroup()
        Me.TableTableRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableTableRibbonPageGroup()
        Me.TablesRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TablesRibbonPageGroup()
        Me.TextBoxEditorBarController1 = New DevExpress.DashboardWin.Bars.TextBoxEditorBarController()
        Me.TextBoxEditorRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.TextBoxEditorRibbonPageCategory()
        Me.TreeViewLayoutRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.TreeViewLayoutRibbonPageGroup()
        Me.TreemapBottomLeftToTopRightLayoutDirectionBarItem1 = New DevExpress.DashboardWin.Bars.TreemapBottomLeftToTopRightLayoutDirectionBarItem()
        Me.TreemapBottomRightToTopLeftLayoutDirectionBarItem1 = New DevExpress.DashboardWin.Bars.TreemapBottomRightToTopLeftLayoutDirectionBarItem()
        Me.TreemapGroupLabelsArgumentAndValueBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupLabelsArgumentAndValueBarItem()
        Me.TreemapGroupLabelsArgumentBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupLabelsArgumentBarItem()
        Me.TreemapGroupLabelsBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupLabelsBarItem()
        Me.TreemapGroupLabelsNoneBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupLabelsNoneBarItem()
        Me.TreemapGroupLabelsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.TreemapGroupLabelsRibbonPageGroup()
        Me.TreemapGroupLabelsValueBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupLabelsValueBarItem()
        Me.TreemapGroupTooltipsArgumentAndValueBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupTooltipsArgumentAndValueBarItem()
        Me.TreemapGroupTooltipsArgumentBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupTooltipsArgumentBarItem()
        Me.TreemapGroupTooltipsBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupTooltipsBarItem()
        Me.TreemapGroupTooltipsNoneBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupTooltipsNoneBarItem()
        Me.TreemapGroupTooltipsValueBarItem1 = New DevExpress.DashboardWin.Bars.TreemapGroupTooltipsValueBarItem()
        Me.TreemapLayoutDirectionBarItem1 = New DevExpress.DashboardWin.Bars.TreemapLayoutDirectionBarItem()
        Me.TreemapLayoutRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.TreemapLayoutRibbonPageGroup()
        Me.TreemapSliceAndDiceLayoutAlgorithmBarItem1 = New DevExpress.DashboardWin.Bars.TreemapSliceAndDiceLayoutAlgorithmBarItem()
        Me.TreemapSquarifiedLayoutAlgorithmBarItem1 = New DevExpress.DashboardWin.Bars.TreemapSquarifiedLayoutAlgorithmBarItem()
        Me.TreemapStripedLayoutAlgorithmBarItem1 = New DevExpress.DashboardWin.Bars.TreemapStripedLayoutAlgorithmBarItem()
        Me.TreemapTileLabelsArgumentAndValueBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileLabelsArgumentAndValueBarItem()
        Me.TreemapTileLabelsArgumentBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileLabelsArgumentBarItem()
        Me.TreemapTileLabelsBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileLabelsBarItem()
        Me.TreemapTileLabelsNoneBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileLabelsNoneBarItem()
        Me.TreemapTileLabelsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.TreemapTileLabelsRibbonPageGroup()
        Me.TreemapTileLabelsValueBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileLabelsValueBarItem()
        Me.TreemapTileTooltipsArgumentAndValueBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileTooltipsArgumentAndValueBarItem()
        Me.TreemapTileTooltipsArgumentBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileTooltipsArgumentBarItem()
        Me.TreemapTileTooltipsBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileTooltipsBarItem()
        Me.TreemapTileTooltipsNoneBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileTooltipsNoneBarItem()
        Me.TreemapTileTooltipsValueBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTileTooltipsValueBarItem()
        Me.TreemapToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.TreemapToolsRibbonPageCategory()
        Me.TreemapTopLeftToBottomRightLayoutDirectionBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTopLeftToBottomRightLayoutDirectionBarItem()
        Me.TreemapTopRightToBottomLeftLayoutDirectionBarItem1 = New DevExpress.DashboardWin.Bars.TreemapTopRightToBottomLeftLayoutDirectionBarItem()
        Me.ViewRibbonPage1 = New DevExpress.DashboardWin.Bars.ViewRibbonPage()
        ' The ribbon holds every item; the bar controller runs the designer commands of the dashboard items.
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.AddCalculatedFieldBarItem1, Me.AddQueryBarItem1, Me.AddSpacingAfterParagraphItem1, Me.AddSpacingBeforeParagraphItem1, Me.BarButtonGroup1, Me.BarButtonGroup2, Me.BarButtonGroup3, Me.BarButtonGroup4, Me.BarButtonGroup5, Me.BarButtonGroup6, Me.BarButtonGroup7, Me.CapitalizeEachWordCaseItem1, Me.ChangeFloatingObjectAlignmentItem1, Me.ChangeFloatingObjectFillColorItem1, Me.ChangeFloatingObjectOutlineColorItem1, Me.ChangeFloatingObjectOutlineWeightItem1, Me.ChangeFloatingObjectTextWrapTypeItem1, Me.ChangeFontColorItem1, Me.ChangeFontHighlightColorItem1, Me.ChangeFontNameItem1, Me.ChangeFontSizeItem1, Me.ChangePageColorItem1, Me.ChangeParagraphBackColorItem1, Me.ChangeParagraphLineSpacingItem1, Me.ChangeTableBorderColorItem1, Me.ChangeTableBorderLineStyleItem1, Me.ChangeTableBorderLineWeightItem1, Me.ChangeTableBordersItem1, Me.ChangeTableCellsShadingItem1, Me.ChangeTextCaseItem1, Me.ChangeWeightedLegendTypeBarItem1, Me.ChartRotateBarItem1, Me.ChartShowLegendBarItem1, Me.ChartTargetDimensionsArgumentsBarItem1, Me.ChartTargetDimensionsPointsBarItem1, Me.ChartTargetDimensionsSeriesBarItem1, Me.ChartXAxisSettingsBarItem1, Me.ChartYAxisSettingsBarItem1, Me.ChoroplethMapShapeLabelsAttributeBarItem1, Me.ClearDataSourceFilterBarItem1, Me.ClearFilterBarItem1, Me.ClearFormattingItem1, Me.ComboBoxCheckedTypeBarItem1, Me.ComboBoxStandardTypeBarItem1, Me.ContentArrangeInColumnsBarItem1, Me.ContentArrangeInRowsBarItem1, Me.ContentArrangementCountBarItem1, Me.ContentAutoArrangeBarItem1, Me.ConvertDashboardItemTypeBarItem1, Me.ConvertGeoPointMapBaseBarItem1, Me.ConvertGeoPointMapBaseBarItem2, Me.ConvertGeoPointMapBaseBarItem3, Me.ConvertGeoPointMapBaseBarItem4, Me.ConvertGeoPointMapBaseBarItem5, Me.ConvertGeoPointMapBaseBarItem6, Me.ConvertGeoPointMapBaseBarItem7, Me.ConvertGeoPointMapBaseBarItem8, Me.ConvertToBoundImageBarItem1, Me.ConvertToBoundImageBarItem2, Me.ConvertToBoundImageBarItem3, Me.ConvertToBoundImageBarItem4, Me.ConvertToBubbleMapBarItem1, Me.ConvertToBubbleMapBarItem2, Me.ConvertToBubbleMapBarItem3, Me.ConvertToBubbleMapBarItem4, Me.ConvertToBubbleMapBarItem5, Me.ConvertToBubbleMapBarItem6, Me.ConvertToBubbleMapBarItem7, Me.ConvertToBubbleMapBarItem8, Me.ConvertToCardBarItem1, Me.ConvertToCardBarItem2, Me.ConvertToCardBarItem3, Me.ConvertToCardBarItem4, Me.ConvertToCardBarItem5, Me.ConvertToCardBarItem6, Me.ConvertToCardBarItem7, Me.ConvertToCardBarItem8, Me.ConvertToChartBarItem1, Me.ConvertToChartBarItem2, Me.ConvertToChartBarItem3, Me.ConvertToChartBarItem4, Me.ConvertToChartBarItem5, Me.ConvertToChartBarItem6, Me.ConvertToChartBarItem7, Me.ConvertToChartBarItem8, Me.ConvertToChoroplethMapBarItem1, Me.ConvertToChoroplethMapBarItem2, Me.ConvertToChoroplethMapBarItem3, Me.ConvertToChoroplethMapBarItem4, Me.ConvertToChoroplethMapBarItem5, Me.ConvertToChoroplethMapBarItem6, Me.ConvertToChoroplethMapBarItem7, Me.ConvertToChoroplethMapBarItem8, Me.ConvertToComboBoxBarItem1, Me.ConvertToComboBoxBarItem2, Me.ConvertToComboBoxBarItem3, Me.ConvertToComboBoxBarItem4, Me.ConvertToComboBoxBarItem5, Me.ConvertToComboBoxBarItem6, Me.ConvertToComboBoxBarItem7, Me.ConvertToFilterElementsBaseBarItem1, Me.ConvertToFilterElementsBaseBarItem2, Me.ConvertToFilterElementsBaseBarItem3, Me.ConvertToFilterElementsBaseBarItem4, Me.ConvertToGaugeBarItem1, Me.ConvertToGaugeBarItem2, Me.ConvertToGaugeBarItem3, Me.ConvertToGaugeBarItem4, Me.ConvertToGaugeBarItem5, Me.ConvertToGaugeBarItem6, Me.ConvertToGaugeBarItem7, Me.ConvertToGaugeBarItem8, Me.ConvertToGeoPointMapBarItem1, Me.ConvertToGeoPointMapBarItem2, Me.ConvertToGeoPointMapBarItem3, Me.ConvertToGeoPointMapBarItem4, Me.ConvertToGeoPointMapBarItem5, Me.ConvertToGeoPointMapBarItem6, Me.ConvertToGeoPointMapBarItem7, Me.ConvertToGeoPointMapBarItem8, Me.ConvertToGridBarItem1, Me.ConvertToGridBarItem2, Me.ConvertToGridBarItem3, Me.ConvertToGridBarItem4, Me.ConvertToGridBarItem5, Me.ConvertToGridBarItem6, Me.ConvertToGridBarItem7, Me.ConvertToGridBarItem8, Me.ConvertToListBoxBarItem1, Me.ConvertToListBoxBarItem2, Me.ConvertToListBoxBarItem3, Me.ConvertToListBoxBarItem4, Me.ConvertToListBoxBarItem5, Me.ConvertToListBoxBarItem6, Me.ConvertToListBoxBarItem7, Me.ConvertToPieBarItem1, Me.ConvertToPieBarItem2, Me.ConvertToPieBarItem3, Me.ConvertToPieBarItem4, Me.ConvertToPieBarItem5, Me.ConvertToPieBarItem6, Me.ConvertToPieBarItem7, Me.ConvertToPieBarItem8, Me.ConvertToPieMapBarItem1, Me.ConvertToPieMapBarItem2, Me.ConvertToPieMapBarItem3, Me.ConvertToPieMapBarItem4, Me.ConvertToPieMapBarItem5, Me.ConvertToPieMapBarItem6, Me.ConvertToPieMapBarItem7, Me.ConvertToPieMapBarItem8, Me.ConvertToPivotBarItem1, Me.ConvertToPivotBarItem2, Me.ConvertToPivotBarItem3, Me.ConvertToPivotBarItem4, Me.ConvertToPivotBarItem5, Me.ConvertToPivotBarItem6, Me.ConvertToPivotBarItem7, Me.ConvertToPivotBarItem8, Me.ConvertToRangeFilterBarItem1, Me.ConvertToRangeFilterBarItem2, Me.ConvertToRangeFilterBarItem3, Me.ConvertToRangeFilterBarItem4, Me.ConvertToRangeFilterBarItem5, Me.ConvertToRangeFilterBarItem6, Me.ConvertToRangeFilterBarItem7, Me.ConvertToRangeFilterBarItem8, Me.ConvertToScatterChartBarItem1, Me.ConvertToScatterChartBarItem2, Me.ConvertToScatterChartBarItem3, Me.ConvertToScatterChartBarItem4, Me.ConvertToScatterChartBarItem5, Me.ConvertToTextBoxBarItem1, Me.ConvertToTextBoxBarItem2, Me.ConvertToTextBoxBarItem3, Me.ConvertToTextBoxBarItem4, Me.ConvertToTreeViewBarItem1, Me.ConvertToTreeViewBarItem2, Me.ConvertToTreeViewBarItem3, Me.ConvertToTreeViewBarItem4, Me.ConvertToTreeViewBarItem5, Me.ConvertToTreeViewBarItem6, Me.ConvertToTreeViewBarItem7, Me.ConvertToTreemapBarItem1, Me.CopyItem1, Me.CrossDataSourceFilteringBarItem1, Me.CutItem1, Me.DashboardAutomaticUpdatesBarItem1, Me.DashboardColorSchemeBarItem1, Me.DashboardParametersBarItem1, Me.DashboardSkinsBarItem1, Me.DashboardTitleBarItem1, Me.DecreaseIndentItem1, Me.DeleteDataSourceBarItem1, Me.DeleteGroupBarItem1, Me.DeleteItemBarItem1, Me.DeleteQueryBarItem1, Me.DeleteTableColumnsItem1, Me.DeleteTableElementsItem1, Me.DeleteTableItem1, Me.DeleteTableRowsItem1, Me.DrillDownBarItem1, Me.DuplicateItemBarItem1, Me.EditActualColorsBarItem1, Me.EditDataSourceFilterBarItem1, Me.EditEFDataSourceBarItem1, Me.EditExcelDataSourceBarItem1, Me.EditExtractOptionsBarItem1, Me.EditExtractSourceBarItem1, Me.EditExtractSourceConnectionBarItem1, Me.EditExtractSourceQueryBarItem1, Me.EditFilterBarItem1, Me.EditItemNamesBarItem1, Me.EditObjectDataSourceBarItem1, Me.EditOlapConnectionBarItem1, Me.EditQueryBarItem1, Me.EditQueryFilterBarItem1, Me.EditRulesBarItem1, Me.EditSqlConnectionBarItem1, Me.FileNewBarItem1, Me.FileOpenBarItem1, Me.FileOpenItem1, Me.FileSaveAsBarItem1, Me.FileSaveBarItem1, Me.FilterElementShowAllValueBarItem1, Me.FindItem1, Me.FloatingObjectBringForwardItem1, Me.FloatingObjectBringForwardSubItem1, Me.FloatingObjectBringInFrontOfTextItem1, Me.FloatingObjectBringToFrontItem1, Me.FloatingObjectSendBackwardItem1, Me.FloatingObjectSendBackwardSubItem1, Me.FloatingObjectSendBehindTextItem1, Me.FloatingObjectSendToBackItem1, Me.FontSizeDecreaseItem1, Me.FontSizeIncreaseItem1, Me.GalleryChangeStyleItem1, Me.GalleryChangeTableStyleItem1, Me.GalleryChartLegendPositionItem1, Me.GalleryChartSeriesTypeItem1, Me.GalleryMapLegendPositionItem1, Me.GalleryRangeFilterSeriesTypeItem1, Me.GalleryScatterChartLegendPositionItem1, Me.GalleryWeightedLegendPositionItem1, Me.GaugeShowCaptionsBarItem1, Me.GaugeStyleFullCircularBarItem1, Me.GaugeStyleHalfCircularBarItem1, Me.GaugeStyleLeftQuarterCircularBarItem1, Me.GaugeStyleLinearHorizontalBarItem1, Me.GaugeStyleLinearVerticalBarItem1, Me.GaugeStyleRightQuarterCircularBarItem1, Me.GaugeStyleThreeForthCircularBarItem1, Me.GeoPointMapClusterizationBarItem1, Me.GridAutoFitToContentsColumnWidthModeBarItem1, Me.GridAutoFitToGridColumnWidthModeBarItem1, Me.GridBandedRowsBarItem1, Me.GridColumnHeadersBarItem1, Me.GridHorizontalLinesBarItem1, Me.GridMergeCellsBarItem1, Me.GridVerticalLinesBarItem1, Me.GridWordWrapBarItem1, Me.GroupIgnoreMasterFilterBarItem1, Me.GroupMasterFilterBarItem1, Me.IgnoreMasterFiltersBarItem1, Me.ImageAlignmentBottomCenterBarItem1, Me.ImageAlignmentBottomLeftBarItem1, Me.ImageAlignmentBottomRightBarItem1, Me.ImageAlignmentCenterCenterBarItem1, Me.ImageAlignmentCenterLeftBarItem1, Me.ImageAlignmentCenterRightBarItem1, Me.ImageAlignmentTopCenterBarItem1, Me.ImageAlignmentTopLeftBarItem1, Me.ImageAlignmentTopRightBarItem1, Me.ImageImportBarItem1, Me.ImageLoadBarItem1, Me.ImageSizeModeClipBarItem1, Me.ImageSizeModeSqueezeBarItem1, Me.ImageSizeModeStretchBarItem1, Me.ImageSizeModeZoomBarItem1, Me.IncreaseIndentItem1, Me.InsertBookmarkItem1, Me.InsertBoundImageBarItem1, Me.InsertBubbleMapBarItem1, Me.InsertCardsBarItem1, Me.InsertChartBarItem1, Me.InsertChoroplethMapBarItem1, Me.InsertComboBoxBarItem1, Me.InsertFilterElementSubItem1, Me.InsertFloatingPictureItem1, Me.InsertGaugesBarItem1, Me.InsertGeoPointMapBarItem1, Me.InsertGeoPointMapBarSubItem1, Me.InsertGridBarItem1, Me.InsertGroupBarItem1, Me.InsertHyperlinkItem1, Me.InsertImageBarItem1, Me.InsertImagesBarSubItem1, Me.InsertListBoxBarItem1, Me.InsertPictureItem1, Me.InsertPieMapBarItem1, Me.InsertPiesBarItem1, Me.InsertPivotBarItem1, Me.InsertRangeFilterBarItem1, Me.InsertScatterChartBarItem1, Me.InsertSymbolItem1, Me.InsertTableColumnToLeftItem1, Me.InsertTableColumnToRightItem1, Me.InsertTableItem1, Me.InsertTableRowAboveItem1, Me.InsertTableRowBelowItem1, Me.InsertTextBoxBarItem1, Me.InsertTreeViewBarItem1, Me.InsertTreemapBarItem1, Me.ListBoxCheckedTypeBarItem1, Me.ListBoxRadioTypeBarItem1, Me.MakeTextLowerCaseItem1, Me.MakeTextUpperCaseItem1, Me.ManualGridColumnWidthModeBarItem1, Me.MapAfricaBarItem1, Me.MapAsiaBarItem1, Me.MapCanadaBarItem1, Me.MapDefaultShapefileBarItem1, Me.MapEuropeBarItem1, Me.MapFullExtentBarItem1, Me.MapImportBarItem1, Me.MapLoadBarItem1, Me.MapLockNavigationBarItem1, Me.MapNorthAmericaBarItem1, Me.MapShapeTitleAttributeBarItem1, Me.MapShowLegendBarItem1, Me.MapSouthAmericaBarItem1, Me.MapUSABarItem1, Me.MapWorldCountriesBarItem1, Me.MasterFilterBarItem1, Me.MergeTableCellsItem1, Me.MultipleValuesMasterFilterBarItem1, Me.NewDataSourceBarItem1, Me.PasteItem1, Me.PasteSpecialItem1, Me.PieLabelsDataLabelArgumentBarItem1, Me.PieLabelsDataLabelsArgumentAndPercentBarItem1, Me.PieLabelsDataLabelsArgumentAndValueBarItem1, Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1, Me.PieLabelsDataLabelsBarItem1, Me.PieLabelsDataLabelsNoneBarItem1, Me.PieLabelsDataLabelsPercentBarItem1, Me.PieLabelsDataLabelsValueAndPercentBarItem1, Me.PieLabelsDataLabelsValueBarItem1, Me.PieLabelsTooltipsArgumentAndPercentBarItem1, Me.PieLabelsTooltipsArgumentAndValueBarItem1, Me.PieLabelsTooltipsArgumentBarItem1, Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1, Me.PieLabelsTooltipsNoneBarItem1, Me.PieLabelsTooltipsPercentBarItem1, Me.PieLabelsTooltipsValueAndPercentBarItem1, Me.PieLabelsTooltipsValueBarItem1, Me.PieMapIsWeightedBarItem1, Me.PieShowCaptionsBarItem1, Me.PieStyleDonutBarItem1, Me.PieStylePieBarItem1, Me.PieTargetDimensionsArgumentsBarItem1, Me.PieTargetDimensionsPointsBarItem1, Me.PieTargetDimensionsSeriesBarItem1, Me.PieTooltipsBarItem1, Me.PivotAutoExpandColumnBarItem1, Me.PivotAutoExpandRowBarItem1, Me.PivotInitialStateBarItem1, Me.PivotShowColumnGrandTotalsBarItem1, Me.PivotShowColumnTotalsBarItem1, Me.PivotShowGrandTotalsBarItem1, Me.PivotShowRowGrandTotalsBarItem1, Me.PivotShowRowTotalsBarItem1, Me.PivotShowTotalsBarItem1, Me.QuickAccessRedoBarItem1, Me.QuickAccessUndoBarItem1, Me.RangeFilterEditDateTimePeriodsBarItem1, Me.RedoBarItem1, Me.RedoItem1, Me.RemoveDataItemsBarItem1, Me.RemoveSpacingAfterParagraphItem1, Me.RemoveSpacingBeforeParagraphItem1, Me.RenameDataSourceBarItem1, Me.RenameQueryBarItem1, Me.ReplaceItem1, Me.ResetTableCellsAllBordersItem1, Me.ScatterChartPointLabelOptionsBarItem1, Me.ScatterChartRotateBarItem1, Me.ScatterChartShowLegendBarItem1, Me.ScatterChartXAxisSettingsBarItem1, Me.ScatterChartYAxisSettingsBarItem1, Me.SelectTableCellItem1, Me.SelectTableColumnItem1, Me.SelectTableElementsItem1, Me.SelectTableItem1, Me.SelectTableRowItem1, Me.ServerModeBarItem1, Me.SetCurrencyCultureBarItem1, Me.SetDoubleParagraphSpacingItem1, Me.SetFloatingObjectBehindTextWrapTypeItem1, Me.SetFloatingObjectBottomCenterAlignmentItem1, Me.SetFloatingObjectBottomLeftAlignmentItem1, Me.SetFloatingObjectBottomRightAlignmentItem1, Me.SetFloatingObjectInFrontOfTextWrapTypeItem1, Me.SetFloatingObjectMiddleCenterAlignmentItem1, Me.SetFloatingObjectMiddleLeftAlignmentItem1, Me.SetFloatingObjectMiddleRightAlignmentItem1, Me.SetFloatingObjectSquareTextWrapTypeItem1, Me.SetFloatingObjectThroughTextWrapTypeItem1, Me.SetFloatingObjectTightTextWrapTypeItem1, Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1, Me.SetFloatingObjectTopCenterAlignmentItem1, Me.SetFloatingObjectTopLeftAlignmentItem1, Me.SetFloatingObjectTopRightAlignmentItem1, Me.SetSesquialteralParagraphSpacingItem1, Me.SetSingleParagraphSpacingItem1, Me.ShowDeleteTableCellsFormItem1, Me.ShowItemCaptionBarItem1, Me.ShowLineSpacingFormItem1, Me.ShowSplitTableCellsForm1, Me.ShowTableOptionsFormItem1, Me.ShowTablePropertiesFormItem1, Me.SplitTableItem1, Me.TextBoxEditTextBarItem1, Me.TextBoxInsertFieldBarItem1, Me.ToggleBandedColumnsItem1, Me.ToggleBandedRowsItem1, Me.ToggleBulletedListItem1, Me.ToggleFirstColumnItem1, Me.ToggleFirstRowItem1, Me.ToggleFontBoldItem1, Me.ToggleFontDoubleStrikeoutItem1, Me.ToggleFontDoubleUnderlineItem1, Me.ToggleFontItalicItem1, Me.ToggleFontStrikeoutItem1, Me.ToggleFontSubscriptItem1, Me.ToggleFontSuperscriptItem1, Me.ToggleFontUnderlineItem1, Me.ToggleLastColumnItem1, Me.ToggleLastRowItem1, Me.ToggleMultiLevelListItem1, Me.ToggleNumberingListItem1, Me.ToggleParagraphAlignmentCenterItem1, Me.ToggleParagraphAlignmentJustifyItem1, Me.ToggleParagraphAlignmentLeftItem1, Me.ToggleParagraphAlignmentRightItem1, Me.ToggleShowTableGridLinesItem1, Me.ToggleShowWhitespaceItem1, Me.ToggleTableAutoFitContentsItem1, Me.ToggleTableAutoFitItem1, Me.ToggleTableAutoFitWindowItem1, Me.ToggleTableCellsAllBordersItem1, Me.ToggleTableCellsBottomBorderItem1, Me.ToggleTableCellsBottomCenterAlignmentItem1, Me.ToggleTableCellsBottomLeftAlignmentItem1, Me.ToggleTableCellsBottomRightAlignmentItem1, Me.ToggleTableCellsInsideBorderItem1, Me.ToggleTableCellsInsideHorizontalBorderItem1, Me.ToggleTableCellsInsideVerticalBorderItem1, Me.ToggleTableCellsLeftBorderItem1, Me.ToggleTableCellsMiddleCenterAlignmentItem1, Me.ToggleTableCellsMiddleLeftAlignmentItem1, Me.ToggleTableCellsMiddleRightAlignmentItem1, Me.ToggleTableCellsOutsideBorderItem1, Me.ToggleTableCellsRightBorderItem1, Me.ToggleTableCellsTopBorderItem1, Me.ToggleTableCellsTopCenterAlignmentItem1, Me.ToggleTableCellsTopLeftAlignmentItem1, Me.ToggleTableCellsTopRightAlignmentItem1, Me.ToggleTableFixedColumnWidthItem1, Me.ToggleTextCaseItem1, Me.TransposeItemBarItem1, Me.TreeViewAutoExpandBarItem1, Me.TreemapBottomLeftToTopRightLayoutDirectionBarItem1, Me.TreemapBottomRightToTopLeftLayoutDirectionBarItem1, Me.TreemapGroupLabelsArgumentAndValueBarItem1, Me.TreemapGroupLabelsArgumentBarItem1, Me.TreemapGroupLabelsBarItem1, Me.TreemapGroupLabelsNoneBarItem1, Me.TreemapGroupLabelsValueBarItem1, Me.TreemapGroupTooltipsArgumentAndValueBarItem1, Me.TreemapGroupTooltipsArgumentBarItem1, Me.TreemapGroupTooltipsBarItem1, Me.TreemapGroupTooltipsNoneBarItem1, Me.TreemapGroupTooltipsValueBarItem1, Me.TreemapLayoutDirectionBarItem1, Me.TreemapSliceAndDiceLayoutAlgorithmBarItem1, Me.TreemapSquarifiedLayoutAlgorithmBarItem1, Me.TreemapStripedLayoutAlgorithmBarItem1, Me.TreemapTileLabelsArgumentAndValueBarItem1, Me.TreemapTileLabelsArgumentBarItem1, Me.TreemapTileLabelsBarItem1, Me.TreemapTileLabelsNoneBarItem1, Me.TreemapTileLabelsValueBarItem1, Me.TreemapTileTooltipsArgumentAndValueBarItem1, Me.TreemapTileTooltipsArgumentBarItem1, Me.TreemapTileTooltipsBarItem1, Me.TreemapTileTooltipsNoneBarItem1, Me.TreemapTileTooltipsValueBarItem1, Me.TreemapTopLeftToBottomRightLayoutDirectionBarItem1, Me.TreemapTopRightToBottomLeftLayoutDirectionBarItem1, Me.UndoBarItem1, Me.UndoItem1, Me.UpateDataExtractBarItem1, Me.UpdateDataBarItem1, Me.UseGlobalColorsBarItem1, Me.UseLocalColorsBarItem1, Me.WeightedLegendLinearBarItem1, Me.WeightedLegendNestedBarItem1, Me.WeightedLegendNoneBarItem1})
        Me.RibbonControl1.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.BoundImageToolsRibbonPageCategory1, Me.BubbleMapToolsRibbonPageCategory1, Me.CardsToolsRibbonPageCategory1, Me.ChartToolsRibbonPageCategory1, Me.ChoroplethMapToolsRibbonPageCategory1, Me.FilterElementToolsRibbonPageCategory1, Me.GaugesToolsRibbonPageCategory1, Me.GeoPointMapToolsRibbonPageCategory1, Me.GridToolsRibbonPageCategory1, Me.GroupToolsRibbonPageCategory1, Me.ImageToolsRibbonPageCategory1, Me.PieMapToolsRibbonPageCategory1, Me.PiesToolsRibbonPageCategory1, Me.PivotToolsRibbonPageCategory1, Me.RangeFilterToolsRibbonPageCategory1, Me.ScatterChartToolsRibbonPageCategory1, Me.TextBoxEditorRibbonPageCategory1, Me.TextBoxToolsRibbonPageCategory1, Me.TreemapToolsRibbonPageCategory1})
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DashboardItemDesignRibbonPage18, Me.DataRibbonPage17, Me.DataSourceRibbonPage1, Me.HomeRibbonPage1, Me.ViewRibbonPage1})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DashboardDesigner1.Name = "DashboardDesigner1"
        Me.DashboardDesigner1.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

End Class
