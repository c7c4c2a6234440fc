' Relays every value change of the BImageComboBoxEditTypViazaciehoProstriedku combo box to
' listeners of this panel through the ZmenaTypuViazaciehoProstriedku event.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Vtz

Partial Public Class TechParamZdvihacieVTZParV3
    Inherits ObneDor.Fw.Win.bPanelData

    Public Delegate Sub ZmenaTypuViazaciehoProstriedkuEventHandler(sender As Object, e As System.EventArgs)

    ''' <summary>
    ''' Forwards the original sender, the combo box, so handlers can read the newly chosen value
    ''' from it.
    ''' </summary>
    Private Sub TypViazaciehoProstriedku_EditValueChanged(sender As Object, e As System.EventArgs) Handles BImageComboBoxEditTypViazaciehoProstriedku.EditValueChanged
        RaiseEvent ZmenaTypuViazaciehoProstriedku(sender, e)
    End Sub

End Class
End Namespace
