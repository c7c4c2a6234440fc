' Relays each edit-value change of BImageComboBoxEditTypViazaciehoProstriedku to subscribers as
' the ZmenaTypuViazaciehoProstriedku event.
Namespace EcoSun.Win.Vtz
Partial Public Class TechParamZdvihacieVTZ
    Inherits ObneDor.Fw.Win.bPanelData

    Public Delegate Sub ZmenaTypuViazaciehoProstriedkuEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub TypViazaciehoProstriedku_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypViazaciehoProstriedku.EditValueChanged
        ' The combo box, not this panel, is passed on as sender, so handlers see the control that
        ' changed.
        RaiseEvent ZmenaTypuViazaciehoProstriedku(sender, e)
    End Sub
End Class
End Namespace
