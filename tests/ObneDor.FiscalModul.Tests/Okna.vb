Imports System.Reflection

' The drivers report to the user through message boxes and dialogs that wait for a click. While a
' test runs, a timer of the test's thread (it ticks inside their modal loops) notes each window's
' text and closes it, so a test can check what the driver reported.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public NotInheritable Class Okna
    Implements IDisposable

    Private ReadOnly Casovac As New Timer With {.Interval = 50}
    Public ReadOnly Texty As New List(Of String)
    Public ReadOnly Typy As New List(Of Type)

    Public Sub New()
        AddHandler Casovac.Tick, AddressOf Zatvor
        Casovac.Start()
    End Sub

    Private Sub Zatvor(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal Then Continue For
            Dim Pole = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Texty.Add(If(Pole IsNot Nothing, CStr(Pole.GetValue(f)), f.Text))
            Typy.Add(f.GetType())
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' TestKomunikacie runs a BackgroundWorker, which reports its end to the caller's
    ''' synchronization context; xunit's test context would wait for that report forever.
    ''' </summary>
    Public Shared Function BezKontextuTestu(Of T)(Volanie As Func(Of T)) As T
        Dim Povodny = Threading.SynchronizationContext.Current
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        Try
            Return Volanie()
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(Povodny)
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Casovac.Stop()
        Casovac.Dispose()
    End Sub
End Class
