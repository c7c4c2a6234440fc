Imports System.Net
Imports System.Net.Sockets
Imports ObneDor.FiscalModul.ElcomTcp

' ElcomTcp.FM as 041's FiscalEcoSun creates it, against stubs/FiServ: the driver itself starts the
' stand-in (its path set in efox.cfg) and ends it on Destroy (EXIT).
Public Class ElcomTcpTests
    Implements IDisposable

    Private ReadOnly Cesta As String = Path.Combine(Path.GetTempPath(), "efoxtcp-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Okna As New Okna
    Private ReadOnly Fm As FM

    Public Sub New()
        Directory.CreateDirectory(Cesta)
        ' The executable is looked for four folders up from the test binaries' folder, in
        ' stubs\FiServ\bin\Release.
        Dim FiServ = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "FiServ", "bin", "Release", "FiServ.exe"))
        ' efox.cfg has to be in the folder before FM is constructed with it.
        File.WriteAllText(Path.Combine(Cesta, "efox.cfg"),
            "<?xml version=""1.0""?><settings><setting name=""FiServCesta"" value=""" & FiServ & """ type=""String"" />" &
            "<setting name=""EndFiServOnShutdown"" value=""1"" type=""Int32"" /></settings>")
        Fm = New FM(Cesta, "localhost", VolnyPort(), 3, "PC1", "Jana", True, False, False)
    End Sub

    Private Shared Function VolnyPort() As Integer
        ' Listening on port 0 lets the system pick a free port. It is read from LocalEndpoint, and
        ' the listener is stopped so the port is free again.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim p = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    Private Shared Function FiServBezi() As Boolean
        Try
            ' The check matches by process name, so any FiServ process on the machine counts, not
            ' only the one this test started.
            Return Process.GetProcessesByName("FiServ").Length > 0
        Catch ex As InvalidOperationException
            Return True ' a process ended while the list was read
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Fm.Destroy()
        ' The stand-in ends on EXIT; the next test's driver must not find it still running.
        Dim Koniec = Now.AddSeconds(10)
        ' The loop polls every 50 ms for at most 10 seconds. If FiServ is still running after
        ' that, Dispose goes on anyway.
        While FiServBezi() AndAlso Now < Koniec
            Threading.Thread.Sleep(50)
        End While
        Okna.Dispose()
    End Sub

    <Fact>
    Public Sub Inicializacia_PingAStav()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.Ping() >= 0)
        Assert.Equal("FP_PS_MONITOR", Fm.Stav())
        Assert.Equal("0.45", Fm.Protokol)
        ' Protokol "0.45" and DPH_A 20 are what the process reports at start.
        Assert.Equal(20.0, Fm.DPH_A)
        Assert.Empty(Okna.Texty)
    End Sub

    Private Sub Predaj(Cena As Double)
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 2, Cena / 2, "A", "ks", ""))
        Assert.True(Fm.ParagonUzatvorit("", "", "Jana", 0, "Hotovosť"))
        Fm.ParagonZahodit()
    End Sub

    <Fact>
    Public Sub Paragon_PolozkyAPlatby()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 2, 1.5, "A", "ks", ""))
        Assert.True(Fm.ParagonPolozkaPridat("2", "Mlieko", 1, 0.99, "B", "l", "čerstvé"))
        Assert.True(Fm.ParagonPolozkaPridatZlava("3", "Zľava", 1, 0.49, "A", "", ""))
        Assert.True(Fm.ParagonUzatvorit("Obchod", "Ďakujeme", "Jana", 10, "Hotovosť"))
        Assert.True(Fm.Paragon_VytlacenyOK)
        ' 2 × 1.50 + 0.99 − 0.49 = 3.50, and there is one receipt.
        Assert.Equal(3.5, Fm.TotalZaDenObrat(), 2)
        Assert.Equal(1, Fm.TotalZaDenPocetBlockov())
        Dim Dnes = Now
        ' The first receipt of the day is kept as 0001.txt in today's Printer\yyyy\MM\dd folder.
        Assert.True(File.Exists(Path.Combine(Cesta, "Printer", Dnes.Year.ToString("0000"), Dnes.Month.ToString("00"), Dnes.Day.ToString("00"), "0001.txt")))
        Assert.Empty(Okna.Texty)
    End Sub

    <Fact>
    Public Sub Paragon_OdmietnutyTlaciarnou()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 1, 1.0, "A", "ks", ""))
        Assert.True(Fm.ParagonPolozkaPridatStorno("2", "Vrátenie", 1, 5.0, "A", "ks", ""))
        Assert.False(Fm.ParagonUzatvorit("", "", "", 0, "Hotovosť"))
        ' The −4.00 total (1.00 − 5.00) is refused. Code 1112 and its text are gathered and also
        ' appended to error.log, which is read in code page 1250 for the diacritics.
        Assert.Contains(Okna.Texty, Function(t) t.Contains("1112") AndAlso t.Contains("Záporná suma dokladu."))
        Assert.Contains("Kód   : 1112", File.ReadAllText(Path.Combine(Cesta, "error.log"), Text.Encoding.GetEncoding(1250)))
        Assert.Equal(0, Fm.TotalZaDenPocetBlockov())
    End Sub

    <Fact>
    Public Sub UhradaFaktury()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.JeMoznyPredajUhradaFa)
        Assert.True(Fm.ParagonUhradaFa("Úhrada FA 2026001", 120.5, "VS 2026001"))
        ' The builder is cleared before the multi payment is started.
        Fm.ParagonUhradaFaMultiZahodit()
        Assert.True(Fm.ParagonUhradaFaMultiVytvorit())
        Assert.True(Fm.ParagonUhradaFaMultiPolozkaPridat("FA 2026002", 30, ""))
        ' A negative line is accepted in the multi payment: 120.50 + 30 − 10 = 140.50 turnover.
        Assert.True(Fm.ParagonUhradaFaMultiPolozkaPridat("Dobropis 2026003", -10, ""))
        Assert.True(Fm.ParagonUhradaFaMultiUzatvorit("", "", "Jana"))
        Assert.Equal(140.5, Fm.TotalZaDenObrat(), 2)
        Assert.Empty(Okna.Texty)
    End Sub

    <Fact>
    Public Sub Zasuvka_VkladVyber()
        Assert.True(Fm.Inicializacia())
        Assert.True(Fm.ZasuvkaOtvorit(1))
        Assert.True(Fm.ZasuvkaVklad(50, "Ranný vklad"))
        Assert.True(Fm.ZasuvkaVyber(20, "Odvod"))
        Assert.Equal(50.0, Fm.TotalZaDenVklad(), 2)
        Assert.False(Fm.ZasuvkaOtvorit(3))
        ' Drawer 3 is refused, and the gathered text carries code 1102.
        Assert.Contains(Okna.Texty, Function(t) t.Contains("1102"))
    End Sub

    <Fact>
    Public Sub Uzavierky_XaZ()
        Assert.True(Fm.Inicializacia())
        Predaj(4)
        Assert.True(Fm.UzavierkaDennaPriebezna(""))
        Assert.Equal(4.0, Fm.TotalZaDenObrat(), 2)
        Assert.True(Fm.UzavierkaDenna("Koniec dňa"))
        Assert.Equal(0.0, Fm.TotalZaDenObrat(), 2)
        Assert.Equal(1999, Fm.ZostavajuceDU() + 200)
        ' The Z report is kept as DU_0001.txt in the year folder, numbered after the first
        ' closure.
        Dim Du = File.ReadAllText(Path.Combine(Cesta, "Printer", Now.Year.ToString("0000"), "DU_0001.txt"), Text.Encoding.GetEncoding(1250))
        Assert.Contains("DENNÁ UZÁVIERKA č. 1", Du)
        ' With no receipt since the Z report there is nothing to close.
        Assert.False(Fm.UzavierkaDenna(""))
        Assert.Contains(Okna.Texty, Function(t) t.Contains("denná uzávierka nie je potrebná"))
    End Sub

    <Fact>
    Public Sub Zurnal_AKopiaParagonu()
        Assert.True(Fm.Inicializacia())
        Predaj(3)
        Predaj(5)
        Dim Dnes = Now
        Assert.True(Fm.DuplikatParagonJournal(Dnes.Year, Dnes.Month, Dnes.Day, 2))
        Assert.True(Fm.DuplikatParagon(Dnes.Year, Dnes.Month, Dnes.Day, 2))
        ' Decimal points are turned into commas before the search, so the 5.00 sale matches with
        ' either separator.
        Assert.Contains("5,00", Fm.DuplikatParagonObsahSuboru(Dnes.Year, Dnes.Month, Dnes.Day, 2).Replace(".", ","))
        Dim Paragony As List(Of BinaryJournalItem) = Nothing
        Assert.True(Fm.VratParagonyPoslednehoObchodnehoDna(Paragony))
        Assert.Equal({3D, 5D}, Paragony.Select(Function(p) p.Sumar))
        ' The second receipt of the day is numbered 2.
        Assert.Equal(2, Paragony(1).Cislo)
        Assert.True(Fm.JournalExportClear())
        ' After JournalExportClear, the journal copy of receipt 2 is no longer found.
        Assert.False(Fm.DuplikatParagonJournal(Dnes.Year, Dnes.Month, Dnes.Day, 2))
    End Sub

    <Fact>
    Public Sub DatumCas_ADph()
        Assert.True(Fm.Inicializacia())
        Dim Novy = Now.AddMinutes(If(Now.Hour < 23, 30, -30)) ' within today's business day: a receipt on the next day waits for the daily closing
        Assert.True(Fm.DatumCasNastav(Novy.ToString("yyyyMMddHHmmss")))
        ' The read-back time may be at most one second earlier than the time set, or up to a
        ' minute later.
        Assert.InRange((Fm.DatumCasVrat() - Novy).TotalSeconds, -1, 60)
        Assert.True(Fm.DPH_Nastavit(23, 19, 5))
        ' Inicializacia reads the rates again, so DPH_A shows the new 23.
        Assert.True(Fm.Inicializacia())
        Assert.Equal(23.0, Fm.DPH_A)
        Predaj(2)
        ' Rates change only between business days.
        Assert.False(Fm.DPH_Nastavit(20, 10, 5))
        Assert.Contains(Okna.Texty, Function(t) t.Contains("dennú uzávierku"))
    End Sub

    <Fact>
    Public Sub ServisnaPrehliadka_Upozornenie()
        Assert.True(Fm.Inicializacia())
        Assert.Empty(Okna.Typy)
        ' The start planned the inspection 366 days after fiscalization; the printer's clock is
        ' moved past it and the next start shows the warning form.
        Assert.True(Fm.DatumCasNastav(Now.AddDays(400).ToString("yyyyMMddHHmmss")))
        Assert.True(Fm.Inicializacia())
        ' With the clock 400 days ahead, this start opens frmServisnaPrehliadka, which Okna.Typy
        ' records.
        Assert.Contains(GetType(frmServisnaPrehliadka), Okna.Typy)
    End Sub
End Class
