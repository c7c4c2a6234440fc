' Data panel that does no work itself: it re-raises its button's click and its radio group's
' selection change as its own public events for the containing form to handle.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class subFormVykonaniePrehliadky
    Inherits ObneDor.Fw.Win.bPanelData

#Region "Udalost"
    Public Event TlacidloVykonatPrehliadku(sender As Object, e As EventArgs)
    Public Event ZmenaCelkovehoStavu(sender As Object, e As EventArgs)
#End Region

    Private Sub BSimpleButtonVykonatPrehliadku_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVykonatPrehliadku.Click
        ' Subscribers receive the inner control as the sender, not this panel.
        RaiseEvent TlacidloVykonatPrehliadku(sender, e)
    End Sub
    Private Sub BRadioGroupCelkovyStav_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupCelkovyStav.SelectedIndexChanged
        RaiseEvent ZmenaCelkovehoStavu(sender, e)
    End Sub
End Class
End Namespace
