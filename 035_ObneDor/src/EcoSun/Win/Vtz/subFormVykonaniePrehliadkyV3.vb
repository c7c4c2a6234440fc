' A data panel that re-raises each selection change in its overall-state radio group as its own
' event for the hosting form.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class subFormVykonaniePrehliadkyV3
    Inherits Fw.Win.bPanelData

    Public Event ZmenaCelkovehoStavu(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub BRadioGroupCelkovyStav_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupCelkovyStav.SelectedIndexChanged
        ' The sender passed on is the radio group, not this panel, so handlers must not cast it to
        ' the panel.
        RaiseEvent ZmenaCelkovehoStavu(sender, e)
    End Sub


End Class
End Namespace
