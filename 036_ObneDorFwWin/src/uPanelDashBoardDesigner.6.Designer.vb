Partial Class uPanelDashBoardDesigner
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        DashboardBarController1.BarItems.Add(RenameDataSourceBarItem1)
        DashboardBarController1.BarItems.Add(ServerModeBarItem1)
        DashboardBarController1.BarItems.Add(InsertGeoPointMapBarSubItem1)
        DashboardBarController1.BarItems.Add(InsertGeoPointMapBarItem1)
        DashboardBarController1.BarItems.Add(InsertBubbleMapBarItem1)
        DashboardBarController1.BarItems.Add(InsertPieMapBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPivotBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToGridBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToChartBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPieBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToGaugeBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToCardBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToChoroplethMapBarItem1)
        DashboardBarController1.BarItems.Add(ConvertGeoPointMapBaseBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToGeoPointMapBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToBubbleMapBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPieMapBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToRangeFilterBarItem1)
        DashboardBarController1.BarItems.Add(RemoveDataItemsBarItem1)
        DashboardBarController1.BarItems.Add(TransposeItemBarItem1)
        DashboardBarController1.BarItems.Add(GeoPointMapClusterizationBarItem1)
        DashboardBarController1.BarItems.Add(MapLockNavigationBarItem1)
        DashboardBarController1.BarItems.Add(ChangeWeightedLegendTypeBarItem1)
        DashboardBarController1.BarItems.Add(WeightedLegendNoneBarItem1)
        DashboardBarController1.BarItems.Add(WeightedLegendLinearBarItem1)
        DashboardBarController1.BarItems.Add(WeightedLegendNestedBarItem1)
        DashboardBarController1.BarItems.Add(PieMapIsWeightedBarItem1)
        DashboardBarController1.BarItems.Add(InsertFilterElementSubItem1)
        DashboardBarController1.BarItems.Add(InsertComboBoxBarItem1)
        DashboardBarController1.BarItems.Add(InsertListBoxBarItem1)
        DashboardBarController1.BarItems.Add(InsertTreeViewBarItem1)
        DashboardBarController1.BarItems.Add(InsertGroupBarItem1)
        DashboardBarController1.BarItems.Add(DeleteGroupBarItem1)
        DashboardBarController1.BarItems.Add(DashboardColorSchemeBarItem1)
        DashboardBarController1.BarItems.Add(GroupMasterFilterBarItem1)
        DashboardBarController1.BarItems.Add(GroupIgnoreMasterFilterBarItem1)
        DashboardBarController1.BarItems.Add(GridHorizontalLinesBarItem1)
        DashboardBarController1.BarItems.Add(GridVerticalLinesBarItem1)
        DashboardBarController1.BarItems.Add(GridBandedRowsBarItem1)
        DashboardBarController1.BarItems.Add(GridMergeCellsBarItem1)
        DashboardBarController1.BarItems.Add(GridColumnHeadersBarItem1)
        DashboardBarController1.BarItems.Add(GridWordWrapBarItem1)
        DashboardBarController1.BarItems.Add(GridAutoFitToContentsColumnWidthModeBarItem1)
        DashboardBarController1.BarItems.Add(GridAutoFitToGridColumnWidthModeBarItem1)
        DashboardBarController1.BarItems.Add(ManualGridColumnWidthModeBarItem1)
        DashboardBarController1.BarItems.Add(ComboBoxStandardTypeBarItem1)
        DashboardBarController1.BarItems.Add(ComboBoxCheckedTypeBarItem1)
        DashboardBarController1.BarItems.Add(ListBoxCheckedTypeBarItem1)
        DashboardBarController1.BarItems.Add(ListBoxRadioTypeBarItem1)
        DashboardBarController1.BarItems.Add(TreeViewAutoExpandBarItem1)
        DashboardBarController1.BarItems.Add(MapFullExtentBarItem1)
        DashboardBarController1.BarItems.Add(ChoroplethMapShapeLabelsAttributeBarItem1)
        DashboardBarController1.BarItems.Add(MapShapeTitleAttributeBarItem1)
        DashboardBarController1.BarItems.Add(UseGlobalColorsBarItem1)
        DashboardBarController1.BarItems.Add(UseLocalColorsBarItem1)
        DashboardBarController1.BarItems.Add(EditActualColorsBarItem1)
        DashboardBarController1.BarItems.Add(EditSqlConnectionBarItem1)
        DashboardBarController1.BarItems.Add(EditOlapConnectionBarItem1)
        DashboardBarController1.BarItems.Add(EditObjectDataSourceBarItem1)
        DashboardBarController1.BarItems.Add(EditEFDataSourceBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPivotBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToGridBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToChartBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToPieBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToGaugeBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToCardBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToChoroplethMapBarItem2)
        DashboardBarController1.BarItems.Add(ConvertGeoPointMapBaseBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToGeoPointMapBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToBubbleMapBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToPieMapBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToRangeFilterBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToComboBoxBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToListBoxBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToTreeViewBarItem1)
        DashboardBarController1.BarItems.Add(EditRulesBarItem1)
        DashboardBarController1.BarItems.Add(FilterElementShowAllValueBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPivotBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToGridBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToChartBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToPieBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToGaugeBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToCardBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToChoroplethMapBarItem3)
        DashboardBarController1.BarItems.Add(ConvertGeoPointMapBaseBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToGeoPointMapBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToBubbleMapBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToPieMapBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToRangeFilterBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToComboBoxBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToListBoxBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToTreeViewBarItem2)
        DashboardBarController1.BarItems.Add(EditExcelDataSourceBarItem1)
        DashboardBarController1.BarItems.Add(AddQueryBarItem1)
        DashboardBarController1.BarItems.Add(EditQueryBarItem1)
        DashboardBarController1.BarItems.Add(RenameQueryBarItem1)
        DashboardBarController1.BarItems.Add(EditQueryFilterBarItem1)
        DashboardBarController1.BarItems.Add(DeleteQueryBarItem1)
        DashboardBarController1.BarItems.Add(InsertScatterChartBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPivotBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToGridBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToChartBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToScatterChartBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPieBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToGaugeBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToCardBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToChoroplethMapBarItem4)
        DashboardBarController1.BarItems.Add(ConvertGeoPointMapBaseBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToGeoPointMapBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToBubbleMapBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToPieMapBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToRangeFilterBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToComboBoxBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToListBoxBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToTreeViewBarItem3)
        DashboardBarController1.BarItems.Add(DashboardAutomaticUpdatesBarItem1)
        DashboardBarController1.BarItems.Add(UpdateDataBarItem1)
        DashboardBarController1.BarItems.Add(ChartTargetDimensionsPointsBarItem1)
        DashboardBarController1.BarItems.Add(PieTargetDimensionsPointsBarItem1)
        DashboardBarController1.BarItems.Add(ScatterChartRotateBarItem1)
        DashboardBarController1.BarItems.Add(ScatterChartXAxisSettingsBarItem1)
        DashboardBarController1.BarItems.Add(ScatterChartYAxisSettingsBarItem1)
        DashboardBarController1.BarItems.Add(ScatterChartPointLabelOptionsBarItem1)
        DashboardBarController1.BarItems.Add(ScatterChartShowLegendBarItem1)
        DashboardBarController1.BarItems.Add(PivotShowTotalsBarItem1)
        DashboardBarController1.BarItems.Add(PivotShowColumnTotalsBarItem1)
        DashboardBarController1.BarItems.Add(PivotShowRowTotalsBarItem1)
        DashboardBarController1.BarItems.Add(PivotShowGrandTotalsBarItem1)
        DashboardBarController1.BarItems.Add(PivotShowColumnGrandTotalsBarItem1)
        DashboardBarController1.BarItems.Add(PivotShowRowGrandTotalsBarItem1)
        DashboardBarController1.BarItems.Add(EditExtractOptionsBarItem1)
        DashboardBarController1.BarItems.Add(UpateDataExtractBarItem1)
        DashboardBarController1.BarItems.Add(EditExtractSourceConnectionBarItem1)
        DashboardBarController1.BarItems.Add(EditExtractSourceBarItem1)
        DashboardBarController1.BarItems.Add(EditExtractSourceQueryBarItem1)
        DashboardBarController1.BarItems.Add(InsertImagesBarSubItem1)
        DashboardBarController1.BarItems.Add(InsertImageBarItem1)
        DashboardBarController1.BarItems.Add(InsertBoundImageBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPivotBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToGridBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToChartBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToScatterChartBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToPieBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToGaugeBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToCardBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToChoroplethMapBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToBoundImageBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToTextBoxBarItem1)
        DashboardBarController1.BarItems.Add(ConvertGeoPointMapBaseBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToGeoPointMapBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToBubbleMapBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToPieMapBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToRangeFilterBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToFilterElementsBaseBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToComboBoxBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToListBoxBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToTreeViewBarItem4)
        DashboardBarController1.BarItems.Add(TextBoxEditTextBarItem1)
        DashboardBarController1.BarItems.Add(TextBoxInsertFieldBarItem1)
        DashboardBarController1.BarItems.Add(RangeFilterEditDateTimePeriodsBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPivotBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToGridBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToChartBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToScatterChartBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToPieBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToGaugeBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToCardBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToChoroplethMapBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToBoundImageBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToTextBoxBarItem2)
        DashboardBarController1.BarItems.Add(ConvertGeoPointMapBaseBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToGeoPointMapBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToBubbleMapBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToPieMapBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToRangeFilterBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToFilterElementsBaseBarItem2)
        DashboardBarController1.BarItems.Add(ConvertToComboBoxBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToListBoxBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToTreeViewBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToPivotBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToGridBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToChartBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToScatterChartBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToPieBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToGaugeBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToCardBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToChoroplethMapBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToBoundImageBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToTextBoxBarItem3)
        DashboardBarController1.BarItems.Add(ConvertGeoPointMapBaseBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToGeoPointMapBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToBubbleMapBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToPieMapBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToRangeFilterBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToFilterElementsBaseBarItem3)
        DashboardBarController1.BarItems.Add(ConvertToComboBoxBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToListBoxBarItem6)
        DashboardBarController1.BarItems.Add(ConvertToTreeViewBarItem6)
        DashboardBarController1.BarItems.Add(AddCalculatedFieldBarItem1)
        DashboardBarController1.BarItems.Add(InsertTreemapBarItem1)
        DashboardBarController1.BarItems.Add(ConvertDashboardItemTypeBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToPivotBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToGridBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToChartBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToScatterChartBarItem5)
        DashboardBarController1.BarItems.Add(ConvertToPieBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToGaugeBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToCardBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToTreemapBarItem1)
        DashboardBarController1.BarItems.Add(ConvertToChoroplethMapBarItem8)
        DashboardBarController1.BarItems.Add(ConvertGeoPointMapBaseBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToGeoPointMapBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToBubbleMapBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToPieMapBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToRangeFilterBarItem8)
        DashboardBarController1.BarItems.Add(ConvertToFilterElementsBaseBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToComboBoxBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToListBoxBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToTreeViewBarItem7)
        DashboardBarController1.BarItems.Add(ConvertToBoundImageBarItem4)
        DashboardBarController1.BarItems.Add(ConvertToTextBoxBarItem4)
        DashboardBarController1.BarItems.Add(DashboardParametersBarItem1)
        DashboardBarController1.BarItems.Add(GalleryChartLegendPositionItem1)
        DashboardBarController1.BarItems.Add(GalleryScatterChartLegendPositionItem1)
        DashboardBarController1.BarItems.Add(GalleryChartSeriesTypeItem1)
        DashboardBarController1.BarItems.Add(GalleryRangeFilterSeriesTypeItem1)
        DashboardBarController1.BarItems.Add(TreemapSliceAndDiceLayoutAlgorithmBarItem1)
        DashboardBarController1.BarItems.Add(TreemapSquarifiedLayoutAlgorithmBarItem1)
        DashboardBarController1.BarItems.Add(TreemapStripedLayoutAlgorithmBarItem1)
        DashboardBarController1.BarItems.Add(TreemapLayoutDirectionBarItem1)
        DashboardBarController1.BarItems.Add(TreemapBottomLeftToTopRightLayoutDirectionBarItem1)
        DashboardBarController1.BarItems.Add(TreemapBottomRightToTopLeftLayoutDirectionBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTopLeftToBottomRightLayoutDirectionBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTopRightToBottomLeftLayoutDirectionBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileLabelsBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileLabelsNoneBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileLabelsArgumentBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileLabelsValueBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileLabelsArgumentAndValueBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileTooltipsBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileTooltipsNoneBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileTooltipsArgumentBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileTooltipsValueBarItem1)
        DashboardBarController1.BarItems.Add(TreemapTileTooltipsArgumentAndValueBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupLabelsBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupLabelsNoneBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupLabelsArgumentBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupLabelsValueBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupLabelsArgumentAndValueBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupTooltipsBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupTooltipsNoneBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupTooltipsArgumentBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupTooltipsValueBarItem1)
        DashboardBarController1.BarItems.Add(TreemapGroupTooltipsArgumentAndValueBarItem1)
        DashboardBarController1.BarItems.Add(GalleryMapLegendPositionItem1)
        DashboardBarController1.BarItems.Add(GalleryWeightedLegendPositionItem1)
        Me.DashboardBarController1.Control = Me.DashboardDesigner1
        Me.ConvertToPivotBarItem2.Id = -1
        Me.ConvertToPivotBarItem2.Name = "ConvertToPivotBarItem2"
        Me.ConvertToGridBarItem2.Id = -1
        Me.ConvertToGridBarItem2.Name = "ConvertToGridBarItem2"
        Me.ConvertToChartBarItem2.Id = -1
        Me.ConvertToChartBarItem2.Name = "ConvertToChartBarItem2"
        Me.ConvertToPieBarItem2.Id = -1
        Me.ConvertToPieBarItem2.Name = "ConvertToPieBarItem2"
        Me.ConvertToGaugeBarItem2.Id = -1
        Me.ConvertToGaugeBarItem2.Name = "ConvertToGaugeBarItem2"
        Me.ConvertToCardBarItem2.Id = -1
        Me.ConvertToCardBarItem2.Name = "ConvertToCardBarItem2"
        Me.ConvertToChoroplethMapBarItem2.Id = -1
        Me.ConvertToChoroplethMapBarItem2.Name = "ConvertToChoroplethMapBarItem2"
        Me.ConvertGeoPointMapBaseBarItem2.Id = -1
        Me.ConvertGeoPointMapBaseBarItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToGeoPointMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToBubbleMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToPieMapBarItem1)})
        Me.ConvertGeoPointMapBaseBarItem2.Name = "ConvertGeoPointMapBaseBarItem2"
        Me.ConvertToGeoPointMapBarItem2.Id = -1
        Me.ConvertToGeoPointMapBarItem2.Name = "ConvertToGeoPointMapBarItem2"
        Me.ConvertToBubbleMapBarItem2.Id = -1
        Me.ConvertToBubbleMapBarItem2.Name = "ConvertToBubbleMapBarItem2"
        Me.ConvertToPieMapBarItem2.Id = -1
        Me.ConvertToPieMapBarItem2.Name = "ConvertToPieMapBarItem2"
        Me.ConvertToRangeFilterBarItem2.Id = -1
        Me.ConvertToRangeFilterBarItem2.Name = "ConvertToRangeFilterBarItem2"
        Me.ConvertToPivotBarItem3.Id = -1
        Me.ConvertToPivotBarItem3.Name = "ConvertToPivotBarItem3"
        Me.ConvertToGridBarItem3.Id = -1
        Me.ConvertToGridBarItem3.Name = "ConvertToGridBarItem3"
        Me.ConvertToChartBarItem3.Id = -1
        Me.ConvertToChartBarItem3.Name = "ConvertToChartBarItem3"
        Me.ConvertToPieBarItem3.Id = -1
        Me.ConvertToPieBarItem3.Name = "ConvertToPieBarItem3"
        Me.ConvertToGaugeBarItem3.Id = -1
        Me.ConvertToGaugeBarItem3.Name = "ConvertToGaugeBarItem3"
        Me.ConvertToCardBarItem3.Id = -1
        Me.ConvertToCardBarItem3.Name = "ConvertToCardBarItem3"
        Me.ConvertToChoroplethMapBarItem3.Id = -1
        Me.ConvertToChoroplethMapBarItem3.Name = "ConvertToChoroplethMapBarItem3"
        Me.ConvertGeoPointMapBaseBarItem3.Id = -1
        Me.ConvertGeoPointMapBaseBarItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToGeoPointMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToBubbleMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToPieMapBarItem1)})
        Me.ConvertGeoPointMapBaseBarItem3.Name = "ConvertGeoPointMapBaseBarItem3"
        Me.ConvertToGeoPointMapBarItem3.Id = -1
        Me.ConvertToGeoPointMapBarItem3.Name = "ConvertToGeoPointMapBarItem3"
        Me.ConvertToBubbleMapBarItem3.Id = -1
        Me.ConvertToBubbleMapBarItem3.Name = "ConvertToBubbleMapBarItem3"
        Me.ConvertToPieMapBarItem3.Id = -1
        Me.ConvertToPieMapBarItem3.Name = "ConvertToPieMapBarItem3"
        Me.ConvertToRangeFilterBarItem3.Id = -1
        Me.ConvertToRangeFilterBarItem3.Name = "ConvertToRangeFilterBarItem3"
        Me.ConvertToComboBoxBarItem2.Id = -1
        Me.ConvertToComboBoxBarItem2.Name = "ConvertToComboBoxBarItem2"
        Me.ConvertToListBoxBarItem2.Id = -1
        Me.ConvertToListBoxBarItem2.Name = "ConvertToListBoxBarItem2"
        Me.ConvertToTreeViewBarItem2.Id = -1
        Me.ConvertToTreeViewBarItem2.Name = "ConvertToTreeViewBarItem2"
        Me.ConvertToPivotBarItem4.Id = -1
        Me.ConvertToPivotBarItem4.Name = "ConvertToPivotBarItem4"
        Me.ConvertToGridBarItem4.Id = -1
        Me.ConvertToGridBarItem4.Name = "ConvertToGridBarItem4"
        Me.ConvertToChartBarItem4.Id = -1
        Me.ConvertToChartBarItem4.Name = "ConvertToChartBarItem4"
        Me.ConvertToPieBarItem4.Id = -1
        Me.ConvertToPieBarItem4.Name = "ConvertToPieBarItem4"
        Me.ConvertToGaugeBarItem4.Id = -1
        Me.ConvertToGaugeBarItem4.Name = "ConvertToGaugeBarItem4"
        Me.ConvertToCardBarItem4.Id = -1
        Me.ConvertToCardBarItem4.Name = "ConvertToCardBarItem4"
        Me.ConvertToChoroplethMapBarItem4.Id = -1
        Me.ConvertToChoroplethMapBarItem4.Name = "ConvertToChoroplethMapBarItem4"
        Me.ConvertGeoPointMapBaseBarItem4.Id = -1
        Me.ConvertGeoPointMapBaseBarItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToGeoPointMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToBubbleMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToPieMapBarItem1)})
        Me.ConvertGeoPointMapBaseBarItem4.Name = "ConvertGeoPointMapBaseBarItem4"
        Me.ConvertToGeoPointMapBarItem4.Id = -1
        Me.ConvertToGeoPointMapBarItem4.Name = "ConvertToGeoPointMapBarItem4"
        Me.ConvertToBubbleMapBarItem4.Id = -1
        Me.ConvertToBubbleMapBarItem4.Name = "ConvertToBubbleMapBarItem4"
        Me.ConvertToPieMapBarItem4.Id = -1
        Me.ConvertToPieMapBarItem4.Name = "ConvertToPieMapBarItem4"
        Me.ConvertToRangeFilterBarItem4.Id = -1
        Me.ConvertToRangeFilterBarItem4.Name = "ConvertToRangeFilterBarItem4"
        Me.ConvertToComboBoxBarItem3.Id = -1
        Me.ConvertToComboBoxBarItem3.Name = "ConvertToComboBoxBarItem3"
        Me.ConvertToListBoxBarItem3.Id = -1
        Me.ConvertToListBoxBarItem3.Name = "ConvertToListBoxBarItem3"
        Me.ConvertToTreeViewBarItem3.Id = -1
        Me.ConvertToTreeViewBarItem3.Name = "ConvertToTreeViewBarItem3"
        Me.ConvertToPivotBarItem5.Id = -1
        Me.ConvertToPivotBarItem5.Name = "ConvertToPivotBarItem5"
        Me.ConvertToGridBarItem5.Id = -1
        Me.ConvertToGridBarItem5.Name = "ConvertToGridBarItem5"
        Me.ConvertToChartBarItem5.Id = -1
        Me.ConvertToChartBarItem5.Name = "ConvertToChartBarItem5"
        Me.ConvertToScatterChartBarItem2.Id = -1
        Me.ConvertToScatterChartBarItem2.Name = "ConvertToScatterChartBarItem2"
        Me.ConvertToPieBarItem5.Id = -1
        Me.ConvertToPieBarItem5.Name = "ConvertToPieBarItem5"
        Me.ConvertToGaugeBarItem5.Id = -1
        Me.ConvertToGaugeBarItem5.Name = "ConvertToGaugeBarItem5"
        Me.ConvertToCardBarItem5.Id = -1
        Me.ConvertToCardBarItem5.Name = "ConvertToCardBarItem5"
        Me.ConvertToChoroplethMapBarItem5.Id = -1
        Me.ConvertToChoroplethMapBarItem5.Name = "ConvertToChoroplethMapBarItem5"
        Me.ConvertGeoPointMapBaseBarItem5.Id = -1
        Me.ConvertGeoPointMapBaseBarItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToGeoPointMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToBubbleMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToPieMapBarItem1)})
        Me.ConvertGeoPointMapBaseBarItem5.Name = "ConvertGeoPointMapBaseBarItem5"
        Me.ConvertToGeoPointMapBarItem5.Id = -1
        Me.ConvertToGeoPointMapBarItem5.Name = "ConvertToGeoPointMapBarItem5"
        Me.ConvertToBubbleMapBarItem5.Id = -1
        Me.ConvertToBubbleMapBarItem5.Name = "ConvertToBubbleMapBarItem5"
        Me.ConvertToPieMapBarItem5.Id = -1
        Me.ConvertToPieMapBarItem5.Name = "ConvertToPieMapBarItem5"
        Me.ConvertToRangeFilterBarItem5.Id = -1
    End Sub

End Class
