' Prints the planning calendar shown in this scheduler panel as a report covering one year,
' starting at the scheduler's current start. The report title comes from the calendar of the first
' loaded appointment, or otherwise from the description box of the parent edit form.
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class uPanelKalendarPam : Inherits Fw.Win.uPanelKalendar

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub TlacKalendar()
        Dim lReportKalendar As New RepKalendar
        Dim lAdapter As New SchedulerControlPrintAdapter(BSchedulerControl1)
        lAdapter.TimeInterval.Start = BSchedulerControl1.Start
        ' The print interval is exactly one year after the visible start and is marked as all-day.
        lAdapter.TimeInterval.End = BSchedulerControl1.Start.AddYears(1)
        lAdapter.TimeInterval.AllDay = True
        lReportKalendar.SchedulerAdapter = lAdapter
        lReportKalendar.CreateDocument(True)
        ' Assumes that the appointment data source is an XPCollection of tPlanovaciKalendarDni. An
        ' empty collection, or a first item without Kalendare, falls back to the form text.
        If DirectCast(BSchedulerControl1.Storage.Appointments.DataSource, DevExpress.Xpo.XPCollection).Count > 0 AndAlso CType(DirectCast(BSchedulerControl1.Storage.Appointments.DataSource, DevExpress.Xpo.XPCollection)(0), tPlanovaciKalendarDni).Kalendare IsNot Nothing Then
            lReportKalendar.XrLabel1.Text = CType(DirectCast(BSchedulerControl1.Storage.Appointments.DataSource, DevExpress.Xpo.XPCollection)(0), tPlanovaciKalendarDni).Kalendare.PopisKalendara
        Else
            ' Requires the hosting form to be an EditPlanovaciKalendar, and an empty description
            ' yields an empty title.
            If Not String.IsNullOrEmpty(CType(ParentForm, EditPlanovaciKalendar).BTextEditPopis.Text) Then
                lReportKalendar.XrLabel1.Text = CType(ParentForm, EditPlanovaciKalendar).BTextEditPopis.Text
            Else
                lReportKalendar.XrLabel1.Text = ""
            End If
        End If
        ' The preview dialog is modal, and the tool is disposed once it closes.
        Using lTool As New DevExpress.XtraReports.UI.ReportPrintTool(lReportKalendar, False)
            lTool.ShowRibbonPreviewDialog()
        End Using


    End Sub

End Class
End Namespace
