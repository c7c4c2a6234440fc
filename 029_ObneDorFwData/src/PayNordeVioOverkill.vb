Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports Nordevio.Library
Imports Nordevio.Library.Logos

''' <summary>
''' PAY by square payment built straight from the Platba fields, including the recipient's name and
''' address lines that the library's PAY document has no place for: the sequence of one payment order
''' with one account, CRC-32, LZMA and base32hex as the standard packs it, drawn as QR code inside the
''' PAY logo from the given folder.
''' </summary>
Public Class PayNordeVioOverkill
  Private ReadOnly Platba As NordeVio.Platba
  Private ReadOnly AdresarLoga As DirectoryInfo

  Public Sub New(pPlatba As NordeVio.Platba, pAdresarLoga As DirectoryInfo)
    Platba = pPlatba
    AdresarLoga = pAdresarLoga
  End Sub

  ''' <summary>
  ''' The payment as the text that goes into the QR code.
  ''' </summary>
  Public Function Encode() As String
    Dim datum As String = If(Platba.DatumSplatnosti.HasValue, Platba.DatumSplatnosti.Value.ToString("yyyyMMdd"), Nothing)
    ' InvoiceID, 1 payment: payment order (1), amount, currency, due date, VS, KS, SS, no reference,
    ' note, 1 account (IBAN, BIC), no standing order (0), no direct debit (0), recipient and address.
    Dim polia As String() = {Platba.VariabilnySymbol, "1", "1", Platba.Suma.ToString("0.########", CultureInfo.InvariantCulture),
      Platba.Mena, datum, Platba.VariabilnySymbol, Platba.KonstantnySymbol, Platba.SpecifickySymbol, Nothing,
      Platba.Poznamka, "1", Platba.IBAN, Platba.BIC, "0", "0", Platba.MenoPrijemcu, Platba.AdresaPrijemcu1, Platba.AdresaPrijemcu2}
    Dim sekvencia As String = String.Join(vbTab, polia.Select(Function(p) If(p, String.Empty).Replace(vbTab, " ")))
    Dim data As Byte() = Global.Nordevio.Library.Checksum.Crc32.Add(Encoding.UTF8.GetBytes(sekvencia))
    Dim zbalene As Byte() = Global.Nordevio.Library.Compression.Lzma.Compress(data)
    Dim vysledok As New List(Of Byte)(Header.PAY.Encode())
    vysledok.Add(CByte(data.Length And &HFF))
    vysledok.Add(CByte(data.Length >> 8))
    vysledok.AddRange(zbalene)
    Return Global.Nordevio.Library.Base32hex.Base32hex.Encode(vysledok.ToArray())
  End Function

  ''' <summary>
  ''' QR code drawn with pModul pixels per module, put into the PAY logo of the folder.
  ''' </summary>
  Public Function GenerateQRCode(pModul As Integer) As Image
    Using generator As New QRCoder.QRCodeGenerator()
      Using data = generator.CreateQrCode(Encode(), QRCoder.QRCodeGenerator.ECCLevel.L)
        ' Modules set pixel by pixel (the matrix holds the quiet zone too).
        Dim moduly = data.ModuleMatrix
        Using qr As New Bitmap(moduly.Count * pModul, moduly.Count * pModul)
          For y As Integer = 0 To qr.Height - 1
            For x As Integer = 0 To qr.Width - 1
              qr.SetPixel(x, y, If(moduly(y \ pModul)(x \ pModul), Color.Black, Color.White))
            Next
          Next
          Return New DirectoryLogoFactory(AdresarLoga).GetLogo(New LogoKey()).Wrap(qr, Color.White)
        End Using
      End Using
    End Using
  End Function
End Class
