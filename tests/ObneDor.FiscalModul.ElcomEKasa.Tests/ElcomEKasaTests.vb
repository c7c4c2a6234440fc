' ElcomEKasa.FM as 041's FiscalEcoSun creates it (LAN link), through eKasaEFoxComm.dll (stubs/EFoxPrinter's
' libeKasaEFoxComm.so, loaded by the driver's LoadLibrary) to the eKasa printer stand-in started by the test.
Public Class ElcomEKasaTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder name under the temp path, so files that one test
    ''' leaves behind are not seen by the next.
    ''' </summary>
    Private ReadOnly Cesta As String = Path.Combine(Path.GetTempPath(), "ekasa-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Okna As New Okna
    ''' <summary>
    ''' Each test starts its own Tlaciaren("ekasa"). Its Port is passed to the FM constructor, so Fm
    ''' can only be built after this field.
    ''' </summary>
    Private ReadOnly Efox As New Tlaciaren("ekasa")
    Private ReadOnly Fm As FM

    Public Sub New()
        ' The folder has to exist before FM is constructed with it.
        Directory.CreateDirectory(Cesta)
        Fm = New FM(Cesta, 0, 0, "127.0.0.1", Efox.Port)
    End Sub

    ''' <summary>
    ''' Fm is destroyed before Efox is disposed, so the connection closes while the listening side
    ''' is still running.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Fm.Destroy()
        Efox.Dispose()
        Okna.Dispose()
    End Sub

    ''' <summary>
    ''' Records one cash sale worth Cena as two pieces at Cena / 2 each. For example, Predaj(4) adds
    ''' 2 × 2.00. ParagonZahodit then empties the builder so the next sale starts clean.
    ''' </summary>
    Private Sub Predaj(Cena As Double)
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 2, Cena / 2, "A"c, "ks", ""))
        Assert.True(Fm.ParagonUzatvorit("", "", "Jana", 0, Now))
        Fm.ParagonZahodit()
    End Sub

    <Fact>
    Public Sub Inicializacia_TestAStav()
        Assert.True(Fm.Inicializacia())
        Assert.True(Global.ObneDor.FiscalModul.ElcomEKasa.Tests.Okna.BezKontextuTestu(Function() Fm.TestKomunikacie()))
        Assert.Equal("FP_PS_MONITOR", Fm.Stav())
        Assert.Equal("88812345678901234", Fm.DKP)
        Assert.Equal("SK2020123456", Fm.IcDPH)
        Assert.Empty(Okna.Texty)
    End Sub

    <Fact>
    Public Sub Paragon_PolozkyAPlatby()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 2, 1.5, "A"c, "ks", ""))
        Assert.True(Fm.ParagonPolozkaPridat("2", "Mlieko", 1, 0.99, "B"c, "l", "čerstvé"))
        ' The discount is subtracted: 2 × 1.50 + 0.99 − 0.49 = 3.50, which is the day total
        ' checked below.
        Assert.True(Fm.ParagonPolozkaPridatZlava("3", "Zľava", 1, 0.49, "A"c, "", ""))
        Assert.True(Fm.ParagonUzatvorit("Obchod", "Ďakujeme", "Jana", 0, Now))
        Assert.Equal(3.5, Fm.TotalZaDenPredaj(), 2)
        Assert.Equal(1, Fm.TotalZaDenPocetPredaj())
        Assert.Equal(1, Fm.Paragon_Cislo)
        Assert.StartsWith("O-", Fm.VratParagonUID())
        Assert.Empty(Okna.Texty)
    End Sub

    <Fact>
    Public Sub Paragon_OdmietnutyTlaciarnou()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 1, 1.0, "A"c, "ks", ""))
        ' A 5.00 return against a 1.00 sale makes the total −4.00, so the close fails. The receipt
        ' is left in FP_PS_FISCAL_RECEIPT and no sale is counted.
        Assert.True(Fm.ParagonPolozkaPridatStorno("2", "Vrátenie", 1, 5.0, "A"c, "ks", "", "O-123"))
        Assert.False(Fm.ParagonUzatvorit("", "", "", 0, Now))
        Assert.Equal("FP_PS_FISCAL_RECEIPT", Fm.Stav())
        Assert.Equal(0, Fm.TotalZaDenPocetPredaj())
    End Sub

    <Fact>
    Public Sub UhradaFaktury()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ParagonUhradaFa("Úhrada FA 2026001", 120.5, "VS 2026001"))
        Assert.Equal(120.5, Fm.TotalZaDenUhradaFaktury(), 2)
        Assert.Equal(1, Fm.TotalZaDenPocetUhradaFaktury())
        ' The invoice payment is counted apart from sales, so the sales total stays at 0.
        Assert.Equal(0.0, Fm.TotalZaDenPredaj(), 2)
    End Sub

    <Fact>
    Public Sub Zasuvka_VkladVyber()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ZasuvkaOtvorit(1))
        Assert.True(Fm.ZasuvkaVklad(50, "Ranný vklad"))
        Assert.True(Fm.ZasuvkaVyber(20, "Odvod"))
        ' After 50 in and 20 out, the drawer holds 30, so the withdrawal of 100 below exceeds it.
        Assert.Equal(50.0, Fm.TotalZaDenVklad(), 2)
        Assert.Equal(20.0, Fm.TotalZaDenVyber(), 2)
        Assert.Equal(1, Fm.TotalZaDenPocetVyber())
        ' The printer pays out no more than the drawer holds.
        Assert.False(Fm.ZasuvkaVyber(100, ""))
        ' Drawer 3 is refused, while drawer 1 was accepted above.
        Assert.False(Fm.ZasuvkaOtvorit(3))
    End Sub

    <Fact>
    Public Sub Uzavierky_XaZ()
        Assert.True(Fm.Inicializacia())
        Predaj(4)
        ' The X report leaves the day total of 4.00 in place. Only the Z report below resets it to
        ' 0; the grand total keeps 4.00 and the Z counter rises by one.
        Assert.True(Fm.UzavierkaDennaPriebezna(""))
        Assert.Equal(4.0, Fm.TotalZaDenPredaj(), 2)
        Dim CisloDU = Fm.Paragon_CisloDU
        Assert.True(Fm.UzavierkaDenna("Koniec dňa"))
        Assert.Equal(0.0, Fm.TotalZaDenPredaj(), 2)
        Assert.Equal(4.0, Fm.TotalZaCelkom(), 2)
        Assert.Equal(CisloDU + 1, Fm.Paragon_CisloDU)
        ' No receipt since the Z report: no business day to close.
        Assert.False(Fm.UzavierkaDenna(""))
    End Sub

    <Fact>
    Public Sub Zurnal_AKopiaParagonu()
        Assert.True(Fm.Inicializacia())
        ' Nothing printed yet: the printer has no receipt to copy.
        Assert.False(Fm.DuplikatParagon(Now.Year, Now.Month, Now.Day, 1))
        Predaj(3)
        Assert.True(Fm.DuplikatParagon(Now.Year, Now.Month, Now.Day, 1))
    End Sub

    <Fact>
    Public Sub DatumCas_ADph()
        Assert.True(Fm.Inicializacia())
        ' Adding 30 minutes, or taking them away after 23:00, keeps the new time on today's date.
        Dim Novy = Now.AddMinutes(If(Now.Hour < 23, 30, -30)) ' within today's business day: a receipt on the next day waits for the daily closing
        Assert.True(Fm.DatumCasNastav(Novy.ToString("yyyyMMddHHmmss")))
        ' Sixty seconds either way covers the time between setting the clock and reading it back.
        Assert.InRange((Fm.DatumCasVrat() - Novy).TotalSeconds, -60, 60)
        ' Group D (4) is not set up in the printer: an item in it is refused.
        Assert.True(Fm.ParagonVytvorit())
        ' The builder accepts the item. The refusal comes only when the receipt is closed at the
        ' printer.
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 1, 1.0, "D"c, "ks", ""))
        Assert.False(Fm.ParagonUzatvorit("", "", "", 0, Now))
    End Sub

    <Fact>
    Public Sub EKasa_NeodoslaneDokladyAPoloha()
        Assert.True(Fm.Inicializacia())
        Predaj(2)
        Assert.True(Fm.TlacNeodoslaneDoklady())
        ' After everything is sent, the list of unsent documents comes back empty.
        Assert.True(Fm.OdosliVsetky())
        Dim Doklady As List(Of NeodoslanyDokladItem) = Nothing
        Assert.True(Fm.VratNeodoslaneDoklady(Doklady))
        Assert.Empty(Doklady)
        Assert.True(Fm.HlaseniePolohy(1, "Hlavná", "1", "2", "Bratislava", "81101", 0, 0, ""))
        Dim Typ As String = Nothing, Text As String = Nothing
        Assert.True(Fm.PoslednaPolohaString(Typ, Text))
    End Sub

    <Fact>
    Public Sub ServisnaPrehliadka_Upozornenie()
        Assert.True(Fm.Inicializacia())
        Assert.Empty(Okna.Texty)
        ' The printer planned its inspection a year after fiscalization; its clock is moved past it.
        Assert.True(Fm.DatumCasNastav(Now.AddDays(400).ToString("yyyyMMddHHmmss")))
        ' This start, with the clock past the planned date, gathers the inspection text.
        Assert.True(Fm.Inicializacia())
        Assert.Contains(Okna.Texty, Function(t) t.Contains("plánovanú kontrolu"))
        Okna.Texty.Clear()
        ' A further start, after Okna.Texty has been cleared, does not gather the text again.
        Assert.True(Fm.Inicializacia())
        Assert.DoesNotContain(Okna.Texty, Function(t) t.Contains("plánovanú kontrolu"))
    End Sub
End Class
