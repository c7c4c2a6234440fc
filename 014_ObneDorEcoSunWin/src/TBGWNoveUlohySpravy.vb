' Loads tasks and messages for the current user on the base class's timer and worker by calling
' EcoSunGlobal.VycitajUlohyASpravy, then reports the filled StavOdpovede as progress.
Imports ObneDor.Fw.WIN
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.DATA

Public Class TBGWNoveUlohySpravy
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    Sub New(lIntervalTimer As Integer, AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
    End Sub
    Public ChcemUlohy As Boolean = True
    Public ChcemSpravy As Boolean = True
    Public StavOdpovede As UlohyOdpoved = New UlohyOdpoved
    Public Spustenie As DateTime = Now
    Private Delegate Sub delRunWorkerCompleted_UlohySpravy(e As Object)
    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As ComponentModel.BackgroundWorker, e As ComponentModel.DoWorkEventArgs)
        ' Without a current user the run ends with no progress report.
        If Me.AplData.AktualnyUzivatel Is Nothing Then Exit Sub
        Using Uow As New ECOSUN.Data.UnitOfWorkEcoSun(Me.AplData)
            EcoSunGlobal.VycitajUlohyASpravy(Me.AplData, uow, StavOdpovede, Spustenie)
        End Using
        ' The same StavOdpovede instance goes out with every report, so listeners share the object
        ' that Dispose later releases.
        worker.ReportProgress(100, Me.StavOdpovede)
    End Sub

    Private disposedValue As Boolean
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
            ' Disposed outside the disposing check, and only once because disposedValue guards the
            ' whole block.
            If Me.StavOdpovede IsNot Nothing Then Me.StavOdpovede.Dispose()
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Tento kód pridáva Visual Basic tak, aby bolo možné správne implementovať vzor Upratovateľa.
        Dispose(True)
        ' Odstránte nasledujúci riadok, ak sa prekrýva Funkcia Upratovateľa vyššie.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
