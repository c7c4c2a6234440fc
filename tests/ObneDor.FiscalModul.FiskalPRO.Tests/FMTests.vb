<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The FiskalPRO driver as the program (FiscalEcoSun) creates and calls it: FM with the LAN address
''' and port from the settings (here the register stand-in on 127.0.0.1), model FACR (TX).
''' </summary>
Public Class FMTests

    ''' <summary>
    ''' Uses the temp path, the server's port and model FACR; Stav_a_udaje_pokladne shows that
    ''' Protokol then reports TX.
    ''' </summary>
    Private Shared Function NoveFM(server As FiskalProServer) As FM
        Dim fm As New FM(IO.Path.GetTempPath(), "127.0.0.1", server.Port, 0, FiskalProTyp.FACR)
        ' FM switches message boxes on; a test run has nobody to close them.
        Dialog.ZobrazMessageBox = False
        Return fm
    End Function

    Private Shared Function Pripojene(server As FiskalProServer) As FM
        Dim fm = NoveFM(server)
        ' These identification values are the ones ICO, DIC and IcDPH read back in
        ' Stav_a_udaje_pokladne.
        Assert.True(fm.Inicializacia(New IdentifikacneUdajePodnikatela("12345678", "2021234567", "SK2021234567", String.Empty)))
        Return fm
    End Function

    ''' <summary>
    ''' Records one 2.50 sale (2 × 1.25) paid exactly in cash. It returns the close result so
    ''' callers can assert Item1.
    ''' </summary>
    Private Shared Function Blocek(fm As FM) As Tuple(Of Boolean, String)
        fm.ParagonVytvorit()
        fm.ParagonPolozkaPridat("1", "Chlieb", 2, 1.25, "A"c, "ks", "")
        fm.Paragon_PlatidlaInicializacia(2.5D)
        fm.Paragon_PlatidlaPridatHotovost(2.5D)
        Return fm.ParagonUzatvorit("", "", "", 0, Now)
    End Function

    <Fact>
    Public Sub Inicializacia_a_test_spojenia()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            Assert.True(fm.TestKomunikacie().Item1)
            ' The test only requires Ping to be non-negative.
            Assert.True(fm.Ping() >= 0)
            Assert.True(fm.Destroy())
        End Using
        ' Nothing listens on the port any more.
        Dim port As Integer
        ' A server that is opened and disposed at once leaves a port number that nothing listens
        ' on. Inicializacia against that port fails and Stav reports "Chyba".
        Using server As New FiskalProServer()
            port = server.Port
        End Using
        Dim nikto As New FM(IO.Path.GetTempPath(), "127.0.0.1", port, 0, FiskalProTyp.FACR)
        Dialog.ZobrazMessageBox = False
        Assert.False(nikto.Inicializacia())
        Assert.Equal("Chyba", nikto.Stav())
    End Sub

    <Fact>
    Public Sub Inicializacia_opravi_lokacie_registra()
        Using server As New FiskalProServer()
            ' The test sets location 6467 to "0". The first Inicializacia fails but leaves "1"
            ' there, so the second one succeeds.
            server.Register.Locations(6467) = "0"
            Dim fm = NoveFM(server)
            Assert.False(fm.Inicializacia())
            Assert.Equal("1", server.Register.Locations(6467))
            Assert.True(fm.Inicializacia())
        End Using
    End Sub

    <Fact>
    Public Sub Stav_a_udaje_pokladne()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            Assert.Equal("OK", fm.Stav())
            Assert.Equal(server.Register.SerialNumber, fm.SN())
            Assert.Equal(server.Register.Dkp, fm.DKP())
            Assert.Equal("12345678", fm.ICO())
            Assert.Equal("2021234567", fm.DIC())
            Assert.Equal("SK2021234567", fm.IcDPH())
            Assert.Equal(server.Register.CertificateValidTo.Date, fm.ExpiraciaAU)
            Assert.False(fm.TlaciarenExterna())
            Assert.Equal(FiskalProTyp.TX, fm.Protokol())
            ' Right after connecting, the receipt number is 1 and the closure counter is 0.
            Assert.Equal(1, fm.Paragon_Cislo)
            Assert.Equal(0, fm.Paragon_CisloDU)
            Assert.True(fm.MozemRobitPlatbyQrKodom().Item1)
        End Using
    End Sub

    <Fact>
    Public Sub Blocek_s_polozkami_zlavou_a_dvoma_platbami()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            Assert.True(fm.ParagonVytvorit())
            Assert.True(fm.ParagonPolozkaPridat("1", "Chlieb", 2, 1.25, "A"c, "ks", ""))
            Assert.True(fm.ParagonPolozkaPridat("2", "Mlieko", 1, 0.99, "B"c, "l", ""))
            ' The lines come to 2.50, 0.99 and 2.10 (0.25 × 8.40). Less the 0.50 discount, that
            ' gives 5.09.
            Assert.True(fm.ParagonPolozkaPridat("3", "Syr", 0.25, 8.4, "A"c, "kg", ""))
            Assert.True(fm.ParagonPolozkaPridatZlava("4", "Zľava syr", 1, 0.5, "A"c, "ks", ""))
            Assert.Equal(5.09, fm.Paragon_SumaCelkom(), 2)
            ' VAT buckets of the receipt: A 23 % holds 4.10 with the discount, B 5 % holds 0.99.
            Assert.Equal(0.77D, fm.Paragon_PolozkaDph_Dph("A"c))
            ' VAT is taken from the gross. A: 4.10 × 23 / 123 ≈ 0.767, which rounds to 0.77 tax
            ' and leaves a base of 3.33. B: 0.99 × 5 / 105 ≈ 0.047, which leaves a base of 0.94.
            Assert.Equal(3.33D, fm("A"c))
            Assert.Equal(0.94D, fm("B"c))
            Assert.True(fm.Paragon_PlatidlaInicializacia(5.09D))
            Assert.True(fm.Paragon_PlatidlaPridatKarta(3D))
            ' The card's 3.00 leaves 2.09 due in cash, and 2.10 is handed over.
            Assert.True(fm.Paragon_PlatidlaPridatHotovost(2.1D))
            ' The cash part 2.09 is rounded to 2.10.
            Assert.Equal(0.01D, fm.Paragon_PlatidlaZaokruhlenie())
            ' 3.00 + 2.10 covers 5.09 together with the 0.01 rounding, so nothing remains to pay.
            Assert.Equal(0D, fm.Paragon_PlatidlaZostava())

            Dim vysledok = fm.ParagonUzatvorit("Predajňa", "Ďakujeme", "Pokladník Jano", 0, Now)

            Assert.True(vysledok.Item1, vysledok.Item2)
            Dim doklad = server.Register.Journal.Single()
            Assert.Equal(0, doklad.Type)
            Assert.Equal(1, doklad.EKasaNumber)
            Assert.Equal(fm.UID(), doklad.Uid)
            Assert.Equal(5.09D, doklad.Total.Value)
            Assert.Equal(0.01D, doklad.Rounding)
            Assert.Equal({"Chlieb", "Mlieko", "Syr", "Zľava syr"}, doklad.Items.Select(Function(i) i.Text))
            Assert.Equal(-0.5D, doklad.Items.Last().Amount)
            ' Each payment is shown as index:amount:digital type. Cash is listed as index 1,
            ' before the card at index 2.
            Assert.Equal({"1:2.10:0", "2:3.00:2"}, doklad.Payments.Select(Function(p) $"{p.Index}:{p.Amount:0.00}:{p.DigitalType}"))
            Assert.Equal({"Ďakujeme", "Pokladník Jano"}, doklad.Footer.Values)
            Assert.Equal("Predajňa", doklad.Header)
            Assert.Contains(2, server.Register.DrawerOpenings)
            ' After the first receipt, Paragon_ID gives "2".
            Assert.Equal("2", fm.Paragon_ID())
        End Using
    End Sub

    <Fact>
    Public Sub Blocek_odmietnuty_pre_prazdnu_polozku_a_neznamu_sadzbu_DPH()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            fm.ParagonVytvorit()
            ' An empty name, an empty code or a zero price is refused with False. An unknown VAT
            ' letter such as X throws instead.
            Assert.False(fm.ParagonPolozkaPridat("1", "", 1, 1, "A"c, "ks", ""))
            Assert.False(fm.ParagonPolozkaPridat("", "Chlieb", 1, 1, "A"c, "ks", ""))
            Assert.False(fm.ParagonPolozkaPridat("1", "Chlieb", 1, 0, "A"c, "ks", ""))
            Assert.Throws(Of TovarovaPolozka.ExceptionDphIndex)(Function() fm.ParagonPolozkaPridat("1", "Chlieb", 1, 1, "X"c, "ks", ""))
            ' A receipt without items never reaches the register.
            Assert.False(fm.ParagonUzatvorit("", "", "", 0, Now).Item1)
            ' Register.Open stays Null.
            Assert.Null(server.Register.Open)
            ' A VAT letter the driver knows but the register has no rate for (G = 7) is refused by the register.
            fm.ParagonVytvorit()
            fm.ParagonPolozkaPridat("1", "Chlieb", 1, 1, "G"c, "ks", "")
            Dim vysledok = fm.ParagonUzatvorit("", "", "", 0, Now)
            Assert.False(vysledok.Item1)
            ' The register's refusal reaches the caller in Item2, which contains "27".
            Assert.Contains("27", vysledok.Item2)
            Assert.Empty(server.Register.Journal)
        End Using
    End Sub

    <Fact>
    Public Sub Uhrada_faktury_jednej_aj_viacerych()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            ' The third argument is empty, yet the register's InvoiceReference below is 2026001,
            ' the number in the text.
            Dim vysledok = fm.ParagonUhradaFa("Faktúra 2026001", 50, "")
            Assert.True(vysledok.Item1, vysledok.Item2)
            Dim faktura = server.Register.Journal.Last()
            Assert.Equal(10, faktura.Type)
            Assert.Equal("2026001", faktura.InvoiceReference)
            Assert.Equal(50D, faktura.Total.Value)
            ' The single item of the payment carries Vat 5.
            Assert.Equal(5, faktura.Items.Single().Vat)

            Assert.True(fm.ParagonUhradaFaMultiVytvorit())
            ' As above, the builder still holds the first payment.
            fm.ParagonUhradaFaMultiZahodit()
            Assert.True(fm.ParagonUhradaFaMultiPolozkaPridat("Faktúra 2026002", 30, ""))
            Assert.True(fm.ParagonUhradaFaMultiPolozkaPridat("Faktúra 2026003", 12.4, ""))
            ' 30 + 12.40 = 42.40, which is then split into 40 by card and 2.40 in cash.
            Assert.Equal(42.4D, fm.ParagonUhradaFaMulti_SumaCelkom())
            Assert.True(fm.ParagonUhradaFaMulti_PlatidlaInicializacia(42.4D))
            Assert.True(fm.ParagonUhradaFaMulti_PlatidlaPridatKarta(40D))
            Assert.True(fm.ParagonUhradaFaMulti_PlatidlaPridatHotovost(2.4D))
            vysledok = fm.ParagonUhradaFaMultiUzatvorit("", "", "")
            Assert.True(vysledok.Item1, vysledok.Item2)
            Dim multi = server.Register.Journal.Last()
            Assert.Equal(10, multi.Type)
            ' The multi payment holds both items but only the last invoice's reference, 2026003.
            Assert.Equal("2026003", multi.InvoiceReference)
            Assert.Equal(2, multi.Items.Count)
            Assert.Equal(42.4D, multi.Payments.Sum(Function(p) p.Amount))
            ' EKasaNumber 2 follows the single payment's 1.
            Assert.Equal(2, multi.EKasaNumber)
        End Using
    End Sub

    <Fact>
    Public Sub Vklad_vyber_a_zasuvka()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            Assert.True(fm.ZasuvkaVklad(100, "Ranný vklad"))
            Assert.True(fm.ZasuvkaVyber(30, "Odvod"))
            Assert.True(fm.ZasuvkaOtvorit(1))
            ' The deposit is journal type 20 and the withdrawal type 21. Opening the drawer adds
            ' no journal entry.
            Assert.Equal({20, 21}, server.Register.Journal.Select(Function(d) d.Type))
            Assert.Equal("Ranný vklad", server.Register.Journal(0).Texts.Single())
            Assert.Equal(100.0, fm.TotalZaDenVklad())
            Assert.Equal(30.0, fm.TotalZaDenVyber())
            Assert.Equal(1, fm.TotalZaDenPocetVklad())
            Assert.Equal(1, fm.TotalZaDenPocetVyber())
            ' The register counts three drawer openings in all across the deposit, the withdrawal
            ' and the explicit open.
            Assert.Equal(3, server.Register.DrawerOpenings.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Uzavierky_X_a_Z()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            Assert.True(Blocek(fm).Item1)
            Assert.True(fm.UzavierkaDennaPriebezna("Priebežná"))
            ' The X printout shows the 2.50 turnover of the one Blocek, and no Z report is
            ' created.
            Assert.Contains(server.Register.Printouts, Function(p) p.StartsWith("PRIEBEŽNÁ UZÁVIERKA (X)") AndAlso p.Contains("Obrat: 2.50"))
            Assert.Empty(server.Register.ZReports)
            Assert.True(fm.UzavierkaDenna("Koniec dňa"))
            ' The first Z report is number 1, and Paragon_CisloDU follows it to 1.
            Assert.Equal(1, server.Register.ZReports.Single().Number)
            Assert.Equal(1, fm.Paragon_CisloDU)
            ' The note after each closure is printed as a non-fiscal document.
            Assert.Equal({"Priebežná", "Koniec dňa"}, server.Register.Journal.Where(Function(d) d.Type = 30).Select(Function(d) d.Texts.Single()))
            ' The day's turnover is back to 0 after the Z report.
            Assert.Equal(0.0, fm.TotalZaDenObrat())
        End Using
    End Sub

    <Fact>
    Public Sub Duplikat_posledneho_dokladu()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            Assert.False(fm.DuplikatParagon())
            Assert.True(Blocek(fm).Item1)
            Assert.True(fm.DuplikatParagon())
            Assert.Equal("KÓPIA" & vbLf & server.Register.Journal.Single().ToString(), server.Register.Printouts.Last())
        End Using
    End Sub

    <Fact>
    Public Sub Denne_suctovanie()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            ' ParagonUhradaFa builds on the receipt builder as it stands, so it goes first here.
            Assert.True(fm.ParagonUhradaFa("Faktúra 77", 40, "").Item1)
            Assert.True(Blocek(fm).Item1)
            Assert.True(Blocek(fm).Item1)
            ' 40 + 2 × 2.50 = 45.00 turnover, with sales (5.00) and the invoice payment (40.00)
            ' counted apart.
            Assert.Equal(45.0, fm.TotalZaDenObrat())
            Assert.Equal(5.0, fm.TotalZaDenPredaj())
            Assert.Equal(40.0, fm.TotalZaDenUhradaFaktury())
            Assert.Equal(2, fm.TotalZaDenPocetPredaj())
            Assert.Equal(1, fm.TotalZaDenPocetUhradaFaktury())
            Assert.True(fm.UzavierkaDenna(""))
            Assert.Equal(0.0, fm.TotalZaDenPredaj())
            ' The grand total keeps the 45.00 that the Z report took out of the day totals.
            Assert.Equal(45.0, fm.TotalZaCelkom())
        End Using
    End Sub

    <Fact>
    Public Sub Datum_cas_a_nastavenia_DPH()
        Using server As New FiskalProServer()
            Dim fm = Pripojene(server)
            ' A time in yyyyMMddHHmmss form is accepted, and reading it back allows 10 seconds of
            ' drift.
            Assert.True(fm.DatumCasNastav("20261224103000"))
            Dim cas = fm.DatumCasVrat()
            Assert.InRange(cas, #12/24/2026 10:30:00 AM#, #12/24/2026 10:30:10 AM#)
            ' A time in any other form, such as this one, is refused.
            Assert.False(fm.DatumCasNastav("24.12.2026 10:30"))
            ' DPH_ZHora is True after connecting and keeps whatever value is set.
            Assert.True(fm.DPH_ZHora)
            fm.DPH_ZHora = False
            Assert.False(fm.DPH_ZHora)
            Assert.True(fm.DPH_Nastavit(23, 5, 0))
            Assert.True(fm.PlatcaDane())
        End Using
    End Sub

    <Fact>
    Public Sub Chyba_licencie_DPH_2025_zablokuje_pokladnu()
        Using server As New FiskalProServer()
            ' With this register flag off, the register accepts the first receipt and then reports
            ' Blocked.
            server.Register.DphLicence2025 = False
            Dim fm = Pripojene(server)
            ' The register takes the receipt and then reports the missing licence.
            Assert.True(Blocek(fm).Item1)
            Assert.True(server.Register.Blocked)
            Assert.Equal("Chyba", fm.Stav())
            ' Once the register is blocked, ParagonVytvorit, ZasuvkaVklad and Reset all return
            ' False. The journal keeps only the one receipt.
            Assert.False(fm.ParagonVytvorit())
            Assert.False(fm.ZasuvkaVklad(10, ""))
            Assert.False(fm.Reset(Nothing))
            Assert.Single(server.Register.Journal)
        End Using
    End Sub

End Class
