' Members of another version's bRichEditControl that 035's inspection-report editors (EditReviznaSprava/N) call after
' loading a chapter or joining the chapters into the report (s11 group g035b).
Partial Public Class bRichEditControl
    ''' <summary>Formats the paragraphs for joining: the empty paragraphs at the end are removed, so chapters appended
    ''' one after another follow without blank lines.</summary>
    Public Sub ParagraphFormatting()
        Dim t As String = If(Me.Text, String.Empty)
        Dim n As Integer = t.TrimEnd(ControlChars.Cr, ControlChars.Lf).Length
        If n < t.Length Then Me.Document.Delete(n, t.Length - n)
    End Sub

    ''' <summary>Makes the web and mail addresses of the text links.</summary>
    Public Sub CreateLinks()
        Me.DetectUrls = True
    End Sub

    ''' <summary>Refreshes the document's fields (the merge fields) from their data.</summary>
    Public Sub UpdateLinks()
        Me.Document.Fields.Update()
    End Sub
End Class
