Imports ObneDor.FiscalModul.ElcomComm

' ElcomComm.FM as 041's FiscalEcoSun creates it (LAN link), through EFoxComm.dll (stubs/EFoxPrinter's
' libEFoxComm.so) to the printer stand-in started by the test.
Public Class ElcomCommTests
    Implements IDisposable

    Private ReadOnly Cesta As String = Path.Combine(Path.GetTempPath(), "efoxcomm-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Okna As New Okna
    Private ReadOnly Efox As New Tlaciaren("efox")
    Private ReadOnly Fm As FM

    Public Sub New()
        ' Only the path is chosen here; the receipt folder checked later is found under it.
        Fm = New FM(Cesta, "EFox", 0, 0, "127.0.0.1", Efox.Port, "PC1", "Jana", False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Fm.Destroy()
        Efox.Dispose()
        Okna.Dispose()
    End Sub

    ''' <summary>
    ''' Records one cash sale worth Cena as two pieces at Cena / 2 each, then clears the builder for
    ''' the next call.
    ''' </summary>
    Private Sub Predaj(Cena As Double)
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 2, Cena / 2, "A", "ks", ""))
        Assert.True(Fm.ParagonUzatvorit("", "", "Jana", 0, "Hotovosť"))
        Fm.ParagonZahodit()
    End Sub

    <Fact>
    Public Sub Inicializacia_TestAStav()
        Assert.True(Fm.Inicializacia())
        Assert.True(ObneDor.FiscalModul.Tests.Okna.BezKontextuTestu(Function() Fm.TestKomunikacie()))
        Assert.Equal("FP_PS_MONITOR", Fm.Stav())
        ' Protokol "0.45" and DPH_A 20 are the values this printer reports at start.
        Assert.Equal("0.45", Fm.Protokol)
        Assert.Equal("88812345678901234", Fm.DKP)
        Assert.Equal(20.0, Fm.DPH_A)
        Assert.Empty(Okna.Texty)
    End Sub

    <Fact>
    Public Sub Paragon_PolozkyAPlatby()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 2, 1.5, "A", "ks", ""))
        Assert.True(Fm.ParagonPolozkaPridat("2", "Mlieko", 1, 0.99, "B", "l", "čerstvé"))
        Assert.True(Fm.ParagonPolozkaPridatZlava("3", "Zľava", 1, 0.49, "A", "", ""))
        Assert.True(Fm.ParagonUzatvorit("Obchod", "Ďakujeme", "Jana", 10, "Hotovosť"))
        ' 2 × 1.50 + 0.99 − 0.49 = 3.50, and there is one receipt.
        Assert.Equal(3.5, Fm.TotalZaDenObrat(), 2)
        Assert.Equal(1, Fm.TotalZaDenPocetBlockov())
        Dim Dnes = Now
        ' The first receipt of the day is kept as 0001.txt in the Printer\yyyy\MM\dd folder for
        ' today.
        Assert.True(File.Exists(Path.Combine(Cesta, "Printer", Dnes.Year.ToString("0000"), Dnes.Month.ToString("00"), Dnes.Day.ToString("00"), "0001.txt")))
        Assert.Empty(Okna.Texty)
    End Sub

    <Fact>
    Public Sub Paragon_OdmietnutyTlaciarnou()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 1, 1.0, "A", "ks", ""))
        Assert.True(Fm.ParagonPolozkaPridatStorno("2", "Vrátenie", 1, 5.0, "A", "ks", ""))
        ' The total of 1.00 − 5.00 = −4.00 is refused. The receipt stays open and none is counted.
        Assert.False(Fm.ParagonUzatvorit("", "", "", 0, "Hotovosť"))
        Assert.Equal("FP_PS_FISCAL_RECEIPT", Fm.Stav())
        Assert.Equal(0, Fm.TotalZaDenPocetBlockov())
    End Sub

    <Fact>
    Public Sub UhradaFaktury()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.JeMoznyPredajUhradaFa)
        Assert.True(Fm.ParagonUhradaFa("Úhrada FA 2026001", 120.5, "VS 2026001"))
        Assert.Equal(120.5, Fm.TotalZaDenObrat(), 2)
        Assert.Empty(Okna.Texty)
    End Sub

    <Fact>
    Public Sub Zasuvka_VkladVyber()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ZasuvkaOtvorit(1))
        Assert.True(Fm.ZasuvkaVklad(50, "Ranný vklad"))
        Assert.True(Fm.ZasuvkaVyber(20, "Odvod"))
        Assert.Equal(50.0, Fm.TotalZaDenVklad(), 2)
        ' Drawer 3 is refused, while drawer 1 above was accepted.
        Assert.False(Fm.ZasuvkaOtvorit(3))
    End Sub

    <Fact>
    Public Sub Uzavierky_XaZ()
        Assert.True(Fm.Inicializacia())
        Predaj(4)
        Assert.True(Fm.UzavierkaDennaPriebezna(""))
        Assert.Equal(4.0, Fm.TotalZaDenObrat(), 2)
        ' Only the Z report brings the day's turnover back to 0; the X report above leaves 4.00.
        Assert.True(Fm.UzavierkaDenna("Koniec dňa"))
        Assert.Equal(0.0, Fm.TotalZaDenObrat(), 2)
        Assert.Equal(1799, Fm.ZostavajuceDU())
        ' A second Z report, with no receipt since the first, is refused and a text is gathered.
        Assert.False(Fm.UzavierkaDenna(""))
        Assert.Contains(Okna.Texty, Function(t) t.Contains("denná uzávierka nie je potrebná"))
    End Sub

    <Fact>
    Public Sub Zurnal_AKopiaParagonu()
        Assert.True(Fm.Inicializacia())
        Predaj(3)
        Predaj(5)
        Dim Dnes = Now
        ' Receipt 2 of today is the 5.00 sale made by the second Predaj.
        Assert.True(Fm.DuplikatParagonJournal(Dnes.Year, Dnes.Month, Dnes.Day, 2))
        Assert.True(Fm.DuplikatParagon(Dnes.Year, Dnes.Month, Dnes.Day, 2))
        Dim Paragony As List(Of BinaryJournalItem) = Nothing
        Assert.True(Fm.VratParagonyPoslednehoObchodnehoDna(Paragony))
        ' The last business day's receipts come back in order with sums of 3 and 5.
        Assert.Equal({3D, 5D}, Paragony.Select(Function(p) p.Sumar))
        Assert.True(Fm.JournalExportClear())
        ' After JournalExportClear, the journal copy of receipt 2 is no longer found.
        Assert.False(Fm.DuplikatParagonJournal(Dnes.Year, Dnes.Month, Dnes.Day, 2))
    End Sub

    <Fact>
    Public Sub DatumCas_ADph()
        Assert.True(Fm.Inicializacia())
        Dim Novy = Now.AddMinutes(If(Now.Hour < 23, 30, -30)) ' within today's business day: a receipt on the next day waits for the daily closing
        Assert.True(Fm.DatumCasNastav(Novy.ToString("yyyyMMddHHmmss")))
        Assert.InRange((Fm.DatumCasVrat() - Novy).TotalSeconds, -60, 60)
        ' The rates are set before any sale. Inicializacia reads them again, so DPH_A reports 23.
        Assert.True(Fm.DPH_Nastavit(23, 19, 5))
        Assert.True(Fm.Inicializacia())
        Assert.Equal(23.0, Fm.DPH_A)
        Predaj(2)
        ' After Predaj(2), the same day no longer accepts a rate change.
        Assert.False(Fm.DPH_Nastavit(20, 10, 5))
    End Sub

    <Fact>
    Public Sub ServisnaPrehliadka_Upozornenie()
        Assert.True(Fm.Inicializacia())
        Assert.Empty(Okna.Typy)
        ' The clock is moved 400 days ahead, and the next Inicializacia opens
        ' frmServisnaPrehliadka, which Okna.Typy records.
        Assert.True(Fm.DatumCasNastav(Now.AddDays(400).ToString("yyyyMMddHHmmss")))
        Assert.True(Fm.Inicializacia())
        Assert.Contains(GetType(frmServisnaPrehliadka), Okna.Typy)
    End Sub
End Class
