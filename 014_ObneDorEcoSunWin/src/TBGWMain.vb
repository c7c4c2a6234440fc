' TBGWMain existed in no part; written from its callers: EcoSunTimers.StartMainWorker (New TBGWMain(60 * 1000, AppData),
' runs for every user, stopped/resumed/disposed with the others) and frmMDIEcoSunMain.RunWorkerCompleted_Main, which
' reads the ProgressChanged UserState as MainWorkerUserState and puts StaticText1/2 into the status bar items
' BarStaticText1/2 (visible only under Pelmevex, no caption of their own in the designer).
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

''' <summary>
''' The main background worker: every tick reports the state shown in the main window's status bar, the signed-in user
''' and the time of this run.
''' </summary>
Public Class TBGWMain
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    Public Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As ComponentModel.BackgroundWorker, e As ComponentModel.DoWorkEventArgs)
        ' With no signed-in user nothing is reported, so the status bar keeps its last texts.
        If Me.AplData Is Nothing OrElse Me.AplData.AktualnyUzivatel Is Nothing Then Exit Sub
        Dim stav As New MainWorkerUserState With {
            .StaticText1 = Me.AplData.AktualnyUzivatel.LoginMeno,
            .StaticText2 = ml_string(2434, "Posledné spustenie: ") & Me.PosledneSpustenie.ToLongTimeString()}
        worker.ReportProgress(100, stav)
    End Sub

    Private disposedValue As Boolean
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            ' The timer stops so no further run starts after the worker is released.
            Me.StopTimerAndBGW()
            If disposing AndAlso Me.TwBGWTimer IsNot Nothing Then Me.TwBGWTimer.Dispose()
        End If
        Me.disposedValue = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
