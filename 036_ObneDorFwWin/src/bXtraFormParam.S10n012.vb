''' <summary>
''' Written from 012's period dialogs (PUVyberObdobia, HlavnaKnihaDennikVyberObdobia): their OK buttons call Koniec, which
''' they override to fill the parameter object after validation and then pass on to the base, which confirms and closes.
''' </summary>
Partial Public Class bXtraFormParam

    ''' <summary>Confirms the dialog: DialogResult OK, then closes it.</summary>
    Public Overridable Sub Koniec()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
