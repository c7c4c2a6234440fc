Imports System.Windows.Forms
Imports ObneDor.FiscalModul.KasoTaxIS

Public Class KasoTaxISTests
    Private Shared Function NovyAdresar() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "kaso" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ' The receipt header text is edited in the texts window the driver opens for it
    ' (FM.NastavParagonTextHlavicka) and kept in the driver's folder; the window shows the kept
    ' text again when it is opened the next time.
    <Fact>
    Public Sub ReceiptHeaderText_IsEditedKeptAndShownAgain()
        Dim dir As String = NovyAdresar()
        Dim subor As New FileInfo(Path.Combine(dir, "text_hlavicka.txt"))
        Using okno As New TextyNaBlocku(subor, "Textová hlavička")
            okno.Show()
            Application.DoEvents()
            Assert.Equal(String.Empty, okno.Controls.Find("txtText", True).Single().Text)
            okno.Controls.Find("txtText", True).Single().Text = "Predajňa U Lipy" & vbCrLf & "Trnava"
            CType(okno.Controls.Find("cmdUlozit", True).Single(), Button).PerformClick()
        End Using
        Assert.Equal("Predajňa U Lipy" & vbCrLf & "Trnava", File.ReadAllText(subor.FullName, Text.Encoding.GetEncoding(1250)))

        Using znova As New TextyNaBlocku(New FileInfo(subor.FullName), "Textová hlavička")
            znova.Show()
            Application.DoEvents()
            Assert.Equal("Predajňa U Lipy" & vbCrLf & "Trnava", znova.Controls.Find("txtText", True).Single().Text)
        End Using
        Directory.Delete(dir, True)
    End Sub

    ' The driver takes its REST service address from server and port, and a COM port number
    ' starting with 99 as a port reached over remote desktop.
    <Fact>
    Public Sub Construction_SetsRestAddressAndRemotePort()
        Dim dir As String = NovyAdresar()
        Dim fm As New FM(dir, String.Empty, 9903, 0, "88812345678900001", String.Empty, 5000, True, "127.0.0.1", 8080)
        Assert.Equal("http://127.0.0.1:8080/taxisapi/v1/", fm.RestUrl)
        Assert.Equal("COM3", fm.ComPort)
        Assert.True(fm.RDP)
        Assert.Throws(Of Exception)(Function() New FM(dir, String.Empty, 0, 0, String.Empty, String.Empty, 5000, True, String.Empty, 0))
        Directory.Delete(dir, True)
    End Sub
End Class
