Imports Google.Apis.Calendar.v3.Data

''' <summary>
''' Date conversions between the scheduler's appointments and Google calendar events, used by
''' GoogleCalendarImporterExporter (the helper was not shipped with it).
''' </summary>
Friend NotInheritable Class GoogleKalendarHelper

    Private Sub New()
    End Sub

    ''' <summary>
    ''' A timed event date; the API receives it as an RFC 3339 time with its offset.
    ''' </summary>
    Public Shared Function MakeEventDate(pDatum As DateTime) As EventDateTime
        Return New EventDateTime With {.DateTime = pDatum}
    End Function

    ''' <summary>
    ''' The time zone name the API takes (an IANA name such as "Europe/Bratislava"). A Windows zone
    ''' id has no IANA form here, so Nothing is returned and the event's time keeps its own offset.
    ''' </summary>
    Public Shared Function GetVTimeZone(pTimeZoneId As String) As String
        If String.IsNullOrEmpty(pTimeZoneId) OrElse Not pTimeZoneId.Contains("/") Then Return Nothing
        Return pTimeZoneId
    End Function

    ''' <summary>
    ''' The local time of an event date: DateTime for timed events, the start of the day for
    ''' all-day events (Date only).
    ''' </summary>
    Public Shared Function ConvertDateTime(pDatum As EventDateTime) As DateTime
        If pDatum Is Nothing Then Return DateTime.MinValue
        If pDatum.DateTime.HasValue Then Return pDatum.DateTime.Value
        Dim lDen As DateTime
        If DateTime.TryParseExact(pDatum.Date, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, lDen) Then Return lDen
        Return DateTime.MinValue
    End Function

End Class
