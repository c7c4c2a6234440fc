Partial Class uPanelDashBoardDesigner
    Inherits System.Windows.Forms.UserControl

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelDashBoardDesigner))
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Me.ConvertToBoundImageBarItem1.Name = "ConvertToBoundImageBarItem1"
        Me.ConvertToTextBoxBarItem1.Id = 239
        Me.ConvertToTextBoxBarItem1.Name = "ConvertToTextBoxBarItem1"
        Me.ConvertToFilterElementsBaseBarItem1.Id = 240
        Me.ConvertToFilterElementsBaseBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToComboBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToListBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToTreeViewBarItem1)})
        Me.ConvertToFilterElementsBaseBarItem1.Name = "ConvertToFilterElementsBaseBarItem1"
        Me.TextBoxEditTextBarItem1.Id = 242
        Me.TextBoxEditTextBarItem1.Name = "TextBoxEditTextBarItem1"
        Me.TextBoxInsertFieldBarItem1.Id = 243
        Me.TextBoxInsertFieldBarItem1.Name = "TextBoxInsertFieldBarItem1"
        Me.RangeFilterEditDateTimePeriodsBarItem1.Id = 245
        Me.RangeFilterEditDateTimePeriodsBarItem1.Name = "RangeFilterEditDateTimePeriodsBarItem1"
        Me.UndoItem1.Enabled = False
        Me.UndoItem1.Id = 253
        Me.UndoItem1.Name = "UndoItem1"
        Me.RedoItem1.Enabled = False
        Me.RedoItem1.Id = 254
        Me.RedoItem1.Name = "RedoItem1"
        Me.FileOpenItem1.Enabled = False
        Me.FileOpenItem1.Id = 255
        Me.FileOpenItem1.Name = "FileOpenItem1"
        Me.PasteItem1.Enabled = False
        Me.PasteItem1.Id = 256
        Me.PasteItem1.Name = "PasteItem1"
        Me.CutItem1.Enabled = False
        Me.CutItem1.Id = 257
        Me.CutItem1.Name = "CutItem1"
        Me.CopyItem1.Enabled = False
        Me.CopyItem1.Id = 258
        Me.CopyItem1.Name = "CopyItem1"
        Me.PasteSpecialItem1.Enabled = False
        Me.PasteSpecialItem1.Id = 259
        Me.PasteSpecialItem1.Name = "PasteSpecialItem1"
        Me.BarButtonGroup1.Id = 246
        Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontNameItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontSizeItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.FontSizeIncreaseItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.FontSizeDecreaseItem1)
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        Me.BarButtonGroup1.Tag = "{97BBE334-159B-44d9-A168-0411957565E8}"
        Me.ChangeFontNameItem1.Edit = Me.RepositoryItemFontEdit1
        Me.ChangeFontNameItem1.Enabled = False
        Me.ChangeFontNameItem1.Id = 260
        Me.ChangeFontNameItem1.Name = "ChangeFontNameItem1"
        resources.ApplyResources(Me.RepositoryItemFontEdit1, "RepositoryItemFontEdit1")
        Me.RepositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemFontEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
        Me.ChangeFontSizeItem1.Edit = Me.RepositoryItemRichEditFontSizeEdit1
        Me.ChangeFontSizeItem1.Enabled = False
        Me.ChangeFontSizeItem1.Id = 261
        Me.ChangeFontSizeItem1.Name = "ChangeFontSizeItem1"
        resources.ApplyResources(Me.RepositoryItemRichEditFontSizeEdit1, "RepositoryItemRichEditFontSizeEdit1")
        Me.RepositoryItemRichEditFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemRichEditFontSizeEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemRichEditFontSizeEdit1.Control = Nothing
        Me.RepositoryItemRichEditFontSizeEdit1.Name = "RepositoryItemRichEditFontSizeEdit1"
        Me.FontSizeIncreaseItem1.Enabled = False
        Me.FontSizeIncreaseItem1.Id = 262
        Me.FontSizeIncreaseItem1.Name = "FontSizeIncreaseItem1"
        Me.FontSizeDecreaseItem1.Enabled = False
        Me.FontSizeDecreaseItem1.Id = 263
        Me.FontSizeDecreaseItem1.Name = "FontSizeDecreaseItem1"
        Me.BarButtonGroup2.Id = 247
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontBoldItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontItalicItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontUnderlineItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontDoubleUnderlineItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontStrikeoutItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontDoubleStrikeoutItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontSuperscriptItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontSubscriptItem1)
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        Me.BarButtonGroup2.Tag = "{433DA7F0-03E2-4650-9DB5-66DD92D16E39}"
        Me.ToggleFontBoldItem1.Enabled = False
        Me.ToggleFontBoldItem1.Id = 264
        Me.ToggleFontBoldItem1.Name = "ToggleFontBoldItem1"
        Me.ToggleFontItalicItem1.Enabled = False
        Me.ToggleFontItalicItem1.Id = 265
        Me.ToggleFontItalicItem1.Name = "ToggleFontItalicItem1"
        Me.ToggleFontUnderlineItem1.Enabled = False
        Me.ToggleFontUnderlineItem1.Id = 266
        Me.ToggleFontUnderlineItem1.Name = "ToggleFontUnderlineItem1"
        Me.ToggleFontDoubleUnderlineItem1.Enabled = False
        Me.ToggleFontDoubleUnderlineItem1.Id = 267
        Me.ToggleFontDoubleUnderlineItem1.Name = "ToggleFontDoubleUnderlineItem1"
        Me.ToggleFontStrikeoutItem1.Enabled = False
        Me.ToggleFontStrikeoutItem1.Id = 268
        Me.ToggleFontStrikeoutItem1.Name = "ToggleFontStrikeoutItem1"
        Me.ToggleFontDoubleStrikeoutItem1.Enabled = False
        Me.ToggleFontDoubleStrikeoutItem1.Id = 269
        Me.ToggleFontDoubleStrikeoutItem1.Name = "ToggleFontDoubleStrikeoutItem1"
        Me.ToggleFontSuperscriptItem1.Enabled = False
        Me.ToggleFontSuperscriptItem1.Id = 270
        Me.ToggleFontSuperscriptItem1.Name = "ToggleFontSuperscriptItem1"
        Me.ToggleFontSubscriptItem1.Enabled = False
        Me.ToggleFontSubscriptItem1.Id = 271
        Me.ToggleFontSubscriptItem1.Name = "ToggleFontSubscriptItem1"
        Me.BarButtonGroup3.Id = 248
        Me.BarButtonGroup3.ItemLinks.Add(Me.ChangeFontColorItem1)
        Me.BarButtonGroup3.ItemLinks.Add(Me.ChangeFontHighlightColorItem1)
        Me.BarButtonGroup3.Name = "BarButtonGroup3"
        Me.BarButtonGroup3.Tag = "{DF8C5334-EDE3-47c9-A42C-FE9A9247E180}"
        Me.ChangeFontColorItem1.Enabled = False
        Me.ChangeFontColorItem1.Id = 272
        Me.ChangeFontColorItem1.Name = "ChangeFontColorItem1"
        Me.ChangeFontHighlightColorItem1.Enabled = False
        Me.ChangeFontHighlightColorItem1.Id = 273
        Me.ChangeFontHighlightColorItem1.Name = "ChangeFontHighlightColorItem1"
        Me.ChangeTextCaseItem1.Enabled = False
        Me.ChangeTextCaseItem1.Id = 274
        Me.ChangeTextCaseItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MakeTextUpperCaseItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MakeTextLowerCaseItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.CapitalizeEachWordCaseItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTextCaseItem1)})
        Me.ChangeTextCaseItem1.Name = "ChangeTextCaseItem1"
        Me.MakeTextUpperCaseItem1.Enabled = False
        Me.MakeTextUpperCaseItem1.Id = 275
        Me.MakeTextUpperCaseItem1.Name = "MakeTextUpperCaseItem1"
        Me.MakeTextLowerCaseItem1.Enabled = False
        Me.MakeTextLowerCaseItem1.Id = 276
        Me.MakeTextLowerCaseItem1.Name = "MakeTextLowerCaseItem1"
        Me.CapitalizeEachWordCaseItem1.Enabled = False
        Me.CapitalizeEachWordCaseItem1.Id = 277
        Me.CapitalizeEachWordCaseItem1.Name = "CapitalizeEachWordCaseItem1"
        Me.ToggleTextCaseItem1.Enabled = False
        Me.ToggleTextCaseItem1.Id = 278
        Me.ToggleTextCaseItem1.Name = "ToggleTextCaseItem1"
        Me.ClearFormattingItem1.Enabled = False
        Me.ClearFormattingItem1.Id = 279
        Me.ClearFormattingItem1.Name = "ClearFormattingItem1"
        Me.BarButtonGroup4.Id = 249
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleBulletedListItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleNumberingListItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleMultiLevelListItem1)
        Me.BarButtonGroup4.Name = "BarButtonGroup4"
        Me.BarButtonGroup4.Tag = "{0B3A7A43-3079-4ce0-83A8-3789F5F6DC9F}"
        Me.ToggleBulletedListItem1.Enabled = False
        Me.ToggleBulletedListItem1.Id = 280
        Me.ToggleBulletedListItem1.Name = "ToggleBulletedListItem1"
        Me.ToggleNumberingListItem1.Enabled = False
        Me.ToggleNumberingListItem1.Id = 281
        Me.ToggleNumberingListItem1.Name = "ToggleNumberingListItem1"
        Me.ToggleMultiLevelListItem1.Enabled = False
        Me.ToggleMultiLevelListItem1.Id = 282
        Me.ToggleMultiLevelListItem1.Name = "ToggleMultiLevelListItem1"
        Me.BarButtonGroup5.Id = 250
        Me.BarButtonGroup5.ItemLinks.Add(Me.DecreaseIndentItem1)
        Me.BarButtonGroup5.ItemLinks.Add(Me.IncreaseIndentItem1)
        Me.BarButtonGroup5.ItemLinks.Add(Me.ToggleShowWhitespaceItem1)
        Me.BarButtonGroup5.Name = "BarButtonGroup5"
        Me.BarButtonGroup5.Tag = "{4747D5AB-2BEB-4ea6-9A1D-8E4FB36F1B40}"
        Me.DecreaseIndentItem1.Enabled = False
        Me.DecreaseIndentItem1.Id = 283
        Me.DecreaseIndentItem1.Name = "DecreaseIndentItem1"
        Me.IncreaseIndentItem1.Enabled = False
        Me.IncreaseIndentItem1.Id = 284
        Me.IncreaseIndentItem1.Name = "IncreaseIndentItem1"
        Me.ToggleShowWhitespaceItem1.Enabled = False
        Me.ToggleShowWhitespaceItem1.Id = 289
        Me.ToggleShowWhitespaceItem1.Name = "ToggleShowWhitespaceItem1"
        Me.BarButtonGroup6.Id = 251
        Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentLeftItem1)
        Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentCenterItem1)
        Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentRightItem1)
        Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentJustifyItem1)
        Me.BarButtonGroup6.Name = "BarButtonGroup6"
        Me.BarButtonGroup6.Tag = "{8E89E775-996E-49a0-AADA-DE338E34732E}"
        Me.ToggleParagraphAlignmentLeftItem1.Enabled = False
        Me.ToggleParagraphAlignmentLeftItem1.Id = 285
        Me.ToggleParagraphAlignmentLeftItem1.Name = "ToggleParagraphAlignmentLeftItem1"
        Me.ToggleParagraphAlignmentCenterItem1.Enabled = False
        Me.ToggleParagraphAlignmentCenterItem1.Id = 286
        Me.ToggleParagraphAlignmentCenterItem1.Name = "ToggleParagraphAlignmentCenterItem1"
        Me.ToggleParagraphAlignmentRightItem1.Enabled = False
        Me.ToggleParagraphAlignmentRightItem1.Id = 287
        Me.ToggleParagraphAlignmentRightItem1.Name = "ToggleParagraphAlignmentRightItem1"
        Me.ToggleParagraphAlignmentJustifyItem1.Enabled = False
        Me.ToggleParagraphAlignmentJustifyItem1.Id = 288
        Me.ToggleParagraphAlignmentJustifyItem1.Name = "ToggleParagraphAlignmentJustifyItem1"
        Me.BarButtonGroup7.Id = 252
        Me.BarButtonGroup7.ItemLinks.Add(Me.ChangeParagraphLineSpacingItem1)
        Me.BarButtonGroup7.ItemLinks.Add(Me.ChangeParagraphBackColorItem1)
        Me.BarButtonGroup7.Name = "BarButtonGroup7"
        Me.BarButtonGroup7.Tag = "{9A8DEAD8-3890-4857-A395-EC625FD02217}"
        Me.ChangeParagraphLineSpacingItem1.Enabled = False
        Me.ChangeParagraphLineSpacingItem1.Id = 290
        Me.ChangeParagraphLineSpacingItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetSingleParagraphSpacingItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSesquialteralParagraphSpacingItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetDoubleParagraphSpacingItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowLineSpacingFormItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.AddSpacingBeforeParagraphItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.RemoveSpacingBeforeParagraphItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.AddSpacingAfterParagraphItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.RemoveSpacingAfterParagraphItem1)})
        Me.ChangeParagraphLineSpacingItem1.Name = "ChangeParagraphLineSpacingItem1"
        Me.SetSingleParagraphSpacingItem1.Enabled = False
        Me.SetSingleParagraphSpacingItem1.Id = 291
        Me.SetSingleParagraphSpacingItem1.Name = "SetSingleParagraphSpacingItem1"
        Me.SetSesquialteralParagraphSpacingItem1.Enabled = False
        Me.SetSesquialteralParagraphSpacingItem1.Id = 292
        Me.SetSesquialteralParagraphSpacingItem1.Name = "SetSesquialteralParagraphSpacingItem1"
        Me.SetDoubleParagraphSpacingItem1.Enabled = False
        Me.SetDoubleParagraphSpacingItem1.Id = 293
        Me.SetDoubleParagraphSpacingItem1.Name = "SetDoubleParagraphSpacingItem1"
        Me.ShowLineSpacingFormItem1.Enabled = False
        Me.ShowLineSpacingFormItem1.Id = 294
        Me.ShowLineSpacingFormItem1.Name = "ShowLineSpacingFormItem1"
        Me.AddSpacingBeforeParagraphItem1.Enabled = False
        Me.AddSpacingBeforeParagraphItem1.Id = 295
        Me.AddSpacingBeforeParagraphItem1.Name = "AddSpacingBeforeParagraphItem1"
        Me.RemoveSpacingBeforeParagraphItem1.Enabled = False
        Me.RemoveSpacingBeforeParagraphItem1.Id = 296
        Me.RemoveSpacingBeforeParagraphItem1.Name = "RemoveSpacingBeforeParagraphItem1"
        Me.AddSpacingAfterParagraphItem1.Enabled = False
        Me.AddSpacingAfterParagraphItem1.Id = 297
        Me.AddSpacingAfterParagraphItem1.Name = "AddSpacingAfterParagraphItem1"
        Me.RemoveSpacingAfterParagraphItem1.Enabled = False
        Me.RemoveSpacingAfterParagraphItem1.Id = 298
        Me.RemoveSpacingAfterParagraphItem1.Name = "RemoveSpacingAfterParagraphItem1"
        Me.ChangeParagraphBackColorItem1.Enabled = False
        Me.ChangeParagraphBackColorItem1.Id = 299
        Me.ChangeParagraphBackColorItem1.Name = "ChangeParagraphBackColorItem1"
        Me.FindItem1.Enabled = False
        Me.FindItem1.Id = 301
        Me.FindItem1.Name = "FindItem1"
        Me.ReplaceItem1.Enabled = False
        Me.ReplaceItem1.Id = 302
        Me.ReplaceItem1.Name = "ReplaceItem1"
        Me.InsertTableItem1.Enabled = False
        Me.InsertTableItem1.Id = 303
        Me.InsertTableItem1.Name = "InsertTableItem1"
        Me.InsertPictureItem1.Enabled = False
        Me.InsertPictureItem1.Id = 304
        Me.InsertPictureItem1.Name = "InsertPictureItem1"
        Me.InsertFloatingPictureItem1.Enabled = False
        Me.InsertFloatingPictureItem1.Id = 305
        Me.InsertFloatingPictureItem1.Name = "InsertFloatingPictureItem1"
        Me.InsertBookmarkItem1.Enabled = False
        Me.InsertBookmarkItem1.Id = 306
        Me.InsertBookmarkItem1.Name = "InsertBookmarkItem1"
        Me.InsertHyperlinkItem1.Enabled = False
        Me.InsertHyperlinkItem1.Id = 307
        Me.InsertHyperlinkItem1.Name = "InsertHyperlinkItem1"
        Me.InsertSymbolItem1.Enabled = False
        Me.InsertSymbolItem1.Id = 308
        Me.InsertSymbolItem1.Name = "InsertSymbolItem1"
        Me.ChangePageColorItem1.Enabled = False
        Me.ChangePageColorItem1.Id = 309
        Me.ChangePageColorItem1.Name = "ChangePageColorItem1"
        Me.ToggleFirstRowItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleFirstRowItem1.Enabled = False
        Me.ToggleFirstRowItem1.Id = 310
        Me.ToggleFirstRowItem1.Name = "ToggleFirstRowItem1"
        Me.ToggleLastRowItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleLastRowItem1.Enabled = False
        Me.ToggleLastRowItem1.Id = 311
        Me.ToggleLastRowItem1.Name = "ToggleLastRowItem1"
        Me.ToggleBandedRowsItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleBandedRowsItem1.Enabled = False
        Me.ToggleBandedRowsItem1.Id = 312
        Me.ToggleBandedRowsItem1.Name = "ToggleBandedRowsItem1"
        Me.ToggleFirstColumnItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleFirstColumnItem1.Enabled = False
        Me.ToggleFirstColumnItem1.Id = 313
        Me.ToggleFirstColumnItem1.Name = "ToggleFirstColumnItem1"
        Me.ToggleLastColumnItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleLastColumnItem1.Enabled = False
        Me.ToggleLastColumnItem1.Id = 314
        Me.ToggleLastColumnItem1.Name = "ToggleLastColumnItem1"
        Me.ToggleBandedColumnsItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleBandedColumnsItem1.Enabled = False
        Me.ToggleBandedColumnsItem1.Id = 315
        Me.ToggleBandedColumnsItem1.Name = "ToggleBandedColumnsItem1"
        Me.GalleryChangeTableStyleItem1.CurrentItem = Nothing
        Me.GalleryChangeTableStyleItem1.DeleteItemLink = Nothing
        Me.GalleryChangeTableStyleItem1.Enabled = False
        Me.GalleryChangeTableStyleItem1.Gallery.ColumnCount = 3
        Me.GalleryChangeTableStyleItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.GalleryChangeTableStyleItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        Me.GalleryChangeTableStyleItem1.Id = 316
        Me.GalleryChangeTableStyleItem1.ModifyItemLink = Nothing
        Me.GalleryChangeTableStyleItem1.Name = "GalleryChangeTableStyleItem1"
        Me.GalleryChangeTableStyleItem1.NewItemLink = Nothing
        Me.GalleryChangeTableStyleItem1.PopupGallery = Nothing
        Me.ChangeTableBorderLineStyleItem1.Edit = Me.RepositoryItemBorderLineStyle1
        resources.ApplyResources(Me.ChangeTableBorderLineStyleItem1, "ChangeTableBorderLineStyleItem1")
        Me.ChangeTableBorderLineStyleItem1.Enabled = False
        Me.ChangeTableBorderLineStyleItem1.Id = 317
        Me.ChangeTableBorderLineStyleItem1.Name = "ChangeTableBorderLineStyleItem1"
        resources.ApplyResources(Me.RepositoryItemBorderLineStyle1, "RepositoryItemBorderLineStyle1")
        Me.RepositoryItemBorderLineStyle1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemBorderLineStyle1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemBorderLineStyle1.Control = Nothing
        Me.RepositoryItemBorderLineStyle1.Name = "RepositoryItemBorderLineStyle1"
        Me.ChangeTableBorderLineWeightItem1.Edit = Me.RepositoryItemBorderLineWeight1
        resources.ApplyResources(Me.ChangeTableBorderLineWeightItem1, "ChangeTableBorderLineWeightItem1")
        Me.ChangeTableBorderLineWeightItem1.Enabled = False
        Me.ChangeTableBorderLineWeightItem1.Id = 318
        Me.ChangeTableBorderLineWeightItem1.Name = "ChangeTableBorderLineWeightItem1"
        resources.ApplyResources(Me.RepositoryItemBorderLineWeight1, "RepositoryItemBorderLineWeight1")
        Me.RepositoryItemBorderLineWeight1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemBorderLineWeight1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemBorderLineWeight1.Control = Nothing
        Me.RepositoryItemBorderLineWeight1.Name = "RepositoryItemBorderLineWeight1"
        Me.ChangeTableBorderColorItem1.Enabled = False
        Me.ChangeTableBorderColorItem1.Id = 319
        Me.ChangeTableBorderColorItem1.Name = "ChangeTableBorderColorItem1"
        Me.ChangeTableBordersItem1.Enabled = False
        Me.ChangeTableBordersItem1.Id = 320
        Me.ChangeTableBordersItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsBottomBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsTopBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsLeftBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsRightBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ResetTableCellsAllBordersItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsAllBordersItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsOutsideBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideHorizontalBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideVerticalBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleShowTableGridLinesItem1)})
        Me.ChangeTableBordersItem1.Name = "ChangeTableBordersItem1"
        Me.ToggleTableCellsBottomBorderItem1.Enabled = False
        Me.ToggleTableCellsBottomBorderItem1.Id = 321
        Me.ToggleTableCellsBottomBorderItem1.Name = "ToggleTableCellsBottomBorderItem1"
        Me.ToggleTableCellsTopBorderItem1.Enabled = False
        Me.ToggleTableCellsTopBorderItem1.Id = 322
        Me.ToggleTableCellsTopBorderItem1.Name = "ToggleTableCellsTopBorderItem1"
        Me.ToggleTableCellsLeftBorderItem1.Enabled = False
        Me.ToggleTableCellsLeftBorderItem1.Id = 323
        Me.ToggleTableCellsLeftBorderItem1.Name = "ToggleTableCellsLeftBorderItem1"
        Me.ToggleTableCellsRightBorderItem1.Enabled = False
        Me.ToggleTableCellsRightBorderItem1.Id = 324
        Me.ToggleTableCellsRightBorderItem1.Name = "ToggleTableCellsRightBorderItem1"
        Me.ResetTableCellsAllBordersItem1.Enabled = False
        Me.ResetTableCellsAllBordersItem1.Id = 325
        Me.ResetTableCellsAllBordersItem1.Name = "ResetTableCellsAllBordersItem1"
        Me.ToggleTableCellsAllBordersItem1.Enabled = False
        Me.ToggleTableCellsAllBordersItem1.Id = 326
        Me.ToggleTableCellsAllBordersItem1.Name = "ToggleTableCellsAllBordersItem1"
        Me.ToggleTableCellsOutsideBorderItem1.Enabled = False
        Me.ToggleTableCellsOutsideBorderItem1.Id = 327
        Me.ToggleTableCellsOutsideBorderItem1.Name = "ToggleTableCellsOutsideBorderItem1"
        Me.ToggleTableCellsInsideBorderItem1.Enabled = False
        Me.ToggleTableCellsInsideBorderItem1.Id = 328
        Me.ToggleTableCellsInsideBorderItem1.Name = "ToggleTableCellsInsideBorderItem1"
        Me.ToggleTableCellsInsideHorizontalBorderItem1.Enabled = False
        Me.ToggleTableCellsInsideHorizontalBorderItem1.Id = 329
        Me.ToggleTableCellsInsideHorizontalBorderItem1.Name = "ToggleTableCellsInsideHorizontalBorderItem1"
        Me.ToggleTableCellsInsideVerticalBorderItem1.Enabled = False
        Me.ToggleTableCellsInsideVerticalBorderItem1.Id = 330
        Me.ToggleTableCellsInsideVerticalBorderItem1.Name = "ToggleTableCellsInsideVerticalBorderItem1"
        Me.ToggleShowTableGridLinesItem1.Enabled = False
        Me.ToggleShowTableGridLinesItem1.Id = 331
        Me.ToggleShowTableGridLinesItem1.Name = "ToggleShowTableGridLinesItem1"
        Me.ChangeTableCellsShadingItem1.Enabled = False
        Me.ChangeTableCellsShadingItem1.Id = 332
        Me.ChangeTableCellsShadingItem1.Name = "ChangeTableCellsShadingItem1"
        Me.SelectTableElementsItem1.Enabled = False
        Me.SelectTableElementsItem1.Id = 333
        Me.SelectTableElementsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableCellItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableColumnItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableRowItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableItem1)})
        Me.SelectTableElementsItem1.Name = "SelectTableElementsItem1"
        Me.SelectTableCellItem1.Enabled = False
        Me.SelectTableCellItem1.Id = 334
        Me.SelectTableCellItem1.Name = "SelectTableCellItem1"
        Me.SelectTableColumnItem1.Enabled = False
        Me.SelectTableColumnItem1.Id = 335
        Me.SelectTableColumnItem1.Name = "SelectTableColumnItem1"
        Me.SelectTableRowItem1.Enabled = False
        Me.SelectTableRowItem1.Id = 336
        Me.SelectTableRowItem1.Name = "SelectTableRowItem1"
        Me.SelectTableItem1.Enabled = False
        Me.SelectTableItem1.Id = 337
        Me.SelectTableItem1.Name = "SelectTableItem1"
        Me.ShowTablePropertiesFormItem1.Enabled = False
        Me.ShowTablePropertiesFormItem1.Id = 338
        Me.ShowTablePropertiesFormItem1.Name = "ShowTablePropertiesFormItem1"
        Me.DeleteTableElementsItem1.Enabled = False
        Me.DeleteTableElementsItem1.Id = 339
        Me.DeleteTableElementsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ShowDeleteTableCellsFormItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableColumnsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableRowsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableItem1)})
        Me.DeleteTableElementsItem1.Name = "DeleteTableElementsItem1"
        Me.ShowDeleteTableCellsFormItem1.Enabled = False
        Me.ShowDeleteTableCellsFormItem1.Id = 340
        Me.ShowDeleteTableCellsFormItem1.Name = "ShowDeleteTableCellsFormItem1"
        Me.DeleteTableColumnsItem1.Enabled = False
        Me.DeleteTableColumnsItem1.Id = 341
        Me.DeleteTableColumnsItem1.Name = "DeleteTableColumnsItem1"
        Me.DeleteTableRowsItem1.Enabled = False
        Me.DeleteTableRowsItem1.Id = 342
        Me.DeleteTableRowsItem1.Name = "DeleteTableRowsItem1"
        Me.DeleteTableItem1.Enabled = False
        Me.DeleteTableItem1.Id = 343
        Me.DeleteTableItem1.Name = "DeleteTableItem1"
        Me.InsertTableRowAboveItem1.Enabled = False
        Me.InsertTableRowAboveItem1.Id = 344
        Me.InsertTableRowAboveItem1.Name = "InsertTableRowAboveItem1"
        Me.InsertTableRowBelowItem1.Enabled = False
        Me.InsertTableRowBelowItem1.Id = 345
        Me.InsertTableRowBelowItem1.Name = "InsertTableRowBelowItem1"
        Me.InsertTableColumnToLeftItem1.Enabled = False
        Me.InsertTableColumnToLeftItem1.Id = 346
        Me.InsertTableColumnToLeftItem1.Name = "InsertTableColumnToLeftItem1"
        Me.InsertTableColumnToRightItem1.Enabled = False
        Me.InsertTableColumnToRightItem1.Id = 347
        Me.InsertTableColumnToRightItem1.Name = "InsertTableColumnToRightItem1"
        Me.MergeTableCellsItem1.Enabled = False
        Me.MergeTableCellsItem1.Id = 348
        Me.MergeTableCellsItem1.Name = "MergeTableCellsItem1"
        Me.ShowSplitTableCellsForm1.Enabled = False
        Me.ShowSplitTableCellsForm1.Id = 349
        Me.ShowSplitTableCellsForm1.Name = "ShowSplitTableCellsForm1"
        Me.SplitTableItem1.Enabled = False
        Me.SplitTableItem1.Id = 350
        Me.SplitTableItem1.Name = "SplitTableItem1"
        Me.ToggleTableAutoFitItem1.Enabled = False
        Me.ToggleTableAutoFitItem1.Id = 351
        Me.ToggleTableAutoFitItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableAutoFitContentsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableAutoFitWindowItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableFixedColumnWidthItem1)})
        Me.ToggleTableAutoFitItem1.Name = "ToggleTableAutoFitItem1"
        Me.ToggleTableAutoFitContentsItem1.Enabled = False
        Me.ToggleTableAutoFitContentsItem1.Id = 352
        Me.ToggleTableAutoFitContentsItem1.Name = "ToggleTableAutoFitContentsItem1"
        Me.ToggleTableAutoFitWindowItem1.Enabled = False
        Me.ToggleTableAutoFitWindowItem1.Id = 353
        Me.ToggleTableAutoFitWindowItem1.Name = "ToggleTableAutoFitWindowItem1"
        Me.ToggleTableFixedColumnWidthItem1.Enabled = False
        Me.ToggleTableFixedColumnWidthItem1.Id = 354
        Me.ToggleTableFixedColumnWidthItem1.Name = "ToggleTableFixedColumnWidthItem1"
        Me.ToggleTableCellsTopLeftAlignmentItem1.Enabled = False
        Me.ToggleTableCellsTopLeftAlignmentItem1.Id = 355
        Me.ToggleTableCellsTopLeftAlignmentItem1.Name = "ToggleTableCellsTopLeftAlignmentItem1"
        Me.ToggleTableCellsMiddleLeftAlignmentItem1.Enabled = False
        Me.ToggleTableCellsMiddleLeftAlignmentItem1.Id = 356
        Me.ToggleTableCellsMiddleLeftAlignmentItem1.Name = "ToggleTableCellsMiddleLeftAlignmentItem1"
        Me.ToggleTableCellsBottomLeftAlignmentItem1.Enabled = False
        Me.ToggleTableCellsBottomLeftAlignmentItem1.Id = 357
        Me.ToggleTableCellsBottomLeftAlignmentItem1.Name = "ToggleTableCellsBottomLeftAlignmentItem1"
        Me.ToggleTableCellsTopCenterAlignmentItem1.Enabled = False
        Me.ToggleTableCellsTopCenterAlignmentItem1.Id = 358
        Me.ToggleTableCellsTopCenterAlignmentItem1.Name = "ToggleTableCellsTopCenterAlignmentItem1"
        Me.ToggleTableCellsMiddleCenterAlignmentItem1.Enabled = False
        Me.ToggleTableCellsMiddleCenterAlignmentItem1.Id = 359
        Me.ToggleTableCellsMiddleCenterAlignmentItem1.Name = "ToggleTableCellsMiddleCenterAlignmentItem1"
        Me.ToggleTableCellsBottomCenterAlignmentItem1.Enabled = False
        Me.ToggleTableCellsBottomCenterAlignmentItem1.Id = 360
        Me.ToggleTableCellsBottomCenterAlignmentItem1.Name = "ToggleTableCellsBottomCenterAlignmentItem1"
        Me.ToggleTableCellsTopRightAlignmentItem1.Enabled = False
        Me.ToggleTableCellsTopRightAlignmentItem1.Id = 361
        Me.ToggleTableCellsTopRightAlignmentItem1.Name = "ToggleTableCellsTopRightAlignmentItem1"
        Me.ToggleTableCellsMiddleRightAlignmentItem1.Enabled = False
        Me.ToggleTableCellsMiddleRightAlignmentItem1.Id = 362
        Me.ToggleTableCellsMiddleRightAlignmentItem1.Name = "ToggleTableCellsMiddleRightAlignmentItem1"
        Me.ToggleTableCellsBottomRightAlignmentItem1.Enabled = False
        Me.ToggleTableCellsBottomRightAlignmentItem1.Id = 363
        Me.ToggleTableCellsBottomRightAlignmentItem1.Name = "ToggleTableCellsBottomRightAlignmentItem1"
        Me.ShowTableOptionsFormItem1.Enabled = False
        Me.ShowTableOptionsFormItem1.Id = 364
        Me.ShowTableOptionsFormItem1.Name = "ShowTableOptionsFormItem1"
        Me.ChangeFloatingObjectFillColorItem1.Enabled = False
        Me.ChangeFloatingObjectFillColorItem1.Id = 365
        Me.ChangeFloatingObjectFillColorItem1.Name = "ChangeFloatingObjectFillColorItem1"
        Me.ChangeFloatingObjectOutlineColorItem1.Enabled = False
        Me.ChangeFloatingObjectOutlineColorItem1.Id = 366
        Me.ChangeFloatingObjectOutlineColorItem1.Name = "ChangeFloatingObjectOutlineColorItem1"
        Me.ChangeFloatingObjectOutlineWeightItem1.Edit = Me.RepositoryItemFloatingObjectOutlineWeight1
        Me.ChangeFloatingObjectOutlineWeightItem1.Enabled = False
        Me.ChangeFloatingObjectOutlineWeightItem1.Id = 367
        Me.ChangeFloatingObjectOutlineWeightItem1.Name = "ChangeFloatingObjectOutlineWeightItem1"
        resources.ApplyResources(Me.RepositoryItemFloatingObjectOutlineWeight1, "RepositoryItemFloatingObjectOutlineWeight1")
        Me.RepositoryItemFloatingObjectOutlineWeight1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemFloatingObjectOutlineWeight1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemFloatingObjectOutlineWeight1.Control = Nothing
        Me.RepositoryItemFloatingObjectOutlineWeight1.Name = "RepositoryItemFloatingObjectOutlineWeight1"
        Me.ChangeFloatingObjectTextWrapTypeItem1.Enabled = False
        Me.ChangeFloatingObjectTextWrapTypeItem1.Id = 368
        Me.ChangeFloatingObjectTextWrapTypeItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectSquareTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTightTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectThroughTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectBehindTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectInFrontOfTextWrapTypeItem1)})
        Me.ChangeFloatingObjectTextWrapTypeItem1.Name = "ChangeFloatingObjectTextWrapTypeItem1"
        Me.SetFloatingObjectSquareTextWrapTypeItem1.Enabled = False
        Me.SetFloatingObjectSquareTextWrapTypeItem1.Id = 369
        Me.SetFloatingObjectSquareTextWrapTypeItem1.Name = "SetFloatingObjectSquareTextWrapTypeItem1"
        Me.SetFloatingObjectTightTextWrapTypeItem1.Enabled = False
        Me.SetFloatingObjectTightTextWrapTypeItem1.Id = 370
        Me.SetFloatingObjectTightTextWrapTypeItem1.Name = "SetFloatingObjectTightTextWrapTypeItem1"
        Me.SetFloatingObjectThroughTextWrapTypeItem1.Enabled = False
        Me.SetFloatingObjectThroughTextWrapTypeItem1.Id = 371
        Me.SetFloatingObjectThroughTextWrapTypeItem1.Name = "SetFloatingObjectThroughTextWrapTypeItem1"
        Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1.Enabled = False
        Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1.Id = 372
        Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1.Name = "SetFloatingObjectTopAndBottomTextWrapTypeItem1"
        Me.SetFloatingObjectBehindTextWrapTypeItem1.Enabled = False
        Me.SetFloatingObjectBehindTextWrapTypeItem1.Id = 373
        Me.SetFloatingObjectBehindTextWrapTypeItem1.Name = "SetFloatingObjectBehindTextWrapTypeItem1"
        Me.SetFloatingObjectInFrontOfTextWrapTypeItem1.Enabled = False
        Me.SetFloatingObjectInFrontOfTextWrapTypeItem1.Id = 374
        Me.SetFloatingObjectInFrontOfTextWrapTypeItem1.Name = "SetFloatingObjectInFrontOfTextWrapTypeItem1"
        Me.ChangeFloatingObjectAlignmentItem1.Enabled = False
        Me.ChangeFloatingObjectAlignmentItem1.Id = 375
        Me.ChangeFloatingObjectAlignmentItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTopLeftAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTopCenterAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTopRightAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectMiddleLeftAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectMiddleCenterAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectMiddleRightAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectBottomLeftAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectBottomCenterAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectBottomRightAlignmentItem1)})
        Me.ChangeFloatingObjectAlignmentItem1.Name = "ChangeFloatingObjectAlignmentItem1"
    End Sub
End Class
