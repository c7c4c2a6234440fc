' Builds a recurring-pattern appointment through the scheduler storage given at construction from
' iCalendar text with DTSTART, DTEND and RRULE, and returns Nothing unless all three yield usable
' values.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.iCalendar
Imports DevExpress.XtraScheduler.iCalendar.Components

Public Class RecurrencePatternParser

    Private ReadOnly storage_Renamed As SchedulerStorage

    Public Sub New(ByVal storage As SchedulerStorage)
        storage_Renamed = storage
    End Sub

    Public ReadOnly Property Storage() As SchedulerStorage
        Get
            Return storage_Renamed
        End Get
    End Property

    ''' <summary>
    ''' These hold the most recent parse results and are overwritten on every Parse call.
    ''' </summary>
    Private rule As VRecurrenceRule = Nothing
    Private [end] As DateTime = DateTime.MinValue
    Private start As Date = DateTime.MinValue

    Public Function Parse(ByVal stringValue As String) As Appointment

        Dim parser As New iCalendarEntryParser()
        Dim container As iCalendarEntryContainer = parser.ParseString(stringValue)

        Me.rule = container.GetPropertyValue(Of VRecurrenceRule)("RRULE")

        Me.start = container.GetDateTimePropertyValue("DTSTART")
        Me.end = container.GetDateTimePropertyValue("DTEND")

        ' In Visual Basic, comparing a Date with Nothing compares it with the default Date, so a
        ' date equal to DateTime.MinValue is treated as missing.
        If start <> Nothing AndAlso [end] <> Nothing AndAlso rule IsNot Nothing Then

            Dim apt As Appointment = Storage.CreateAppointment(AppointmentType.Pattern)
            apt.Start = start
            apt.End = [end]

            ' Applies the parsed rule to the appointment's recurrence settings, passing start as
            ' the pattern's starting date.
            iCalendarHelper.ApplyRecurrenceInfo(apt.RecurrenceInfo, start, rule)

            Return apt
        End If
        Return Nothing

    End Function

End Class
