Public Class Splash
    Private Shared Okno As frmSplash

    Private Shared Sub Inicializacia()
        ' A single shared window is created on first use and reused after being hidden.
        If Okno Is Nothing Then Okno = New frmSplash()
        Okno.Show()
    End Sub

    ''' <summary> Nastaví text ukazovateľa priebehu a vykoná znovu vykreslenie okna. </summary>
    ''' <param name="Text"></param>
    ''' <param name="PokusCislo"></param>
    Public Shared Sub Text(Text As String, Optional PokusCislo As Integer = Nothing)
        Inicializacia()
        ' PokusCislo defaults to 0, so the attempt number is shown only for positive values.
        If PokusCislo > Nothing Then
            Okno.lblOznam.Text = String.Format("{0}... (pokus č.{1})", Text, PokusCislo)
        Else
            Okno.lblOznam.Text = String.Format("{0}...", Text)
        End If
        ' Lets the label repaint while the caller keeps the UI thread busy.
        Application.DoEvents()
    End Sub

    ''' <summary> Schová okno ukazovateľa priebehu. </summary>
    Public Shared Sub Schovat()
        Okno.Hide()
    End Sub
End Class
