' Forwards the value changes of its editors and the button click to a containing form as this
' class's own public events. Each handler only raises the matching event with the original sender
' and arguments. No state is kept and no values are read here, so subscribers must query the
' editors themselves.
Namespace EcoSun.Win.Vtz
Public Class subFormZariadenieVTZ

    Public Event ZmenaDruhuElektrickehoZariadenia(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Subscribers receive the combo box, not this control, as sender.
    ''' </summary>
    Private Sub DruhElektrickehoZariadenia_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles BImageComboBoxEditDruhElektrickehoZariadenia.EditValueChanged
        RaiseEvent ZmenaDruhuElektrickehoZariadenia(sender, e)
    End Sub

    Public Event ZmenaOrganizacie(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' The sender is the lookup editor, so a handler that casts it must expect that editor type.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        RaiseEvent ZmenaOrganizacie(sender, e)
    End Sub

    Public Event TlacidloHarmonogramPrehliadok(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' The click does nothing locally; with no subscriber, pressing the button has no effect.
    ''' </summary>
    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles BSimpleButtonHarmonogramPrehliadok.Click
        RaiseEvent TlacidloHarmonogramPrehliadok(sender, e)
    End Sub

    Public Event ZmenaPrevadzky(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub BGridLookUpEditXnoPrevadzka_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
        RaiseEvent ZmenaPrevadzky(sender, e)
    End Sub

End Class
End Namespace
