' Modal dialog that shows a given date and lets the user pick a new one; after it closes, the
' caller reads Navrat, which holds the picked date only if OK or Enter confirmed it.
Namespace EcoSun.Win.Esc
Public Class DialogZadajDatumKopieSC

    ''' <summary>
    ''' Starts as the constructor's date, so a cancelled dialog still returns the original value.
    ''' </summary>
    Private _Navrat As DateTime
    Public ReadOnly Property Navrat() As DateTime
        Get
            Return _Navrat
        End Get
    End Property

    Public Sub New(datumCesty As DateTime)

        ' This call is required by the designer.
        InitializeComponent()

        _Navrat = datumCesty
        BTextEditPovodnyDatum.Text = datumCesty.ToString
        bDateEditNovyDatum.DateTime = datumCesty

    End Sub

    Private Sub cmdZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrus.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonOk.Click
        _Navrat = bDateEditNovyDatum.DateTime
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles bDateEditNovyDatum.KeyPress
        ' Character code 13 is Enter, which confirms the chosen date exactly as the OK button
        ' does.
        If Asc(e.KeyChar) = 13 Then
            cmdOK_Click(sender, e)
        End If
    End Sub

End Class
End Namespace
