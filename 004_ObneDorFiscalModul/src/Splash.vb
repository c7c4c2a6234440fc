''' <summary>
''' Zobrazí informáciu o starte programu
''' </summary>
Public Class Splash
    ''' <summary>
    ''' Created on the first Text call and reused afterwards; Schovat needs it to exist already.
    ''' </summary>
    Private Shared Okno As frmSplash

    Private Shared Sub Inicializacia()
        If Okno Is Nothing Then
            Okno = New frmSplash
        End If

        Okno.Show()
    End Sub

    Public Shared Sub Text(Text As String, Optional PokusCislo As Integer = 0)
        Inicializacia()

        ' The attempt suffix appears only for positive numbers, e.g. 3 adds "(pokus č.3)".
        If PokusCislo > 0 Then
            Okno.lblOznam.Text = String.Format("{0}... (pokus č.{1})", Text, PokusCislo)
        Else
            Okno.lblOznam.Text = String.Format("{0}...", Text)
        End If

        ' Repaints the label while the caller keeps the UI thread busy.
        Application.DoEvents()
    End Sub

    Public Shared Sub Schovat()
        Okno.Hide()
    End Sub
End Class
