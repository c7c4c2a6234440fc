Partial Class uPanelDashBoardDesigner
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelDashBoardDesigner))
        Me.ChangeFloatingObjectAlignmentItem1.Name = "ChangeFloatingObjectAlignmentItem1"
        Me.SetFloatingObjectTopLeftAlignmentItem1.Enabled = False
        Me.SetFloatingObjectTopLeftAlignmentItem1.Id = 376
        Me.SetFloatingObjectTopLeftAlignmentItem1.Name = "SetFloatingObjectTopLeftAlignmentItem1"
        Me.SetFloatingObjectTopCenterAlignmentItem1.Enabled = False
        Me.SetFloatingObjectTopCenterAlignmentItem1.Id = 377
        Me.SetFloatingObjectTopCenterAlignmentItem1.Name = "SetFloatingObjectTopCenterAlignmentItem1"
        Me.SetFloatingObjectTopRightAlignmentItem1.Enabled = False
        Me.SetFloatingObjectTopRightAlignmentItem1.Id = 378
        Me.SetFloatingObjectTopRightAlignmentItem1.Name = "SetFloatingObjectTopRightAlignmentItem1"
        Me.SetFloatingObjectMiddleLeftAlignmentItem1.Enabled = False
        Me.SetFloatingObjectMiddleLeftAlignmentItem1.Id = 379
        Me.SetFloatingObjectMiddleLeftAlignmentItem1.Name = "SetFloatingObjectMiddleLeftAlignmentItem1"
        Me.SetFloatingObjectMiddleCenterAlignmentItem1.Enabled = False
        Me.SetFloatingObjectMiddleCenterAlignmentItem1.Id = 380
        Me.SetFloatingObjectMiddleCenterAlignmentItem1.Name = "SetFloatingObjectMiddleCenterAlignmentItem1"
        Me.SetFloatingObjectMiddleRightAlignmentItem1.Enabled = False
        Me.SetFloatingObjectMiddleRightAlignmentItem1.Id = 381
        Me.SetFloatingObjectMiddleRightAlignmentItem1.Name = "SetFloatingObjectMiddleRightAlignmentItem1"
        Me.SetFloatingObjectBottomLeftAlignmentItem1.Enabled = False
        Me.SetFloatingObjectBottomLeftAlignmentItem1.Id = 382
        Me.SetFloatingObjectBottomLeftAlignmentItem1.Name = "SetFloatingObjectBottomLeftAlignmentItem1"
        Me.SetFloatingObjectBottomCenterAlignmentItem1.Enabled = False
        Me.SetFloatingObjectBottomCenterAlignmentItem1.Id = 383
        Me.SetFloatingObjectBottomCenterAlignmentItem1.Name = "SetFloatingObjectBottomCenterAlignmentItem1"
        Me.SetFloatingObjectBottomRightAlignmentItem1.Enabled = False
        Me.SetFloatingObjectBottomRightAlignmentItem1.Id = 384
        Me.SetFloatingObjectBottomRightAlignmentItem1.Name = "SetFloatingObjectBottomRightAlignmentItem1"
        Me.FloatingObjectBringForwardSubItem1.Enabled = False
        Me.FloatingObjectBringForwardSubItem1.Id = 385
        Me.FloatingObjectBringForwardSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectBringForwardItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectBringToFrontItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectBringInFrontOfTextItem1)})
        Me.FloatingObjectBringForwardSubItem1.Name = "FloatingObjectBringForwardSubItem1"
        Me.FloatingObjectBringForwardItem1.Enabled = False
        Me.FloatingObjectBringForwardItem1.Id = 386
        Me.FloatingObjectBringForwardItem1.Name = "FloatingObjectBringForwardItem1"
        Me.FloatingObjectBringToFrontItem1.Enabled = False
        Me.FloatingObjectBringToFrontItem1.Id = 387
        Me.FloatingObjectBringToFrontItem1.Name = "FloatingObjectBringToFrontItem1"
        Me.FloatingObjectBringInFrontOfTextItem1.Enabled = False
        Me.FloatingObjectBringInFrontOfTextItem1.Id = 388
        Me.FloatingObjectBringInFrontOfTextItem1.Name = "FloatingObjectBringInFrontOfTextItem1"
        Me.FloatingObjectSendBackwardSubItem1.Enabled = False
        Me.FloatingObjectSendBackwardSubItem1.Id = 389
        Me.FloatingObjectSendBackwardSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectSendBackwardItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectSendToBackItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectSendBehindTextItem1)})
        Me.FloatingObjectSendBackwardSubItem1.Name = "FloatingObjectSendBackwardSubItem1"
        Me.FloatingObjectSendBackwardItem1.Enabled = False
        Me.FloatingObjectSendBackwardItem1.Id = 390
        Me.FloatingObjectSendBackwardItem1.Name = "FloatingObjectSendBackwardItem1"
        Me.FloatingObjectSendToBackItem1.Enabled = False
        Me.FloatingObjectSendToBackItem1.Id = 391
        Me.FloatingObjectSendToBackItem1.Name = "FloatingObjectSendToBackItem1"
        Me.FloatingObjectSendBehindTextItem1.Enabled = False
        Me.FloatingObjectSendBehindTextItem1.Id = 392
        Me.FloatingObjectSendBehindTextItem1.Name = "FloatingObjectSendBehindTextItem1"
        Me.PivotToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.PivotToolsRibbonPageCategory1.Name = "PivotToolsRibbonPageCategory1"
        Me.PivotToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage1, Me.DashboardItemDesignRibbonPage9})
        resources.ApplyResources(Me.PivotToolsRibbonPageCategory1, "PivotToolsRibbonPageCategory1")
        Me.DataRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup1, Me.InteractivitySettingsRibbonPageGroup1, Me.PivotLayoutRibbonPageGroup1})
        Me.DataRibbonPage1.Name = "DataRibbonPage1"
        Me.DataRibbonPage1.Visible = False
        Me.FilteringRibbonPageGroup1.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup1.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup1.Name = "FilteringRibbonPageGroup1"
        Me.InteractivitySettingsRibbonPageGroup1.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup1.Name = "InteractivitySettingsRibbonPageGroup1"
        Me.PivotLayoutRibbonPageGroup1.ItemLinks.Add(Me.PivotInitialStateBarItem1)
        Me.PivotLayoutRibbonPageGroup1.ItemLinks.Add(Me.PivotShowTotalsBarItem1)
        Me.PivotLayoutRibbonPageGroup1.ItemLinks.Add(Me.PivotShowGrandTotalsBarItem1)
        Me.PivotLayoutRibbonPageGroup1.Name = "PivotLayoutRibbonPageGroup1"
        Me.DashboardItemDesignRibbonPage9.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup9})
        Me.DashboardItemDesignRibbonPage9.Name = "DashboardItemDesignRibbonPage9"
        Me.DashboardItemDesignRibbonPage9.Visible = False
        Me.CommonItemDesignRibbonPageGroup9.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup9.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup9.Name = "CommonItemDesignRibbonPageGroup9"
        Me.GridToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.GridToolsRibbonPageCategory1.Name = "GridToolsRibbonPageCategory1"
        Me.GridToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage2, Me.DashboardItemDesignRibbonPage1})
        resources.ApplyResources(Me.GridToolsRibbonPageCategory1, "GridToolsRibbonPageCategory1")
        Me.DataRibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup2, Me.MasterFilterRibbonPageGroup1, Me.InteractivitySettingsRibbonPageGroup2})
        Me.DataRibbonPage2.Name = "DataRibbonPage2"
        Me.DataRibbonPage2.Visible = False
        Me.FilteringRibbonPageGroup2.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup2.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup2.Name = "FilteringRibbonPageGroup2"
        Me.MasterFilterRibbonPageGroup1.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup1.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup1.ItemLinks.Add(Me.DrillDownBarItem1)
        Me.MasterFilterRibbonPageGroup1.Name = "MasterFilterRibbonPageGroup1"
        Me.InteractivitySettingsRibbonPageGroup2.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup2.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup2.Name = "InteractivitySettingsRibbonPageGroup2"
        Me.DashboardItemDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup1, Me.GridStyleRibbonPageGroup1, Me.GridLayoutRibbonPageGroup1, Me.GridColumnWidthModeRibbonPageGroup1})
        Me.DashboardItemDesignRibbonPage1.Name = "DashboardItemDesignRibbonPage1"
        Me.DashboardItemDesignRibbonPage1.Visible = False
        Me.CommonItemDesignRibbonPageGroup1.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup1.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup1.Name = "CommonItemDesignRibbonPageGroup1"
        Me.GridStyleRibbonPageGroup1.ItemLinks.Add(Me.GridHorizontalLinesBarItem1)
        Me.GridStyleRibbonPageGroup1.ItemLinks.Add(Me.GridVerticalLinesBarItem1)
        Me.GridStyleRibbonPageGroup1.ItemLinks.Add(Me.GridBandedRowsBarItem1)
        Me.GridStyleRibbonPageGroup1.Name = "GridStyleRibbonPageGroup1"
        Me.GridLayoutRibbonPageGroup1.ItemLinks.Add(Me.GridMergeCellsBarItem1)
        Me.GridLayoutRibbonPageGroup1.ItemLinks.Add(Me.GridColumnHeadersBarItem1)
        Me.GridLayoutRibbonPageGroup1.ItemLinks.Add(Me.GridWordWrapBarItem1)
        Me.GridLayoutRibbonPageGroup1.Name = "GridLayoutRibbonPageGroup1"
        Me.GridColumnWidthModeRibbonPageGroup1.ItemLinks.Add(Me.GridAutoFitToContentsColumnWidthModeBarItem1)
        Me.GridColumnWidthModeRibbonPageGroup1.ItemLinks.Add(Me.GridAutoFitToGridColumnWidthModeBarItem1)
        Me.GridColumnWidthModeRibbonPageGroup1.ItemLinks.Add(Me.ManualGridColumnWidthModeBarItem1)
        Me.GridColumnWidthModeRibbonPageGroup1.Name = "GridColumnWidthModeRibbonPageGroup1"
        Me.ChartToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.ChartToolsRibbonPageCategory1.Name = "ChartToolsRibbonPageCategory1"
        Me.ChartToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage3, Me.DashboardItemDesignRibbonPage2})
        resources.ApplyResources(Me.ChartToolsRibbonPageCategory1, "ChartToolsRibbonPageCategory1")
        Me.DataRibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup3, Me.MasterFilterRibbonPageGroup2, Me.InteractivitySettingsRibbonPageGroup3, Me.TargetDimensionsRibbonPageGroup1})
        Me.DataRibbonPage3.Name = "DataRibbonPage3"
        Me.DataRibbonPage3.Visible = False
        Me.FilteringRibbonPageGroup3.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup3.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup3.Name = "FilteringRibbonPageGroup3"
        Me.MasterFilterRibbonPageGroup2.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup2.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup2.ItemLinks.Add(Me.DrillDownBarItem1)
        Me.MasterFilterRibbonPageGroup2.Name = "MasterFilterRibbonPageGroup2"
        Me.InteractivitySettingsRibbonPageGroup3.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup3.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup3.Name = "InteractivitySettingsRibbonPageGroup3"
        Me.TargetDimensionsRibbonPageGroup1.ItemLinks.Add(Me.ChartTargetDimensionsArgumentsBarItem1)
        Me.TargetDimensionsRibbonPageGroup1.ItemLinks.Add(Me.ChartTargetDimensionsSeriesBarItem1)
        Me.TargetDimensionsRibbonPageGroup1.ItemLinks.Add(Me.ChartTargetDimensionsPointsBarItem1)
        Me.TargetDimensionsRibbonPageGroup1.Name = "TargetDimensionsRibbonPageGroup1"
        Me.DashboardItemDesignRibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup2, Me.ChartLayoutPageGroup1, Me.ChartLegendPositionPageGroup1, Me.ChartStylePageGroup1, Me.ColoringOptionsRibbonPageGroup1})
        Me.DashboardItemDesignRibbonPage2.Name = "DashboardItemDesignRibbonPage2"
        Me.DashboardItemDesignRibbonPage2.Visible = False
        Me.CommonItemDesignRibbonPageGroup2.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup2.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup2.Name = "CommonItemDesignRibbonPageGroup2"
        Me.ChartLayoutPageGroup1.ItemLinks.Add(Me.ChartRotateBarItem1)
        Me.ChartLayoutPageGroup1.ItemLinks.Add(Me.ChartXAxisSettingsBarItem1)
        Me.ChartLayoutPageGroup1.ItemLinks.Add(Me.ChartYAxisSettingsBarItem1)
        Me.ChartLayoutPageGroup1.Name = "ChartLayoutPageGroup1"
        Me.ChartLegendPositionPageGroup1.ItemLinks.Add(Me.ChartShowLegendBarItem1)
        Me.ChartLegendPositionPageGroup1.ItemLinks.Add(Me.GalleryChartLegendPositionItem1)
        Me.ChartLegendPositionPageGroup1.Name = "ChartLegendPositionPageGroup1"
        Me.ChartStylePageGroup1.ItemLinks.Add(Me.GalleryChartSeriesTypeItem1)
        Me.ChartStylePageGroup1.Name = "ChartStylePageGroup1"
        Me.ColoringOptionsRibbonPageGroup1.ItemLinks.Add(Me.UseGlobalColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup1.ItemLinks.Add(Me.UseLocalColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup1.ItemLinks.Add(Me.EditActualColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup1.Name = "ColoringOptionsRibbonPageGroup1"
        Me.PiesToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.PiesToolsRibbonPageCategory1.Name = "PiesToolsRibbonPageCategory1"
        Me.PiesToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage4, Me.DashboardItemDesignRibbonPage3})
        resources.ApplyResources(Me.PiesToolsRibbonPageCategory1, "PiesToolsRibbonPageCategory1")
        Me.DataRibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup4, Me.MasterFilterRibbonPageGroup3, Me.InteractivitySettingsRibbonPageGroup4, Me.TargetDimensionsRibbonPageGroup2})
        Me.DataRibbonPage4.Name = "DataRibbonPage4"
        Me.DataRibbonPage4.Visible = False
        Me.FilteringRibbonPageGroup4.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup4.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup4.Name = "FilteringRibbonPageGroup4"
        Me.MasterFilterRibbonPageGroup3.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup3.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup3.ItemLinks.Add(Me.DrillDownBarItem1)
        Me.MasterFilterRibbonPageGroup3.Name = "MasterFilterRibbonPageGroup3"
        Me.InteractivitySettingsRibbonPageGroup4.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup4.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup4.Name = "InteractivitySettingsRibbonPageGroup4"
        Me.TargetDimensionsRibbonPageGroup2.ItemLinks.Add(Me.PieTargetDimensionsArgumentsBarItem1)
        Me.TargetDimensionsRibbonPageGroup2.ItemLinks.Add(Me.PieTargetDimensionsSeriesBarItem1)
        Me.TargetDimensionsRibbonPageGroup2.ItemLinks.Add(Me.PieTargetDimensionsPointsBarItem1)
        Me.TargetDimensionsRibbonPageGroup2.Name = "TargetDimensionsRibbonPageGroup2"
        Me.DashboardItemDesignRibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup3, Me.ContentArrangementRibbonPageGroup1, Me.PieLabelsRibbonPageGroup1, Me.PieStyleRibbonPageGroup1, Me.ColoringOptionsRibbonPageGroup2})
        Me.DashboardItemDesignRibbonPage3.Name = "DashboardItemDesignRibbonPage3"
        Me.DashboardItemDesignRibbonPage3.Visible = False
        Me.CommonItemDesignRibbonPageGroup3.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup3.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup3.Name = "CommonItemDesignRibbonPageGroup3"
        Me.ContentArrangementRibbonPageGroup1.ItemLinks.Add(Me.ContentAutoArrangeBarItem1)
        Me.ContentArrangementRibbonPageGroup1.ItemLinks.Add(Me.ContentArrangeInColumnsBarItem1)
        Me.ContentArrangementRibbonPageGroup1.ItemLinks.Add(Me.ContentArrangeInRowsBarItem1)
        Me.ContentArrangementRibbonPageGroup1.ItemLinks.Add(Me.ContentArrangementCountBarItem1)
        Me.ContentArrangementRibbonPageGroup1.Name = "ContentArrangementRibbonPageGroup1"
        Me.PieLabelsRibbonPageGroup1.ItemLinks.Add(Me.PieLabelsDataLabelsBarItem1)
        Me.PieLabelsRibbonPageGroup1.ItemLinks.Add(Me.PieTooltipsBarItem1)
        Me.PieLabelsRibbonPageGroup1.ItemLinks.Add(Me.PieShowCaptionsBarItem1)
        Me.PieLabelsRibbonPageGroup1.Name = "PieLabelsRibbonPageGroup1"
        Me.PieStyleRibbonPageGroup1.ItemLinks.Add(Me.PieStylePieBarItem1)
        Me.PieStyleRibbonPageGroup1.ItemLinks.Add(Me.PieStyleDonutBarItem1)
        Me.PieStyleRibbonPageGroup1.Name = "PieStyleRibbonPageGroup1"
        Me.ColoringOptionsRibbonPageGroup2.ItemLinks.Add(Me.UseGlobalColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup2.ItemLinks.Add(Me.UseLocalColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup2.ItemLinks.Add(Me.EditActualColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup2.Name = "ColoringOptionsRibbonPageGroup2"
        Me.GaugesToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.GaugesToolsRibbonPageCategory1.Name = "GaugesToolsRibbonPageCategory1"
        Me.GaugesToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage5, Me.DashboardItemDesignRibbonPage4})
        resources.ApplyResources(Me.GaugesToolsRibbonPageCategory1, "GaugesToolsRibbonPageCategory1")
        Me.DataRibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup5, Me.MasterFilterRibbonPageGroup4, Me.InteractivitySettingsRibbonPageGroup5})
        Me.DataRibbonPage5.Name = "DataRibbonPage5"
        Me.DataRibbonPage5.Visible = False
        Me.FilteringRibbonPageGroup5.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup5.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup5.Name = "FilteringRibbonPageGroup5"
        Me.MasterFilterRibbonPageGroup4.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup4.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup4.ItemLinks.Add(Me.DrillDownBarItem1)
        Me.MasterFilterRibbonPageGroup4.Name = "MasterFilterRibbonPageGroup4"
        Me.InteractivitySettingsRibbonPageGroup5.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup5.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup5.Name = "InteractivitySettingsRibbonPageGroup5"
        Me.DashboardItemDesignRibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup4, Me.ContentArrangementRibbonPageGroup2, Me.GaugeStyleRibbonPageGroup1, Me.GaugesLabelsRibbonPageGroup1})
        Me.DashboardItemDesignRibbonPage4.Name = "DashboardItemDesignRibbonPage4"
        Me.DashboardItemDesignRibbonPage4.Visible = False
        Me.CommonItemDesignRibbonPageGroup4.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup4.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup4.Name = "CommonItemDesignRibbonPageGroup4"
        Me.ContentArrangementRibbonPageGroup2.ItemLinks.Add(Me.ContentAutoArrangeBarItem1)
        Me.ContentArrangementRibbonPageGroup2.ItemLinks.Add(Me.ContentArrangeInColumnsBarItem1)
        Me.ContentArrangementRibbonPageGroup2.ItemLinks.Add(Me.ContentArrangeInRowsBarItem1)
        Me.ContentArrangementRibbonPageGroup2.ItemLinks.Add(Me.ContentArrangementCountBarItem1)
        Me.ContentArrangementRibbonPageGroup2.Name = "ContentArrangementRibbonPageGroup2"
        Me.GaugeStyleRibbonPageGroup1.ItemLinks.Add(Me.GaugeStyleFullCircularBarItem1)
        Me.GaugeStyleRibbonPageGroup1.ItemLinks.Add(Me.GaugeStyleHalfCircularBarItem1)
        Me.GaugeStyleRibbonPageGroup1.ItemLinks.Add(Me.GaugeStyleLeftQuarterCircularBarItem1)
        Me.GaugeStyleRibbonPageGroup1.ItemLinks.Add(Me.GaugeStyleRightQuarterCircularBarItem1)
        Me.GaugeStyleRibbonPageGroup1.ItemLinks.Add(Me.GaugeStyleThreeForthCircularBarItem1)
        Me.GaugeStyleRibbonPageGroup1.ItemLinks.Add(Me.GaugeStyleLinearHorizontalBarItem1)
        Me.GaugeStyleRibbonPageGroup1.ItemLinks.Add(Me.GaugeStyleLinearVerticalBarItem1)
        Me.GaugeStyleRibbonPageGroup1.Name = "GaugeStyleRibbonPageGroup1"
        Me.GaugesLabelsRibbonPageGroup1.ItemLinks.Add(Me.GaugeShowCaptionsBarItem1)
        Me.GaugesLabelsRibbonPageGroup1.Name = "GaugesLabelsRibbonPageGroup1"
        Me.CardsToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.CardsToolsRibbonPageCategory1.Name = "CardsToolsRibbonPageCategory1"
        Me.CardsToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage6, Me.DashboardItemDesignRibbonPage5})
        resources.ApplyResources(Me.CardsToolsRibbonPageCategory1, "CardsToolsRibbonPageCategory1")
        Me.DataRibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup6, Me.MasterFilterRibbonPageGroup5, Me.InteractivitySettingsRibbonPageGroup6})
        Me.DataRibbonPage6.Name = "DataRibbonPage6"
        Me.DataRibbonPage6.Visible = False
        Me.FilteringRibbonPageGroup6.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup6.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup6.Name = "FilteringRibbonPageGroup6"
        Me.MasterFilterRibbonPageGroup5.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup5.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup5.ItemLinks.Add(Me.DrillDownBarItem1)
        Me.MasterFilterRibbonPageGroup5.Name = "MasterFilterRibbonPageGroup5"
        Me.InteractivitySettingsRibbonPageGroup6.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup6.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup6.Name = "InteractivitySettingsRibbonPageGroup6"
        Me.DashboardItemDesignRibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup5, Me.ContentArrangementRibbonPageGroup3})
        Me.DashboardItemDesignRibbonPage5.Name = "DashboardItemDesignRibbonPage5"
        Me.DashboardItemDesignRibbonPage5.Visible = False
        Me.CommonItemDesignRibbonPageGroup5.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup5.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup5.Name = "CommonItemDesignRibbonPageGroup5"
        Me.ContentArrangementRibbonPageGroup3.ItemLinks.Add(Me.ContentAutoArrangeBarItem1)
        Me.ContentArrangementRibbonPageGroup3.ItemLinks.Add(Me.ContentArrangeInColumnsBarItem1)
        Me.ContentArrangementRibbonPageGroup3.ItemLinks.Add(Me.ContentArrangeInRowsBarItem1)
        Me.ContentArrangementRibbonPageGroup3.ItemLinks.Add(Me.ContentArrangementCountBarItem1)
        Me.ContentArrangementRibbonPageGroup3.Name = "ContentArrangementRibbonPageGroup3"
        Me.RangeFilterToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.RangeFilterToolsRibbonPageCategory1.Name = "RangeFilterToolsRibbonPageCategory1"
        Me.RangeFilterToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage7, Me.DashboardItemDesignRibbonPage8})
        resources.ApplyResources(Me.RangeFilterToolsRibbonPageCategory1, "RangeFilterToolsRibbonPageCategory1")
        Me.DataRibbonPage7.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup7, Me.InteractivitySettingsRibbonPageGroup7})
        Me.DataRibbonPage7.Name = "DataRibbonPage7"
        Me.DataRibbonPage7.Visible = False
        Me.FilteringRibbonPageGroup7.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup7.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup7.Name = "FilteringRibbonPageGroup7"
        Me.InteractivitySettingsRibbonPageGroup7.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup7.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup7.Name = "InteractivitySettingsRibbonPageGroup7"
        Me.DashboardItemDesignRibbonPage8.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup8, Me.RangeFilterSeriesTypeRibbonPageGroup1, Me.RangeFilterInteractivityRibbonPageGroup1, Me.ColoringOptionsRibbonPageGroup4})
        Me.DashboardItemDesignRibbonPage8.Name = "DashboardItemDesignRibbonPage8"
        Me.DashboardItemDesignRibbonPage8.Visible = False
        Me.CommonItemDesignRibbonPageGroup8.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup8.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup8.Name = "CommonItemDesignRibbonPageGroup8"
        Me.RangeFilterSeriesTypeRibbonPageGroup1.ItemLinks.Add(Me.GalleryRangeFilterSeriesTypeItem1)
        Me.RangeFilterSeriesTypeRibbonPageGroup1.Name = "RangeFilterSeriesTypeRibbonPageGroup1"
        Me.RangeFilterInteractivityRibbonPageGroup1.ItemLinks.Add(Me.RangeFilterEditDateTimePeriodsBarItem1)
        Me.RangeFilterInteractivityRibbonPageGroup1.Name = "RangeFilterInteractivityRibbonPageGroup1"
        Me.ColoringOptionsRibbonPageGroup4.ItemLinks.Add(Me.UseGlobalColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup4.ItemLinks.Add(Me.UseLocalColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup4.ItemLinks.Add(Me.EditActualColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup4.Name = "ColoringOptionsRibbonPageGroup4"
        Me.ChoroplethMapToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.ChoroplethMapToolsRibbonPageCategory1.Name = "ChoroplethMapToolsRibbonPageCategory1"
        Me.ChoroplethMapToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage8, Me.DashboardItemDesignRibbonPage10})
        resources.ApplyResources(Me.ChoroplethMapToolsRibbonPageCategory1, "ChoroplethMapToolsRibbonPageCategory1")
        Me.DataRibbonPage8.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup8, Me.MasterFilterRibbonPageGroup6, Me.InteractivitySettingsRibbonPageGroup8})
        Me.DataRibbonPage8.Name = "DataRibbonPage8"
        Me.DataRibbonPage8.Visible = False
        Me.FilteringRibbonPageGroup8.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup8.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup8.Name = "FilteringRibbonPageGroup8"
        Me.MasterFilterRibbonPageGroup6.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup6.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup6.Name = "MasterFilterRibbonPageGroup6"
        Me.InteractivitySettingsRibbonPageGroup8.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup8.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup8.Name = "InteractivitySettingsRibbonPageGroup8"
        Me.DashboardItemDesignRibbonPage10.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup10, Me.MapLegendPositionPageGroup1, Me.MapShapefileRibbonPageGroup1, Me.MapNavigationPageGroup1, Me.MapShapeLabelsAttributePageGroup1})
        Me.DashboardItemDesignRibbonPage10.Name = "DashboardItemDesignRibbonPage10"
        Me.DashboardItemDesignRibbonPage10.Visible = False
        Me.CommonItemDesignRibbonPageGroup10.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup10.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup10.Name = "CommonItemDesignRibbonPageGroup10"
        Me.MapLegendPositionPageGroup1.ItemLinks.Add(Me.MapShowLegendBarItem1)
        Me.MapLegendPositionPageGroup1.ItemLinks.Add(Me.GalleryMapLegendPositionItem1)
        Me.MapLegendPositionPageGroup1.Name = "MapLegendPositionPageGroup1"
        Me.MapShapefileRibbonPageGroup1.ItemLinks.Add(Me.MapLoadBarItem1)
        Me.MapShapefileRibbonPageGroup1.ItemLinks.Add(Me.MapImportBarItem1)
        Me.MapShapefileRibbonPageGroup1.ItemLinks.Add(Me.MapDefaultShapefileBarItem1)
        Me.MapShapefileRibbonPageGroup1.Name = "MapShapefileRibbonPageGroup1"
        Me.MapNavigationPageGroup1.ItemLinks.Add(Me.MapLockNavigationBarItem1)
        Me.MapNavigationPageGroup1.ItemLinks.Add(Me.MapFullExtentBarItem1)
    End Sub
End Class
