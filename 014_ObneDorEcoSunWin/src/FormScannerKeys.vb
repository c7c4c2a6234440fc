' Logs each key pressed on the form as a "Down: <key>" line in a list box; the text box takes
' focus for typed input.
Imports ObneDor.Fw.Win

Public Class FormScannerKeys
    Inherits bXtraForm
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        TextEdit1.Text = String.Empty
        TextEdit1.Focus()
    End Sub

    Private Sub MainWindow_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        listBox1.Items.Add("Down: " & e.KeyCode.ToString)
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Clears the log and the text box and refocuses it, so the next scan starts from an empty
        ' state.
        listBox1.Items.Clear()
        TextEdit1.Text = String.Empty
        TextEdit1.Focus()
    End Sub
End Class
