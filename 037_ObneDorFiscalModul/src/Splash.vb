''' <summary>
''' Shared wrapper around a single lazily created frmSplash. Text creates and shows the window when
''' needed, sets the label and adds the attempt number only when it is above zero. It then pumps
''' pending messages so the label repaints during blocking work. Schovat hides the window.
''' </summary>
Public Class Splash
    Private Shared Okno As frmSplash

    Private Shared Sub Inicializacia()
        If Okno Is Nothing Then Okno = New frmSplash
        Okno.Show()
    End Sub

    Public Shared Sub Text(ByVal Text As String, Optional ByVal PokusCislo As Integer = 0)
        Inicializacia()
        If PokusCislo > 0 Then
            Okno.lblOznam.Text = String.Format("{0}... (pokus č.{1})", Text, PokusCislo)
        Else
            Okno.lblOznam.Text = String.Format("{0}...", Text)
        End If
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Public Shared Sub Schovat()
        Okno.Hide()
    End Sub
End Class
