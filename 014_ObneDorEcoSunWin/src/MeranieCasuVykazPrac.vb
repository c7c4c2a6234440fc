' Runs a time-measurement session for a work report. Start arms a keyboard hotkey and starts a
' BackgroundWorker whose only job is to hand control back to the main form's thread, where the
' report window is built and shown. The hotkey and OknoZobrazit show that window again. Stop
' disarms the hotkey, cancels the worker and closes the window.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraScheduler

Public Class MeranieCasuVykazPrac
    Inherits MeranieCasuBase

    Private ReadOnly MainForm As frmMDIEcoSunMain
    Private ReadOnly AWE As AplikaciaWinEcoSun
    Private ReadOnly ADE As AplikaciaDataEcosun
    ''' <summary>
    ''' Created once per instance and passed to every window this instance builds, so repeated Start
    ''' calls share the same unit of work.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun

    Private Okno As FormMeranieCasuVykazPrac

    Private WithEvents BGW As System.ComponentModel.BackgroundWorker
    Private WithEvents HoruciKlaves As Fw.Base.HotKey

    Public Sub New(pMainForm As frmMDIEcoSunMain)
        MyBase.New(pMainForm)

        MainForm = pMainForm
        AWE = MainForm.AplikaciaWinEcoSun
        ADE = AWE.AplikaciaDataEcoSun
        Uow = New Data.UnitOfWorkEcoSun(ADE)

        ' The hotkey is on J and only fires between Aktivuj in Start and Deaktivuj in Stop.
        HoruciKlaves = New Fw.Base.HotKey(Keys.J, True, False, True, False)
    End Sub

    Public Overrides Sub Start()
        MyBase.Start()

        HoruciKlaves.Aktivuj()

        BGW = New System.ComponentModel.BackgroundWorker
        BGW.WorkerSupportsCancellation = True
        BGW.RunWorkerAsync()
    End Sub

    Public Overrides Sub [Stop]()
        MyBase.Stop()

        HoruciKlaves.Deaktivuj()

        If BGW IsNot Nothing Then
            BGW.CancelAsync()
            BGW.Dispose()
            BGW = Nothing
        End If

        If Okno IsNot Nothing Then
            Okno.OknoZatvorit()
        End If
    End Sub

    Public Overrides Sub OknoZobrazit()
        MyBase.OknoZobrazit()

        ' If the hotkey is pressed before the window has been built, only the base behaviour runs,
        ' because Okno is still Nothing.
        If Okno IsNot Nothing Then
            Okno.OknoZobrazit()
        End If
    End Sub

    Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
        ' DoWork runs off the UI thread, so the form is created through Invoke on the main form's
        ' thread; Invoke waits until OknoInicializacia has finished.
        MainForm.Invoke(New DelOknoInicializacia(AddressOf OknoInicializacia))
    End Sub

    Private Delegate Sub DelOknoInicializacia()
    Private Sub OknoInicializacia()
        Okno = New FormMeranieCasuVykazPrac(AWE, Uow)
        OknoZobrazit()
    End Sub

    Private Sub HoruciKlaves_StlacenyKlaves() Handles HoruciKlaves.StlacenyKlaves
        OknoZobrazit()
    End Sub


End Class
