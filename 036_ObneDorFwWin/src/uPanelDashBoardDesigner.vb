Imports System.ComponentModel
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Localization
Imports DevExpress.Dashboard.Designer
Imports DevExpress.DashboardCommon
Imports DevExpress.DashboardCommon.Localization
Imports DevExpress.Dashboard
Imports DevExpress.Dashboard.Model
Imports System.Management
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraScheduler.VCalendar
Imports System.Linq.Expressions
Imports DevExpress.XtraRichEdit
Imports DevExpress.Dashboard.Win
Imports DevExpress.XtraBars.Ribbon

Partial Public Class uPanelDashBoardDesigner
	Inherits System.Windows.Forms.UserControl

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart3()
		Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(uPanelDashBoardDesigner))
		Dim galleryItemGroup2 As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
		Dim galleryItem1 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem2 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem3 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem4 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem5 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem6 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem7 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem8 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem9 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem10 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem11 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem12 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem13 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem14 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem15 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItem16 As New DevExpress.XtraBars.Ribbon.GalleryItem()
		Dim galleryItemGroup3 As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
		Dim galleryItemGroup4 As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
		Dim galleryItemGroup5 As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
           '
           'DeleteItemBarItem1
           '
           Me.DeleteItemBarItem1.Name = "DeleteItemBarItem1"
           '
           'DashboardTitleBarItem1
           '
           Me.DashboardTitleBarItem1.Id = 27
           Me.DashboardTitleBarItem1.Name = "DashboardTitleBarItem1"
           '
           'SetCurrencyCultureBarItem1
           '
           Me.SetCurrencyCultureBarItem1.Id = 28
           Me.SetCurrencyCultureBarItem1.Name = "SetCurrencyCultureBarItem1"
           '
           'DashboardSkinsBarItem1
           '
           Me.DashboardSkinsBarItem1.Gallery.AllowHoverImages = True
           Me.DashboardSkinsBarItem1.Gallery.ColumnCount = 4
           Me.DashboardSkinsBarItem1.Gallery.FixedHoverImageSize = False
           resources.ApplyResources(galleryItemGroup2, "GalleryItemGroup2")
           resources.ApplyResources(galleryItem1, "GalleryItem1")
           galleryItem1.Checked = True
           galleryItem1.HoverImage = (CType(resources.GetObject("GalleryItem1.HoverImage"), System.Drawing.Image))
           galleryItem1.Image = (CType(resources.GetObject("GalleryItem1.Image"), System.Drawing.Image))
           galleryItem1.Tag = "DevExpress Style"
           resources.ApplyResources(galleryItem2, "GalleryItem2")
           galleryItem2.HoverImage = (CType(resources.GetObject("GalleryItem2.HoverImage"), System.Drawing.Image))
           galleryItem2.Image = (CType(resources.GetObject("GalleryItem2.Image"), System.Drawing.Image))
           galleryItem2.Tag = "DevExpress Dark Style"
           resources.ApplyResources(galleryItem3, "GalleryItem3")
           galleryItem3.HoverImage = (CType(resources.GetObject("GalleryItem3.HoverImage"), System.Drawing.Image))
           galleryItem3.Image = (CType(resources.GetObject("GalleryItem3.Image"), System.Drawing.Image))
           galleryItem3.Tag = "Office 2016 Colorful"
           resources.ApplyResources(galleryItem4, "GalleryItem4")
           galleryItem4.HoverImage = (CType(resources.GetObject("GalleryItem4.HoverImage"), System.Drawing.Image))
           galleryItem4.Image = (CType(resources.GetObject("GalleryItem4.Image"), System.Drawing.Image))
           galleryItem4.Tag = "Office 2016 Dark"
           resources.ApplyResources(galleryItem5, "GalleryItem5")
           galleryItem5.HoverImage = (CType(resources.GetObject("GalleryItem5.HoverImage"), System.Drawing.Image))
           galleryItem5.Image = (CType(resources.GetObject("GalleryItem5.Image"), System.Drawing.Image))
           galleryItem5.Tag = "Office 2016 Black"
           resources.ApplyResources(galleryItem6, "GalleryItem6")
           galleryItem6.HoverImage = (CType(resources.GetObject("GalleryItem6.HoverImage"), System.Drawing.Image))
           galleryItem6.Image = (CType(resources.GetObject("GalleryItem6.Image"), System.Drawing.Image))
           galleryItem6.Tag = "Office 2013"
           resources.ApplyResources(galleryItem7, "GalleryItem7")
           galleryItem7.HoverImage = (CType(resources.GetObject("GalleryItem7.HoverImage"), System.Drawing.Image))
           galleryItem7.Image = (CType(resources.GetObject("GalleryItem7.Image"), System.Drawing.Image))
           galleryItem7.Tag = "Office 2013 Dark Gray"
           resources.ApplyResources(galleryItem8, "GalleryItem8")
           galleryItem8.HoverImage = (CType(resources.GetObject("GalleryItem8.HoverImage"), System.Drawing.Image))
           galleryItem8.Image = (CType(resources.GetObject("GalleryItem8.Image"), System.Drawing.Image))
           galleryItem8.Tag = "Office 2013 Light Gray"
           resources.ApplyResources(galleryItem9, "GalleryItem9")
           galleryItem9.HoverImage = (CType(resources.GetObject("GalleryItem9.HoverImage"), System.Drawing.Image))
           galleryItem9.Image = (CType(resources.GetObject("GalleryItem9.Image"), System.Drawing.Image))
           galleryItem9.Tag = "Office 2010 Blue"
           resources.ApplyResources(galleryItem10, "GalleryItem10")
           galleryItem10.HoverImage = (CType(resources.GetObject("GalleryItem10.HoverImage"), System.Drawing.Image))
           galleryItem10.Image = (CType(resources.GetObject("GalleryItem10.Image"), System.Drawing.Image))
           galleryItem10.Tag = "Office 2010 Black"
           resources.ApplyResources(galleryItem11, "GalleryItem11")
           galleryItem11.HoverImage = (CType(resources.GetObject("GalleryItem11.HoverImage"), System.Drawing.Image))
           galleryItem11.Image = (CType(resources.GetObject("GalleryItem11.Image"), System.Drawing.Image))
           galleryItem11.Tag = "Office 2010 Silver"
           resources.ApplyResources(galleryItem12, "GalleryItem12")
           galleryItem12.HoverImage = (CType(resources.GetObject("GalleryItem12.HoverImage"), System.Drawing.Image))
           galleryItem12.Image = (CType(resources.GetObject("GalleryItem12.Image"), System.Drawing.Image))
           galleryItem12.Tag = "Visual Studio 2013 Blue"
           resources.ApplyResources(galleryItem13, "GalleryItem13")
           galleryItem13.HoverImage = (CType(resources.GetObject("GalleryItem13.HoverImage"), System.Drawing.Image))
           galleryItem13.Image = (CType(resources.GetObject("GalleryItem13.Image"), System.Drawing.Image))
           galleryItem13.Tag = "Visual Studio 2013 Dark"
           resources.ApplyResources(galleryItem14, "GalleryItem14")
           galleryItem14.HoverImage = (CType(resources.GetObject("GalleryItem14.HoverImage"), System.Drawing.Image))
           galleryItem14.Image = (CType(resources.GetObject("GalleryItem14.Image"), System.Drawing.Image))
           galleryItem14.Tag = "Seven Classic"
           resources.ApplyResources(galleryItem15, "GalleryItem15")
           galleryItem15.HoverImage = (CType(resources.GetObject("GalleryItem15.HoverImage"), System.Drawing.Image))
           galleryItem15.Image = (CType(resources.GetObject("GalleryItem15.Image"), System.Drawing.Image))
           galleryItem15.Tag = "Visual Studio 2013 Light"
           resources.ApplyResources(galleryItem16, "GalleryItem16")
           galleryItem16.HoverImage = (CType(resources.GetObject("GalleryItem16.HoverImage"), System.Drawing.Image))
           galleryItem16.Image = (CType(resources.GetObject("GalleryItem16.Image"), System.Drawing.Image))
           galleryItem16.Tag = "VS2010"
           galleryItemGroup2.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {galleryItem1, galleryItem2, galleryItem3, galleryItem4, galleryItem5, galleryItem6, galleryItem7, galleryItem8, galleryItem9, galleryItem10, galleryItem11, galleryItem12, galleryItem13, galleryItem14, galleryItem15, galleryItem16})
           resources.ApplyResources(galleryItemGroup3, "GalleryItemGroup3")
           galleryItemGroup3.Visible = False
           resources.ApplyResources(galleryItemGroup4, "GalleryItemGroup4")
           galleryItemGroup4.Visible = False
           resources.ApplyResources(galleryItemGroup5, "GalleryItemGroup5")
           galleryItemGroup5.Visible = False
           Me.DashboardSkinsBarItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {galleryItemGroup2, galleryItemGroup3, galleryItemGroup4, galleryItemGroup5})
           Me.DashboardSkinsBarItem1.Gallery.ImageSize = New System.Drawing.Size(32, 16)
           Me.DashboardSkinsBarItem1.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleRadio
           Me.DashboardSkinsBarItem1.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
           Me.DashboardSkinsBarItem1.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Default
           Me.DashboardSkinsBarItem1.Id = 29
           Me.DashboardSkinsBarItem1.ImageOptions.Image = (CType(resources.GetObject("DashboardSkinsBarItem1.ImageOptions.Image"), System.Drawing.Image))
           Me.DashboardSkinsBarItem1.ImageOptions.LargeImage = (CType(resources.GetObject("DashboardSkinsBarItem1.ImageOptions.LargeImage"), System.Drawing.Image))
           Me.DashboardSkinsBarItem1.Name = "DashboardSkinsBarItem1"
           '
           'EditFilterBarItem1
           '
           Me.EditFilterBarItem1.Id = 30
           Me.EditFilterBarItem1.Name = "EditFilterBarItem1"
           '
           'ClearFilterBarItem1
           '
           Me.ClearFilterBarItem1.Id = 31
           Me.ClearFilterBarItem1.Name = "ClearFilterBarItem1"
           '
           'MasterFilterBarItem1
           '
           Me.MasterFilterBarItem1.Id = 32
           Me.MasterFilterBarItem1.Name = "MasterFilterBarItem1"
           '
           'MultipleValuesMasterFilterBarItem1
           '
           Me.MultipleValuesMasterFilterBarItem1.Id = 33
           Me.MultipleValuesMasterFilterBarItem1.Name = "MultipleValuesMasterFilterBarItem1"
           '
           'DrillDownBarItem1
           '
           Me.DrillDownBarItem1.Id = 34
           Me.DrillDownBarItem1.Name = "DrillDownBarItem1"
           '
           'IgnoreMasterFiltersBarItem1
           '
           Me.IgnoreMasterFiltersBarItem1.Id = 35
           Me.IgnoreMasterFiltersBarItem1.Name = "IgnoreMasterFiltersBarItem1"
           '
           'CrossDataSourceFilteringBarItem1
           '
           Me.CrossDataSourceFilteringBarItem1.Id = 36
           Me.CrossDataSourceFilteringBarItem1.Name = "CrossDataSourceFilteringBarItem1"
           '
           'ChartTargetDimensionsArgumentsBarItem1
           '
           Me.ChartTargetDimensionsArgumentsBarItem1.Id = 37
           Me.ChartTargetDimensionsArgumentsBarItem1.Name = "ChartTargetDimensionsArgumentsBarItem1"
           '
           'ChartTargetDimensionsSeriesBarItem1
           '
           Me.ChartTargetDimensionsSeriesBarItem1.Id = 38
           Me.ChartTargetDimensionsSeriesBarItem1.Name = "ChartTargetDimensionsSeriesBarItem1"
           '
           'PieTargetDimensionsArgumentsBarItem1
           '
           Me.PieTargetDimensionsArgumentsBarItem1.Id = 39
           Me.PieTargetDimensionsArgumentsBarItem1.Name = "PieTargetDimensionsArgumentsBarItem1"
           '
           'PieTargetDimensionsSeriesBarItem1
           '
           Me.PieTargetDimensionsSeriesBarItem1.Id = 40
           Me.PieTargetDimensionsSeriesBarItem1.Name = "PieTargetDimensionsSeriesBarItem1"
           '
           'ShowItemCaptionBarItem1
           '
           Me.ShowItemCaptionBarItem1.Id = 41
           Me.ShowItemCaptionBarItem1.Name = "ShowItemCaptionBarItem1"
           '
           'EditItemNamesBarItem1
           '
           Me.EditItemNamesBarItem1.Id = 42
           Me.EditItemNamesBarItem1.Name = "EditItemNamesBarItem1"
           '
           'ContentAutoArrangeBarItem1
           '
           Me.ContentAutoArrangeBarItem1.Id = 43
           Me.ContentAutoArrangeBarItem1.Name = "ContentAutoArrangeBarItem1"
           '
           'ContentArrangeInColumnsBarItem1
           '
           Me.ContentArrangeInColumnsBarItem1.Id = 44
           Me.ContentArrangeInColumnsBarItem1.Name = "ContentArrangeInColumnsBarItem1"
           '
           'ContentArrangeInRowsBarItem1
           '
           Me.ContentArrangeInRowsBarItem1.Id = 45
           Me.ContentArrangeInRowsBarItem1.Name = "ContentArrangeInRowsBarItem1"
           '
           'ContentArrangementCountBarItem1
           '
           Me.ContentArrangementCountBarItem1.Edit = Me.RepositoryItemSpinEdit1
           Me.ContentArrangementCountBarItem1.Id = 46
           Me.ContentArrangementCountBarItem1.Name = "ContentArrangementCountBarItem1"
           '
           'RepositoryItemSpinEdit1
           '
           resources.ApplyResources(Me.RepositoryItemSpinEdit1, "RepositoryItemSpinEdit1")
           Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSpinEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
           Me.RepositoryItemSpinEdit1.IsFloatValue = False
           Me.RepositoryItemSpinEdit1.Mask.EditMask = resources.GetString("RepositoryItemSpinEdit1.Mask.EditMask")
           Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
           Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
           Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
           '
           'ChartRotateBarItem1
           '
           Me.ChartRotateBarItem1.Id = 52
           Me.ChartRotateBarItem1.Name = "ChartRotateBarItem1"
           '
           'ChartXAxisSettingsBarItem1
           '
           Me.ChartXAxisSettingsBarItem1.Id = 53
           Me.ChartXAxisSettingsBarItem1.Name = "ChartXAxisSettingsBarItem1"
           '
           'ChartYAxisSettingsBarItem1
           '
           Me.ChartYAxisSettingsBarItem1.Id = 54
           Me.ChartYAxisSettingsBarItem1.Name = "ChartYAxisSettingsBarItem1"
           '
           'ChartShowLegendBarItem1
           '
           Me.ChartShowLegendBarItem1.Id = 55
           Me.ChartShowLegendBarItem1.Name = "ChartShowLegendBarItem1"
           '
           'PieLabelsDataLabelsBarItem1
           '
           Me.PieLabelsDataLabelsBarItem1.Id = 58
           Me.PieLabelsDataLabelsBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsDataLabelsNoneBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsDataLabelArgumentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsDataLabelsValueBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsDataLabelsArgumentAndValueBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsDataLabelsPercentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsDataLabelsValueAndPercentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsDataLabelsArgumentAndPercentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1)})
           Me.PieLabelsDataLabelsBarItem1.Name = "PieLabelsDataLabelsBarItem1"
           Me.PieLabelsDataLabelsBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'PieLabelsDataLabelsNoneBarItem1
           '
           Me.PieLabelsDataLabelsNoneBarItem1.Id = 59
           Me.PieLabelsDataLabelsNoneBarItem1.Name = "PieLabelsDataLabelsNoneBarItem1"
           '
           'PieLabelsDataLabelArgumentBarItem1
           '
           Me.PieLabelsDataLabelArgumentBarItem1.Id = 60
           Me.PieLabelsDataLabelArgumentBarItem1.Name = "PieLabelsDataLabelArgumentBarItem1"
           '
           'PieLabelsDataLabelsValueBarItem1
           '
           Me.PieLabelsDataLabelsValueBarItem1.Id = 61
           Me.PieLabelsDataLabelsValueBarItem1.Name = "PieLabelsDataLabelsValueBarItem1"
           '
           'PieLabelsDataLabelsArgumentAndValueBarItem1
           '
           Me.PieLabelsDataLabelsArgumentAndValueBarItem1.Id = 62
           Me.PieLabelsDataLabelsArgumentAndValueBarItem1.Name = "PieLabelsDataLabelsArgumentAndValueBarItem1"
           '
           'PieLabelsDataLabelsPercentBarItem1
           '
           Me.PieLabelsDataLabelsPercentBarItem1.Id = 63
           Me.PieLabelsDataLabelsPercentBarItem1.Name = "PieLabelsDataLabelsPercentBarItem1"
           '
           'PieLabelsDataLabelsValueAndPercentBarItem1
           '
           Me.PieLabelsDataLabelsValueAndPercentBarItem1.Id = 64
           Me.PieLabelsDataLabelsValueAndPercentBarItem1.Name = "PieLabelsDataLabelsValueAndPercentBarItem1"
           '
           'PieLabelsDataLabelsArgumentAndPercentBarItem1
           '
           Me.PieLabelsDataLabelsArgumentAndPercentBarItem1.Id = 65
           Me.PieLabelsDataLabelsArgumentAndPercentBarItem1.Name = "PieLabelsDataLabelsArgumentAndPercentBarItem1"
           '
           'PieLabelsDataLabelsArgumentValueAndPercentBarItem1
           '
           Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1.Id = 66
           Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1.Name = "PieLabelsDataLabelsArgumentValueAndPercentBarItem1"
           '
           'PieTooltipsBarItem1
           '
           Me.PieTooltipsBarItem1.Id = 67
           Me.PieTooltipsBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsTooltipsNoneBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsTooltipsArgumentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsTooltipsValueBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsTooltipsArgumentAndValueBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsTooltipsPercentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsTooltipsValueAndPercentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsTooltipsArgumentAndPercentBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1)})
           Me.PieTooltipsBarItem1.Name = "PieTooltipsBarItem1"
           Me.PieTooltipsBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'PieLabelsTooltipsNoneBarItem1
           '
           Me.PieLabelsTooltipsNoneBarItem1.Id = 68
           Me.PieLabelsTooltipsNoneBarItem1.Name = "PieLabelsTooltipsNoneBarItem1"
           '
           'PieLabelsTooltipsArgumentBarItem1
           '
           Me.PieLabelsTooltipsArgumentBarItem1.Id = 69
           Me.PieLabelsTooltipsArgumentBarItem1.Name = "PieLabelsTooltipsArgumentBarItem1"
           '
           'PieLabelsTooltipsValueBarItem1
           '
           Me.PieLabelsTooltipsValueBarItem1.Id = 70
           Me.PieLabelsTooltipsValueBarItem1.Name = "PieLabelsTooltipsValueBarItem1"
           '
           'PieLabelsTooltipsArgumentAndValueBarItem1
           '
           Me.PieLabelsTooltipsArgumentAndValueBarItem1.Id = 71
           Me.PieLabelsTooltipsArgumentAndValueBarItem1.Name = "PieLabelsTooltipsArgumentAndValueBarItem1"
           '
           'PieLabelsTooltipsPercentBarItem1
           '
           Me.PieLabelsTooltipsPercentBarItem1.Id = 72
           Me.PieLabelsTooltipsPercentBarItem1.Name = "PieLabelsTooltipsPercentBarItem1"
           '
           'PieLabelsTooltipsValueAndPercentBarItem1
           '
           Me.PieLabelsTooltipsValueAndPercentBarItem1.Id = 73
           Me.PieLabelsTooltipsValueAndPercentBarItem1.Name = "PieLabelsTooltipsValueAndPercentBarItem1"
           '
           'PieLabelsTooltipsArgumentAndPercentBarItem1
           '
           Me.PieLabelsTooltipsArgumentAndPercentBarItem1.Id = 74
           Me.PieLabelsTooltipsArgumentAndPercentBarItem1.Name = "PieLabelsTooltipsArgumentAndPercentBarItem1"
           '
           'PieLabelsTooltipsArgumentValueAndPercentBarItem1
           '
           Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1.Id = 75
           Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1.Name = "PieLabelsTooltipsArgumentValueAndPercentBarItem1"
           '
           'PieStylePieBarItem1
           '
           Me.PieStylePieBarItem1.Id = 76
           Me.PieStylePieBarItem1.Name = "PieStylePieBarItem1"
           '
           'PieStyleDonutBarItem1
           '
           Me.PieStyleDonutBarItem1.Id = 77
           Me.PieStyleDonutBarItem1.Name = "PieStyleDonutBarItem1"
           '
           'PieShowCaptionsBarItem1
           '
           Me.PieShowCaptionsBarItem1.Id = 78
           Me.PieShowCaptionsBarItem1.Name = "PieShowCaptionsBarItem1"
           '
           'GaugeStyleFullCircularBarItem1
           '
           Me.GaugeStyleFullCircularBarItem1.Id = 79
           Me.GaugeStyleFullCircularBarItem1.Name = "GaugeStyleFullCircularBarItem1"
           '
           'GaugeStyleHalfCircularBarItem1
           '
           Me.GaugeStyleHalfCircularBarItem1.Id = 80
           Me.GaugeStyleHalfCircularBarItem1.Name = "GaugeStyleHalfCircularBarItem1"
           '
           'GaugeStyleLeftQuarterCircularBarItem1
           '
           Me.GaugeStyleLeftQuarterCircularBarItem1.Id = 81
           Me.GaugeStyleLeftQuarterCircularBarItem1.Name = "GaugeStyleLeftQuarterCircularBarItem1"
           '
           'GaugeStyleRightQuarterCircularBarItem1
           '
           Me.GaugeStyleRightQuarterCircularBarItem1.Id = 82
           Me.GaugeStyleRightQuarterCircularBarItem1.Name = "GaugeStyleRightQuarterCircularBarItem1"
           '
           'GaugeStyleThreeForthCircularBarItem1
           '
           Me.GaugeStyleThreeForthCircularBarItem1.Id = 83
           Me.GaugeStyleThreeForthCircularBarItem1.Name = "GaugeStyleThreeForthCircularBarItem1"
           '
           'GaugeStyleLinearHorizontalBarItem1
           '
           Me.GaugeStyleLinearHorizontalBarItem1.Id = 84
           Me.GaugeStyleLinearHorizontalBarItem1.Name = "GaugeStyleLinearHorizontalBarItem1"
           '
           'GaugeStyleLinearVerticalBarItem1
           '
           Me.GaugeStyleLinearVerticalBarItem1.Id = 85
           Me.GaugeStyleLinearVerticalBarItem1.Name = "GaugeStyleLinearVerticalBarItem1"
           '
           'GaugeShowCaptionsBarItem1
           '
           Me.GaugeShowCaptionsBarItem1.Id = 86
           Me.GaugeShowCaptionsBarItem1.Name = "GaugeShowCaptionsBarItem1"
           '
           'ImageLoadBarItem1
           '
           Me.ImageLoadBarItem1.Id = 87
           Me.ImageLoadBarItem1.Name = "ImageLoadBarItem1"
           '
           'ImageImportBarItem1
           '
           Me.ImageImportBarItem1.Id = 88
           Me.ImageImportBarItem1.Name = "ImageImportBarItem1"
           '
           'ImageSizeModeClipBarItem1
           '
           Me.ImageSizeModeClipBarItem1.Id = 89
           Me.ImageSizeModeClipBarItem1.Name = "ImageSizeModeClipBarItem1"
           '
           'ImageSizeModeStretchBarItem1
           '
           Me.ImageSizeModeStretchBarItem1.Id = 90
           Me.ImageSizeModeStretchBarItem1.Name = "ImageSizeModeStretchBarItem1"
           '
           'ImageSizeModeSqueezeBarItem1
           '
           Me.ImageSizeModeSqueezeBarItem1.Id = 91
           Me.ImageSizeModeSqueezeBarItem1.Name = "ImageSizeModeSqueezeBarItem1"
           '
           'ImageSizeModeZoomBarItem1
           '
           Me.ImageSizeModeZoomBarItem1.Id = 92
           Me.ImageSizeModeZoomBarItem1.Name = "ImageSizeModeZoomBarItem1"
           '
           'ImageAlignmentTopLeftBarItem1
           '
           Me.ImageAlignmentTopLeftBarItem1.Id = 93
           Me.ImageAlignmentTopLeftBarItem1.Name = "ImageAlignmentTopLeftBarItem1"
           Me.ImageAlignmentTopLeftBarItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
           '
           'ImageAlignmentCenterLeftBarItem1
           '
           Me.ImageAlignmentCenterLeftBarItem1.Id = 94
           Me.ImageAlignmentCenterLeftBarItem1.Name = "ImageAlignmentCenterLeftBarItem1"
           Me.ImageAlignmentCenterLeftBarItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
           '
           'ImageAlignmentBottomLeftBarItem1
           '
           Me.ImageAlignmentBottomLeftBarItem1.Id = 95
           Me.ImageAlignmentBottomLeftBarItem1.Name = "ImageAlignmentBottomLeftBarItem1"
           Me.ImageAlignmentBottomLeftBarItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
           '
           'ImageAlignmentTopCenterBarItem1
           '
           Me.ImageAlignmentTopCenterBarItem1.Id = 96
           Me.ImageAlignmentTopCenterBarItem1.Name = "ImageAlignmentTopCenterBarItem1"
           Me.ImageAlignmentTopCenterBarItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
           '
           'ImageAlignmentCenterCenterBarItem1
           '
           Me.ImageAlignmentCenterCenterBarItem1.Id = 97
           Me.ImageAlignmentCenterCenterBarItem1.Name = "ImageAlignmentCenterCenterBarItem1"
           Me.ImageAlignmentCenterCenterBarItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
           '
           'ImageAlignmentBottomCenterBarItem1
           '
           Me.ImageAlignmentBottomCenterBarItem1.Id = 98
           Me.ImageAlignmentBottomCenterBarItem1.Name = "ImageAlignmentBottomCenterBarItem1"
           Me.ImageAlignmentBottomCenterBarItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
           '
           'ImageAlignmentTopRightBarItem1
           '
           Me.ImageAlignmentTopRightBarItem1.Id = 99
           Me.ImageAlignmentTopRightBarItem1.Name = "ImageAlignmentTopRightBarItem1"
           Me.ImageAlignmentTopRightBarItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
           '
           'ImageAlignmentCenterRightBarItem1
           '
           Me.ImageAlignmentCenterRightBarItem1.Id = 100
           Me.ImageAlignmentCenterRightBarItem1.Name = "ImageAlignmentCenterRightBarItem1"
           Me.ImageAlignmentCenterRightBarItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
           '
           'ImageAlignmentBottomRightBarItem1
           '
           Me.ImageAlignmentBottomRightBarItem1.Id = 101
           Me.ImageAlignmentBottomRightBarItem1.Name = "ImageAlignmentBottomRightBarItem1"
           Me.ImageAlignmentBottomRightBarItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
           '
           'PivotInitialStateBarItem1
           '
           Me.PivotInitialStateBarItem1.Id = 109
           Me.PivotInitialStateBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PivotAutoExpandColumnBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PivotAutoExpandRowBarItem1)})
           Me.PivotInitialStateBarItem1.Name = "PivotInitialStateBarItem1"
           Me.PivotInitialStateBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'PivotAutoExpandColumnBarItem1
           '
           Me.PivotAutoExpandColumnBarItem1.Id = 110
           Me.PivotAutoExpandColumnBarItem1.Name = "PivotAutoExpandColumnBarItem1"
           '
           'PivotAutoExpandRowBarItem1
           '
           Me.PivotAutoExpandRowBarItem1.Id = 111
           Me.PivotAutoExpandRowBarItem1.Name = "PivotAutoExpandRowBarItem1"
           '
           'MapShowLegendBarItem1
           '
           Me.MapShowLegendBarItem1.Id = 112
           Me.MapShowLegendBarItem1.Name = "MapShowLegendBarItem1"
           '
           'MapLoadBarItem1
           '
           Me.MapLoadBarItem1.Id = 114
           Me.MapLoadBarItem1.Name = "MapLoadBarItem1"
           '
           'MapImportBarItem1
           '
           Me.MapImportBarItem1.Id = 115
           Me.MapImportBarItem1.Name = "MapImportBarItem1"
           '
           'MapDefaultShapefileBarItem1
           '
           Me.MapDefaultShapefileBarItem1.Id = 116
           Me.MapDefaultShapefileBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MapWorldCountriesBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MapEuropeBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MapAsiaBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MapNorthAmericaBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MapSouthAmericaBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MapAfricaBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MapUSABarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MapCanadaBarItem1)})
           Me.MapDefaultShapefileBarItem1.Name = "MapDefaultShapefileBarItem1"
           Me.MapDefaultShapefileBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'MapWorldCountriesBarItem1
           '
           Me.MapWorldCountriesBarItem1.Id = 117
           Me.MapWorldCountriesBarItem1.Name = "MapWorldCountriesBarItem1"
           '
           'MapEuropeBarItem1
           '
           Me.MapEuropeBarItem1.Id = 118
           Me.MapEuropeBarItem1.Name = "MapEuropeBarItem1"
           '
           'MapAsiaBarItem1
           '
           Me.MapAsiaBarItem1.Id = 119
           Me.MapAsiaBarItem1.Name = "MapAsiaBarItem1"
           '
           'MapNorthAmericaBarItem1
           '
           Me.MapNorthAmericaBarItem1.Id = 120
           Me.MapNorthAmericaBarItem1.Name = "MapNorthAmericaBarItem1"
           '
           'MapSouthAmericaBarItem1
           '
           Me.MapSouthAmericaBarItem1.Id = 121
           Me.MapSouthAmericaBarItem1.Name = "MapSouthAmericaBarItem1"
           '
           'MapAfricaBarItem1
           '
           Me.MapAfricaBarItem1.Id = 122
           Me.MapAfricaBarItem1.Name = "MapAfricaBarItem1"
           '
           'MapUSABarItem1
           '
           Me.MapUSABarItem1.Id = 123
           Me.MapUSABarItem1.Name = "MapUSABarItem1"
           '
           'MapCanadaBarItem1
           '
           Me.MapCanadaBarItem1.Id = 124
           Me.MapCanadaBarItem1.Name = "MapCanadaBarItem1"
           '
           'QuickAccessUndoBarItem1
           '
           Me.QuickAccessUndoBarItem1.Id = 125
           Me.QuickAccessUndoBarItem1.Name = "QuickAccessUndoBarItem1"
           '
           'QuickAccessRedoBarItem1
           '
           Me.QuickAccessRedoBarItem1.Id = 126
           Me.QuickAccessRedoBarItem1.Name = "QuickAccessRedoBarItem1"
           '
           'RenameDataSourceBarItem1
           '
           Me.RenameDataSourceBarItem1.Id = 127
           Me.RenameDataSourceBarItem1.Name = "RenameDataSourceBarItem1"
           '
           'ServerModeBarItem1
           '
           Me.ServerModeBarItem1.Id = 128
           Me.ServerModeBarItem1.Name = "ServerModeBarItem1"
           '
           'InsertGeoPointMapBarSubItem1
           '
           Me.InsertGeoPointMapBarSubItem1.Id = 129
           Me.InsertGeoPointMapBarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InsertGeoPointMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertBubbleMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertPieMapBarItem1)})
           Me.InsertGeoPointMapBarSubItem1.Name = "InsertGeoPointMapBarSubItem1"
           Me.InsertGeoPointMapBarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'InsertGeoPointMapBarItem1
           '
           Me.InsertGeoPointMapBarItem1.Id = 130
           Me.InsertGeoPointMapBarItem1.Name = "InsertGeoPointMapBarItem1"
           '
           'InsertBubbleMapBarItem1
           '
           Me.InsertBubbleMapBarItem1.Id = 131
           Me.InsertBubbleMapBarItem1.Name = "InsertBubbleMapBarItem1"
           '
           'InsertPieMapBarItem1
           '
           Me.InsertPieMapBarItem1.Id = 132
           Me.InsertPieMapBarItem1.Name = "InsertPieMapBarItem1"
           '
           'ConvertToPivotBarItem1
           '
           Me.ConvertToPivotBarItem1.Id = 134
           Me.ConvertToPivotBarItem1.Name = "ConvertToPivotBarItem1"
           '
           'ConvertToGridBarItem1
           '
           Me.ConvertToGridBarItem1.Id = 135
           Me.ConvertToGridBarItem1.Name = "ConvertToGridBarItem1"
           '
           'ConvertToChartBarItem1
           '
           Me.ConvertToChartBarItem1.Id = 136
           Me.ConvertToChartBarItem1.Name = "ConvertToChartBarItem1"
           '
           'ConvertToPieBarItem1
           '
           Me.ConvertToPieBarItem1.Id = 137
           Me.ConvertToPieBarItem1.Name = "ConvertToPieBarItem1"
           '
           'ConvertToGaugeBarItem1
           '
           Me.ConvertToGaugeBarItem1.Id = 138
           Me.ConvertToGaugeBarItem1.Name = "ConvertToGaugeBarItem1"
           '
           'ConvertToCardBarItem1
           '
           Me.ConvertToCardBarItem1.Id = 139
           Me.ConvertToCardBarItem1.Name = "ConvertToCardBarItem1"
           '
           'ConvertToChoroplethMapBarItem1
           '
           Me.ConvertToChoroplethMapBarItem1.Id = 140
           Me.ConvertToChoroplethMapBarItem1.Name = "ConvertToChoroplethMapBarItem1"
           '
           'ConvertToGeoPointMapBarItem1
           '
           Me.ConvertToGeoPointMapBarItem1.Id = 141
           Me.ConvertToGeoPointMapBarItem1.Name = "ConvertToGeoPointMapBarItem1"
           '
           'ConvertToBubbleMapBarItem1
           '
           Me.ConvertToBubbleMapBarItem1.Id = 142
           Me.ConvertToBubbleMapBarItem1.Name = "ConvertToBubbleMapBarItem1"
           '
           'ConvertToPieMapBarItem1
           '
           Me.ConvertToPieMapBarItem1.Id = 143
           Me.ConvertToPieMapBarItem1.Name = "ConvertToPieMapBarItem1"
           '
           'ConvertGeoPointMapBaseBarItem1
           '
           Me.ConvertGeoPointMapBaseBarItem1.Id = 144
           Me.ConvertGeoPointMapBaseBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToGeoPointMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToBubbleMapBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ConvertToPieMapBarItem1)})
           Me.ConvertGeoPointMapBaseBarItem1.Name = "ConvertGeoPointMapBaseBarItem1"
           '
           'ConvertToRangeFilterBarItem1
           '
           Me.ConvertToRangeFilterBarItem1.Id = 145
           Me.ConvertToRangeFilterBarItem1.Name = "ConvertToRangeFilterBarItem1"
           '
           'RemoveDataItemsBarItem1
           '
           Me.RemoveDataItemsBarItem1.Id = 146
           Me.RemoveDataItemsBarItem1.Name = "RemoveDataItemsBarItem1"
           '
           'TransposeItemBarItem1
           '
           Me.TransposeItemBarItem1.Id = 147
           Me.TransposeItemBarItem1.Name = "TransposeItemBarItem1"
           '
           'GeoPointMapClusterizationBarItem1
           '
           Me.GeoPointMapClusterizationBarItem1.Id = 148
           Me.GeoPointMapClusterizationBarItem1.Name = "GeoPointMapClusterizationBarItem1"
           '
           'MapLockNavigationBarItem1
           '
           Me.MapLockNavigationBarItem1.Id = 149
           Me.MapLockNavigationBarItem1.Name = "MapLockNavigationBarItem1"
           '
           'ChangeWeightedLegendTypeBarItem1
           '
           Me.ChangeWeightedLegendTypeBarItem1.Id = 150
           Me.ChangeWeightedLegendTypeBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.WeightedLegendNoneBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.WeightedLegendLinearBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.WeightedLegendNestedBarItem1)})
           Me.ChangeWeightedLegendTypeBarItem1.Name = "ChangeWeightedLegendTypeBarItem1"
           Me.ChangeWeightedLegendTypeBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'WeightedLegendNoneBarItem1
           '
           Me.WeightedLegendNoneBarItem1.Id = 151
           Me.WeightedLegendNoneBarItem1.Name = "WeightedLegendNoneBarItem1"
           '
           'WeightedLegendLinearBarItem1
           '
           Me.WeightedLegendLinearBarItem1.Id = 152
           Me.WeightedLegendLinearBarItem1.Name = "WeightedLegendLinearBarItem1"
           '
           'WeightedLegendNestedBarItem1
           '
           Me.WeightedLegendNestedBarItem1.Id = 153
           Me.WeightedLegendNestedBarItem1.Name = "WeightedLegendNestedBarItem1"
           '
           'PieMapIsWeightedBarItem1
           '
           Me.PieMapIsWeightedBarItem1.Id = 155
           Me.PieMapIsWeightedBarItem1.Name = "PieMapIsWeightedBarItem1"
           '
           'InsertFilterElementSubItem1
           '
           Me.InsertFilterElementSubItem1.Id = 156
           Me.InsertFilterElementSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InsertComboBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertListBoxBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertTreeViewBarItem1)})
           Me.InsertFilterElementSubItem1.Name = "InsertFilterElementSubItem1"
           Me.InsertFilterElementSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'InsertComboBoxBarItem1
           '
           Me.InsertComboBoxBarItem1.Id = 157
           Me.InsertComboBoxBarItem1.Name = "InsertComboBoxBarItem1"
           '
           'InsertListBoxBarItem1
           '
           Me.InsertListBoxBarItem1.Id = 158
           Me.InsertListBoxBarItem1.Name = "InsertListBoxBarItem1"
           '
           'InsertTreeViewBarItem1
           '
           Me.InsertTreeViewBarItem1.Id = 159
           Me.InsertTreeViewBarItem1.Name = "InsertTreeViewBarItem1"
           '
           'InsertGroupBarItem1
           '
           Me.InsertGroupBarItem1.Id = 160
           Me.InsertGroupBarItem1.Name = "InsertGroupBarItem1"
           '
           'DeleteGroupBarItem1
           '
           Me.DeleteGroupBarItem1.Id = 161
           Me.DeleteGroupBarItem1.Name = "DeleteGroupBarItem1"
           '
           'DashboardColorSchemeBarItem1
           '
           Me.DashboardColorSchemeBarItem1.Id = 162
           Me.DashboardColorSchemeBarItem1.Name = "DashboardColorSchemeBarItem1"
           '
           'GroupMasterFilterBarItem1
           '
           Me.GroupMasterFilterBarItem1.Id = 163
           Me.GroupMasterFilterBarItem1.Name = "GroupMasterFilterBarItem1"
           '
           'GroupIgnoreMasterFilterBarItem1
           '
           Me.GroupIgnoreMasterFilterBarItem1.Id = 164
           Me.GroupIgnoreMasterFilterBarItem1.Name = "GroupIgnoreMasterFilterBarItem1"
           '
           'GridHorizontalLinesBarItem1
           '
           Me.GridHorizontalLinesBarItem1.Id = 165
           Me.GridHorizontalLinesBarItem1.Name = "GridHorizontalLinesBarItem1"
           '
           'GridVerticalLinesBarItem1
           '
           Me.GridVerticalLinesBarItem1.Id = 166
           Me.GridVerticalLinesBarItem1.Name = "GridVerticalLinesBarItem1"
           '
           'GridBandedRowsBarItem1
           '
           Me.GridBandedRowsBarItem1.Id = 167
           Me.GridBandedRowsBarItem1.Name = "GridBandedRowsBarItem1"
           '
           'GridMergeCellsBarItem1
           '
           Me.GridMergeCellsBarItem1.Id = 168
           Me.GridMergeCellsBarItem1.Name = "GridMergeCellsBarItem1"
           '
           'GridColumnHeadersBarItem1
           '
           Me.GridColumnHeadersBarItem1.Id = 169
           Me.GridColumnHeadersBarItem1.Name = "GridColumnHeadersBarItem1"
           '
           'GridWordWrapBarItem1
           '
           Me.GridWordWrapBarItem1.Id = 170
           Me.GridWordWrapBarItem1.Name = "GridWordWrapBarItem1"
           '
           'GridAutoFitToContentsColumnWidthModeBarItem1
           '
           Me.GridAutoFitToContentsColumnWidthModeBarItem1.Id = 171
           Me.GridAutoFitToContentsColumnWidthModeBarItem1.Name = "GridAutoFitToContentsColumnWidthModeBarItem1"
           '
           'GridAutoFitToGridColumnWidthModeBarItem1
           '
           Me.GridAutoFitToGridColumnWidthModeBarItem1.Id = 172
           Me.GridAutoFitToGridColumnWidthModeBarItem1.Name = "GridAutoFitToGridColumnWidthModeBarItem1"
           '
           'ManualGridColumnWidthModeBarItem1
           '
           Me.ManualGridColumnWidthModeBarItem1.Id = 173
           Me.ManualGridColumnWidthModeBarItem1.Name = "ManualGridColumnWidthModeBarItem1"
           '
           'ComboBoxStandardTypeBarItem1
           '
           Me.ComboBoxStandardTypeBarItem1.Id = 174
           Me.ComboBoxStandardTypeBarItem1.Name = "ComboBoxStandardTypeBarItem1"
           '
           'ComboBoxCheckedTypeBarItem1
           '
           Me.ComboBoxCheckedTypeBarItem1.Id = 175
           Me.ComboBoxCheckedTypeBarItem1.Name = "ComboBoxCheckedTypeBarItem1"
           '
           'ListBoxCheckedTypeBarItem1
           '
           Me.ListBoxCheckedTypeBarItem1.Id = 176
           Me.ListBoxCheckedTypeBarItem1.Name = "ListBoxCheckedTypeBarItem1"
           '
           'ListBoxRadioTypeBarItem1
           '
           Me.ListBoxRadioTypeBarItem1.Id = 177
           Me.ListBoxRadioTypeBarItem1.Name = "ListBoxRadioTypeBarItem1"
           '
           'TreeViewAutoExpandBarItem1
           '
           Me.TreeViewAutoExpandBarItem1.Id = 178
           Me.TreeViewAutoExpandBarItem1.Name = "TreeViewAutoExpandBarItem1"
           '
           'MapFullExtentBarItem1
           '
           Me.MapFullExtentBarItem1.Id = 179
           Me.MapFullExtentBarItem1.Name = "MapFullExtentBarItem1"
           '
           'ChoroplethMapShapeLabelsAttributeBarItem1
           '
           Me.ChoroplethMapShapeLabelsAttributeBarItem1.Id = 180
           Me.ChoroplethMapShapeLabelsAttributeBarItem1.Name = "ChoroplethMapShapeLabelsAttributeBarItem1"
           '
           'MapShapeTitleAttributeBarItem1
           '
           Me.MapShapeTitleAttributeBarItem1.Id = 181
           Me.MapShapeTitleAttributeBarItem1.Name = "MapShapeTitleAttributeBarItem1"
           '
           'UseGlobalColorsBarItem1
           '
           Me.UseGlobalColorsBarItem1.Id = 182
           Me.UseGlobalColorsBarItem1.Name = "UseGlobalColorsBarItem1"
           '
           'UseLocalColorsBarItem1
           '
           Me.UseLocalColorsBarItem1.Id = 183
           Me.UseLocalColorsBarItem1.Name = "UseLocalColorsBarItem1"
           '
           'EditActualColorsBarItem1
           '
           Me.EditActualColorsBarItem1.Id = 184
           Me.EditActualColorsBarItem1.Name = "EditActualColorsBarItem1"
           '
           'EditSqlConnectionBarItem1
           '
           Me.EditSqlConnectionBarItem1.Id = 185
           Me.EditSqlConnectionBarItem1.Name = "EditSqlConnectionBarItem1"
           '
           'EditOlapConnectionBarItem1
           '
           Me.EditOlapConnectionBarItem1.Id = 186
           Me.EditOlapConnectionBarItem1.Name = "EditOlapConnectionBarItem1"
           '
           'EditObjectDataSourceBarItem1
           '
           Me.EditObjectDataSourceBarItem1.Id = 187
           Me.EditObjectDataSourceBarItem1.Name = "EditObjectDataSourceBarItem1"
           '
           'EditEFDataSourceBarItem1
           '
           Me.EditEFDataSourceBarItem1.Id = 188
           Me.EditEFDataSourceBarItem1.Name = "EditEFDataSourceBarItem1"
           '
           'ConvertToComboBoxBarItem1
           '
           Me.ConvertToComboBoxBarItem1.Id = 192
           Me.ConvertToComboBoxBarItem1.Name = "ConvertToComboBoxBarItem1"
           '
           'ConvertToListBoxBarItem1
           '
           Me.ConvertToListBoxBarItem1.Id = 193
           Me.ConvertToListBoxBarItem1.Name = "ConvertToListBoxBarItem1"
           '
           'ConvertToTreeViewBarItem1
           '
           Me.ConvertToTreeViewBarItem1.Id = 194
           Me.ConvertToTreeViewBarItem1.Name = "ConvertToTreeViewBarItem1"
           '
           'EditRulesBarItem1
           '
           Me.EditRulesBarItem1.Id = 195
           Me.EditRulesBarItem1.Name = "EditRulesBarItem1"
           '
           'FilterElementShowAllValueBarItem1
           '
           Me.FilterElementShowAllValueBarItem1.Id = 197
           Me.FilterElementShowAllValueBarItem1.Name = "FilterElementShowAllValueBarItem1"
           '
           'EditExcelDataSourceBarItem1
           '
           Me.EditExcelDataSourceBarItem1.Id = 201
           Me.EditExcelDataSourceBarItem1.Name = "EditExcelDataSourceBarItem1"
           '
           'AddQueryBarItem1
           '
           Me.AddQueryBarItem1.Id = 203
           Me.AddQueryBarItem1.Name = "AddQueryBarItem1"
           '
           'EditQueryBarItem1
           '
           Me.EditQueryBarItem1.Id = 204
           Me.EditQueryBarItem1.Name = "EditQueryBarItem1"
           '
           'RenameQueryBarItem1
           '
           Me.RenameQueryBarItem1.Id = 205
           Me.RenameQueryBarItem1.Name = "RenameQueryBarItem1"
           '
           'EditQueryFilterBarItem1
           '
           Me.EditQueryFilterBarItem1.Id = 206
           Me.EditQueryFilterBarItem1.Name = "EditQueryFilterBarItem1"
           '
           'DeleteQueryBarItem1
           '
           Me.DeleteQueryBarItem1.Id = 207
           Me.DeleteQueryBarItem1.Name = "DeleteQueryBarItem1"
           '
           'InsertScatterChartBarItem1
           '
           Me.InsertScatterChartBarItem1.Id = 208
           Me.InsertScatterChartBarItem1.Name = "InsertScatterChartBarItem1"
           '
           'ConvertToScatterChartBarItem1
           '
           Me.ConvertToScatterChartBarItem1.Id = 210
           Me.ConvertToScatterChartBarItem1.Name = "ConvertToScatterChartBarItem1"
           '
           'DashboardAutomaticUpdatesBarItem1
           '
           Me.DashboardAutomaticUpdatesBarItem1.Id = 212
           Me.DashboardAutomaticUpdatesBarItem1.Name = "DashboardAutomaticUpdatesBarItem1"
           '
           'UpdateDataBarItem1
           '
           Me.UpdateDataBarItem1.Id = 213
           Me.UpdateDataBarItem1.Name = "UpdateDataBarItem1"
           '
           'ChartTargetDimensionsPointsBarItem1
           '
           Me.ChartTargetDimensionsPointsBarItem1.Id = 214
           Me.ChartTargetDimensionsPointsBarItem1.Name = "ChartTargetDimensionsPointsBarItem1"
           '
           'PieTargetDimensionsPointsBarItem1
           '
           Me.PieTargetDimensionsPointsBarItem1.Id = 215
           Me.PieTargetDimensionsPointsBarItem1.Name = "PieTargetDimensionsPointsBarItem1"
           '
           'ScatterChartRotateBarItem1
           '
           Me.ScatterChartRotateBarItem1.Id = 216
           Me.ScatterChartRotateBarItem1.Name = "ScatterChartRotateBarItem1"
           '
           'ScatterChartXAxisSettingsBarItem1
           '
           Me.ScatterChartXAxisSettingsBarItem1.Id = 217
           Me.ScatterChartXAxisSettingsBarItem1.Name = "ScatterChartXAxisSettingsBarItem1"
           '
           'ScatterChartYAxisSettingsBarItem1
           '
           Me.ScatterChartYAxisSettingsBarItem1.Id = 218
           Me.ScatterChartYAxisSettingsBarItem1.Name = "ScatterChartYAxisSettingsBarItem1"
           '
           'ScatterChartPointLabelOptionsBarItem1
           '
           Me.ScatterChartPointLabelOptionsBarItem1.Id = 219
           Me.ScatterChartPointLabelOptionsBarItem1.Name = "ScatterChartPointLabelOptionsBarItem1"
           '
           'ScatterChartShowLegendBarItem1
           '
           Me.ScatterChartShowLegendBarItem1.Id = 220
           Me.ScatterChartShowLegendBarItem1.Name = "ScatterChartShowLegendBarItem1"
           '
           'PivotShowTotalsBarItem1
           '
           Me.PivotShowTotalsBarItem1.Id = 222
           Me.PivotShowTotalsBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PivotShowColumnTotalsBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PivotShowRowTotalsBarItem1)})
           Me.PivotShowTotalsBarItem1.Name = "PivotShowTotalsBarItem1"
           Me.PivotShowTotalsBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'PivotShowColumnTotalsBarItem1
           '
           Me.PivotShowColumnTotalsBarItem1.Id = 223
           Me.PivotShowColumnTotalsBarItem1.Name = "PivotShowColumnTotalsBarItem1"
           '
           'PivotShowRowTotalsBarItem1
           '
           Me.PivotShowRowTotalsBarItem1.Id = 224
           Me.PivotShowRowTotalsBarItem1.Name = "PivotShowRowTotalsBarItem1"
           '
           'PivotShowGrandTotalsBarItem1
           '
           Me.PivotShowGrandTotalsBarItem1.Id = 225
           Me.PivotShowGrandTotalsBarItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PivotShowColumnGrandTotalsBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PivotShowRowGrandTotalsBarItem1)})
           Me.PivotShowGrandTotalsBarItem1.Name = "PivotShowGrandTotalsBarItem1"
           Me.PivotShowGrandTotalsBarItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'PivotShowColumnGrandTotalsBarItem1
           '
           Me.PivotShowColumnGrandTotalsBarItem1.Id = 226
           Me.PivotShowColumnGrandTotalsBarItem1.Name = "PivotShowColumnGrandTotalsBarItem1"
           '
           'PivotShowRowGrandTotalsBarItem1
           '
           Me.PivotShowRowGrandTotalsBarItem1.Id = 227
           Me.PivotShowRowGrandTotalsBarItem1.Name = "PivotShowRowGrandTotalsBarItem1"
           '
           'EditExtractOptionsBarItem1
           '
           Me.EditExtractOptionsBarItem1.Id = 228
           Me.EditExtractOptionsBarItem1.Name = "EditExtractOptionsBarItem1"
           '
           'UpateDataExtractBarItem1
           '
           Me.UpateDataExtractBarItem1.Id = 229
           Me.UpateDataExtractBarItem1.Name = "UpateDataExtractBarItem1"
           '
           'EditExtractSourceConnectionBarItem1
           '
           Me.EditExtractSourceConnectionBarItem1.Id = 231
           Me.EditExtractSourceConnectionBarItem1.Name = "EditExtractSourceConnectionBarItem1"
           '
           'EditExtractSourceBarItem1
           '
           Me.EditExtractSourceBarItem1.Id = 232
           Me.EditExtractSourceBarItem1.Name = "EditExtractSourceBarItem1"
           '
           'EditExtractSourceQueryBarItem1
           '
           Me.EditExtractSourceQueryBarItem1.Id = 233
           Me.EditExtractSourceQueryBarItem1.Name = "EditExtractSourceQueryBarItem1"
           '
           'InsertImagesBarSubItem1
           '
           Me.InsertImagesBarSubItem1.Id = 234
           Me.InsertImagesBarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InsertImageBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertBoundImageBarItem1)})
           Me.InsertImagesBarSubItem1.Name = "InsertImagesBarSubItem1"
           Me.InsertImagesBarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
           '
           'InsertImageBarItem1
           '
           Me.InsertImageBarItem1.Id = 235
           Me.InsertImageBarItem1.Name = "InsertImageBarItem1"
           '
           'InsertBoundImageBarItem1
           '
           Me.InsertBoundImageBarItem1.Id = 236
           Me.InsertBoundImageBarItem1.Name = "InsertBoundImageBarItem1"
           '
           'ConvertToBoundImageBarItem1
           '
           Me.ConvertToBoundImageBarItem1.Id = 238
       End Sub

   End Class
