''' <summary>
''' Lays out one receipt page for Print. The number goes at the top in bold 16-point Tahoma, with
''' the name and text below it at 12 point and the current time in general short format at 6 point.
''' Below those comes the image VratQrCode returns for the QrCode string, drawn at 80 by 80, with
''' that string in small print beneath.
''' </summary>
Public Class BlockovaTlacQR_Renvetro
    Inherits BlockovaTlacQR
#Region "consts sjednocujici rozlozeni elementu"
    Private Const constX As Single = 55
    Private Const constY As Single = 5
#End Region
    Protected Overrides Sub TlacHandler(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim font As New System.Drawing.Font("Tahoma", 16, System.Drawing.FontStyle.Bold)
        Dim font2 As New System.Drawing.Font("Tahoma", 12, System.Drawing.FontStyle.Regular)
        Dim font3 As New System.Drawing.Font("Tahoma", 6, System.Drawing.FontStyle.Regular)
        Dim drawBrush As New System.Drawing.SolidBrush(System.Drawing.Color.Black)
        e.Graphics.DrawString(enb.Cislo, font, drawBrush, constX, 5.0F)
        e.Graphics.DrawString(enb.Nazov, font2, drawBrush, constX, 32.0F)
        e.Graphics.DrawString(enb.Text, font2, drawBrush, constX, 49.0F)
        e.Graphics.DrawString(String.Format("{0:g}", Now), font3, drawBrush, constX, 70.0F)
        e.Graphics.DrawImage(VratQrCode(enb.QrCode, New System.Drawing.Size(80, 80)), 110.0F, 83.0F)
        e.Graphics.DrawString(enb.QrCode, font3, drawBrush, 110, 168.0F)
    End Sub
End Class
