''' <summary>
''' Keeps a clock time parsed from "hh:mm:ss" text, advances it one second at a time, and returns it
''' as two-digit text.
''' </summary>
Friend Class TimeHelper

    Private hours As Integer
    Private minutes As Integer
    Private seconds As Integer

    Public Sub New(ByVal lTime As String)
        ' Needs at least three colon-separated integer parts; otherwise indexing or parsing
        ' throws.
        Dim casti As String() = lTime.Split(":"c)
        hours = Integer.Parse(casti(0))
        minutes = Integer.Parse(casti(1))
        seconds = Integer.Parse(casti(2))
    End Sub

    ''' <summary>
    ''' Carries seconds into minutes and minutes into hours. Hours never wrap, so "23:59:59" becomes
    ''' "24:00:00" and "01:59:59" becomes "02:00:00".
    ''' </summary>
    Public Function AddSecond() As String
        seconds += 1
        If seconds > 59 Then
            seconds = 0
            minutes += 1
        End If
        If minutes > 59 Then
            minutes = 0
            hours += 1
        End If
        Return TimeToString()
    End Function

    Private Function TimeToString() As String
        Return String.Format("{0:D2}:{1:D2}:{2:D2}", hours, minutes, seconds)
    End Function

End Class
