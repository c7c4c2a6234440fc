Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ZobrazovacHTMLTests
    ' Mono's WebBrowser has no engine, so the page itself is not rendered here; the viewer's own
    ' work (open with the receipt's HTML, close on its button) runs.
    <Fact>
    Public Sub HtmlOfAReceipt_OpensInTheViewerAndCloses()
        Dim html As String = "<html><body><p>Doklad 1</p></body></html>"
        Using okno As New ZobrazovacHTML(html)
            okno.Show()
            Application.DoEvents()
            Assert.True(okno.Visible)
            Assert.Single(okno.Controls.OfType(Of WebBrowser)())
            okno.Controls.OfType(Of Button)().Single().PerformClick()
            Application.DoEvents()
            Assert.True(okno.IsDisposed OrElse Not okno.Visible)
        End Using
    End Sub
End Class
