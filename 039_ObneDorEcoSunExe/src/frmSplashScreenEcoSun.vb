' Keeps one shared splash window for the process, created on the first call to Zobrazit and given
' a different background image when the Pecyn flag is set. Schovat stops the timer, hides the
' window and clears the shared field, so a later Zobrazit builds a new one. The timer hides the
' splash once any second form is open. Every entry point does nothing when the process is not
' user-interactive.
Partial Public Class frmSplashScreenEcoSun
    Private Shared SplashOkno As Exe.frmSplashScreenEcoSun

    Public Shared Sub Zobrazit(AppData As EcoSun.Data.AplikaciaDataEcosun)
        If Not Environment.UserInteractive Then Exit Sub
        If SplashOkno Is Nothing Then
            SplashOkno = New frmSplashScreenEcoSun()
            If AppData.SpolocneAppData.Pecyn Then SplashOkno.BackgroundImage = My.Resources.crmmsu
        End If
        SplashOkno.Show()
        SplashOkno.timAutoHide.Start()
        Application.DoEvents()
    End Sub

    Public Shared Sub Schovat()
        If Not Environment.UserInteractive Then Exit Sub
        SplashOkno.timAutoHide.Stop()
        SplashOkno.Hide()
        SplashOkno = Nothing
    End Sub

    Private Sub timAutoHide_Tick(sender As Object, e As EventArgs) Handles timAutoHide.Tick
        If Not Environment.UserInteractive Then Exit Sub
        If Application.OpenForms.Count > 1 Then
            SplashOkno.timAutoHide.Stop()
            Schovat()
        End If
    End Sub
End Class
