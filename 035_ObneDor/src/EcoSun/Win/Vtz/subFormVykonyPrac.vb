' Forwards clicks of the BSimpleButtonVykonTechnika button to the TlacidloVykonTechnika event, so
' the hosting form decides what happens.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz
Public Class subFormVykonyPrac
    Inherits bPanelData

    Public Event TlacidloVykonTechnika(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub BSimpleButtonVykonTechnika_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVykonTechnika.Click
        ' Passes the button as sender, not this panel; with no subscribers, RaiseEvent does
        ' nothing.
        RaiseEvent TlacidloVykonTechnika(sender, e)
    End Sub

End Class
End Namespace
