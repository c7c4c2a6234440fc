Imports System.IO

''' <summary>
''' Shows HTML either from a string or by opening a local file path in the browser control.
''' </summary>
Public Class ZobrazovacHTML
    ''' <summary>
    ''' Zobrazenie HTML obsahu
    ''' </summary>
    ''' <param name="pHTML">HTML obsah</param>
    Public Sub New(ByVal pHTML As String)

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

        ' Inicializácia komponentu
        Me.WebBrowserHTML.DocumentText = pHTML
    End Sub

    ''' <summary>
    ''' Zobrazenie obsahu HTML súboru
    ''' </summary>
    ''' <param name="pSubor">HTML súbor</param>
    Public Sub New(ByVal pSubor As FileInfo)

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

        ' Inicializácia komponentu
        Me.WebBrowserHTML.Navigate(String.Format("file:///{0}", pSubor.FullName))
    End Sub

    Private Sub CmdZatvorit_Click(sender As Object, e As EventArgs) Handles cmdZatvorit.Click
        Me.Close()
    End Sub
End Class
