Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RepKalendar
    Inherits DevExpress.XtraScheduler.Reporting.XtraSchedulerReport

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.horizontalResourceHeaders1 = New DevExpress.XtraScheduler.Reporting.HorizontalResourceHeaders()
        Me.reportMonthView1 = New DevExpress.XtraScheduler.Reporting.ReportMonthView()
        Me.dayOfWeekHeaders1 = New DevExpress.XtraScheduler.Reporting.DayOfWeekHeaders()
        Me.horizontalWeek1 = New DevExpress.XtraScheduler.Reporting.HorizontalWeek()
        Me.timeIntervalInfo1 = New DevExpress.XtraScheduler.Reporting.TimeIntervalInfo()
        Me.calendarControl1 = New DevExpress.XtraScheduler.Reporting.CalendarControl()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        CType(Me.reportMonthView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.horizontalResourceHeaders1, Me.dayOfWeekHeaders1, Me.timeIntervalInfo1, Me.calendarControl1, Me.horizontalWeek1})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 2347.889!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBandExceptFirstEntry
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'horizontalResourceHeaders1
        '
        Me.horizontalResourceHeaders1.Dpi = 254.0!
        Me.horizontalResourceHeaders1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 381.0!)
        Me.horizontalResourceHeaders1.Name = "horizontalResourceHeaders1"
        Me.horizontalResourceHeaders1.SizeF = New System.Drawing.SizeF(1651.0!, 63.5!)
        Me.horizontalResourceHeaders1.View = Me.reportMonthView1
        '
        'reportMonthView1
        '
        Me.reportMonthView1.Appearance.AdditionalHeaderCaption.Options.UseTextOptions = True
        Me.reportMonthView1.Appearance.AdditionalHeaderCaption.TextOptions.WordWrap = DevExpress.[Utils].WordWrap.NoWrap
        Me.reportMonthView1.Appearance.AlternateAdditionalHeaderCaption.Options.UseTextOptions = True
        Me.reportMonthView1.Appearance.AlternateAdditionalHeaderCaption.TextOptions.WordWrap = DevExpress.[Utils].WordWrap.NoWrap
        Me.reportMonthView1.Appearance.Appointment.Options.UseTextOptions = True
        Me.reportMonthView1.Appearance.Appointment.TextOptions.WordWrap = DevExpress.[Utils].WordWrap.NoWrap
        Me.reportMonthView1.Appearance.CellHeaderCaption.Options.UseTextOptions = True
        Me.reportMonthView1.Appearance.CellHeaderCaption.TextOptions.WordWrap = DevExpress.[Utils].WordWrap.NoWrap
        Me.reportMonthView1.Appearance.CellHeaderCaptionLine.Options.UseTextOptions = True
        Me.reportMonthView1.Appearance.CellHeaderCaptionLine.TextOptions.WordWrap = DevExpress.[Utils].WordWrap.NoWrap
        Me.reportMonthView1.Appearance.HeaderCaption.Options.UseTextOptions = True
        Me.reportMonthView1.Appearance.HeaderCaption.TextOptions.WordWrap = DevExpress.[Utils].WordWrap.NoWrap
        Me.reportMonthView1.Appearance.HeaderCaptionLine.Options.UseTextOptions = True
        Me.reportMonthView1.Appearance.HeaderCaptionLine.TextOptions.WordWrap = DevExpress.[Utils].WordWrap.NoWrap
        Me.reportMonthView1.Appearance.ResourceHeaderCaption.Options.UseTextOptions = True
        Me.reportMonthView1.Appearance.ResourceHeaderCaption.TextOptions.WordWrap = DevExpress.[Utils].WordWrap.NoWrap
        Me.reportMonthView1.Appearance.ResourceHeaderCaptionLine.Options.UseTextOptions = True
        Me.reportMonthView1.Appearance.ResourceHeaderCaptionLine.TextOptions.WordWrap = DevExpress.[Utils].WordWrap.NoWrap
        Me.reportMonthView1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.[Date]
        '
        'dayOfWeekHeaders1
        '
        Me.dayOfWeekHeaders1.Dpi = 254.0!
        Me.dayOfWeekHeaders1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 444.5!)
        Me.dayOfWeekHeaders1.Name = "dayOfWeekHeaders1"
        Me.dayOfWeekHeaders1.SizeF = New System.Drawing.SizeF(1651.0!, 63.5!)
        Me.dayOfWeekHeaders1.TimeCells = Me.horizontalWeek1
        Me.dayOfWeekHeaders1.View = Me.reportMonthView1
        '
        'horizontalWeek1
        '
        Me.horizontalWeek1.Dpi = 254.0!
        Me.horizontalWeek1.HorizontalHeaders = Me.horizontalResourceHeaders1
        Me.horizontalWeek1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 508.0!)
        Me.horizontalWeek1.Name = "horizontalWeek1"
        Me.horizontalWeek1.SizeF = New System.Drawing.SizeF(1651.0!, 1839.889!)
        Me.horizontalWeek1.View = Me.reportMonthView1
        '
        'timeIntervalInfo1
        '
        Me.timeIntervalInfo1.Dpi = 254.0!
        Me.timeIntervalInfo1.LocationFloat = New DevExpress.Utils.PointFloat(63.5!, 83.82!)
        Me.timeIntervalInfo1.Name = "timeIntervalInfo1"
        Me.timeIntervalInfo1.SizeF = New System.Drawing.SizeF(591.82!, 233.68!)
        Me.timeIntervalInfo1.TimeCells = Me.horizontalWeek1
        '
        'calendarControl1
        '
        Me.calendarControl1.Dpi = 254.0!
        Me.calendarControl1.LocationFloat = New DevExpress.Utils.PointFloat(718.82!, 20.32!)
        Me.calendarControl1.Name = "calendarControl1"
        Me.calendarControl1.SizeF = New System.Drawing.SizeF(909.32!, 360.68!)
        Me.calendarControl1.TimeCells = Me.horizontalWeek1
        Me.calendarControl1.View = Me.reportMonthView1
        '
        'XrLabel1
        '
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(63.5!, 0.0!)
        Me.XrLabel1.Multiline = True
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(1562.1!, 58.42!)
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "XrLabel1"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 58.42!
        Me.PageHeader.Name = "PageHeader"
        '
        'RepKalendar
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader})
        Me.Dpi = 254.0!
        Me.Margins = New DevExpress.Drawing.DXMargins(239.0!, 183.0!, 254.0!, 254.0!)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 25.0!
        Me.Version = "18.2"
        Me.Views.AddRange(New DevExpress.XtraScheduler.Reporting.ReportViewBase() {Me.reportMonthView1})
        CType(Me.reportMonthView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents horizontalResourceHeaders1 As DevExpress.XtraScheduler.Reporting.HorizontalResourceHeaders
    Friend WithEvents reportMonthView1 As DevExpress.XtraScheduler.Reporting.ReportMonthView
    Friend WithEvents dayOfWeekHeaders1 As DevExpress.XtraScheduler.Reporting.DayOfWeekHeaders
    Friend WithEvents horizontalWeek1 As DevExpress.XtraScheduler.Reporting.HorizontalWeek
    Friend WithEvents timeIntervalInfo1 As DevExpress.XtraScheduler.Reporting.TimeIntervalInfo
    Friend WithEvents calendarControl1 As DevExpress.XtraScheduler.Reporting.CalendarControl
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
End Class
End Namespace
