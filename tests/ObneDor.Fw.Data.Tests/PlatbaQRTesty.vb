' Checks PayNordeVio, which turns a payment into PAY by square text and a QR image. The text is
' decoded back with the library and compared field by field. An invalid IBAN must give empty text,
' an error naming IBAN, and no image. Images made by both ways of building the code are read with
' ZXing and decoded again.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Text
Imports Nordevio.Library.Document.Pay

''' <summary>
''' Payment QR codes (PAY by square) as the documents and payment orders make them through PayNordeVio.
''' </summary>
Public Class PlatbaQRTesty

    ''' <summary>
    ''' Builds a fresh valid payment on each call, so a test that changes it does not affect the
    ''' others.
    ''' </summary>
    Private Shared Function Platba() As NordeVio.Platba
        Return New NordeVio.Platba With {.IBAN = "SK3112000000198742637541", .BIC = "TATRSKBX", .Suma = 1234.5D, .Mena = "EUR",
            .VariabilnySymbol = "2024017", .KonstantnySymbol = "0308", .DatumSplatnosti = New Date(2024, 6, 14),
            .Poznamka = "Faktúra 2024017", .MenoPrijemcu = "Firma s.r.o."}
    End Function

    ''' <summary>The fields of the sequence packed in a PAY by square text.</summary>
    Private Shared Function Polia(pText As String) As String()
        ' Bytes 2 and 3 hold the unpacked length, low byte first: 0x10 and 0x01 give 272. The LZMA
        ' data starts at byte 4, and after the CRC32 is removed the UTF-8 text splits on tabs.
        Dim raw = Global.Nordevio.Library.Base32hex.Base32hex.Decode(pText)
        Dim dlzka = raw(2) Or (CInt(raw(3)) << 8)
        Dim data = Global.Nordevio.Library.Compression.Lzma.Decompress(raw.Skip(4).ToArray(), dlzka)
        Return Encoding.UTF8.GetString(Global.Nordevio.Library.Checksum.Crc32.Remove(data)).Split(ControlChars.Tab)
    End Function

    <Fact>
    Public Sub PlatbaSaZakodujeDoPayBySquare()
        ' Encode works without an application. The True flag selects the library document, as in
        ' the image test's old way.
        Dim generator As New PayNordeVio(Nothing, True)
        Dim text = generator.Encode(Platba())

        ' Chyba stays empty when encoding succeeds.
        Assert.Equal("", generator.Chyba)
        Dim pay = Assert.IsType(Of Pay)(New Global.Nordevio.Library.NordevioEncoder().DecodeDocument(text))
        Dim p = pay.Payments(0)
        Assert.Equal("2024017", pay.InvoiceID)
        Assert.Equal(1234.5, p.Amount.Value)
        Assert.Equal("EUR", p.CurrencyCode)
        Assert.Equal(New Date(2024, 6, 14), p.PaymentDueDate.Value)
        Assert.Equal("0308", p.ConstantSymbol)
        Assert.Equal("Faktúra 2024017", p.PaymentNote)
        Assert.Equal("SK3112000000198742637541", p.BankAccounts(0).IBAN)
    End Sub

    <Fact>
    Public Sub ChybnaPlatbaNedaKodAniObrazok()
        Dim generator As New PayNordeVio(Nothing, True)
        Dim zla = Platba()
        zla.IBAN = "SK31 1200"

        ' Encode returns an empty string rather than throwing.
        Assert.Equal("", generator.Encode(zla))
        Assert.Contains("IBAN", generator.Chyba)
        ' DxObrazokQR likewise returns Nothing for the invalid payment.
        Assert.Null(generator.DxObrazokQR(zla))
    End Sub

    <Fact>
    Public Sub ObrazokQRStarymANovymSposobom()
        Dim app As New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData(), True)
        ' The PAY logo of the standard size, with the white square the code goes into.
        Dim adresar = Path.Combine(app.Cesty.DefaultDir(Cesty.eTypDefault.AppDataSablony, EnumDefDir.Predvoleny), "PayNordeVio", "128")
        Directory.CreateDirectory(adresar)
        Using logo As New Bitmap(300, 360), g = Graphics.FromImage(logo)
            g.Clear(Color.DarkBlue)
            g.FillRectangle(Brushes.White, 10, 10, 280, 280)
            logo.Save(Path.Combine(adresar, "pay-bottom-dark.png"), ImageFormat.Png)
        End Using
        Try
            ' Old way: the library's PAY document, drawn by the library into the logo.
            Dim stary As New PayNordeVio(app, True)
            Dim obrazok = DirectCast(stary.ObrazokQR(Platba()), Bitmap)
            Assert.Equal(New Size(300, 360), obrazok.Size)
            ' The scanned QR must give exactly the text Encode produces.
            Assert.Equal(stary.Encode(Platba()), New ZXing.BarcodeReader().Decode(obrazok).Text)

            ' New way: built from the fields directly, with the recipient's name as well.
            obrazok = DirectCast(New PayNordeVio(app, False).ObrazokQR(Platba()), Bitmap)
            Dim text = New ZXing.BarcodeReader().Decode(obrazok).Text
            Dim pay = DirectCast(New Global.Nordevio.Library.NordevioEncoder().DecodeDocument(text), Pay)
            Assert.Equal(1234.5, pay.Payments(0).Amount.Value)
            Assert.Equal("TATRSKBX", pay.Payments(0).BankAccounts(0).BIC)
            ' The fields from index 16 on are the recipient's name followed by two empty fields.
            Assert.Equal({"Firma s.r.o.", "", ""}, Polia(text).Skip(16).ToArray())
        Finally
            ' The logo directory is removed even if an assertion fails.
            Directory.Delete(adresar, True)
        End Try
    End Sub
End Class
