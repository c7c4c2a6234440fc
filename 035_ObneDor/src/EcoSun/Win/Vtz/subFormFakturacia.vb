' Relays the checkbox's CheckedChanged as a ZmenaFakturacie event so a containing form can react
' to the toggle.
Namespace EcoSun.Win.Vtz
Public Class subFormFakturacia

    Public Event ZmenaFakturacie(sender As Object, e As EventArgs)

    Private Sub BCheckEditFakturacia_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFakturacia.CheckedChanged
        ' Forwards the original sender and arguments, so handlers receive the checkbox, not this
        ' control.
        RaiseEvent ZmenaFakturacie(sender, e)
    End Sub
End Class
End Namespace
