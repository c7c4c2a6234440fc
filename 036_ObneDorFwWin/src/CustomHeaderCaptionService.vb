' Wraps the scheduler's header caption service so that day-column and week-cell headers show the
' interval's start date as weekday plus day.month.year.
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.XtraScheduler.Drawing

''' <summary>現場表示にふさわしい曜日≪月曜 3.3.2000≫を日を含む曜日を表示するためのスケジューラー表示用サービス</summary>
Public Class CustomHeaderCaptionService
    Inherits HeaderCaptionServiceWrapper

    Public Sub New(ByVal service As IHeaderCaptionService)
        MyBase.New(service)
    End Sub
    Public Overrides Function GetDayColumnHeaderCaption(ByVal header As DayHeader) As String
        ' The culture supplies the abbreviated weekday, and d and M have no leading zeros, so 3
        ' March 2000 in an English culture becomes "Fri 3.3.2000".
        Return String.Format("{0:ddd d.M.yyyy}", header.Interval.Start.Date)
    End Function
    Public Overrides Function GetHorizontalWeekCellHeaderCaption(ByVal header As SchedulerHeader) As String
        ' Uses the same format as the day headers, so every view shows matching captions.
        Return String.Format("{0:ddd d.M.yyyy}", header.Interval.Start.Date)
    End Function
    Public Overrides Function GetVerticalWeekCellHeaderCaption(ByVal header As SchedulerHeader) As String
        Return String.Format("{0:ddd d.M.yyyy}", header.Interval.Start.Date)
    End Function
End Class
