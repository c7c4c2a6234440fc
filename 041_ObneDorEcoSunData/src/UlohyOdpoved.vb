' UlohyOdpoved existed in no part; written from its users: 014's TBGWNoveUlohySpravy/TBGOpakovatNotif keep one as the
' state of the last check of tasks and messages (filled by EcoSunGlobal's reading of tasks and messages, reported
' through ProgressChanged) and frmMDIEcoSunMain reads the counts below for its bar items and notifications.
Public Class UlohyOdpoved
    Implements IDisposable

    ''' <summary>Unread tasks of the signed-in user.</summary>
    Public Property PocetNeprecitanychUloh As Integer
    ''' <summary>Unread finished tasks (tasks the user gave that were finished).</summary>
    Public Property PocetNeprecitanychUlohDokoncenych As Integer
    ''' <summary>Unread messages.</summary>
    Public Property PocetNeprecitanychSprav As Integer
    ''' <summary>Unread messages not yet shown as an alert.</summary>
    Public Property PocetNeprecitanychSpravNezobrazenych As Integer
    ''' <summary>Unread system messages.</summary>
    Public Property PocetNeprecitanychSystemovychSprav As Integer
    ''' <summary>Missed calls.</summary>
    Public Property PocetZmeskanychHovorov As Integer

    ''' <summary>The state holds counts only; disposing clears them.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        PocetNeprecitanychUloh = 0
        PocetNeprecitanychUlohDokoncenych = 0
        PocetNeprecitanychSprav = 0
        PocetNeprecitanychSpravNezobrazenych = 0
        PocetNeprecitanychSystemovychSprav = 0
        PocetZmeskanychHovorov = 0
    End Sub

End Class
