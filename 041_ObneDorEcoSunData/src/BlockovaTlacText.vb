' Prints free text: Tlac stores it and starts the base print, and the handler draws each
' CRLF-separated line in 8-point Consolas at the left edge, with line n at height 15·n, so the
' first line sits at 15.
Imports System.Drawing.Printing
Public Class BlockovaTlacText
    Inherits BlockovaTlac
    Private Obsah As String

    Protected Overrides Sub TlacHandler(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim font As New System.Drawing.Font("Consolas", 8, System.Drawing.FontStyle.Regular)
        Dim drawBrush As New System.Drawing.SolidBrush(System.Drawing.Color.Black)
        Dim pom As Integer
        For Each r In Obsah.Split({vbCrLf}, StringSplitOptions.None)
            pom += 1
            e.Graphics.DrawString(r, font, drawBrush, 0.0F, pom * 15)
        Next
    End Sub

    Public Sub Tlac(pText As String)
        Obsah = pText
        TlacCore()
    End Sub

End Class
