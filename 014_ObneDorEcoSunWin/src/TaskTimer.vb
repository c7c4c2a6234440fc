' Runs its own thread that sleeps for the given interval in milliseconds and raises OnTimerTick
' while Enable is true. Handlers therefore run on that thread, not the UI thread. The thread
' starts in the constructor and is stopped by Dispose.
Imports System.Threading

Friend Class TaskTimer  '' definuje triedu

    Public Event OnTimerTick As TimerTickHandler '' definuje udalost

    Private _timer As Thread
    Private _timerAbort As Boolean
    Private _interval As Integer
    Private _enable As Boolean

    Public Property Enable() As Boolean
        Get
            Return _enable
        End Get
        Set(ByVal value As Boolean)
            _enable = value
        End Set
    End Property

    Public Sub New(ByVal lInterval As Integer)
        _interval = lInterval
        _timer = New Thread(AddressOf TimeTrack)
        _timer.Start()
    End Sub

    Public Sub Dispose()  ' zrusenie objektu Timer
        ' The flag ends the outer loop, and Abort also stops a thread that is still sleeping.
        _timerAbort = True
        _timer.Abort()
    End Sub  ' dispose

    Private Sub TimeTrack()
        Do Until _timerAbort
            Do While _enable
                Thread.Sleep(_interval)
                ' Checked again after sleeping, so disabling during the wait suppresses the
                ' pending tick.
                If _enable Then
                    RaiseEvent OnTimerTick()
                End If
            Loop
        Loop
    End Sub

    Public Delegate Sub TimerTickHandler()

End Class
