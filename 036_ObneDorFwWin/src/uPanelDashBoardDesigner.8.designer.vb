Partial Class uPanelDashBoardDesigner
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelDashBoardDesigner))
        Dim ChartInsideHorizontalLegendGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartInsideHorizontalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.ChartInsideHorizontalLegendGalleryGroup()
        Dim ChartLegendInsideTopLeftHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideTopLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopLeftHorizontalGalleryItem()
        Dim ChartLegendInsideTopCenterHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideTopCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopCenterHorizontalGalleryItem()
        Dim ChartLegendInsideTopRightHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideTopRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopRightHorizontalGalleryItem()
        Dim ChartLegendInsideBottomLeftHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomLeftHorizontalGalleryItem()
        Dim ChartLegendInsideBottomCenterHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomCenterHorizontalGalleryItem()
        Dim ChartLegendInsideBottomRightHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomRightHorizontalGalleryItem()
        Dim ChartInsideVerticalLegendGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartInsideVerticalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.ChartInsideVerticalLegendGalleryGroup()
        Dim ChartLegendInsideTopLeftVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideTopLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopLeftVerticalGalleryItem()
        Dim ChartLegendInsideTopCenterVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideTopCenterVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopCenterVerticalGalleryItem()
        Dim ChartLegendInsideTopRightVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideTopRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideTopRightVerticalGalleryItem()
        Dim ChartLegendInsideBottomLeftVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomLeftVerticalGalleryItem()
        Dim ChartLegendInsideBottomCenterVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomCenterVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomCenterVerticalGalleryItem()
        Dim ChartLegendInsideBottomRightVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendInsideBottomRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendInsideBottomRightVerticalGalleryItem()
        Dim ChartOutsideHorizontalLegendGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartOutsideHorizontalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.ChartOutsideHorizontalLegendGalleryGroup()
        Dim ChartLegendOutsideTopLeftHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopLeftHorizontalGalleryItem()
        Dim ChartLegendOutsideTopCenterHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopCenterHorizontalGalleryItem()
        Dim ChartLegendOutsideTopRightHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopRightHorizontalGalleryItem()
        Dim ChartLegendOutsideBottomLeftHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomLeftHorizontalGalleryItem()
        Dim ChartLegendOutsideBottomCenterHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomCenterHorizontalGalleryItem()
        Dim ChartLegendOutsideBottomRightHorizontalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomRightHorizontalGalleryItem()
        Dim ChartOutsideVerticalLegendGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartOutsideVerticalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.ChartOutsideVerticalLegendGalleryGroup()
        Dim ChartLegendOutsideTopLeftVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopLeftVerticalGalleryItem()
        Dim ChartLegendOutsideTopRightVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideTopRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideTopRightVerticalGalleryItem()
        Dim ChartLegendOutsideBottomLeftVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomLeftVerticalGalleryItem()
        Dim ChartLegendOutsideBottomRightVerticalGalleryItem2 As DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.ChartLegendOutsideBottomRightVerticalGalleryItem()
        Dim ChartBarSeriesGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartBarSeriesGalleryGroup = New DevExpress.DashboardWin.Bars.ChartBarSeriesGalleryGroup()
        Dim ChartBarSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartBarSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartBarSeriesGalleryItem()
        Dim ChartStackedBarSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartStackedBarSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartStackedBarSeriesGalleryItem()
        Dim ChartFullStackedBarSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartFullStackedBarSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartFullStackedBarSeriesGalleryItem()
        Dim ChartPointLineSeriesGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartPointLineSeriesGalleryGroup = New DevExpress.DashboardWin.Bars.ChartPointLineSeriesGalleryGroup()
        Dim ChartPointSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartPointSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartPointSeriesGalleryItem()
        Dim ChartLineSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartLineSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartLineSeriesGalleryItem()
        Dim ChartStackedLineSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartStackedLineSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartStackedLineSeriesGalleryItem()
        Dim ChartFullStackedLineSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartFullStackedLineSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartFullStackedLineSeriesGalleryItem()
        Dim ChartStepLineSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartStepLineSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartStepLineSeriesGalleryItem()
        Dim ChartSplineSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartSplineSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartSplineSeriesGalleryItem()
        Dim ChartAreaSeriesGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartAreaSeriesGalleryGroup = New DevExpress.DashboardWin.Bars.ChartAreaSeriesGalleryGroup()
        Dim ChartAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartAreaSeriesGalleryItem()
        Dim ChartStackedAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartStackedAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartStackedAreaSeriesGalleryItem()
        Dim ChartFullStackedAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartFullStackedAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartFullStackedAreaSeriesGalleryItem()
        Dim ChartStepAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartStepAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartStepAreaSeriesGalleryItem()
        Dim ChartSplineAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartSplineAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartSplineAreaSeriesGalleryItem()
        Dim ChartStackedSplineAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartStackedSplineAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartStackedSplineAreaSeriesGalleryItem()
        Dim ChartFullStackedSplineAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartFullStackedSplineAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartFullStackedSplineAreaSeriesGalleryItem()
        Dim ChartRangeSeriesGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartRangeSeriesGalleryGroup = New DevExpress.DashboardWin.Bars.ChartRangeSeriesGalleryGroup()
        Dim ChartSideBySideRangeBarSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartSideBySideRangeBarSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartSideBySideRangeBarSeriesGalleryItem()
        Dim ChartRangeAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartRangeAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartRangeAreaSeriesGalleryItem()
        Dim ChartBubbleSeriesGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartBubbleSeriesGalleryGroup = New DevExpress.DashboardWin.Bars.ChartBubbleSeriesGalleryGroup()
        Dim ChartWeightedSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartWeightedSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartWeightedSeriesGalleryItem()
        Dim ChartFinancialSeriesGalleryGroup1 As DevExpress.DashboardWin.Bars.ChartFinancialSeriesGalleryGroup = New DevExpress.DashboardWin.Bars.ChartFinancialSeriesGalleryGroup()
        Dim ChartHighLowCloseSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartHighLowCloseSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartHighLowCloseSeriesGalleryItem()
        Dim ChartCandleStickSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartCandleStickSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartCandleStickSeriesGalleryItem()
        Dim ChartStockSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.ChartStockSeriesGalleryItem = New DevExpress.DashboardWin.Bars.ChartStockSeriesGalleryItem()
        Dim RangePointLineSeriesGalleryGroup1 As DevExpress.DashboardWin.Bars.RangePointLineSeriesGalleryGroup = New DevExpress.DashboardWin.Bars.RangePointLineSeriesGalleryGroup()
        Dim RangeLineSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.RangeLineSeriesGalleryItem = New DevExpress.DashboardWin.Bars.RangeLineSeriesGalleryItem()
        Dim RangeStackedLineSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.RangeStackedLineSeriesGalleryItem = New DevExpress.DashboardWin.Bars.RangeStackedLineSeriesGalleryItem()
        Dim RangeFullStackedLineSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.RangeFullStackedLineSeriesGalleryItem = New DevExpress.DashboardWin.Bars.RangeFullStackedLineSeriesGalleryItem()
        Dim RangeAreaSeriesGalleryGroup1 As DevExpress.DashboardWin.Bars.RangeAreaSeriesGalleryGroup = New DevExpress.DashboardWin.Bars.RangeAreaSeriesGalleryGroup()
        Dim RangeAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.RangeAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.RangeAreaSeriesGalleryItem()
        Dim RangeStackedAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.RangeStackedAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.RangeStackedAreaSeriesGalleryItem()
        Dim RangeFullStackedAreaSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.RangeFullStackedAreaSeriesGalleryItem = New DevExpress.DashboardWin.Bars.RangeFullStackedAreaSeriesGalleryItem()
        Dim RangeBarSeriesGalleryGroup1 As DevExpress.DashboardWin.Bars.RangeBarSeriesGalleryGroup = New DevExpress.DashboardWin.Bars.RangeBarSeriesGalleryGroup()
        Dim RangeBarSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.RangeBarSeriesGalleryItem = New DevExpress.DashboardWin.Bars.RangeBarSeriesGalleryItem()
        Dim RangeStackedBarSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.RangeStackedBarSeriesGalleryItem = New DevExpress.DashboardWin.Bars.RangeStackedBarSeriesGalleryItem()
        Dim RangeFullStackedBarSeriesGalleryItem1 As DevExpress.DashboardWin.Bars.RangeFullStackedBarSeriesGalleryItem = New DevExpress.DashboardWin.Bars.RangeFullStackedBarSeriesGalleryItem()
        Dim MapVerticalLegendGalleryGroup1 As DevExpress.DashboardWin.Bars.MapVerticalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.MapVerticalLegendGalleryGroup()
        Dim MapLegendTopLeftVerticalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendTopLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendTopLeftVerticalGalleryItem()
        Dim MapLegendTopCenterVerticalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendTopCenterVerticalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendTopCenterVerticalGalleryItem()
        Dim MapLegendTopRightVerticalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendTopRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendTopRightVerticalGalleryItem()
        Dim MapLegendBottomLeftVerticalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendBottomLeftVerticalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendBottomLeftVerticalGalleryItem()
        Dim MapLegendBottomCenterVerticalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendBottomCenterVerticalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendBottomCenterVerticalGalleryItem()
        Dim MapLegendBottomRightVerticalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendBottomRightVerticalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendBottomRightVerticalGalleryItem()
        Dim MapHorizontalLegendGalleryGroup1 As DevExpress.DashboardWin.Bars.MapHorizontalLegendGalleryGroup = New DevExpress.DashboardWin.Bars.MapHorizontalLegendGalleryGroup()
        Dim MapLegendTopLeftHorizontalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendTopLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendTopLeftHorizontalGalleryItem()
        Dim MapLegendTopCenterHorizontalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendTopCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendTopCenterHorizontalGalleryItem()
        Dim MapLegendTopRightHorizontalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendTopRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendTopRightHorizontalGalleryItem()
        Dim MapLegendBottomLeftHorizontalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendBottomLeftHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendBottomLeftHorizontalGalleryItem()
        Dim MapLegendBottomCenterHorizontalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendBottomCenterHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendBottomCenterHorizontalGalleryItem()
        Dim MapLegendBottomRightHorizontalGalleryItem1 As DevExpress.DashboardWin.Bars.MapLegendBottomRightHorizontalGalleryItem = New DevExpress.DashboardWin.Bars.MapLegendBottomRightHorizontalGalleryItem()
        Dim MapWeightedLegendGalleryGroup1 As DevExpress.DashboardWin.Bars.MapWeightedLegendGalleryGroup = New DevExpress.DashboardWin.Bars.MapWeightedLegendGalleryGroup()
        Dim MapWeightedLegendTopLeftGalleryItem1 As DevExpress.DashboardWin.Bars.MapWeightedLegendTopLeftGalleryItem = New DevExpress.DashboardWin.Bars.MapWeightedLegendTopLeftGalleryItem()
        Dim MapWeightedLegendTopCenterGalleryItem1 As DevExpress.DashboardWin.Bars.MapWeightedLegendTopCenterGalleryItem = New DevExpress.DashboardWin.Bars.MapWeightedLegendTopCenterGalleryItem()
        Dim MapWeightedLegendTopRightGalleryItem1 As DevExpress.DashboardWin.Bars.MapWeightedLegendTopRightGalleryItem = New DevExpress.DashboardWin.Bars.MapWeightedLegendTopRightGalleryItem()
        Dim MapWeightedLegendBottomLeftGalleryItem1 As DevExpress.DashboardWin.Bars.MapWeightedLegendBottomLeftGalleryItem = New DevExpress.DashboardWin.Bars.MapWeightedLegendBottomLeftGalleryItem()
        Dim MapWeightedLegendBottomCenterGalleryItem1 As DevExpress.DashboardWin.Bars.MapWeightedLegendBottomCenterGalleryItem = New DevExpress.DashboardWin.Bars.MapWeightedLegendBottomCenterGalleryItem()
        Dim MapWeightedLegendBottomRightGalleryItem1 As DevExpress.DashboardWin.Bars.MapWeightedLegendBottomRightGalleryItem = New DevExpress.DashboardWin.Bars.MapWeightedLegendBottomRightGalleryItem()
        'ChartLegendInsideTopLeftHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendInsideTopLeftHorizontalGalleryItem2, "ChartLegendInsideTopLeftHorizontalGalleryItem2")
        'ChartLegendInsideTopCenterHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendInsideTopCenterHorizontalGalleryItem2, "ChartLegendInsideTopCenterHorizontalGalleryItem2")
        'ChartLegendInsideTopRightHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendInsideTopRightHorizontalGalleryItem2, "ChartLegendInsideTopRightHorizontalGalleryItem2")
        'ChartLegendInsideBottomLeftHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendInsideBottomLeftHorizontalGalleryItem2, "ChartLegendInsideBottomLeftHorizontalGalleryItem2")
        'ChartLegendInsideBottomCenterHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendInsideBottomCenterHorizontalGalleryItem2, "ChartLegendInsideBottomCenterHorizontalGalleryItem2")
        'ChartLegendInsideBottomRightHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendInsideBottomRightHorizontalGalleryItem2, "ChartLegendInsideBottomRightHorizontalGalleryItem2")
        'ChartInsideHorizontalLegendGalleryGroup1
        ChartInsideHorizontalLegendGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartLegendInsideTopLeftHorizontalGalleryItem2, ChartLegendInsideTopCenterHorizontalGalleryItem2, ChartLegendInsideTopRightHorizontalGalleryItem2, ChartLegendInsideBottomLeftHorizontalGalleryItem2, ChartLegendInsideBottomCenterHorizontalGalleryItem2, ChartLegendInsideBottomRightHorizontalGalleryItem2})
        'ChartLegendInsideTopLeftVerticalGalleryItem2
        resources.ApplyResources(ChartLegendInsideTopLeftVerticalGalleryItem2, "ChartLegendInsideTopLeftVerticalGalleryItem2")
        'ChartLegendInsideTopCenterVerticalGalleryItem2
        resources.ApplyResources(ChartLegendInsideTopCenterVerticalGalleryItem2, "ChartLegendInsideTopCenterVerticalGalleryItem2")
        'ChartLegendInsideTopRightVerticalGalleryItem2
        resources.ApplyResources(ChartLegendInsideTopRightVerticalGalleryItem2, "ChartLegendInsideTopRightVerticalGalleryItem2")
        'ChartLegendInsideBottomLeftVerticalGalleryItem2
        resources.ApplyResources(ChartLegendInsideBottomLeftVerticalGalleryItem2, "ChartLegendInsideBottomLeftVerticalGalleryItem2")
        'ChartLegendInsideBottomCenterVerticalGalleryItem2
        resources.ApplyResources(ChartLegendInsideBottomCenterVerticalGalleryItem2, "ChartLegendInsideBottomCenterVerticalGalleryItem2")
        'ChartLegendInsideBottomRightVerticalGalleryItem2
        resources.ApplyResources(ChartLegendInsideBottomRightVerticalGalleryItem2, "ChartLegendInsideBottomRightVerticalGalleryItem2")
        'ChartInsideVerticalLegendGalleryGroup1
        ChartInsideVerticalLegendGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartLegendInsideTopLeftVerticalGalleryItem2, ChartLegendInsideTopCenterVerticalGalleryItem2, ChartLegendInsideTopRightVerticalGalleryItem2, ChartLegendInsideBottomLeftVerticalGalleryItem2, ChartLegendInsideBottomCenterVerticalGalleryItem2, ChartLegendInsideBottomRightVerticalGalleryItem2})
        'ChartLegendOutsideTopLeftHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideTopLeftHorizontalGalleryItem2, "ChartLegendOutsideTopLeftHorizontalGalleryItem2")
        'ChartLegendOutsideTopCenterHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideTopCenterHorizontalGalleryItem2, "ChartLegendOutsideTopCenterHorizontalGalleryItem2")
        'ChartLegendOutsideTopRightHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideTopRightHorizontalGalleryItem2, "ChartLegendOutsideTopRightHorizontalGalleryItem2")
        'ChartLegendOutsideBottomLeftHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideBottomLeftHorizontalGalleryItem2, "ChartLegendOutsideBottomLeftHorizontalGalleryItem2")
        'ChartLegendOutsideBottomCenterHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideBottomCenterHorizontalGalleryItem2, "ChartLegendOutsideBottomCenterHorizontalGalleryItem2")
        'ChartLegendOutsideBottomRightHorizontalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideBottomRightHorizontalGalleryItem2, "ChartLegendOutsideBottomRightHorizontalGalleryItem2")
        'ChartOutsideHorizontalLegendGalleryGroup1
        ChartOutsideHorizontalLegendGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartLegendOutsideTopLeftHorizontalGalleryItem2, ChartLegendOutsideTopCenterHorizontalGalleryItem2, ChartLegendOutsideTopRightHorizontalGalleryItem2, ChartLegendOutsideBottomLeftHorizontalGalleryItem2, ChartLegendOutsideBottomCenterHorizontalGalleryItem2, ChartLegendOutsideBottomRightHorizontalGalleryItem2})
        'ChartLegendOutsideTopLeftVerticalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideTopLeftVerticalGalleryItem2, "ChartLegendOutsideTopLeftVerticalGalleryItem2")
        'ChartLegendOutsideTopRightVerticalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideTopRightVerticalGalleryItem2, "ChartLegendOutsideTopRightVerticalGalleryItem2")
        'ChartLegendOutsideBottomLeftVerticalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideBottomLeftVerticalGalleryItem2, "ChartLegendOutsideBottomLeftVerticalGalleryItem2")
        'ChartLegendOutsideBottomRightVerticalGalleryItem2
        resources.ApplyResources(ChartLegendOutsideBottomRightVerticalGalleryItem2, "ChartLegendOutsideBottomRightVerticalGalleryItem2")
        'ChartOutsideVerticalLegendGalleryGroup1
        ChartOutsideVerticalLegendGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartLegendOutsideTopLeftVerticalGalleryItem2, ChartLegendOutsideTopRightVerticalGalleryItem2, ChartLegendOutsideBottomLeftVerticalGalleryItem2, ChartLegendOutsideBottomRightVerticalGalleryItem2})
        'GalleryScatterChartLegendPositionItem1
        Me.GalleryScatterChartLegendPositionItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartInsideHorizontalLegendGalleryGroup1, ChartInsideVerticalLegendGalleryGroup1, ChartOutsideHorizontalLegendGalleryGroup1, ChartOutsideVerticalLegendGalleryGroup1})
        Me.GalleryScatterChartLegendPositionItem1.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.GalleryScatterChartLegendPositionItem1.Gallery.RowCount = 8
        Me.GalleryScatterChartLegendPositionItem1.Id = 411
        Me.GalleryScatterChartLegendPositionItem1.Name = "GalleryScatterChartLegendPositionItem1"
        'ChartBarSeriesGalleryItem1
        resources.ApplyResources(ChartBarSeriesGalleryItem1, "ChartBarSeriesGalleryItem1")
        'ChartStackedBarSeriesGalleryItem1
        resources.ApplyResources(ChartStackedBarSeriesGalleryItem1, "ChartStackedBarSeriesGalleryItem1")
        'ChartFullStackedBarSeriesGalleryItem1
        resources.ApplyResources(ChartFullStackedBarSeriesGalleryItem1, "ChartFullStackedBarSeriesGalleryItem1")
        'ChartBarSeriesGalleryGroup1
        ChartBarSeriesGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartBarSeriesGalleryItem1, ChartStackedBarSeriesGalleryItem1, ChartFullStackedBarSeriesGalleryItem1})
        'ChartPointSeriesGalleryItem1
        resources.ApplyResources(ChartPointSeriesGalleryItem1, "ChartPointSeriesGalleryItem1")
        'ChartLineSeriesGalleryItem1
        resources.ApplyResources(ChartLineSeriesGalleryItem1, "ChartLineSeriesGalleryItem1")
        'ChartStackedLineSeriesGalleryItem1
        resources.ApplyResources(ChartStackedLineSeriesGalleryItem1, "ChartStackedLineSeriesGalleryItem1")
        'ChartFullStackedLineSeriesGalleryItem1
        resources.ApplyResources(ChartFullStackedLineSeriesGalleryItem1, "ChartFullStackedLineSeriesGalleryItem1")
        'ChartStepLineSeriesGalleryItem1
        resources.ApplyResources(ChartStepLineSeriesGalleryItem1, "ChartStepLineSeriesGalleryItem1")
        'ChartSplineSeriesGalleryItem1
        resources.ApplyResources(ChartSplineSeriesGalleryItem1, "ChartSplineSeriesGalleryItem1")
        'ChartPointLineSeriesGalleryGroup1
        ChartPointLineSeriesGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartPointSeriesGalleryItem1, ChartLineSeriesGalleryItem1, ChartStackedLineSeriesGalleryItem1, ChartFullStackedLineSeriesGalleryItem1, ChartStepLineSeriesGalleryItem1, ChartSplineSeriesGalleryItem1})
        'ChartAreaSeriesGalleryItem1
        resources.ApplyResources(ChartAreaSeriesGalleryItem1, "ChartAreaSeriesGalleryItem1")
        'ChartStackedAreaSeriesGalleryItem1
        resources.ApplyResources(ChartStackedAreaSeriesGalleryItem1, "ChartStackedAreaSeriesGalleryItem1")
        'ChartFullStackedAreaSeriesGalleryItem1
        resources.ApplyResources(ChartFullStackedAreaSeriesGalleryItem1, "ChartFullStackedAreaSeriesGalleryItem1")
        'ChartStepAreaSeriesGalleryItem1
        resources.ApplyResources(ChartStepAreaSeriesGalleryItem1, "ChartStepAreaSeriesGalleryItem1")
        'ChartSplineAreaSeriesGalleryItem1
        resources.ApplyResources(ChartSplineAreaSeriesGalleryItem1, "ChartSplineAreaSeriesGalleryItem1")
        'ChartStackedSplineAreaSeriesGalleryItem1
        resources.ApplyResources(ChartStackedSplineAreaSeriesGalleryItem1, "ChartStackedSplineAreaSeriesGalleryItem1")
        'ChartFullStackedSplineAreaSeriesGalleryItem1
        resources.ApplyResources(ChartFullStackedSplineAreaSeriesGalleryItem1, "ChartFullStackedSplineAreaSeriesGalleryItem1")
        'ChartAreaSeriesGalleryGroup1
        ChartAreaSeriesGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartAreaSeriesGalleryItem1, ChartStackedAreaSeriesGalleryItem1, ChartFullStackedAreaSeriesGalleryItem1, ChartStepAreaSeriesGalleryItem1, ChartSplineAreaSeriesGalleryItem1, ChartStackedSplineAreaSeriesGalleryItem1, ChartFullStackedSplineAreaSeriesGalleryItem1})
        'ChartSideBySideRangeBarSeriesGalleryItem1
        resources.ApplyResources(ChartSideBySideRangeBarSeriesGalleryItem1, "ChartSideBySideRangeBarSeriesGalleryItem1")
        'ChartRangeAreaSeriesGalleryItem1
        resources.ApplyResources(ChartRangeAreaSeriesGalleryItem1, "ChartRangeAreaSeriesGalleryItem1")
        'ChartRangeSeriesGalleryGroup1
        ChartRangeSeriesGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartSideBySideRangeBarSeriesGalleryItem1, ChartRangeAreaSeriesGalleryItem1})
        'ChartWeightedSeriesGalleryItem1
        resources.ApplyResources(ChartWeightedSeriesGalleryItem1, "ChartWeightedSeriesGalleryItem1")
        'ChartBubbleSeriesGalleryGroup1
        ChartBubbleSeriesGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartWeightedSeriesGalleryItem1})
        'ChartHighLowCloseSeriesGalleryItem1
        resources.ApplyResources(ChartHighLowCloseSeriesGalleryItem1, "ChartHighLowCloseSeriesGalleryItem1")
        'ChartCandleStickSeriesGalleryItem1
        resources.ApplyResources(ChartCandleStickSeriesGalleryItem1, "ChartCandleStickSeriesGalleryItem1")
        'ChartStockSeriesGalleryItem1
        resources.ApplyResources(ChartStockSeriesGalleryItem1, "ChartStockSeriesGalleryItem1")
        'ChartFinancialSeriesGalleryGroup1
        ChartFinancialSeriesGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartHighLowCloseSeriesGalleryItem1, ChartCandleStickSeriesGalleryItem1, ChartStockSeriesGalleryItem1})
        'GalleryChartSeriesTypeItem1
        Me.GalleryChartSeriesTypeItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartBarSeriesGalleryGroup1, ChartPointLineSeriesGalleryGroup1, ChartAreaSeriesGalleryGroup1, ChartRangeSeriesGalleryGroup1, ChartBubbleSeriesGalleryGroup1, ChartFinancialSeriesGalleryGroup1})
        Me.GalleryChartSeriesTypeItem1.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.GalleryChartSeriesTypeItem1.Gallery.RowCount = 8
        Me.GalleryChartSeriesTypeItem1.Id = 412
        Me.GalleryChartSeriesTypeItem1.Name = "GalleryChartSeriesTypeItem1"
        'GalleryRangeFilterSeriesTypeItem1
        Me.GalleryRangeFilterSeriesTypeItem1.Gallery.ColumnCount = 3
        'RangeLineSeriesGalleryItem1
        resources.ApplyResources(RangeLineSeriesGalleryItem1, "RangeLineSeriesGalleryItem1")
        'RangeStackedLineSeriesGalleryItem1
        resources.ApplyResources(RangeStackedLineSeriesGalleryItem1, "RangeStackedLineSeriesGalleryItem1")
        'RangeFullStackedLineSeriesGalleryItem1
        resources.ApplyResources(RangeFullStackedLineSeriesGalleryItem1, "RangeFullStackedLineSeriesGalleryItem1")
        'RangePointLineSeriesGalleryGroup1
        RangePointLineSeriesGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {RangeLineSeriesGalleryItem1, RangeStackedLineSeriesGalleryItem1, RangeFullStackedLineSeriesGalleryItem1})
        'RangeAreaSeriesGalleryItem1
        resources.ApplyResources(RangeAreaSeriesGalleryItem1, "RangeAreaSeriesGalleryItem1")
        'RangeStackedAreaSeriesGalleryItem1
        resources.ApplyResources(RangeStackedAreaSeriesGalleryItem1, "RangeStackedAreaSeriesGalleryItem1")
        'RangeFullStackedAreaSeriesGalleryItem1
        resources.ApplyResources(RangeFullStackedAreaSeriesGalleryItem1, "RangeFullStackedAreaSeriesGalleryItem1")
        'RangeAreaSeriesGalleryGroup1
        RangeAreaSeriesGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {RangeAreaSeriesGalleryItem1, RangeStackedAreaSeriesGalleryItem1, RangeFullStackedAreaSeriesGalleryItem1})
        'RangeBarSeriesGalleryItem1
        resources.ApplyResources(RangeBarSeriesGalleryItem1, "RangeBarSeriesGalleryItem1")
        'RangeStackedBarSeriesGalleryItem1
        resources.ApplyResources(RangeStackedBarSeriesGalleryItem1, "RangeStackedBarSeriesGalleryItem1")
        'RangeFullStackedBarSeriesGalleryItem1
        resources.ApplyResources(RangeFullStackedBarSeriesGalleryItem1, "RangeFullStackedBarSeriesGalleryItem1")
        'RangeBarSeriesGalleryGroup1
        RangeBarSeriesGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {RangeBarSeriesGalleryItem1, RangeStackedBarSeriesGalleryItem1, RangeFullStackedBarSeriesGalleryItem1})
        'GalleryRangeFilterSeriesTypeItem1
        Me.GalleryRangeFilterSeriesTypeItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {RangePointLineSeriesGalleryGroup1, RangeAreaSeriesGalleryGroup1, RangeBarSeriesGalleryGroup1})
        Me.GalleryRangeFilterSeriesTypeItem1.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.GalleryRangeFilterSeriesTypeItem1.Id = 413
        Me.GalleryRangeFilterSeriesTypeItem1.Name = "GalleryRangeFilterSeriesTypeItem1"
        'TreemapLayoutRibbonPageGroup1
        Me.TreemapLayoutRibbonPageGroup1.ItemLinks.Add(Me.TreemapSliceAndDiceLayoutAlgorithmBarItem1)
        Me.TreemapLayoutRibbonPageGroup1.ItemLinks.Add(Me.TreemapSquarifiedLayoutAlgorithmBarItem1)
        Me.TreemapLayoutRibbonPageGroup1.ItemLinks.Add(Me.TreemapStripedLayoutAlgorithmBarItem1)
        Me.TreemapLayoutRibbonPageGroup1.ItemLinks.Add(Me.TreemapLayoutDirectionBarItem1)
        Me.TreemapLayoutRibbonPageGroup1.Name = "TreemapLayoutRibbonPageGroup1"
        'TreemapSliceAndDiceLayoutAlgorithmBarItem1
        Me.TreemapSliceAndDiceLayoutAlgorithmBarItem1.Id = 414
        Me.TreemapSliceAndDiceLayoutAlgorithmBarItem1.Name = "TreemapSliceAndDiceLayoutAlgorithmBarItem1"
        'TreemapSquarifiedLayoutAlgorithmBarItem1
        Me.TreemapSquarifiedLayoutAlgorithmBarItem1.Id = 415
        Me.TreemapSquarifiedLayoutAlgorithmBarItem1.Name = "TreemapSquarifiedLayoutAlgorithmBarItem1"
        'TreemapStripedLayoutAlgorithmBarItem1
        Me.TreemapStripedLayoutAlgorithmBarItem1.Id = 416
        Me.TreemapStripedLayoutAlgorithmBarItem1.Name = "TreemapStripedLayoutAlgorithmBarItem1"
        'TreemapLayoutDirectionBarItem1
        Me.TreemapLayoutDirectionBarItem1.Id = 417
        Me.TreemapLayoutDirectionBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapBottomLeftToTopRightLayoutDirectionBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapBottomRightToTopLeftLayoutDirectionBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTopLeftToBottomRightLayoutDirectionBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTopRightToBottomLeftLayoutDirectionBarItem1)})
        Me.TreemapLayoutDirectionBarItem1.Name = "TreemapLayoutDirectionBarItem1"
        Me.TreemapLayoutDirectionBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'TreemapBottomLeftToTopRightLayoutDirectionBarItem1
        Me.TreemapBottomLeftToTopRightLayoutDirectionBarItem1.Id = 418
        Me.TreemapBottomLeftToTopRightLayoutDirectionBarItem1.Name = "TreemapBottomLeftToTopRightLayoutDirectionBarItem1"
        'TreemapBottomRightToTopLeftLayoutDirectionBarItem1
        Me.TreemapBottomRightToTopLeftLayoutDirectionBarItem1.Id = 419
        Me.TreemapBottomRightToTopLeftLayoutDirectionBarItem1.Name = "TreemapBottomRightToTopLeftLayoutDirectionBarItem1"
        'TreemapTopLeftToBottomRightLayoutDirectionBarItem1
        Me.TreemapTopLeftToBottomRightLayoutDirectionBarItem1.Id = 420
        Me.TreemapTopLeftToBottomRightLayoutDirectionBarItem1.Name = "TreemapTopLeftToBottomRightLayoutDirectionBarItem1"
        'TreemapTopRightToBottomLeftLayoutDirectionBarItem1
        Me.TreemapTopRightToBottomLeftLayoutDirectionBarItem1.Id = 421
        Me.TreemapTopRightToBottomLeftLayoutDirectionBarItem1.Name = "TreemapTopRightToBottomLeftLayoutDirectionBarItem1"
        'TreemapTileLabelsRibbonPageGroup1
        Me.TreemapTileLabelsRibbonPageGroup1.ItemLinks.Add(Me.TreemapTileLabelsBarItem1)
        Me.TreemapTileLabelsRibbonPageGroup1.ItemLinks.Add(Me.TreemapTileTooltipsBarItem1)
        Me.TreemapTileLabelsRibbonPageGroup1.Name = "TreemapTileLabelsRibbonPageGroup1"
        'TreemapTileLabelsBarItem1
        Me.TreemapTileLabelsBarItem1.Id = 422
        Me.TreemapTileLabelsBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTileLabelsNoneBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTileLabelsArgumentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTileLabelsValueBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTileLabelsArgumentAndValueBarItem1)})
        Me.TreemapTileLabelsBarItem1.Name = "TreemapTileLabelsBarItem1"
        Me.TreemapTileLabelsBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        'TreemapTileLabelsNoneBarItem1
        Me.TreemapTileLabelsNoneBarItem1.Id = 423
        Me.TreemapTileLabelsNoneBarItem1.Name = "TreemapTileLabelsNoneBarItem1"
        'TreemapTileLabelsArgumentBarItem1
        Me.TreemapTileLabelsArgumentBarItem1.Id = 424
        Me.TreemapTileLabelsArgumentBarItem1.Name = "TreemapTileLabelsArgumentBarItem1"
        'TreemapTileLabelsValueBarItem1
        Me.TreemapTileLabelsValueBarItem1.Id = 425
        Me.TreemapTileLabelsValueBarItem1.Name = "TreemapTileLabelsValueBarItem1"
        'TreemapTileLabelsArgumentAndValueBarItem1
        Me.TreemapTileLabelsArgumentAndValueBarItem1.Id = 426
        Me.TreemapTileLabelsArgumentAndValueBarItem1.Name = "TreemapTileLabelsArgumentAndValueBarItem1"
        'TreemapTileTooltipsBarItem1
        Me.TreemapTileTooltipsBarItem1.Id = 427
        Me.TreemapTileTooltipsBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTileTooltipsNoneBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTileTooltipsArgumentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTileTooltipsValueBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapTileTooltipsArgumentAndValueBarItem1)})
        Me.TreemapTileTooltipsBarItem1.Name = "TreemapTileTooltipsBarItem1"
        Me.TreemapTileTooltipsBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        'TreemapTileTooltipsNoneBarItem1
        Me.TreemapTileTooltipsNoneBarItem1.Id = 428
        Me.TreemapTileTooltipsNoneBarItem1.Name = "TreemapTileTooltipsNoneBarItem1"
        'TreemapTileTooltipsArgumentBarItem1
        Me.TreemapTileTooltipsArgumentBarItem1.Id = 429
        Me.TreemapTileTooltipsArgumentBarItem1.Name = "TreemapTileTooltipsArgumentBarItem1"
        'TreemapTileTooltipsValueBarItem1
        Me.TreemapTileTooltipsValueBarItem1.Id = 430
        Me.TreemapTileTooltipsValueBarItem1.Name = "TreemapTileTooltipsValueBarItem1"
        'TreemapTileTooltipsArgumentAndValueBarItem1
        Me.TreemapTileTooltipsArgumentAndValueBarItem1.Id = 431
        Me.TreemapTileTooltipsArgumentAndValueBarItem1.Name = "TreemapTileTooltipsArgumentAndValueBarItem1"
        'TreemapGroupLabelsRibbonPageGroup1
        Me.TreemapGroupLabelsRibbonPageGroup1.ItemLinks.Add(Me.TreemapGroupLabelsBarItem1)
        Me.TreemapGroupLabelsRibbonPageGroup1.ItemLinks.Add(Me.TreemapGroupTooltipsBarItem1)
        Me.TreemapGroupLabelsRibbonPageGroup1.Name = "TreemapGroupLabelsRibbonPageGroup1"
        'TreemapGroupLabelsBarItem1
        Me.TreemapGroupLabelsBarItem1.Id = 432
        Me.TreemapGroupLabelsBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapGroupLabelsNoneBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapGroupLabelsArgumentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapGroupLabelsValueBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapGroupLabelsArgumentAndValueBarItem1)})
        Me.TreemapGroupLabelsBarItem1.Name = "TreemapGroupLabelsBarItem1"
        Me.TreemapGroupLabelsBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        'TreemapGroupLabelsNoneBarItem1
        Me.TreemapGroupLabelsNoneBarItem1.Id = 433
        Me.TreemapGroupLabelsNoneBarItem1.Name = "TreemapGroupLabelsNoneBarItem1"
        'TreemapGroupLabelsArgumentBarItem1
        Me.TreemapGroupLabelsArgumentBarItem1.Id = 434
        Me.TreemapGroupLabelsArgumentBarItem1.Name = "TreemapGroupLabelsArgumentBarItem1"
        'TreemapGroupLabelsValueBarItem1
        Me.TreemapGroupLabelsValueBarItem1.Id = 435
        Me.TreemapGroupLabelsValueBarItem1.Name = "TreemapGroupLabelsValueBarItem1"
        'TreemapGroupLabelsArgumentAndValueBarItem1
        Me.TreemapGroupLabelsArgumentAndValueBarItem1.Id = 436
        Me.TreemapGroupLabelsArgumentAndValueBarItem1.Name = "TreemapGroupLabelsArgumentAndValueBarItem1"
        'TreemapGroupTooltipsBarItem1
        Me.TreemapGroupTooltipsBarItem1.Id = 437
        Me.TreemapGroupTooltipsBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapGroupTooltipsNoneBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapGroupTooltipsArgumentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapGroupTooltipsValueBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.TreemapGroupTooltipsArgumentAndValueBarItem1)})
        Me.TreemapGroupTooltipsBarItem1.Name = "TreemapGroupTooltipsBarItem1"
        Me.TreemapGroupTooltipsBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        'TreemapGroupTooltipsNoneBarItem1
        Me.TreemapGroupTooltipsNoneBarItem1.Id = 438
        Me.TreemapGroupTooltipsNoneBarItem1.Name = "TreemapGroupTooltipsNoneBarItem1"
        'TreemapGroupTooltipsArgumentBarItem1
        Me.TreemapGroupTooltipsArgumentBarItem1.Id = 439
        Me.TreemapGroupTooltipsArgumentBarItem1.Name = "TreemapGroupTooltipsArgumentBarItem1"
        'TreemapGroupTooltipsValueBarItem1
        Me.TreemapGroupTooltipsValueBarItem1.Id = 440
        Me.TreemapGroupTooltipsValueBarItem1.Name = "TreemapGroupTooltipsValueBarItem1"
        'TreemapGroupTooltipsArgumentAndValueBarItem1
        Me.TreemapGroupTooltipsArgumentAndValueBarItem1.Id = 441
        Me.TreemapGroupTooltipsArgumentAndValueBarItem1.Name = "TreemapGroupTooltipsArgumentAndValueBarItem1"
        'GalleryMapLegendPositionItem1
        Me.GalleryMapLegendPositionItem1.Gallery.ColumnCount = 3
        'MapLegendTopLeftVerticalGalleryItem1
        resources.ApplyResources(MapLegendTopLeftVerticalGalleryItem1, "MapLegendTopLeftVerticalGalleryItem1")
        'MapLegendTopCenterVerticalGalleryItem1
        resources.ApplyResources(MapLegendTopCenterVerticalGalleryItem1, "MapLegendTopCenterVerticalGalleryItem1")
        'MapLegendTopRightVerticalGalleryItem1
        resources.ApplyResources(MapLegendTopRightVerticalGalleryItem1, "MapLegendTopRightVerticalGalleryItem1")
        'MapLegendBottomLeftVerticalGalleryItem1
        resources.ApplyResources(MapLegendBottomLeftVerticalGalleryItem1, "MapLegendBottomLeftVerticalGalleryItem1")
        'MapLegendBottomCenterVerticalGalleryItem1
        resources.ApplyResources(MapLegendBottomCenterVerticalGalleryItem1, "MapLegendBottomCenterVerticalGalleryItem1")
        'MapLegendBottomRightVerticalGalleryItem1
        resources.ApplyResources(MapLegendBottomRightVerticalGalleryItem1, "MapLegendBottomRightVerticalGalleryItem1")
        'MapVerticalLegendGalleryGroup1
        MapVerticalLegendGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {MapLegendTopLeftVerticalGalleryItem1, MapLegendTopCenterVerticalGalleryItem1, MapLegendTopRightVerticalGalleryItem1, MapLegendBottomLeftVerticalGalleryItem1, MapLegendBottomCenterVerticalGalleryItem1, MapLegendBottomRightVerticalGalleryItem1})
        'MapLegendTopLeftHorizontalGalleryItem1
        resources.ApplyResources(MapLegendTopLeftHorizontalGalleryItem1, "MapLegendTopLeftHorizontalGalleryItem1")
        'MapLegendTopCenterHorizontalGalleryItem1
        resources.ApplyResources(MapLegendTopCenterHorizontalGalleryItem1, "MapLegendTopCenterHorizontalGalleryItem1")
        'MapLegendTopRightHorizontalGalleryItem1
        resources.ApplyResources(MapLegendTopRightHorizontalGalleryItem1, "MapLegendTopRightHorizontalGalleryItem1")
        'MapLegendBottomLeftHorizontalGalleryItem1
        resources.ApplyResources(MapLegendBottomLeftHorizontalGalleryItem1, "MapLegendBottomLeftHorizontalGalleryItem1")
        'MapLegendBottomCenterHorizontalGalleryItem1
        resources.ApplyResources(MapLegendBottomCenterHorizontalGalleryItem1, "MapLegendBottomCenterHorizontalGalleryItem1")
        'MapLegendBottomRightHorizontalGalleryItem1
        resources.ApplyResources(MapLegendBottomRightHorizontalGalleryItem1, "MapLegendBottomRightHorizontalGalleryItem1")
        'MapHorizontalLegendGalleryGroup1
        MapHorizontalLegendGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {MapLegendTopLeftHorizontalGalleryItem1, MapLegendTopCenterHorizontalGalleryItem1, MapLegendTopRightHorizontalGalleryItem1, MapLegendBottomLeftHorizontalGalleryItem1, MapLegendBottomCenterHorizontalGalleryItem1, MapLegendBottomRightHorizontalGalleryItem1})
        'GalleryMapLegendPositionItem1
        Me.GalleryMapLegendPositionItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {MapVerticalLegendGalleryGroup1, MapHorizontalLegendGalleryGroup1})
        Me.GalleryMapLegendPositionItem1.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.GalleryMapLegendPositionItem1.Gallery.RowCount = 4
        Me.GalleryMapLegendPositionItem1.Id = 442
        Me.GalleryMapLegendPositionItem1.Name = "GalleryMapLegendPositionItem1"
        'GalleryWeightedLegendPositionItem1
        Me.GalleryWeightedLegendPositionItem1.Gallery.ColumnCount = 3
        'MapWeightedLegendTopLeftGalleryItem1
        resources.ApplyResources(MapWeightedLegendTopLeftGalleryItem1, "MapWeightedLegendTopLeftGalleryItem1")
        'MapWeightedLegendTopCenterGalleryItem1
        resources.ApplyResources(MapWeightedLegendTopCenterGalleryItem1, "MapWeightedLegendTopCenterGalleryItem1")
        'MapWeightedLegendTopRightGalleryItem1
        resources.ApplyResources(MapWeightedLegendTopRightGalleryItem1, "MapWeightedLegendTopRightGalleryItem1")
        'MapWeightedLegendBottomLeftGalleryItem1
        resources.ApplyResources(MapWeightedLegendBottomLeftGalleryItem1, "MapWeightedLegendBottomLeftGalleryItem1")
        'MapWeightedLegendBottomCenterGalleryItem1
        resources.ApplyResources(MapWeightedLegendBottomCenterGalleryItem1, "MapWeightedLegendBottomCenterGalleryItem1")
        'MapWeightedLegendBottomRightGalleryItem1
        resources.ApplyResources(MapWeightedLegendBottomRightGalleryItem1, "MapWeightedLegendBottomRightGalleryItem1")
        'MapWeightedLegendGalleryGroup1
        MapWeightedLegendGalleryGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {MapWeightedLegendTopLeftGalleryItem1, MapWeightedLegendTopCenterGalleryItem1, MapWeightedLegendTopRightGalleryItem1, MapWeightedLegendBottomLeftGalleryItem1, MapWeightedLegendBottomCenterGalleryItem1, MapWeightedLegendBottomRightGalleryItem1})
        'GalleryWeightedLegendPositionItem1
        Me.GalleryWeightedLegendPositionItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {MapWeightedLegendGalleryGroup1})
        Me.GalleryWeightedLegendPositionItem1.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.GalleryWeightedLegendPositionItem1.Gallery.RowCount = 2
        Me.GalleryWeightedLegendPositionItem1.Id = 443
        Me.GalleryWeightedLegendPositionItem1.Name = "GalleryWeightedLegendPositionItem1"
        'ColoringOptionsRibbonPageGroup6
        Me.ColoringOptionsRibbonPageGroup6.ItemLinks.Add(Me.UseGlobalColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup6.ItemLinks.Add(Me.UseLocalColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup6.ItemLinks.Add(Me.EditActualColorsBarItem1)
        Me.ColoringOptionsRibbonPageGroup6.Name = "ColoringOptionsRibbonPageGroup6"
        'uPanelDashBoardDesigner
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DashboardDesigner1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.DashboardBackstageViewControl1)
        Me.Name = "uPanelDashBoardDesigner"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DashboardBackstageViewControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DashboardBackstageViewControl1.ResumeLayout(False)
        CType(Me.DashboardBarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewClientControl1.ResumeLayout(False)
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRichEditFontSizeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBorderLineStyle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBorderLineWeight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemFloatingObjectOutlineWeight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DashboardPopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DashboardBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxEditorBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
