''' <summary>
''' Dialog for choosing a remote-help option that reports the choice through DialogResult: Yes when
''' the first option is confirmed, otherwise Cancel. The constructor presets Cancel and Load selects
''' the first option.
''' </summary>
Public Class frmVyberVzdialenaPomoc

    Sub New()

        ' Volanie požadované návrhárom okien/formulárov.
        InitializeComponent()

        ' Pridať žiadny inicializačný kód po vyvolaní InitializeComponent().
        DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub cmdSpust_Click(sender As System.Object, e As System.EventArgs) Handles cmdSpustit.Click

        ' Any index without a case falls through and closes with Cancel still set.
        Select Case RadioGroupTyp.SelectedIndex
            Case 0
                DialogResult = System.Windows.Forms.DialogResult.Yes
            Case 1
                Info.Vystraha(My.Resources.UltraVNC_nie_je_momentálne_pod)
                ' Returning skips Close, so the dialog stays open after the warning.
                Return
        End Select

        Me.Close()

    End Sub

    Private Sub cmdZrusit_Click(sender As System.Object, e As System.EventArgs) Handles cmdZrusit.Click

        Me.Close()

    End Sub

    Private Sub frmVyberVzdialenaPomoc_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        RadioGroupTyp.SelectedIndex = 0

    End Sub
End Class
