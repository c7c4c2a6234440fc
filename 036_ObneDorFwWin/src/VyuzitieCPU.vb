' Measures the CPU use of the current process through the "Process" performance counter, keeps a
' moving average of the last N samples and raises events on the given form's UI thread. The
' constructor finds the counter once, by matching this process's ID against the counter instances.
' Start runs a BackgroundWorker whose DoWork creates a timer. Each Elapsed tick reads a sample,
' updates the average and compares the average with the threshold. It then raises Hodnota, and
' also KritickaHodnota when the average reaches the threshold. Stop resets the average and
' disposes the timer and the worker. When no counter instance was found, every tick is skipped.
Imports System.Diagnostics
Imports System.Threading
Imports System.ComponentModel
Imports System.Timers

Public Class VyuzitieCPU
    'const
    Private Const constCounterName = "% Processor Time"

    'members
    Private WithEvents BGW As BackgroundWorker
    Private WithEvents Casovac As System.Timers.Timer

    Private ReadOnly oForm As Form
    Private ReadOnly oPriemer As Priemer
    Private ReadOnly oPerfCounter As PerformanceCounter
    ''' <summary>
    ''' The threshold is compared with the moving average, not with the single sample, so a short
    ''' spike alone does not trigger KritickaHodnota.
    ''' </summary>
    Private ReadOnly Kriticka As Decimal
    Private ReadOnly Interval As Double

    'delegates
    Private Delegate Sub DelUdalostHodnota(pMomentalne As Decimal, pPriemer As Decimal, pKriticka As Boolean)
    Private Delegate Sub DelUdalostKritickaHodnota(pHodnota As Decimal)

    'konstruktor
    Public Sub New(pOkno As Form, pInterval As Double, pPocetPrePriemer As Integer, pKritickaHodnota As Decimal)
        oForm = pOkno
        oPriemer = New Priemer(pPocetPrePriemer)
        ' The result can be Nothing when no instance matches this process; the read methods then
        ' return -1.
        oPerfCounter = VratPerformanceCounter(Process.GetCurrentProcess.Id)
        Interval = pInterval
        Kriticka = pKritickaHodnota
    End Sub

    'funkcie
    Private Function VratPerformanceCounter(pProcessID As Integer) As PerformanceCounter
        Dim vCounter As PerformanceCounter
        Dim vInstance As String = VratInstance(pProcessID)

        'test
        vInstance = VratInstance(pProcessID)
        If (String.IsNullOrEmpty(vInstance)) Then Return Nothing

        vCounter = New PerformanceCounter("Process", constCounterName, vInstance)
        Return vCounter
    End Function

    Private Function VratInstance(pProcessID As Integer) As String
        Dim vRet As String = String.Empty
        Dim vProcess As Process
        Dim vProcesses() As String
        Dim vInstancePID As Integer
        Dim vNazovProcesu As String

        vProcess = Process.GetProcessById(pProcessID)
        If (vProcess Is Nothing) Then Return vRet

        'nazov procesu
        Dim vProcessCategory As PerformanceCounterCategory
        vNazovProcesu = System.IO.Path.GetFileNameWithoutExtension(vProcess.ProcessName)
        vProcessCategory = New PerformanceCounterCategory("Process")
        ' Several processes with the same name appear as "name", "name#1" and so on, so the prefix
        ' match collects all of them and the PID check below picks the right one.
        vProcesses = vProcessCategory.GetInstanceNames.Where(Function(x) x.StartsWith(vNazovProcesu)).ToArray

        'najst instanciu, ktora pracuje s danym procesom
        For Each paVzor In vProcesses
            ' The "ID Process" counter's raw value is the PID of the process behind that instance.
            Using vPerfCount As PerformanceCounter = New PerformanceCounter("Process", "ID Process", paVzor, True)
                vInstancePID = CInt(vPerfCount.RawValue)

                If (vInstancePID = pProcessID) Then
                    vRet = paVzor
                    Exit For
                End If
            End Using
        Next

        Return vRet
    End Function

    Private Function VratMomentalne() As Decimal
        ' -1 marks a failed read; Casovac_Elapsed treats any negative value as "skip this tick".
        Dim ret As Decimal = -1
        Dim momentalne As Decimal
        Dim logChyba As Boolean

        If (oPerfCounter Is Nothing) Then
            ' The average is reset on failure so that later samples are not mixed with stale ones.
            oPriemer.Vynulovat()
            Return ret
        End If

        'zistim momentalnu hodnotu + prevod
        Try
            ' A rate counter's first NextValue returns 0, so the first sample after creation reads
            ' as idle.
            momentalne = Convert.ToDecimal(oPerfCounter.NextValue)
        Catch ex As Exception
            logChyba = True
        End Try

        If (logChyba) Then
            oPriemer.Vynulovat()
            Return ret
        End If

        'skontrolujem zavedenie, 0-100
        momentalne = If(momentalne >= 0, momentalne, 0)
        ' Process time summed over several cores can exceed 100; clamping keeps the range 0–100,
        ' for example 150 becomes 100 and -3 becomes 0.
        momentalne = If(momentalne <= 100, momentalne, 100)

        'log
        oPriemer.Pridat(momentalne)

        Return momentalne
    End Function

    Private Function VratPriemerne() As Decimal
        If (oPerfCounter Is Nothing) Then Return -1
        Return oPriemer.PriemernaHodnota
    End Function

    'public sub
    Public Sub Start()
        BGW = New BackgroundWorker
        BGW.WorkerSupportsCancellation = True
        BGW.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Stopping resets the average, so a later Start begins again from an all-zero window.
    ''' </summary>
    Public Sub [Stop]()
        oPriemer.Vynulovat()
        If (Casovac IsNot Nothing) Then
            Casovac.Stop()
            Casovac.Dispose()
            Casovac = Nothing
        End If

        If (BGW IsNot Nothing) Then
            BGW.CancelAsync()
            BGW.Dispose()
            BGW = Nothing
        End If
    End Sub

    'eventy
    'start 
    Private Sub BGW_DoWork(sender As Object, e As DoWorkEventArgs) Handles BGW.DoWork
        ' The timer is created on the worker thread and DoWork returns right after starting it;
        ' Elapsed then runs on thread-pool threads, not on the UI thread.
        Casovac = New System.Timers.Timer(Interval)
        Casovac.Start()
    End Sub

    Private Sub Casovac_Elapsed(sender As Object, e As ElapsedEventArgs) Handles Casovac.Elapsed
        Dim momentalne As Decimal = VratMomentalne()
        Dim priemer As Decimal = VratPriemerne()
        Dim kritickost As Boolean
        Const Nula As Decimal = 0

        'ak je nejake zle, toc dalej
        If (momentalne < Nula) Or (priemer < Nula) Then Exit Sub

        'kritickost
        kritickost = priemer >= Kriticka

        'udalosti
        Try
            ' Invoke runs the handlers on the form's thread and waits for them. Any exception, for
            ' example from a closed form or from a handler, is discarded so that the timer keeps
            ' ticking.
            oForm.Invoke(New DelUdalostHodnota(AddressOf UdalostHodnota), momentalne, priemer, kritickost)
            If (kritickost) Then oForm.Invoke(New DelUdalostKritickaHodnota(AddressOf UdalostKritickaHodnota), priemer)
        Catch ex As Exception

        End Try
    End Sub

    'udalosti: delegaty
    Private Sub UdalostHodnota(pMomentalne As Decimal, pPriemer As Decimal, pKriticka As Boolean)
        RaiseEvent Hodnota(pMomentalne, pPriemer, pKriticka)
    End Sub

    Private Sub UdalostKritickaHodnota(pHodnota As Decimal)
        RaiseEvent KritickaHodnota(pHodnota)
    End Sub

    'tieda pre priemer
    Private Class Priemer
        Private ReadOnly Kapacita As Integer
        Private ReadOnly Fronta As Queue(Of Decimal)

        Public Sub New(pKapacita As Integer)
            Kapacita = pKapacita
            Fronta = New Queue(Of Decimal)(Kapacita)
            ' The queue is filled with Kapacita zeros, so the average ramps up: with capacity 4, a
            ' first sample of 80 gives an average of 20.
            Vynulovat()
        End Sub

        Public Sub Pridat(pHodnota As Decimal)
            Fronta.Enqueue(pHodnota)
            ' After Vynulovat the queue always holds Kapacita items, so each new sample pushes the
            ' oldest one out and the count stays constant.
            If (Fronta.Count > Kapacita) Then Fronta.Dequeue()
        End Sub

        Public Sub Vynulovat()
            Const Nula As Decimal = 0

            Fronta.Clear()
            For c = 1 To Kapacita
                Fronta.Enqueue(Nula)
            Next
        End Sub

        Public ReadOnly Property PriemernaHodnota As Decimal
            Get
                Return Fronta.Average()
            End Get
        End Property
    End Class

    'events
    Public Event Hodnota(pMomentalne As Decimal, pPriemer As Decimal, pKriticka As Boolean)
    Public Event KritickaHodnota(pHodnota As Decimal)
End Class
