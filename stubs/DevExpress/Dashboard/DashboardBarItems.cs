// Stands in for the dashboard designer's ribbon items, pages and groups (DevExpress.DashboardWin.Bars): each is the plain XtraBars item/page/group it is shown as.
namespace DevExpress.DashboardWin.Bars
{
    using DevExpress;
    public partial class AddCalculatedFieldBarItem : XtraBars.BarButtonItem { }
    public partial class AddQueryBarItem : XtraBars.BarButtonItem { }
    public partial class BoundImageToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class BubbleMapToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class CardsToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ChangeWeightedLegendTypeBarItem : XtraBars.BarSubItem { }
    public partial class ChartAreaSeriesGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartBarSeriesGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartBarSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartBubbleSeriesGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartCandleStickSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartFinancialSeriesGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartFullStackedAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartFullStackedBarSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartFullStackedLineSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartFullStackedSplineAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartHighLowCloseSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartInsideHorizontalLegendGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartInsideVerticalLegendGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartLayoutPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ChartLegendInsideBottomCenterHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideBottomCenterVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideBottomLeftHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideBottomLeftVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideBottomRightHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideBottomRightVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideTopCenterHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideTopCenterVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideTopLeftHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideTopLeftVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideTopRightHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendInsideTopRightVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideBottomCenterHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideBottomLeftHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideBottomLeftVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideBottomRightHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideBottomRightVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideTopCenterHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideTopLeftHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideTopLeftVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideTopRightHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendOutsideTopRightVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartLegendPositionPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ChartLineSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartOutsideHorizontalLegendGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartOutsideVerticalLegendGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartPointLineSeriesGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartPointSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartRangeAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartRangeSeriesGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class ChartRotateBarItem : XtraBars.BarButtonItem { }
    public partial class ChartShowLegendBarItem : XtraBars.BarButtonItem { }
    public partial class ChartSideBySideRangeBarSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartSplineAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartSplineSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartStackedAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartStackedBarSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartStackedLineSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartStackedSplineAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartStepAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartStepLineSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartStockSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartStylePageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ChartTargetDimensionsArgumentsBarItem : XtraBars.BarButtonItem { }
    public partial class ChartTargetDimensionsPointsBarItem : XtraBars.BarButtonItem { }
    public partial class ChartTargetDimensionsSeriesBarItem : XtraBars.BarButtonItem { }
    public partial class ChartToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ChartWeightedSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class ChartXAxisSettingsBarItem : XtraBars.BarButtonItem { }
    public partial class ChartYAxisSettingsBarItem : XtraBars.BarButtonItem { }
    public partial class ChoroplethMapShapeLabelsAttributeBarItem : XtraBars.BarButtonItem { }
    public partial class ChoroplethMapToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ClearDataSourceFilterBarItem : XtraBars.BarButtonItem { }
    public partial class ClearFilterBarItem : XtraBars.BarButtonItem { }
    public partial class ColoringOptionsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ComboBoxCheckedTypeBarItem : XtraBars.BarButtonItem { }
    public partial class ComboBoxStandardTypeBarItem : XtraBars.BarButtonItem { }
    public partial class CommonItemDesignRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ContentArrangeInColumnsBarItem : XtraBars.BarButtonItem { }
    public partial class ContentArrangeInRowsBarItem : XtraBars.BarButtonItem { }
    public partial class ContentArrangementCountBarItem : XtraBars.BarEditItem { }
    public partial class ContentArrangementRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ContentAutoArrangeBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertDashboardItemTypeBarItem : XtraBars.BarSubItem { }
    public partial class ConvertGeoPointMapBaseBarItem : XtraBars.BarLinkContainerItem { }
    public partial class ConvertToBoundImageBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToBubbleMapBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToCardBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToChartBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToChoroplethMapBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToComboBoxBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToFilterElementsBaseBarItem : XtraBars.BarLinkContainerItem { }
    public partial class ConvertToGaugeBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToGeoPointMapBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToGridBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToListBoxBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToPieBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToPieMapBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToPivotBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToRangeFilterBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToScatterChartBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToTextBoxBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToTreeViewBarItem : XtraBars.BarButtonItem { }
    public partial class ConvertToTreemapBarItem : XtraBars.BarButtonItem { }
    public partial class CrossDataSourceFilteringBarItem : XtraBars.BarButtonItem { }
    public partial class DashboardAutomaticUpdatesBarItem : XtraBars.BarButtonItem { }
    public partial class DashboardColorSchemeBarItem : XtraBars.BarButtonItem { }
    public partial class DashboardDesignRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class DashboardItemDesignRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class DashboardParametersBarItem : XtraBars.BarButtonItem { }
    public partial class DashboardSkinsBarItem : XtraBars.RibbonGalleryBarItem { }
    public partial class DashboardTitleBarItem : XtraBars.BarButtonItem { }
    public partial class DataRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class DataSourceFilteringRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class DataSourceRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class DataSourceRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class DeleteDataSourceBarItem : XtraBars.BarButtonItem { }
    public partial class DeleteGroupBarItem : XtraBars.BarButtonItem { }
    public partial class DeleteItemBarItem : XtraBars.BarButtonItem { }
    public partial class DeleteQueryBarItem : XtraBars.BarButtonItem { }
    public partial class DrillDownBarItem : XtraBars.BarButtonItem { }
    public partial class DuplicateItemBarItem : XtraBars.BarButtonItem { }
    public partial class EditActualColorsBarItem : XtraBars.BarButtonItem { }
    public partial class EditDataSourceFilterBarItem : XtraBars.BarButtonItem { }
    public partial class EditEFDataSourceBarItem : XtraBars.BarButtonItem { }
    public partial class EditExcelDataSourceBarItem : XtraBars.BarButtonItem { }
    public partial class EditExtractOptionsBarItem : XtraBars.BarButtonItem { }
    public partial class EditExtractSourceBarItem : XtraBars.BarButtonItem { }
    public partial class EditExtractSourceConnectionBarItem : XtraBars.BarButtonItem { }
    public partial class EditExtractSourceQueryBarItem : XtraBars.BarButtonItem { }
    public partial class EditFilterBarItem : XtraBars.BarButtonItem { }
    public partial class EditItemNamesBarItem : XtraBars.BarButtonItem { }
    public partial class EditObjectDataSourceBarItem : XtraBars.BarButtonItem { }
    public partial class EditOlapConnectionBarItem : XtraBars.BarButtonItem { }
    public partial class EditQueryBarItem : XtraBars.BarButtonItem { }
    public partial class EditQueryFilterBarItem : XtraBars.BarButtonItem { }
    public partial class EditRulesBarItem : XtraBars.BarButtonItem { }
    public partial class EditSqlConnectionBarItem : XtraBars.BarButtonItem { }
    public partial class ExtractSourceRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FileNewBarItem : XtraBars.BarButtonItem { }
    public partial class FileOpenBarItem : XtraBars.BarButtonItem { }
    public partial class FileRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FileSaveAsBarItem : XtraBars.BarButtonItem { }
    public partial class FileSaveBarItem : XtraBars.BarButtonItem { }
    public partial class FilterElementItemOptionsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FilterElementShowAllValueBarItem : XtraBars.BarButtonItem { }
    public partial class FilterElementToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FilterElementTypeRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class FilteringRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GalleryChartLegendPositionItem : XtraBars.RibbonGalleryBarItem { }
    public partial class GalleryChartSeriesTypeItem : XtraBars.RibbonGalleryBarItem { }
    public partial class GalleryMapLegendPositionItem : XtraBars.RibbonGalleryBarItem { }
    public partial class GalleryRangeFilterSeriesTypeItem : XtraBars.RibbonGalleryBarItem { }
    public partial class GalleryScatterChartLegendPositionItem : XtraBars.RibbonGalleryBarItem { }
    public partial class GalleryWeightedLegendPositionItem : XtraBars.RibbonGalleryBarItem { }
    public partial class GaugeShowCaptionsBarItem : XtraBars.BarButtonItem { }
    public partial class GaugeStyleFullCircularBarItem : XtraBars.BarButtonItem { }
    public partial class GaugeStyleHalfCircularBarItem : XtraBars.BarButtonItem { }
    public partial class GaugeStyleLeftQuarterCircularBarItem : XtraBars.BarButtonItem { }
    public partial class GaugeStyleLinearHorizontalBarItem : XtraBars.BarButtonItem { }
    public partial class GaugeStyleLinearVerticalBarItem : XtraBars.BarButtonItem { }
    public partial class GaugeStyleRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GaugeStyleRightQuarterCircularBarItem : XtraBars.BarButtonItem { }
    public partial class GaugeStyleThreeForthCircularBarItem : XtraBars.BarButtonItem { }
    public partial class GaugesLabelsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GaugesToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GeoPointMapClusterizationBarItem : XtraBars.BarButtonItem { }
    public partial class GeoPointMapClusterizationRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GeoPointMapToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GridAutoFitToContentsColumnWidthModeBarItem : XtraBars.BarButtonItem { }
    public partial class GridAutoFitToGridColumnWidthModeBarItem : XtraBars.BarButtonItem { }
    public partial class GridBandedRowsBarItem : XtraBars.BarButtonItem { }
    public partial class GridColumnHeadersBarItem : XtraBars.BarButtonItem { }
    public partial class GridColumnWidthModeRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GridHorizontalLinesBarItem : XtraBars.BarButtonItem { }
    public partial class GridLayoutRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GridMergeCellsBarItem : XtraBars.BarButtonItem { }
    public partial class GridStyleRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GridToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GridVerticalLinesBarItem : XtraBars.BarButtonItem { }
    public partial class GridWordWrapBarItem : XtraBars.BarButtonItem { }
    public partial class GroupIgnoreMasterFilterBarItem : XtraBars.BarButtonItem { }
    public partial class GroupMasterFilterBarItem : XtraBars.BarButtonItem { }
    public partial class GroupOperationRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class GroupToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class HistoryRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class HomeRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class IgnoreMasterFiltersBarItem : XtraBars.BarButtonItem { }
    public partial class ImageAlignmentBottomCenterBarItem : XtraBars.BarButtonItem { }
    public partial class ImageAlignmentBottomLeftBarItem : XtraBars.BarButtonItem { }
    public partial class ImageAlignmentBottomRightBarItem : XtraBars.BarButtonItem { }
    public partial class ImageAlignmentCenterCenterBarItem : XtraBars.BarButtonItem { }
    public partial class ImageAlignmentCenterLeftBarItem : XtraBars.BarButtonItem { }
    public partial class ImageAlignmentCenterRightBarItem : XtraBars.BarButtonItem { }
    public partial class ImageAlignmentRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ImageAlignmentTopCenterBarItem : XtraBars.BarButtonItem { }
    public partial class ImageAlignmentTopLeftBarItem : XtraBars.BarButtonItem { }
    public partial class ImageAlignmentTopRightBarItem : XtraBars.BarButtonItem { }
    public partial class ImageImportBarItem : XtraBars.BarButtonItem { }
    public partial class ImageLoadBarItem : XtraBars.BarButtonItem { }
    public partial class ImageOpenRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ImageSizeModeClipBarItem : XtraBars.BarButtonItem { }
    public partial class ImageSizeModeRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ImageSizeModeSqueezeBarItem : XtraBars.BarButtonItem { }
    public partial class ImageSizeModeStretchBarItem : XtraBars.BarButtonItem { }
    public partial class ImageSizeModeZoomBarItem : XtraBars.BarButtonItem { }
    public partial class ImageToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class InsertBoundImageBarItem : XtraBars.BarButtonItem { }
    public partial class InsertBubbleMapBarItem : XtraBars.BarButtonItem { }
    public partial class InsertCardsBarItem : XtraBars.BarButtonItem { }
    public partial class InsertChartBarItem : XtraBars.BarButtonItem { }
    public partial class InsertChoroplethMapBarItem : XtraBars.BarButtonItem { }
    public partial class InsertComboBoxBarItem : XtraBars.BarButtonItem { }
    public partial class InsertFilterElementSubItem : XtraBars.BarSubItem { }
    public partial class InsertGaugesBarItem : XtraBars.BarButtonItem { }
    public partial class InsertGeoPointMapBarItem : XtraBars.BarButtonItem { }
    public partial class InsertGeoPointMapBarSubItem : XtraBars.BarSubItem { }
    public partial class InsertGridBarItem : XtraBars.BarButtonItem { }
    public partial class InsertGroupBarItem : XtraBars.BarButtonItem { }
    public partial class InsertImageBarItem : XtraBars.BarButtonItem { }
    public partial class InsertImagesBarSubItem : XtraBars.BarSubItem { }
    public partial class InsertListBoxBarItem : XtraBars.BarButtonItem { }
    public partial class InsertPieMapBarItem : XtraBars.BarButtonItem { }
    public partial class InsertPiesBarItem : XtraBars.BarButtonItem { }
    public partial class InsertPivotBarItem : XtraBars.BarButtonItem { }
    public partial class InsertRangeFilterBarItem : XtraBars.BarButtonItem { }
    public partial class InsertRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class InsertScatterChartBarItem : XtraBars.BarButtonItem { }
    public partial class InsertTextBoxBarItem : XtraBars.BarButtonItem { }
    public partial class InsertTreeViewBarItem : XtraBars.BarButtonItem { }
    public partial class InsertTreemapBarItem : XtraBars.BarButtonItem { }
    public partial class InteractivitySettingsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ItemOperationRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ListBoxCheckedTypeBarItem : XtraBars.BarButtonItem { }
    public partial class ListBoxRadioTypeBarItem : XtraBars.BarButtonItem { }
    public partial class ManualGridColumnWidthModeBarItem : XtraBars.BarButtonItem { }
    public partial class MapAfricaBarItem : XtraBars.BarButtonItem { }
    public partial class MapAsiaBarItem : XtraBars.BarButtonItem { }
    public partial class MapCanadaBarItem : XtraBars.BarButtonItem { }
    public partial class MapDefaultShapefileBarItem : XtraBars.BarSubItem { }
    public partial class MapEuropeBarItem : XtraBars.BarButtonItem { }
    public partial class MapFullExtentBarItem : XtraBars.BarButtonItem { }
    public partial class MapHorizontalLegendGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class MapImportBarItem : XtraBars.BarButtonItem { }
    public partial class MapLegendBottomCenterHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendBottomCenterVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendBottomLeftHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendBottomLeftVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendBottomRightHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendBottomRightVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendPositionPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class MapLegendTopCenterHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendTopCenterVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendTopLeftHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendTopLeftVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendTopRightHorizontalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLegendTopRightVerticalGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapLoadBarItem : XtraBars.BarButtonItem { }
    public partial class MapLockNavigationBarItem : XtraBars.BarButtonItem { }
    public partial class MapNavigationPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class MapNorthAmericaBarItem : XtraBars.BarButtonItem { }
    public partial class MapShapeLabelsAttributePageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class MapShapeTitleAttributeBarItem : XtraBars.BarButtonItem { }
    public partial class MapShapefileRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class MapShowLegendBarItem : XtraBars.BarButtonItem { }
    public partial class MapSouthAmericaBarItem : XtraBars.BarButtonItem { }
    public partial class MapUSABarItem : XtraBars.BarButtonItem { }
    public partial class MapVerticalLegendGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class MapWeightedLegendBottomCenterGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapWeightedLegendBottomLeftGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapWeightedLegendBottomRightGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapWeightedLegendGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class MapWeightedLegendTopCenterGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapWeightedLegendTopLeftGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapWeightedLegendTopRightGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class MapWorldCountriesBarItem : XtraBars.BarButtonItem { }
    public partial class MasterFilterBarItem : XtraBars.BarButtonItem { }
    public partial class MasterFilterRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class MultipleValuesMasterFilterBarItem : XtraBars.BarButtonItem { }
    public partial class NewDataSourceBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsDataLabelArgumentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsDataLabelsArgumentAndPercentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsDataLabelsArgumentAndValueBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsDataLabelsArgumentValueAndPercentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsDataLabelsBarItem : XtraBars.BarSubItem { }
    public partial class PieLabelsDataLabelsNoneBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsDataLabelsPercentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsDataLabelsValueAndPercentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsDataLabelsValueBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class PieLabelsTooltipsArgumentAndPercentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsTooltipsArgumentAndValueBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsTooltipsArgumentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsTooltipsArgumentValueAndPercentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsTooltipsNoneBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsTooltipsPercentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsTooltipsValueAndPercentBarItem : XtraBars.BarButtonItem { }
    public partial class PieLabelsTooltipsValueBarItem : XtraBars.BarButtonItem { }
    public partial class PieMapIsWeightedBarItem : XtraBars.BarButtonItem { }
    public partial class PieMapOptionsPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class PieMapToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class PieShowCaptionsBarItem : XtraBars.BarButtonItem { }
    public partial class PieStyleDonutBarItem : XtraBars.BarButtonItem { }
    public partial class PieStylePieBarItem : XtraBars.BarButtonItem { }
    public partial class PieStyleRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class PieTargetDimensionsArgumentsBarItem : XtraBars.BarButtonItem { }
    public partial class PieTargetDimensionsPointsBarItem : XtraBars.BarButtonItem { }
    public partial class PieTargetDimensionsSeriesBarItem : XtraBars.BarButtonItem { }
    public partial class PieTooltipsBarItem : XtraBars.BarSubItem { }
    public partial class PiesToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class PivotAutoExpandColumnBarItem : XtraBars.BarButtonItem { }
    public partial class PivotAutoExpandRowBarItem : XtraBars.BarButtonItem { }
    public partial class PivotInitialStateBarItem : XtraBars.BarSubItem { }
    public partial class PivotLayoutRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class PivotShowColumnGrandTotalsBarItem : XtraBars.BarButtonItem { }
    public partial class PivotShowColumnTotalsBarItem : XtraBars.BarButtonItem { }
    public partial class PivotShowGrandTotalsBarItem : XtraBars.BarSubItem { }
    public partial class PivotShowRowGrandTotalsBarItem : XtraBars.BarButtonItem { }
    public partial class PivotShowRowTotalsBarItem : XtraBars.BarButtonItem { }
    public partial class PivotShowTotalsBarItem : XtraBars.BarSubItem { }
    public partial class PivotToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class QuickAccessHistoryRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class QuickAccessRedoBarItem : XtraBars.BarButtonItem { }
    public partial class QuickAccessUndoBarItem : XtraBars.BarButtonItem { }
    public partial class RangeAreaSeriesGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class RangeAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class RangeBarSeriesGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class RangeBarSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class RangeFilterEditDateTimePeriodsBarItem : XtraBars.BarButtonItem { }
    public partial class RangeFilterInteractivityRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class RangeFilterSeriesTypeRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class RangeFilterToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class RangeFullStackedAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class RangeFullStackedBarSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class RangeFullStackedLineSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class RangeLineSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class RangePointLineSeriesGalleryGroup : XtraBars.Ribbon.GalleryItemGroup { }
    public partial class RangeStackedAreaSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class RangeStackedBarSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class RangeStackedLineSeriesGalleryItem : XtraBars.Ribbon.GalleryItem { }
    public partial class RedoBarItem : XtraBars.BarButtonItem { }
    public partial class RemoveDataItemsBarItem : XtraBars.BarButtonItem { }
    public partial class RenameDataSourceBarItem : XtraBars.BarButtonItem { }
    public partial class RenameQueryBarItem : XtraBars.BarButtonItem { }
    public partial class ScatterChartLayoutPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ScatterChartLegendPositionPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ScatterChartPointLabelOptionsBarItem : XtraBars.BarButtonItem { }
    public partial class ScatterChartPointLabelPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ScatterChartRotateBarItem : XtraBars.BarButtonItem { }
    public partial class ScatterChartShowLegendBarItem : XtraBars.BarButtonItem { }
    public partial class ScatterChartToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class ScatterChartXAxisSettingsBarItem : XtraBars.BarButtonItem { }
    public partial class ScatterChartYAxisSettingsBarItem : XtraBars.BarButtonItem { }
    public partial class ServerModeBarItem : XtraBars.BarButtonItem { }
    public partial class SetCurrencyCultureBarItem : XtraBars.BarButtonItem { }
    public partial class ShowItemCaptionBarItem : XtraBars.BarButtonItem { }
    public partial class SkinsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class SqlDataSourceQueryRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TargetDimensionsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TextBoxEditTextBarItem : XtraBars.BarButtonItem { }
    public partial class TextBoxEditingRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TextBoxEditorRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TextBoxInsertFieldBarItem : XtraBars.BarButtonItem { }
    public partial class TextBoxToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TransposeItemBarItem : XtraBars.BarButtonItem { }
    public partial class TreeViewAutoExpandBarItem : XtraBars.BarButtonItem { }
    public partial class TreeViewLayoutRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TreemapBottomLeftToTopRightLayoutDirectionBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapBottomRightToTopLeftLayoutDirectionBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapGroupLabelsArgumentAndValueBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapGroupLabelsArgumentBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapGroupLabelsBarItem : XtraBars.BarSubItem { }
    public partial class TreemapGroupLabelsNoneBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapGroupLabelsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TreemapGroupLabelsValueBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapGroupTooltipsArgumentAndValueBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapGroupTooltipsArgumentBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapGroupTooltipsBarItem : XtraBars.BarSubItem { }
    public partial class TreemapGroupTooltipsNoneBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapGroupTooltipsValueBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapLayoutDirectionBarItem : XtraBars.BarSubItem { }
    public partial class TreemapLayoutRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TreemapSliceAndDiceLayoutAlgorithmBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapSquarifiedLayoutAlgorithmBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapStripedLayoutAlgorithmBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapTileLabelsArgumentAndValueBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapTileLabelsArgumentBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapTileLabelsBarItem : XtraBars.BarSubItem { }
    public partial class TreemapTileLabelsNoneBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapTileLabelsRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TreemapTileLabelsValueBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapTileTooltipsArgumentAndValueBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapTileTooltipsArgumentBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapTileTooltipsBarItem : XtraBars.BarSubItem { }
    public partial class TreemapTileTooltipsNoneBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapTileTooltipsValueBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapToolsRibbonPageCategory : DevExpress.DashboardWin.Bars.DashboardRibbonPageCategory, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class TreemapTopLeftToBottomRightLayoutDirectionBarItem : XtraBars.BarButtonItem { }
    public partial class TreemapTopRightToBottomLeftLayoutDirectionBarItem : XtraBars.BarButtonItem { }
    public partial class UndoBarItem : XtraBars.BarButtonItem { }
    public partial class UpateDataExtractBarItem : XtraBars.BarButtonItem { }
    public partial class UpdateDataBarItem : XtraBars.BarButtonItem { }
    public partial class UseGlobalColorsBarItem : XtraBars.BarButtonItem { }
    public partial class UseLocalColorsBarItem : XtraBars.BarButtonItem { }
    public partial class ViewRibbonPage : XtraBars.Ribbon.RibbonPage, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
    public partial class WeightedLegendLinearBarItem : XtraBars.BarButtonItem { }
    public partial class WeightedLegendNestedBarItem : XtraBars.BarButtonItem { }
    public partial class WeightedLegendNoneBarItem : XtraBars.BarButtonItem { }
    public partial class WeightedLegendPageGroup : XtraBars.Ribbon.RibbonPageGroup, System.ComponentModel.ISupportInitialize { void System.ComponentModel.ISupportInitialize.BeginInit() { } void System.ComponentModel.ISupportInitialize.EndInit() { } }
}
