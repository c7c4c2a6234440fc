Imports System.Drawing.Imaging
Imports System.Drawing.Printing
''' <summary>
''' Written from its callers (BlockovaTlacQR_Renvetro, 002 VahaBlockovaTlacQR): receipt printing with
''' a QR code. Tlac(Nazov, Cislo, Text, QrCode) of BlockovaTlac fills enb; this page draws the texts
''' and the QR code of enb.QrCode. VratQrCode makes the QR image the subclasses draw.
''' </summary>
Public Class BlockovaTlacQR
    Inherits BlockovaTlac

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The QR code of pText as an image of pVelkost pixels (the symbol's version fits the data).
    ''' </summary>
    Protected Function VratQrCode(pText As String, pVelkost As Size) As Image
        Dim barcodeGenerator As New DevExpress.XtraPrinting.BarCode.QRCodeGenerator
        barcodeGenerator.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.AutoVersion
        Using BarCodeControl1 As New DevExpress.XtraEditors.BarCodeControl
            BarCodeControl1.BackColor = Color.White
            BarCodeControl1.Size = pVelkost
            BarCodeControl1.AutoModule = True
            BarCodeControl1.ShowText = False
            BarCodeControl1.Text = pText
            BarCodeControl1.Symbology = barcodeGenerator
            Return BarCodeControl1.ExportToImage(ImageFormat.MemoryBmp, 96)
        End Using
    End Function

    ''' <summary>
    ''' Number, name and text one under another, the QR code below them with its content as caption.
    ''' </summary>
    Protected Overrides Sub TlacHandler(sender As Object, e As PrintPageEventArgs)
        Dim font As New Font("Tahoma", 16, FontStyle.Bold)
        Dim font2 As New Font("Tahoma", 12, FontStyle.Regular)
        Dim font3 As New Font("Tahoma", 6, FontStyle.Regular)
        Dim drawBrush As New SolidBrush(Color.Black)
        e.Graphics.DrawString(enb.Cislo, font, drawBrush, 5.0F, 5.0F)
        e.Graphics.DrawString(enb.Nazov, font2, drawBrush, 5.0F, 32.0F)
        e.Graphics.DrawString(enb.Text, font2, drawBrush, 5.0F, 49.0F)
        e.Graphics.DrawImage(VratQrCode(enb.QrCode, New Size(80, 80)), 5.0F, 70.0F)
        e.Graphics.DrawString(enb.QrCode, font3, drawBrush, 5.0F, 155.0F)
    End Sub

End Class
