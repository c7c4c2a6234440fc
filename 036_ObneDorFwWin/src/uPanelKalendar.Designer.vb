Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler.UI
Imports System.ComponentModel
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKalendar
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelKalendar))
		Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
		Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
		Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
		Me.BarManagerKalendar = New ObneDor.Fw.Win.bBarManager(Me.components)
		Me.BarToolInfo = New DevExpress.XtraBars.Bar()
		Me.BarStaticRozsah = New DevExpress.XtraBars.BarStaticItem()
		Me.ViewSelectorBar2 = New DevExpress.XtraScheduler.UI.ViewSelectorBar()
		Me.NewAppointmentItem1 = New DevExpress.XtraScheduler.UI.NewAppointmentItem()
		Me.BarButtonItemOprava = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItemDelete = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonRefresh = New DevExpress.XtraBars.BarButtonItem()
		Me.ChangeAppointmentStatusItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentStatusItem()
		Me.ChangeAppointmentLabelItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentLabelItem()
		Me.SwitchToDayViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToDayViewItem()
		Me.SwitchToWorkWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem()
		Me.SwitchToWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWeekViewItem()
		Me.SwitchToMonthViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToMonthViewItem()
		Me.SwitchToFullWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToFullWeekViewItem()
		Me.SwitchToAgendaViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToAgendaViewItem()
		Me.SwitchToTimelineViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToTimelineViewItem()
		Me.NavigateViewBackwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewBackwardItem()
		Me.NavigateViewForwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewForwardItem()
		Me.GotoTodayItem1 = New DevExpress.XtraScheduler.UI.GotoTodayItem()
		Me.BarButtonVyberDna = New DevExpress.XtraBars.BarButtonItem()
		Me.ViewZoomInItem1 = New DevExpress.XtraScheduler.UI.ViewZoomInItem()
		Me.ViewZoomOutItem1 = New DevExpress.XtraScheduler.UI.ViewZoomOutItem()
		Me.BarButtonTlac = New DevExpress.XtraBars.BarButtonItem()
		Me.PrintPageSetupItem1 = New DevExpress.XtraScheduler.UI.PrintPageSetupItem()
		Me.BarButtonItemSynchronizaciaOutlook = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItemGoogleKalendar = New DevExpress.XtraBars.BarButtonItem()
		Me.BarEditItemZdroj = New DevExpress.XtraBars.BarEditItem()
		Me.RepositoryItemZdroj = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
		Me.BarEditItemResources = New DevExpress.XtraBars.BarEditItem()
		Me.RepositoryItemResources = New DevExpress.XtraScheduler.UI.RepositoryItemResourcesComboBox()
		Me.BarEditItemRozlozenie = New DevExpress.XtraBars.BarEditItem()
		Me.RepositoryLookUpEditRozlozenia = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
		Me.BarEditItemUzivatelia = New DevExpress.XtraBars.BarEditItem()
		Me.RepositoryItemComboBoxUzivatelia = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
		Me.BarEditItemUzivateliaViaceri = New DevExpress.XtraBars.BarEditItem()
		Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
		Me.BarEditItemStav = New DevExpress.XtraBars.BarEditItem()
		Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
		Me.PrintBar1 = New DevExpress.XtraScheduler.UI.PrintBar()
		Me.BSchedulerControl1 = New ObneDor.Fw.Win.bSchedulerControl()
		Me.PrintPreviewItem1 = New DevExpress.XtraScheduler.UI.PrintPreviewItem()
		Me.PrintItem1 = New DevExpress.XtraScheduler.UI.PrintItem()
		Me.AppointmentBar1 = New DevExpress.XtraScheduler.UI.AppointmentBar()
		Me.SwitchToGanttViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToGanttViewItem()
		Me.SplitAppointmentItem1 = New DevExpress.XtraScheduler.UI.SplitAppointmentItem()
		Me.NewRecurringAppointmentItem1 = New DevExpress.XtraScheduler.UI.NewRecurringAppointmentItem()
		Me.GroupByBar1 = New DevExpress.XtraScheduler.UI.GroupByBar()
		Me.GroupByNoneItem1 = New DevExpress.XtraScheduler.UI.GroupByNoneItem()
		Me.GroupByDateItem1 = New DevExpress.XtraScheduler.UI.GroupByDateItem()
		Me.GroupByResourceItem1 = New DevExpress.XtraScheduler.UI.GroupByResourceItem()
		Me.TimeScaleBar1 = New DevExpress.XtraScheduler.UI.TimeScaleBar()
		Me.EditAppointmentQueryItem1 = New DevExpress.XtraScheduler.UI.EditAppointmentQueryItem()
		Me.EditOccurrenceUICommandItem1 = New DevExpress.XtraScheduler.UI.EditOccurrenceUICommandItem()
		Me.EditSeriesUICommandItem1 = New DevExpress.XtraScheduler.UI.EditSeriesUICommandItem()
		Me.DeleteAppointmentsItem1 = New DevExpress.XtraScheduler.UI.DeleteAppointmentsItem()
		Me.DeleteOccurrenceItem1 = New DevExpress.XtraScheduler.UI.DeleteOccurrenceItem()
		Me.DeleteSeriesItem1 = New DevExpress.XtraScheduler.UI.DeleteSeriesItem()
		Me.SwitchTimeScalesItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesItem()
		Me.ChangeScaleWidthItem1 = New DevExpress.XtraScheduler.UI.ChangeScaleWidthItem()
		Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
		Me.SwitchTimeScalesCaptionItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem()
		Me.LayoutBar1 = New DevExpress.XtraScheduler.UI.LayoutBar()
		Me.SwitchCompressWeekendItem1 = New DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem()
		Me.SwitchShowWorkTimeOnlyItem1 = New DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem()
		Me.SwitchCellsAutoHeightItem1 = New DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem()
		Me.ChangeSnapToCellsUIItem1 = New DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem()
		Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
		Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
		Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
		Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
		Me.BarButtonItemUlozitAko = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItemPrednastavene = New DevExpress.XtraBars.BarButtonItem()
		Me.OpenScheduleItem1 = New DevExpress.XtraScheduler.UI.OpenScheduleItem()
		Me.SaveScheduleItem1 = New DevExpress.XtraScheduler.UI.SaveScheduleItem()
		Me.ToggleRecurrenceItem1 = New DevExpress.XtraScheduler.UI.ToggleRecurrenceItem()
		Me.ChangeAppointmentReminderItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentReminderItem()
		Me.RepositoryItemDuration1 = New DevExpress.XtraScheduler.UI.RepositoryItemDuration()
		Me.RepositoryItemAppointmentResource1 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
		Me.RepositoryItemResourcesComboBox = New DevExpress.XtraScheduler.UI.RepositoryItemResourcesComboBox()
		Me.RepositoryItemComboBoxStavUlohy = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
		Me.RepositoryItemImageComboBoxStavUlohy = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
		Me.ViewSelectorItem5 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
		Me.ViewSelectorItem4 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
		Me.ViewSelectorItem3 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
		Me.ViewSelectorItem2 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
		Me.ViewSelectorItem1 = New DevExpress.XtraScheduler.UI.ViewSelectorItem()
		Me.ViewSelectorBar1 = New DevExpress.XtraScheduler.UI.ViewSelectorBar()
		Me.SchedulerBarController1 = New DevExpress.XtraScheduler.UI.SchedulerBarController(Me.components)
		Me.BarEditItemPripady = New DevExpress.XtraBars.BarEditItem()
		Me.RepositoryItemCheckedComboBoxEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
		CType(Me.BarManagerKalendar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemZdroj, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemResources, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryLookUpEditRozlozenia, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemComboBoxUzivatelia, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BSchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemDuration1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemResourcesComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemComboBoxStavUlohy, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemImageComboBoxStavUlohy, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BarManagerKalendar
		'
		Me.BarManagerKalendar.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarToolInfo, Me.ViewSelectorBar2, Me.PrintBar1, Me.AppointmentBar1, Me.GroupByBar1, Me.TimeScaleBar1, Me.LayoutBar1})
		Me.BarManagerKalendar.DockControls.Add(Me.barDockControlTop)
		Me.BarManagerKalendar.DockControls.Add(Me.barDockControlBottom)
		Me.BarManagerKalendar.DockControls.Add(Me.barDockControlLeft)
		Me.BarManagerKalendar.DockControls.Add(Me.barDockControlRight)
		Me.BarManagerKalendar.Form = Me
		Me.BarManagerKalendar.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemUlozitAko, Me.BarButtonItemPrednastavene, Me.BarEditItemZdroj, Me.BarButtonItemSynchronizaciaOutlook, Me.BarButtonVyberDna, Me.BarButtonRefresh, Me.BarButtonTlac, Me.BarEditItemRozlozenie, Me.OpenScheduleItem1, Me.SaveScheduleItem1, Me.PrintPreviewItem1, Me.PrintItem1, Me.PrintPageSetupItem1, Me.NewAppointmentItem1, Me.NewRecurringAppointmentItem1, Me.NavigateViewBackwardItem1, Me.NavigateViewForwardItem1, Me.GotoTodayItem1, Me.ViewZoomInItem1, Me.ViewZoomOutItem1, Me.SwitchToDayViewItem1, Me.SwitchToWorkWeekViewItem1, Me.SwitchToWeekViewItem1, Me.SwitchToMonthViewItem1, Me.SwitchToTimelineViewItem1, Me.SwitchToGanttViewItem1, Me.GroupByNoneItem1, Me.GroupByDateItem1, Me.GroupByResourceItem1, Me.SwitchTimeScalesItem1, Me.ChangeScaleWidthItem1, Me.SwitchTimeScalesCaptionItem1, Me.SwitchCompressWeekendItem1, Me.SwitchShowWorkTimeOnlyItem1, Me.SwitchCellsAutoHeightItem1, Me.ChangeSnapToCellsUIItem1, Me.EditAppointmentQueryItem1, Me.EditOccurrenceUICommandItem1, Me.EditSeriesUICommandItem1, Me.DeleteAppointmentsItem1, Me.DeleteOccurrenceItem1, Me.DeleteSeriesItem1, Me.SplitAppointmentItem1, Me.ChangeAppointmentStatusItem1, Me.ChangeAppointmentLabelItem1, Me.ToggleRecurrenceItem1, Me.ChangeAppointmentReminderItem1, Me.BarButtonItemGoogleKalendar, Me.BarStaticRozsah, Me.BarEditItemResources, Me.SwitchToFullWeekViewItem1, Me.SwitchToAgendaViewItem1, Me.BarButtonItemDelete, Me.BarButtonItemOprava, Me.BarEditItemUzivatelia, Me.BarEditItemStav, Me.BarEditItemUzivateliaViaceri, Me.BarEditItemPripady})
		Me.BarManagerKalendar.MaxItemId = 89
		Me.BarManagerKalendar.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemAppointmentResource1, Me.RepositoryItemZdroj, Me.RepositoryItemResourcesComboBox, Me.RepositoryLookUpEditRozlozenia, Me.RepositoryItemSpinEdit1, Me.RepositoryItemDuration1, Me.RepositoryItemComboBoxStavUlohy, Me.RepositoryItemImageComboBoxStavUlohy, Me.RepositoryItemResources, Me.RepositoryItemComboBoxUzivatelia, Me.RepositoryItemComboBox1, Me.RepositoryItemCheckedComboBoxEdit1, Me.RepositoryItemCheckedComboBoxEdit2})
		Me.BarManagerKalendar.StatusBar = Me.BarToolInfo
		'
		'BarToolInfo
		'
		Me.BarToolInfo.BarName = "Informačný riadok"
		Me.BarToolInfo.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
		Me.BarToolInfo.DockCol = 0
		Me.BarToolInfo.DockRow = 0
		Me.BarToolInfo.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
		Me.BarToolInfo.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticRozsah)})
		Me.BarToolInfo.OptionsBar.AllowQuickCustomization = False
		Me.BarToolInfo.OptionsBar.DrawDragBorder = False
		Me.BarToolInfo.OptionsBar.UseWholeRow = True
		resources.ApplyResources(Me.BarToolInfo, "BarToolInfo")
		'
		'BarStaticRozsah
		'
		resources.ApplyResources(Me.BarStaticRozsah, "BarStaticRozsah")
		Me.BarStaticRozsah.Id = 74
		Me.BarStaticRozsah.Name = "BarStaticRozsah"
		'
		'ViewSelectorBar2
		'
		Me.ViewSelectorBar2.DockCol = 0
		Me.ViewSelectorBar2.DockRow = 0
		Me.ViewSelectorBar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.ViewSelectorBar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.NewAppointmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.ChangeAppointmentStatusItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ChangeAppointmentLabelItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchToDayViewItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchToWorkWeekViewItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchToWeekViewItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchToMonthViewItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchToFullWeekViewItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchToAgendaViewItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchToTimelineViewItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.NavigateViewBackwardItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.NavigateViewForwardItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.GotoTodayItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVyberDna), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewZoomInItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewZoomOutItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonTlac, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPageSetupItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemSynchronizaciaOutlook, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGoogleKalendar), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemZdroj, "", False, True, True, 89), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemResources, "", False, True, True, 90), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemRozlozenie, "", False, True, True, 141), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemUzivatelia, "", False, True, True, 91), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemUzivateliaViaceri, "", False, True, True, 100), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemStav, "", False, True, True, 87), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemPripady, "", False, True, True, 87)})
		Me.ViewSelectorBar2.OptionsBar.AllowQuickCustomization = False
		Me.ViewSelectorBar2.OptionsBar.DisableClose = True
		Me.ViewSelectorBar2.OptionsBar.DisableCustomization = True
		Me.ViewSelectorBar2.OptionsBar.DrawDragBorder = False
		Me.ViewSelectorBar2.OptionsBar.UseWholeRow = True
		'
		'NewAppointmentItem1
		'
		resources.ApplyResources(Me.NewAppointmentItem1, "NewAppointmentItem1")
		Me.NewAppointmentItem1.Id = 35
		Me.NewAppointmentItem1.ImageOptions.Image = My.Resources.Resources.MenuBar_New
		Me.NewAppointmentItem1.Name = "NewAppointmentItem1"
		'
		'BarButtonItemOprava
		'
		resources.ApplyResources(Me.BarButtonItemOprava, "BarButtonItemOprava")
		Me.BarButtonItemOprava.Id = 83
		Me.BarButtonItemOprava.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
		Me.BarButtonItemOprava.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
		Me.BarButtonItemOprava.Name = "BarButtonItemOprava"
		'
		'BarButtonItemDelete
		'
		resources.ApplyResources(Me.BarButtonItemDelete, "BarButtonItemDelete")
		Me.BarButtonItemDelete.Id = 82
		Me.BarButtonItemDelete.ImageOptions.Image = My.Resources.Resources.MenuBar_Delete
		Me.BarButtonItemDelete.Name = "BarButtonItemDelete"
		'
		'BarButtonRefresh
		'
		resources.ApplyResources(Me.BarButtonRefresh, "BarButtonRefresh")
		Me.BarButtonRefresh.Id = 26
		Me.BarButtonRefresh.ImageOptions.Image = My.Resources.Resources.MenuBar_Refresh
		Me.BarButtonRefresh.Name = "BarButtonRefresh"
		'
		'ChangeAppointmentStatusItem1
		'
		resources.ApplyResources(Me.ChangeAppointmentStatusItem1, "ChangeAppointmentStatusItem1")
		Me.ChangeAppointmentStatusItem1.Id = 65
		Me.ChangeAppointmentStatusItem1.Name = "ChangeAppointmentStatusItem1"
		'
		'ChangeAppointmentLabelItem1
		'
		resources.ApplyResources(Me.ChangeAppointmentLabelItem1, "ChangeAppointmentLabelItem1")
		Me.ChangeAppointmentLabelItem1.Id = 66
		Me.ChangeAppointmentLabelItem1.Name = "ChangeAppointmentLabelItem1"
		'
		'SwitchToDayViewItem1
		'
		resources.ApplyResources(Me.SwitchToDayViewItem1, "SwitchToDayViewItem1")
		Me.SwitchToDayViewItem1.Id = 42
		Me.SwitchToDayViewItem1.Name = "SwitchToDayViewItem1"
		'
		'SwitchToWorkWeekViewItem1
		'
		resources.ApplyResources(Me.SwitchToWorkWeekViewItem1, "SwitchToWorkWeekViewItem1")
		Me.SwitchToWorkWeekViewItem1.Id = 43
		Me.SwitchToWorkWeekViewItem1.Name = "SwitchToWorkWeekViewItem1"
		'
		'SwitchToWeekViewItem1
		'
		resources.ApplyResources(Me.SwitchToWeekViewItem1, "SwitchToWeekViewItem1")
		Me.SwitchToWeekViewItem1.Id = 44
		Me.SwitchToWeekViewItem1.Name = "SwitchToWeekViewItem1"
		'
		'SwitchToMonthViewItem1
		'
		resources.ApplyResources(Me.SwitchToMonthViewItem1, "SwitchToMonthViewItem1")
		Me.SwitchToMonthViewItem1.Id = 45
		Me.SwitchToMonthViewItem1.Name = "SwitchToMonthViewItem1"
		'
		'SwitchToFullWeekViewItem1
		'
		Me.SwitchToFullWeekViewItem1.Id = 81
		Me.SwitchToFullWeekViewItem1.Name = "SwitchToFullWeekViewItem1"
		'
		'SwitchToAgendaViewItem1
		'
		Me.SwitchToAgendaViewItem1.Id = 80
		Me.SwitchToAgendaViewItem1.Name = "SwitchToAgendaViewItem1"
		'
		'SwitchToTimelineViewItem1
		'
		resources.ApplyResources(Me.SwitchToTimelineViewItem1, "SwitchToTimelineViewItem1")
		Me.SwitchToTimelineViewItem1.Id = 46
		Me.SwitchToTimelineViewItem1.Name = "SwitchToTimelineViewItem1"
		'
		'NavigateViewBackwardItem1
		'
		Me.NavigateViewBackwardItem1.Id = 37
		Me.NavigateViewBackwardItem1.Name = "NavigateViewBackwardItem1"
		resources.ApplyResources(Me.NavigateViewBackwardItem1, "NavigateViewBackwardItem1")
		'
		'NavigateViewForwardItem1
		'
		Me.NavigateViewForwardItem1.Id = 38
		Me.NavigateViewForwardItem1.Name = "NavigateViewForwardItem1"
		resources.ApplyResources(Me.NavigateViewForwardItem1, "NavigateViewForwardItem1")
		'
		'GotoTodayItem1
		'
		resources.ApplyResources(Me.GotoTodayItem1, "GotoTodayItem1")
		Me.GotoTodayItem1.Id = 39
		Me.GotoTodayItem1.Name = "GotoTodayItem1"
		'
		'BarButtonVyberDna
		'
		resources.ApplyResources(Me.BarButtonVyberDna, "BarButtonVyberDna")
		Me.BarButtonVyberDna.Id = 24
		Me.BarButtonVyberDna.Name = "BarButtonVyberDna"
		Me.BarButtonVyberDna.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		'
		'ViewZoomInItem1
		'
		resources.ApplyResources(Me.ViewZoomInItem1, "ViewZoomInItem1")
		Me.ViewZoomInItem1.Id = 40
		Me.ViewZoomInItem1.Name = "ViewZoomInItem1"
		'
		'ViewZoomOutItem1
		'
		resources.ApplyResources(Me.ViewZoomOutItem1, "ViewZoomOutItem1")
		Me.ViewZoomOutItem1.Id = 41
		Me.ViewZoomOutItem1.Name = "ViewZoomOutItem1"
		'
		'BarButtonTlac
		'
		resources.ApplyResources(Me.BarButtonTlac, "BarButtonTlac")
		Me.BarButtonTlac.Id = 27
		Me.BarButtonTlac.ImageOptions.Image = My.Resources.Resources.MenuBar_Print
		Me.BarButtonTlac.Name = "BarButtonTlac"
		'
		'PrintPageSetupItem1
		'
		resources.ApplyResources(Me.PrintPageSetupItem1, "PrintPageSetupItem1")
		Me.PrintPageSetupItem1.Id = 34
		Me.PrintPageSetupItem1.Name = "PrintPageSetupItem1"
		'
		'BarButtonItemSynchronizaciaOutlook
		'
		resources.ApplyResources(Me.BarButtonItemSynchronizaciaOutlook, "BarButtonItemSynchronizaciaOutlook")
		Me.BarButtonItemSynchronizaciaOutlook.Id = 23
		Me.BarButtonItemSynchronizaciaOutlook.ImageOptions.Image = My.Resources.Resources.Outlook161
		Me.BarButtonItemSynchronizaciaOutlook.Name = "BarButtonItemSynchronizaciaOutlook"
		'
		'BarButtonItemGoogleKalendar
		'
		resources.ApplyResources(Me.BarButtonItemGoogleKalendar, "BarButtonItemGoogleKalendar")
		Me.BarButtonItemGoogleKalendar.Id = 72
		Me.BarButtonItemGoogleKalendar.ImageOptions.Image = My.Resources.Resources.gmailCalendar
		Me.BarButtonItemGoogleKalendar.Name = "BarButtonItemGoogleKalendar"
		'
		'BarEditItemZdroj
		'
		resources.ApplyResources(Me.BarEditItemZdroj, "BarEditItemZdroj")
		Me.BarEditItemZdroj.Edit = Me.RepositoryItemZdroj
		Me.BarEditItemZdroj.Id = 22
		Me.BarEditItemZdroj.Name = "BarEditItemZdroj"
		Me.BarEditItemZdroj.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		'
		'RepositoryItemZdroj
		'
		resources.ApplyResources(Me.RepositoryItemZdroj, "RepositoryItemZdroj")
		Me.RepositoryItemZdroj.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemZdroj.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemZdroj.Items.AddRange(New Object() {resources.GetString("RepositoryItemZdroj.Items"), resources.GetString("RepositoryItemZdroj.Items1"), resources.GetString("RepositoryItemZdroj.Items2")})
		Me.RepositoryItemZdroj.Name = "RepositoryItemZdroj"
		'
		'BarEditItemResources
		'
		resources.ApplyResources(Me.BarEditItemResources, "BarEditItemResources")
		Me.BarEditItemResources.Edit = Me.RepositoryItemResources
		Me.BarEditItemResources.Id = 79
		Me.BarEditItemResources.Name = "BarEditItemResources"
		Me.BarEditItemResources.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		'
		'RepositoryItemResources
		'
		resources.ApplyResources(Me.RepositoryItemResources, "RepositoryItemResources")
		Me.RepositoryItemResources.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemResources.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemResources.Name = "RepositoryItemResources"
		'
		'BarEditItemRozlozenie
		'
		Me.BarEditItemRozlozenie.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
		resources.ApplyResources(Me.BarEditItemRozlozenie, "BarEditItemRozlozenie")
		Me.BarEditItemRozlozenie.Edit = Me.RepositoryLookUpEditRozlozenia
		Me.BarEditItemRozlozenie.Id = 29
		Me.BarEditItemRozlozenie.Name = "BarEditItemRozlozenie"
		Me.BarEditItemRozlozenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		'
		'RepositoryLookUpEditRozlozenia
		'
		resources.ApplyResources(Me.RepositoryLookUpEditRozlozenia, "RepositoryLookUpEditRozlozenia")
		resources.ApplyResources(EditorButtonImageOptions1, "EditorButtonImageOptions1")
		Me.RepositoryLookUpEditRozlozenia.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryLookUpEditRozlozenia.Buttons2"), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons3"), Integer), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons4"), Boolean), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons5"), Boolean), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("RepositoryLookUpEditRozlozenia.Buttons7"), resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons8"), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
		Me.RepositoryLookUpEditRozlozenia.Name = "RepositoryLookUpEditRozlozenia"
		'
		'BarEditItemUzivatelia
		'
		resources.ApplyResources(Me.BarEditItemUzivatelia, "BarEditItemUzivatelia")
		Me.BarEditItemUzivatelia.Edit = Me.RepositoryItemComboBoxUzivatelia
		Me.BarEditItemUzivatelia.Id = 85
		Me.BarEditItemUzivatelia.Name = "BarEditItemUzivatelia"
		'
		'RepositoryItemComboBoxUzivatelia
		'
		resources.ApplyResources(Me.RepositoryItemComboBoxUzivatelia, "RepositoryItemComboBoxUzivatelia")
		Me.RepositoryItemComboBoxUzivatelia.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxUzivatelia.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemComboBoxUzivatelia.Name = "RepositoryItemComboBoxUzivatelia"
		'
		'BarEditItemUzivateliaViaceri
		'
		resources.ApplyResources(Me.BarEditItemUzivateliaViaceri, "BarEditItemUzivateliaViaceri")
		Me.BarEditItemUzivateliaViaceri.Edit = Me.RepositoryItemCheckedComboBoxEdit1
		Me.BarEditItemUzivateliaViaceri.Id = 87
		Me.BarEditItemUzivateliaViaceri.Name = "BarEditItemUzivateliaViaceri"
		'
		'RepositoryItemCheckedComboBoxEdit1
		'
		resources.ApplyResources(Me.RepositoryItemCheckedComboBoxEdit1, "RepositoryItemCheckedComboBoxEdit1")
		Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
		'
		'BarEditItemStav
		'
		resources.ApplyResources(Me.BarEditItemStav, "BarEditItemStav")
		Me.BarEditItemStav.Edit = Me.RepositoryItemComboBox1
		Me.BarEditItemStav.Id = 86
		Me.BarEditItemStav.Name = "BarEditItemStav"
		'
		'RepositoryItemComboBox1
		'
		resources.ApplyResources(Me.RepositoryItemComboBox1, "RepositoryItemComboBox1")
		Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBox1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
		'
		'PrintBar1
		'
		Me.PrintBar1.Control = Me.BSchedulerControl1
		Me.PrintBar1.DockCol = 2
		Me.PrintBar1.DockRow = 1
		Me.PrintBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.PrintBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem1)})
		Me.PrintBar1.Visible = False
		'
		'BSchedulerControl1
		'
		resources.ApplyResources(Me.BSchedulerControl1, "BSchedulerControl1")
		Me.BSchedulerControl1.MenuManager = Me.BarManagerKalendar
		Me.BSchedulerControl1.Name = "BSchedulerControl1"
		Me.BSchedulerControl1.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.None
		Me.BSchedulerControl1.Start = New Date(2007, 9, 9, 0, 0, 0, 0)
		TimeRuler1.TimeZoneId = "Central Europe Standard Time"
		TimeRuler1.UseClientTimeZone = False
		Me.BSchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
		Me.BSchedulerControl1.Views.DayView.WorkTime = New DevExpress.XtraScheduler.WorkTimeInterval(System.TimeSpan.Parse("07:30:00"), System.TimeSpan.Parse("18:00:00"))
		Me.BSchedulerControl1.Views.FullWeekView.Enabled = True
		TimeRuler2.TimeZoneId = "Central Europe Standard Time"
		TimeRuler2.UseClientTimeZone = False
		Me.BSchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
		Me.BSchedulerControl1.Views.YearView.UseOptimizedScrolling = False
		'
		'PrintPreviewItem1
		'
		Me.PrintPreviewItem1.Id = 32
		Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
		'
		'PrintItem1
		'
		Me.PrintItem1.Id = 33
		Me.PrintItem1.Name = "PrintItem1"
		'
		'AppointmentBar1
		'
		Me.AppointmentBar1.Control = Me.BSchedulerControl1
		Me.AppointmentBar1.DockCol = 4
		Me.AppointmentBar1.DockRow = 1
		Me.AppointmentBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.AppointmentBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchToGanttViewItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SplitAppointmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.NewRecurringAppointmentItem1)})
		Me.AppointmentBar1.Offset = 696
		Me.AppointmentBar1.Visible = False
		'
		'SwitchToGanttViewItem1
		'
		resources.ApplyResources(Me.SwitchToGanttViewItem1, "SwitchToGanttViewItem1")
		Me.SwitchToGanttViewItem1.Id = 47
		Me.SwitchToGanttViewItem1.Name = "SwitchToGanttViewItem1"
		'
		'SplitAppointmentItem1
		'
		Me.SplitAppointmentItem1.Id = 64
		Me.SplitAppointmentItem1.Name = "SplitAppointmentItem1"
		'
		'NewRecurringAppointmentItem1
		'
		Me.NewRecurringAppointmentItem1.Id = 36
		Me.NewRecurringAppointmentItem1.Name = "NewRecurringAppointmentItem1"
		'
		'GroupByBar1
		'
		Me.GroupByBar1.Control = Me.BSchedulerControl1
		Me.GroupByBar1.DockCol = 3
		Me.GroupByBar1.DockRow = 1
		Me.GroupByBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.GroupByBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GroupByNoneItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupByDateItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupByResourceItem1)})
		Me.GroupByBar1.Offset = 558
		Me.GroupByBar1.Visible = False
		'
		'GroupByNoneItem1
		'
		Me.GroupByNoneItem1.Id = 48
		Me.GroupByNoneItem1.Name = "GroupByNoneItem1"
		'
		'GroupByDateItem1
		'
		Me.GroupByDateItem1.Id = 49
		Me.GroupByDateItem1.Name = "GroupByDateItem1"
		'
		'GroupByResourceItem1
		'
		Me.GroupByResourceItem1.Id = 50
		Me.GroupByResourceItem1.Name = "GroupByResourceItem1"
		'
		'TimeScaleBar1
		'
		Me.TimeScaleBar1.Control = Me.BSchedulerControl1
		Me.TimeScaleBar1.DockCol = 0
		Me.TimeScaleBar1.DockRow = 1
		Me.TimeScaleBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.TimeScaleBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.EditAppointmentQueryItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteAppointmentsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchTimeScalesItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ChangeScaleWidthItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchTimeScalesCaptionItem1)})
		Me.TimeScaleBar1.Visible = False
		'
		'EditAppointmentQueryItem1
		'
		resources.ApplyResources(Me.EditAppointmentQueryItem1, "EditAppointmentQueryItem1")
		Me.EditAppointmentQueryItem1.Id = 58
		Me.EditAppointmentQueryItem1.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
		Me.EditAppointmentQueryItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
		Me.EditAppointmentQueryItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditOccurrenceUICommandItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.EditSeriesUICommandItem1)})
		Me.EditAppointmentQueryItem1.Name = "EditAppointmentQueryItem1"
		Me.EditAppointmentQueryItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		Me.EditAppointmentQueryItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		'
		'EditOccurrenceUICommandItem1
		'
		Me.EditOccurrenceUICommandItem1.Id = 59
		Me.EditOccurrenceUICommandItem1.Name = "EditOccurrenceUICommandItem1"
		'
		'EditSeriesUICommandItem1
		'
		Me.EditSeriesUICommandItem1.Id = 60
		Me.EditSeriesUICommandItem1.Name = "EditSeriesUICommandItem1"
		'
		'DeleteAppointmentsItem1
		'
		resources.ApplyResources(Me.DeleteAppointmentsItem1, "DeleteAppointmentsItem1")
		Me.DeleteAppointmentsItem1.Id = 61
		Me.DeleteAppointmentsItem1.ImageOptions.Image = My.Resources.Resources.MenuBar_Delete
		Me.DeleteAppointmentsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteOccurrenceItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteSeriesItem1)})
		Me.DeleteAppointmentsItem1.Name = "DeleteAppointmentsItem1"
		Me.DeleteAppointmentsItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'DeleteOccurrenceItem1
		'
		Me.DeleteOccurrenceItem1.Id = 62
		Me.DeleteOccurrenceItem1.Name = "DeleteOccurrenceItem1"
		'
		'DeleteSeriesItem1
		'
		Me.DeleteSeriesItem1.Id = 63
		Me.DeleteSeriesItem1.Name = "DeleteSeriesItem1"
		'
		'SwitchTimeScalesItem1
		'
		Me.SwitchTimeScalesItem1.Id = 51
		Me.SwitchTimeScalesItem1.Name = "SwitchTimeScalesItem1"
		'
		'ChangeScaleWidthItem1
		'
		Me.ChangeScaleWidthItem1.Edit = Me.RepositoryItemSpinEdit1
		Me.ChangeScaleWidthItem1.Id = 52
		Me.ChangeScaleWidthItem1.Name = "ChangeScaleWidthItem1"
		Me.ChangeScaleWidthItem1.UseCommandCaption = True
		'
		'RepositoryItemSpinEdit1
		'
		resources.ApplyResources(Me.RepositoryItemSpinEdit1, "RepositoryItemSpinEdit1")
		Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.RepositoryItemSpinEdit1.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
		Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {200, 0, 0, 0})
		Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
		Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
		'
		'SwitchTimeScalesCaptionItem1
		'
		Me.SwitchTimeScalesCaptionItem1.Id = 53
		Me.SwitchTimeScalesCaptionItem1.Name = "SwitchTimeScalesCaptionItem1"
		'
		'LayoutBar1
		'
		Me.LayoutBar1.Control = Me.BSchedulerControl1
		Me.LayoutBar1.DockCol = 1
		Me.LayoutBar1.DockRow = 1
		Me.LayoutBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.LayoutBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchCompressWeekendItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchShowWorkTimeOnlyItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SwitchCellsAutoHeightItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ChangeSnapToCellsUIItem1)})
		Me.LayoutBar1.Visible = False
		'
		'SwitchCompressWeekendItem1
		'
		Me.SwitchCompressWeekendItem1.Id = 54
		Me.SwitchCompressWeekendItem1.Name = "SwitchCompressWeekendItem1"
		'
		'SwitchShowWorkTimeOnlyItem1
		'
		Me.SwitchShowWorkTimeOnlyItem1.Id = 55
		Me.SwitchShowWorkTimeOnlyItem1.Name = "SwitchShowWorkTimeOnlyItem1"
		'
		'SwitchCellsAutoHeightItem1
		'
		Me.SwitchCellsAutoHeightItem1.Id = 56
		Me.SwitchCellsAutoHeightItem1.Name = "SwitchCellsAutoHeightItem1"
		'
		'ChangeSnapToCellsUIItem1
		'
		Me.ChangeSnapToCellsUIItem1.Id = 57
		Me.ChangeSnapToCellsUIItem1.Name = "ChangeSnapToCellsUIItem1"
		'
		'barDockControlTop
		'
		Me.barDockControlTop.CausesValidation = False
		resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
		Me.barDockControlTop.Manager = Me.BarManagerKalendar
		'
		'barDockControlBottom
		'
		Me.barDockControlBottom.CausesValidation = False
		resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
		Me.barDockControlBottom.Manager = Me.BarManagerKalendar
		'
		'barDockControlLeft
		'
		Me.barDockControlLeft.CausesValidation = False
		resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
		Me.barDockControlLeft.Manager = Me.BarManagerKalendar
		'
		'barDockControlRight
		'
		Me.barDockControlRight.CausesValidation = False
		resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
		Me.barDockControlRight.Manager = Me.BarManagerKalendar
		'
		'BarButtonItemUlozitAko
		'
		resources.ApplyResources(Me.BarButtonItemUlozitAko, "BarButtonItemUlozitAko")
		Me.BarButtonItemUlozitAko.Id = 5
		Me.BarButtonItemUlozitAko.ImageOptions.ImageIndex = CType(resources.GetObject("BarButtonItemUlozitAko.ImageOptions.ImageIndex"), Integer)
		Me.BarButtonItemUlozitAko.Name = "BarButtonItemUlozitAko"
		'
		'BarButtonItemPrednastavene
		'
		resources.ApplyResources(Me.BarButtonItemPrednastavene, "BarButtonItemPrednastavene")
		Me.BarButtonItemPrednastavene.Id = 6
		Me.BarButtonItemPrednastavene.ImageOptions.ImageIndex = CType(resources.GetObject("BarButtonItemPrednastavene.ImageOptions.ImageIndex"), Integer)
		Me.BarButtonItemPrednastavene.Name = "BarButtonItemPrednastavene"
		'
		'OpenScheduleItem1
		'
		Me.OpenScheduleItem1.Id = 30
		Me.OpenScheduleItem1.Name = "OpenScheduleItem1"
		'
		'SaveScheduleItem1
		'
		Me.SaveScheduleItem1.Id = 31
		Me.SaveScheduleItem1.Name = "SaveScheduleItem1"
		'
		'ToggleRecurrenceItem1
		'
		Me.ToggleRecurrenceItem1.Id = 67
		Me.ToggleRecurrenceItem1.Name = "ToggleRecurrenceItem1"
		'
		'ChangeAppointmentReminderItem1
		'
		Me.ChangeAppointmentReminderItem1.Edit = Me.RepositoryItemDuration1
		Me.ChangeAppointmentReminderItem1.Id = 68
		Me.ChangeAppointmentReminderItem1.Name = "ChangeAppointmentReminderItem1"
		Me.ChangeAppointmentReminderItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
		'
		'RepositoryItemDuration1
		'
		Me.RepositoryItemDuration1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
		resources.ApplyResources(Me.RepositoryItemDuration1, "RepositoryItemDuration1")
		Me.RepositoryItemDuration1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemDuration1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemDuration1.Name = "RepositoryItemDuration1"
		Me.RepositoryItemDuration1.ShowEmptyItem = True
		Me.RepositoryItemDuration1.ValidateOnEnterKey = True
		'
		'RepositoryItemAppointmentResource1
		'
		resources.ApplyResources(Me.RepositoryItemAppointmentResource1, "RepositoryItemAppointmentResource1")
		Me.RepositoryItemAppointmentResource1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemAppointmentResource1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemAppointmentResource1.Name = "RepositoryItemAppointmentResource1"
		'
		'RepositoryItemResourcesComboBox
		'
		resources.ApplyResources(Me.RepositoryItemResourcesComboBox, "RepositoryItemResourcesComboBox")
		Me.RepositoryItemResourcesComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemResourcesComboBox.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemResourcesComboBox.Name = "RepositoryItemResourcesComboBox"
		'
		'RepositoryItemComboBoxStavUlohy
		'
		resources.ApplyResources(Me.RepositoryItemComboBoxStavUlohy, "RepositoryItemComboBoxStavUlohy")
		Me.RepositoryItemComboBoxStavUlohy.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxStavUlohy.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemComboBoxStavUlohy.Name = "RepositoryItemComboBoxStavUlohy"
		Me.RepositoryItemComboBoxStavUlohy.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		'
		'RepositoryItemImageComboBoxStavUlohy
		'
		resources.ApplyResources(Me.RepositoryItemImageComboBoxStavUlohy, "RepositoryItemImageComboBoxStavUlohy")
		Me.RepositoryItemImageComboBoxStavUlohy.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemImageComboBoxStavUlohy.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemImageComboBoxStavUlohy.Name = "RepositoryItemImageComboBoxStavUlohy"
		'
		'ViewSelectorItem5
		'
		resources.ApplyResources(Me.ViewSelectorItem5, "ViewSelectorItem5")
		Me.ViewSelectorItem5.GroupIndex = 1
		Me.ViewSelectorItem5.Id = 15
		Me.ViewSelectorItem5.ImageOptions.Image = CType(resources.GetObject("ViewSelectorItem5.ImageOptions.Image"), System.Drawing.Image)
		Me.ViewSelectorItem5.ImageOptions.LargeImage = CType(resources.GetObject("ViewSelectorItem5.ImageOptions.LargeImage"), System.Drawing.Image)
		Me.ViewSelectorItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
					Or System.Windows.Forms.Keys.D5)), System.Windows.Forms.Keys))
		Me.ViewSelectorItem5.Name = "ViewSelectorItem5"
		Me.ViewSelectorItem5.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
		'
		'ViewSelectorItem4
		'
		resources.ApplyResources(Me.ViewSelectorItem4, "ViewSelectorItem4")
		Me.ViewSelectorItem4.GroupIndex = 1
		Me.ViewSelectorItem4.Id = 14
		Me.ViewSelectorItem4.ImageOptions.Image = CType(resources.GetObject("ViewSelectorItem4.ImageOptions.Image"), System.Drawing.Image)
		Me.ViewSelectorItem4.ImageOptions.LargeImage = CType(resources.GetObject("ViewSelectorItem4.ImageOptions.LargeImage"), System.Drawing.Image)
		Me.ViewSelectorItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
					Or System.Windows.Forms.Keys.D4)), System.Windows.Forms.Keys))
		Me.ViewSelectorItem4.Name = "ViewSelectorItem4"
		Me.ViewSelectorItem4.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
		'
		'ViewSelectorItem3
		'
		resources.ApplyResources(Me.ViewSelectorItem3, "ViewSelectorItem3")
		Me.ViewSelectorItem3.GroupIndex = 1
		Me.ViewSelectorItem3.Id = 13
		Me.ViewSelectorItem3.ImageOptions.Image = CType(resources.GetObject("ViewSelectorItem3.ImageOptions.Image"), System.Drawing.Image)
		Me.ViewSelectorItem3.ImageOptions.LargeImage = CType(resources.GetObject("ViewSelectorItem3.ImageOptions.LargeImage"), System.Drawing.Image)
		Me.ViewSelectorItem3.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
					Or System.Windows.Forms.Keys.D3)), System.Windows.Forms.Keys))
		Me.ViewSelectorItem3.Name = "ViewSelectorItem3"
		Me.ViewSelectorItem3.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Week
		'
		'ViewSelectorItem2
		'
		resources.ApplyResources(Me.ViewSelectorItem2, "ViewSelectorItem2")
		Me.ViewSelectorItem2.GroupIndex = 1
		Me.ViewSelectorItem2.Id = 12
		Me.ViewSelectorItem2.ImageOptions.Image = CType(resources.GetObject("ViewSelectorItem2.ImageOptions.Image"), System.Drawing.Image)
		Me.ViewSelectorItem2.ImageOptions.LargeImage = CType(resources.GetObject("ViewSelectorItem2.ImageOptions.LargeImage"), System.Drawing.Image)
		Me.ViewSelectorItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
					Or System.Windows.Forms.Keys.D2)), System.Windows.Forms.Keys))
		Me.ViewSelectorItem2.Name = "ViewSelectorItem2"
		Me.ViewSelectorItem2.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.WorkWeek
		'
		'ViewSelectorItem1
		'
		Me.ViewSelectorItem1.BindableChecked = True
		resources.ApplyResources(Me.ViewSelectorItem1, "ViewSelectorItem1")
		Me.ViewSelectorItem1.Checked = True
		Me.ViewSelectorItem1.GroupIndex = 1
		Me.ViewSelectorItem1.Id = 11
		Me.ViewSelectorItem1.ImageOptions.Image = CType(resources.GetObject("ViewSelectorItem1.ImageOptions.Image"), System.Drawing.Image)
		Me.ViewSelectorItem1.ImageOptions.LargeImage = CType(resources.GetObject("ViewSelectorItem1.ImageOptions.LargeImage"), System.Drawing.Image)
		Me.ViewSelectorItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
					Or System.Windows.Forms.Keys.D1)), System.Windows.Forms.Keys))
		Me.ViewSelectorItem1.Name = "ViewSelectorItem1"
		Me.ViewSelectorItem1.SchedulerViewType = DevExpress.XtraScheduler.SchedulerViewType.Day
		'
		'ViewSelectorBar1
		'
		Me.ViewSelectorBar1.BarName = ""
		Me.ViewSelectorBar1.DockCol = 0
		Me.ViewSelectorBar1.DockRow = 0
		Me.ViewSelectorBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		resources.ApplyResources(Me.ViewSelectorBar1, "ViewSelectorBar1")
		'
		'SchedulerBarController1
		'
		Me.SchedulerBarController1.BarItems.Add(Me.OpenScheduleItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SaveScheduleItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.PrintPreviewItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.PrintItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.PrintPageSetupItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.NewAppointmentItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.NewRecurringAppointmentItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.NavigateViewBackwardItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.NavigateViewForwardItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.GotoTodayItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.ViewZoomInItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.ViewZoomOutItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchToDayViewItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchToWorkWeekViewItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchToWeekViewItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchToMonthViewItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchToTimelineViewItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchToGanttViewItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.GroupByNoneItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.GroupByDateItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.GroupByResourceItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchTimeScalesItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.ChangeScaleWidthItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchTimeScalesCaptionItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchCompressWeekendItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchShowWorkTimeOnlyItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchCellsAutoHeightItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.ChangeSnapToCellsUIItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.EditAppointmentQueryItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.EditOccurrenceUICommandItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.EditSeriesUICommandItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.DeleteAppointmentsItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.DeleteOccurrenceItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.DeleteSeriesItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SplitAppointmentItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.ChangeAppointmentStatusItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.ChangeAppointmentLabelItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.ToggleRecurrenceItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.ChangeAppointmentReminderItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchToFullWeekViewItem1)
		Me.SchedulerBarController1.BarItems.Add(Me.SwitchToAgendaViewItem1)
		Me.SchedulerBarController1.Control = Me.BSchedulerControl1
		'
		'BarEditItemPripady
		'
		resources.ApplyResources(Me.BarEditItemPripady, "BarEditItemPripady")
		Me.BarEditItemPripady.Edit = Me.RepositoryItemCheckedComboBoxEdit2
		Me.BarEditItemPripady.Id = 88
		Me.BarEditItemPripady.Name = "BarEditItemPripady"
		'
		'RepositoryItemCheckedComboBoxEdit2
		'
		resources.ApplyResources(Me.RepositoryItemCheckedComboBoxEdit2, "RepositoryItemCheckedComboBoxEdit2")
		Me.RepositoryItemCheckedComboBoxEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemCheckedComboBoxEdit2.Name = "RepositoryItemCheckedComboBoxEdit2"
		'
		'uPanelKalendar
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.BSchedulerControl1)
		Me.Controls.Add(Me.barDockControlLeft)
		Me.Controls.Add(Me.barDockControlRight)
		Me.Controls.Add(Me.barDockControlBottom)
		Me.Controls.Add(Me.barDockControlTop)
		Me.Name = "uPanelKalendar"
		CType(Me.BarManagerKalendar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemZdroj, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemResources, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryLookUpEditRozlozenia, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemComboBoxUzivatelia, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BSchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemDuration1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemResourcesComboBox, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemComboBoxStavUlohy, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemImageComboBoxStavUlohy, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents BarToolInfo As DevExpress.XtraBars.Bar
	Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
	Protected Friend WithEvents BarManagerKalendar As bBarManager
	Protected Friend WithEvents BarButtonItemUlozitAko As DevExpress.XtraBars.BarButtonItem
	Protected Friend WithEvents BarButtonItemPrednastavene As DevExpress.XtraBars.BarButtonItem
	Public WithEvents RepositoryItemAppointmentResource1 As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
	Friend WithEvents ViewSelectorBar2 As DevExpress.XtraScheduler.UI.ViewSelectorBar
	Friend WithEvents ViewSelectorItem5 As DevExpress.XtraScheduler.UI.ViewSelectorItem
	Friend WithEvents ViewSelectorItem4 As DevExpress.XtraScheduler.UI.ViewSelectorItem
	Friend WithEvents ViewSelectorItem3 As DevExpress.XtraScheduler.UI.ViewSelectorItem
	Friend WithEvents ViewSelectorItem2 As DevExpress.XtraScheduler.UI.ViewSelectorItem
	Friend WithEvents ViewSelectorItem1 As DevExpress.XtraScheduler.UI.ViewSelectorItem
	Friend WithEvents ViewSelectorBar1 As DevExpress.XtraScheduler.UI.ViewSelectorBar
    Friend WithEvents RepositoryItemZdroj As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
	Public WithEvents BSchedulerControl1 As bSchedulerControl
	Friend WithEvents BarButtonVyberDna As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonTlac As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents RepositoryItemResourcesComboBox As DevExpress.XtraScheduler.UI.RepositoryItemResourcesComboBox
	Friend WithEvents BarEditItemRozlozenie As DevExpress.XtraBars.BarEditItem
	Friend WithEvents RepositoryLookUpEditRozlozenia As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
	Friend WithEvents OpenScheduleItem1 As DevExpress.XtraScheduler.UI.OpenScheduleItem
	Friend WithEvents SaveScheduleItem1 As DevExpress.XtraScheduler.UI.SaveScheduleItem
	Friend WithEvents PrintBar1 As DevExpress.XtraScheduler.UI.PrintBar
	Friend WithEvents PrintPreviewItem1 As DevExpress.XtraScheduler.UI.PrintPreviewItem
	Friend WithEvents PrintItem1 As DevExpress.XtraScheduler.UI.PrintItem
	Friend WithEvents PrintPageSetupItem1 As DevExpress.XtraScheduler.UI.PrintPageSetupItem
	Friend WithEvents AppointmentBar1 As DevExpress.XtraScheduler.UI.AppointmentBar
	Friend WithEvents NewAppointmentItem1 As DevExpress.XtraScheduler.UI.NewAppointmentItem
	Friend WithEvents NewRecurringAppointmentItem1 As DevExpress.XtraScheduler.UI.NewRecurringAppointmentItem
	Friend WithEvents NavigateViewBackwardItem1 As DevExpress.XtraScheduler.UI.NavigateViewBackwardItem
	Friend WithEvents NavigateViewForwardItem1 As DevExpress.XtraScheduler.UI.NavigateViewForwardItem
	Friend WithEvents GotoTodayItem1 As DevExpress.XtraScheduler.UI.GotoTodayItem
	Friend WithEvents ViewZoomInItem1 As DevExpress.XtraScheduler.UI.ViewZoomInItem
	Friend WithEvents ViewZoomOutItem1 As DevExpress.XtraScheduler.UI.ViewZoomOutItem
	Friend WithEvents SwitchToDayViewItem1 As DevExpress.XtraScheduler.UI.SwitchToDayViewItem
	Friend WithEvents SwitchToWorkWeekViewItem1 As DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem
	Friend WithEvents SwitchToWeekViewItem1 As DevExpress.XtraScheduler.UI.SwitchToWeekViewItem
	Friend WithEvents SwitchToMonthViewItem1 As DevExpress.XtraScheduler.UI.SwitchToMonthViewItem
	Friend WithEvents SwitchToTimelineViewItem1 As DevExpress.XtraScheduler.UI.SwitchToTimelineViewItem
	Friend WithEvents SwitchToGanttViewItem1 As DevExpress.XtraScheduler.UI.SwitchToGanttViewItem
	Friend WithEvents GroupByBar1 As DevExpress.XtraScheduler.UI.GroupByBar
	Friend WithEvents GroupByNoneItem1 As DevExpress.XtraScheduler.UI.GroupByNoneItem
	Friend WithEvents GroupByDateItem1 As DevExpress.XtraScheduler.UI.GroupByDateItem
	Friend WithEvents GroupByResourceItem1 As DevExpress.XtraScheduler.UI.GroupByResourceItem
	Friend WithEvents TimeScaleBar1 As DevExpress.XtraScheduler.UI.TimeScaleBar
	Friend WithEvents SwitchTimeScalesItem1 As DevExpress.XtraScheduler.UI.SwitchTimeScalesItem
	Friend WithEvents ChangeScaleWidthItem1 As DevExpress.XtraScheduler.UI.ChangeScaleWidthItem
	Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
	Friend WithEvents SwitchTimeScalesCaptionItem1 As DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem
	Friend WithEvents LayoutBar1 As DevExpress.XtraScheduler.UI.LayoutBar
	Friend WithEvents SwitchCompressWeekendItem1 As DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem
	Friend WithEvents SwitchShowWorkTimeOnlyItem1 As DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem
	Friend WithEvents SwitchCellsAutoHeightItem1 As DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem
	Friend WithEvents ChangeSnapToCellsUIItem1 As DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem
	Friend WithEvents EditAppointmentQueryItem1 As DevExpress.XtraScheduler.UI.EditAppointmentQueryItem
	Friend WithEvents EditOccurrenceUICommandItem1 As DevExpress.XtraScheduler.UI.EditOccurrenceUICommandItem
	Friend WithEvents EditSeriesUICommandItem1 As DevExpress.XtraScheduler.UI.EditSeriesUICommandItem
	Friend WithEvents DeleteAppointmentsItem1 As DevExpress.XtraScheduler.UI.DeleteAppointmentsItem
	Friend WithEvents DeleteOccurrenceItem1 As DevExpress.XtraScheduler.UI.DeleteOccurrenceItem
	Friend WithEvents DeleteSeriesItem1 As DevExpress.XtraScheduler.UI.DeleteSeriesItem
	Friend WithEvents SplitAppointmentItem1 As DevExpress.XtraScheduler.UI.SplitAppointmentItem
	Friend WithEvents ChangeAppointmentStatusItem1 As DevExpress.XtraScheduler.UI.ChangeAppointmentStatusItem
	Friend WithEvents ChangeAppointmentLabelItem1 As DevExpress.XtraScheduler.UI.ChangeAppointmentLabelItem
	Friend WithEvents ToggleRecurrenceItem1 As DevExpress.XtraScheduler.UI.ToggleRecurrenceItem
	Friend WithEvents ChangeAppointmentReminderItem1 As DevExpress.XtraScheduler.UI.ChangeAppointmentReminderItem
	Friend WithEvents RepositoryItemDuration1 As DevExpress.XtraScheduler.UI.RepositoryItemDuration
	Public WithEvents BarButtonItemSynchronizaciaOutlook As DevExpress.XtraBars.BarButtonItem
	Public WithEvents BarButtonRefresh As DevExpress.XtraBars.BarButtonItem
	Public WithEvents BarButtonItemGoogleKalendar As DevExpress.XtraBars.BarButtonItem
	Public WithEvents BarStaticRozsah As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents RepositoryItemComboBoxStavUlohy As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
	Friend WithEvents RepositoryItemImageComboBoxStavUlohy As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
	Public WithEvents SchedulerBarController1 As DevExpress.XtraScheduler.UI.SchedulerBarController
	Public WithEvents BarEditItemResources As DevExpress.XtraBars.BarEditItem
	Friend WithEvents RepositoryItemResources As DevExpress.XtraScheduler.UI.RepositoryItemResourcesComboBox
	Public WithEvents BarEditItemZdroj As DevExpress.XtraBars.BarEditItem
	Friend WithEvents SwitchToFullWeekViewItem1 As DevExpress.XtraScheduler.UI.SwitchToFullWeekViewItem
	Friend WithEvents SwitchToAgendaViewItem1 As DevExpress.XtraScheduler.UI.SwitchToAgendaViewItem
	Friend WithEvents BarButtonItemDelete As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemOprava As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents RepositoryItemComboBoxUzivatelia As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
	Public WithEvents BarEditItemUzivatelia As DevExpress.XtraBars.BarEditItem
	Public WithEvents BarEditItemStav As DevExpress.XtraBars.BarEditItem
	Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
	Public WithEvents BarEditItemUzivateliaViaceri As DevExpress.XtraBars.BarEditItem
	Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
	Public WithEvents BarEditItemPripady As DevExpress.XtraBars.BarEditItem
	Friend WithEvents RepositoryItemCheckedComboBoxEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
End Class
