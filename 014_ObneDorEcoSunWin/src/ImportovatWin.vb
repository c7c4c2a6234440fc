' Runs the VTZ and CRM imports while a splash screen shows their progress. Each wrapper creates
' its importer, subscribes to the importer's ZmenaPreLog event through WithEvents, and calls
' Import synchronously. The handler reads the event's numbers as commands: position -1 opens the
' splash with the count as its total, count -2 closes it, and any other pair updates the text and
' position.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraSplashScreen

Public Class ImportVtzWin
    Private WithEvents ic As ImportVTZ
    Public Sub New(lAplikaciaData As AplikaciaDataEcosun)
        ic = New ImportVTZ(lAplikaciaData)
    End Sub
    Public Sub Import()
        ic.Import()
        ' Closes the splash after Import returns, even if the importer never raised the -2 close
        ' signal.
        SplashScreenManager.CloseForm(False)

    End Sub
    Private Sub ic_ZmenaPreLog(Text As String, Pozicia As Integer, Pocet As Integer) Handles ic.ZmenaPreLog
        ' Example: (text, -1, 250) opens a splash with 250 steps, (text, 10, 0) moves it to step
        ' 10, and (text, 0, -2) closes it.
        If Pozicia = -1 Then
            AplikaciaWin.SplashInit(Pocet, MLString.ml_string(2320, "Import dát z VTZ"), Text, String.Empty, True, False)
        Else
            If Pocet = -2 Then
                AplikaciaWin.SplashClose(False)
            Else
                AplikaciaWin.SplashUpdate(Text, String.Empty, Pozicia, False)
            End If
        End If
    End Sub
End Class

Public Class ImportCrmWin
    Private WithEvents ic As ImportCRM
    Public Sub New(lAplikaciaData As AplikaciaDataEcosun)
        ic = New ImportCRM(lAplikaciaData)
    End Sub
    Public Sub Import()
        ic.Import()
        SplashScreenManager.CloseForm(False)

    End Sub
    Private Sub ic_ZmenaPreLog(Text As String, Pozicia As Integer, Pocet As Integer) Handles ic.ZmenaPreLog
        If Pozicia = -1 Then
            AplikaciaWin.SplashInit(Pocet, MLString.ml_string(2305, "Import dát z CRM"), Text, String.Empty, True, False)
        Else
            If Pocet = -2 Then
                AplikaciaWin.SplashClose(False)
            Else
                AplikaciaWin.SplashUpdate(Text, String.Empty, Pozicia, False)
            End If
        End If
    End Sub

End Class
