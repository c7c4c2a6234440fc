''' <summary>
''' Shows the passed text in a label, with each CRLF line break turned into a &lt;br&gt; tag.
''' </summary>
Public Class ButtonEditMultiLineVahaNahlad

    Sub New()
        InitializeComponent()
    End Sub
    Sub New(lAplikaciaWin As AplikaciaWin, pText As String)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        LabelControlNahlad.Text = pText.Replace(vbCrLf, "<br>")
    End Sub

End Class
