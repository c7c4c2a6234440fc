' Data panel that re-raises clicks on its two buttons as public events, so a hosting form reacts
' without touching the buttons directly.
Namespace SelneRix.Win.Vtz
Public Class subFormReviznaSprava
    Inherits ObneDor.Fw.Win.bPanelData
    Public Event TlacidloReviznaSprava(sender As Object, e As EventArgs)
    Public Event TlacidloUnlock(sender As Object, e As EventArgs)

    Private Sub BSimpleButtonReviznaSprava_Click(sender As Object, e As EventArgs) Handles BSimpleButtonReviznaSprava.Click
        ' The button's own sender and arguments are passed on, so handlers receive the clicked
        ' button rather than this panel.
        RaiseEvent TlacidloReviznaSprava(sender, e)

    End Sub

    Private Sub BSimpleButtonUnlock_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUnlock.Click
        RaiseEvent TlacidloUnlock(sender, e)

    End Sub
End Class
End Namespace
