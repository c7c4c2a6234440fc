' Runs a periodic job on a BackgroundWorker driven by a System.Timers.Timer and leaves the job
' itself to a derived class through MakeEventDoWork. StartTimer arms the timer, builds a new
' worker and runs the job once straight away. Each Elapsed then counts the run and starts the
' worker again unless it is busy or the required count is reached. Worker events are passed on as
' this class's own events, and TimerInfo reads the time fields these methods keep.
Imports System
Imports System.ComponentModel
Imports System.Threading
Imports System.Timers
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public MustInherit Class SunTimerWithBackGroundWorker
    ''' <summary>
    ''' Counts runs: StartTimer adds one and each Elapsed adds one, whether or not the job actually
    ''' starts.
    ''' </summary>
    Public PocetSpusteni As Integer = 0
    ''' <summary>
    ''' Zero means no limit; otherwise the Elapsed handler stops the timer once PocetSpusteni
    ''' reaches this value.
    ''' </summary>
    Public PocetPozadovany As Integer
    Public WithEvents TwBGWTimer As Timers.Timer
    Public WithEvents TwBGWBackgroundWorker As System.ComponentModel.BackgroundWorker
    Public TimerIsStoped As Boolean = False
    ''' <summary>
    ''' Milliseconds, as Timer.Interval expects; zero makes StartTimer do nothing at all.
    ''' </summary>
    Public IntervalTimer As Integer = 0
    Public OutputString As String = String.Empty
    Public PriebehString As String = String.Empty
    Public PosledneSpustenie As DateTime
    Public NasledujuceSpustenie As DateTime
    Public Zastavenie As DateTime
    Public AplData As AplikaciaDataEcosun
    Public Event DoStartTimer As EventHandler
    Public Sub New(lIntervalTimer As Integer, lAplData As AplikaciaDataEcosun)
        Me.IntervalTimer = lIntervalTimer
        Me.AplData = lAplData
    End Sub
    Sub StartTimer()
        If Me.TwBGWTimer Is Nothing Then Me.TwBGWTimer = New System.Timers.Timer()
        If Me.TwBGWTimer IsNot Nothing Then
            If Not Me.IntervalTimer = 0 Then
                Me.TwBGWTimer.Stop()
                Me.TwBGWTimer.Interval = Me.IntervalTimer
                Me.TwBGWTimer.Start()
                Me.PocetSpusteni += 1
                Me.PosledneSpustenie = Now
                ' Set equal to PosledneSpustenie so TimerInfo hides the next-run line until
                ' Timer_Tick sets a real value.
                Me.NasledujuceSpustenie = Now
                Me.Zastavenie = Nothing
                Me.TimerIsStoped = False
                RaiseEvent DoStartTimer(Nothing, Nothing)
                ' A new worker is made on each start; because the field is WithEvents, assigning
                ' it hooks the Handles methods below to the new instance.
                Me.TwBGWBackgroundWorker = New System.ComponentModel.BackgroundWorker()
                Me.TwBGWBackgroundWorker.WorkerReportsProgress = True
                Me.TwBGWBackgroundWorker.WorkerSupportsCancellation = True
                ' Runs the job at once instead of waiting a full interval for the first Elapsed.
                Me.Timer_Tick()
            End If
        End If
    End Sub
    Public Sub StopTimerAndBGW()
        StopTimer()
        StopBGW()
    End Sub
    Public Sub StopTimer()
        If Me.TwBGWTimer IsNot Nothing Then
            Me.TimerIsStoped = True
            Me.Zastavenie = Now
            Me.NasledujuceSpustenie = Nothing
            Me.TwBGWTimer.Stop()
        End If
    End Sub
    Function TimerInfo() As String
        Dim p1 As String = String.Empty
        p1 += vbCrLf & ml_string(2434, "Posledné spustenie: ") & Me.PosledneSpustenie.ToLongTimeString()
        If Me.TimerIsStoped Then
            p1 += vbCrLf & "Stop timer: " & Me.Zastavenie.ToLongTimeString()
        Else
            If PosledneSpustenie <> NasledujuceSpustenie Then
                p1 += vbCrLf & ml_string(2435, "Nasledujúcé spustenie: ") & Me.NasledujuceSpustenie.ToLongTimeString()
            End If
        End If

        ' CInt rounds halves to even, so 1500 ms shows as 2 seconds and 2500 ms also as 2.
        Dim SekundovyInterval As Integer = CInt(Me.IntervalTimer / 1000)
        p1 += vbCrLf & ml_string(2436, "Interval spúšťania: ") & SekundovyInterval.ToString & ml_string(2437, " sekúnd ")

        TimerInfo = p1
    End Function
    ''' <summary>
    ''' Raised on a thread-pool thread. Example with PocetPozadovany = 3 after StartTimer has set
    ''' the count to 1: the first Elapsed makes it 2 and runs the job, and the second makes it 3 and
    ''' stops the timer without running it.
    ''' </summary>
    Public Overridable Sub Timer_Tick(ByVal sender As Object, ByVal e As ElapsedEventArgs) Handles TwBGWTimer.Elapsed
        Me.PocetSpusteni += 1
        If Me.PocetPozadovany <> 0 AndAlso Me.PocetSpusteni >= Me.PocetPozadovany Then
            Me.TwBGWTimer.Stop()
        Else
            Timer_Tick()
        End If
    End Sub

    Public Sub Timer_Tick()

        If Me.TwBGWBackgroundWorker IsNot Nothing Then
            ' A tick that arrives while the job is still running is dropped, not queued.
            If Not Me.TwBGWBackgroundWorker.IsBusy Then
                Me.PosledneSpustenie = Now
                Me.NasledujuceSpustenie = Me.PosledneSpustenie.AddSeconds(Me.TwBGWTimer.Interval / 1000)
                Me.TwBGWBackgroundWorker.RunWorkerAsync()
            End If
        End If
    End Sub

    Public Sub StopBGW()
        ' Only requests cancellation; the job ends early only if MakeEventDoWork checks
        ' CancellationPending.
        If Me.TwBGWBackgroundWorker IsNot Nothing Then Me.TwBGWBackgroundWorker.CancelAsync()
    End Sub
    Event DoWork(ByVal sender As Object, e As Object)
    ''' <summary>
    ''' Runs on the worker thread; the DoWork event is raised only after the override returns.
    ''' </summary>
    Public Sub BGW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles TwBGWBackgroundWorker.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Me.OutputString = String.Empty
        Me.MakeEventDoWork(e.Argument, worker, e)
        RaiseEvent DoWork(sender, e)
    End Sub
    Public MustOverride Sub MakeEventDoWork(p1 As Object, worker As ComponentModel.BackgroundWorker, e As ComponentModel.DoWorkEventArgs)

    Event ProgressChanged(ByVal sender As Object, UserState As Object)
    Public Sub BGW_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles TwBGWBackgroundWorker.ProgressChanged
        RaiseEvent ProgressChanged(sender, e.UserState)
    End Sub
    Event RunWorkerCompleted(ByVal sender As Object, e As Object)
    Public Sub BackgroundWorkerImportMailov_RunWorkerCompleted(ByVal sender As Object,
                                                               ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles TwBGWBackgroundWorker.RunWorkerCompleted
        ' Error is checked before Cancelled, so a run that failed reports the error text even when
        ' cancellation was also requested.
        If Not (e.Error Is Nothing) Then
            Me.OutputString = ml_string(2438, "Chyba importu")
        ElseIf e.Cancelled Then
            Me.OutputString = ml_string(2294, "Prerušené používateľom")
        Else
            Me.OutputString = ml_string(2439, "Čaká na spracovanie")

        End If
    End Sub
End Class
