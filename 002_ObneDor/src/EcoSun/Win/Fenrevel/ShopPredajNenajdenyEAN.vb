' Shows a notice that an EAN code was not found, and offers a button to close it.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajNenajdenyEAN
    Inherits bXtraForm

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin,
                   ByVal pEAN As String)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        ' The EAN is inserted as given, so a Nothing or empty value leaves no code in the message.
        EmptySpaceItemText.Text = String.Format("EAN {0} nebol nájdený!", pEAN)
    End Sub

    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        ' Returning True marks Enter and Space as handled, so they never reach the base dialog key
        ' processing; other keys pass through.
        Select Case keyData
            Case Keys.Enter, Keys.Space
                Return True
        End Select
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Me.Close()
    End Sub
End Class
End Namespace
