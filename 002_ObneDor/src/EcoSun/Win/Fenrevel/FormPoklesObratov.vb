' Dialog that previews an email body and lets the user edit a semicolon-separated recipient list,
' either typed in or loaded from a text file. The caller passes the body to the constructor and
' shows the form modally. If the result is OK, the caller reads the recipients through
' VratEmailyAdresantov.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class FormPoklesObratov
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The body is only stored here and reaches the browser in the Load handler.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, ByVal telo As String)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        lTeloMailu = telo
    End Sub
    Private Const AdresyAdresanti = "adresat@firma.example"
    Private lTeloMailu As String

    Private Sub BSimpleButtonOdoslat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslat.Click
        ' OK is the caller's signal to send; Zrusit closes without setting it, so a modal result
        ' stays Cancel.
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub EmailPoklesObratov_Load(sender As Object, e As EventArgs) Handles Me.Load
        BWebBrowserTeloMailu.DocumentText = lTeloMailu
        BTextEditEmailyAdresanti.Text = AdresyAdresanti
    End Sub

    Public Function VratEmailyAdresantov() As String()
        ' Entries are not trimmed, so "a;b;" gives three entries, the last one empty.
        Return BTextEditEmailyAdresanti.Text.Split(";")
    End Function

    Private Sub BSimpleButtonNacitatEmaily_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNacitatEmaily.Click
        Dim vFileDialog As New OpenFileDialog

        vFileDialog.Filter = "Textové súbory (*.TXT;*.DAT;*.LOG)|*.TXT;*.DAT;*.LOG"
        vFileDialog.FilterIndex = 1
        If vFileDialog.ShowDialog() = DialogResult.OK Then

            Dim vStream As IO.Stream = vFileDialog.OpenFile()
            If Not vStream Is Nothing Then
                ' The file's text replaces the whole recipient field, so the file should hold
                ' semicolon-separated addresses.
                BTextEditEmailyAdresanti.Text = Fw.Base.Subory.FileToStr(vFileDialog.FileName)
            End If
            vStream.Close()
        End If

    End Sub
End Class
End Namespace
