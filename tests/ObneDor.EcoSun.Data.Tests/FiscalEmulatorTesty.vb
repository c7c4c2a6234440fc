''' <summary>
''' FiscalEcoSun on the emulator (040), as the sale and cash-desk screens drive it: Start for this computer's register
''' (tFiskalPokladna of type Emulator, the SHOP settings naming the emulator and its directory), then the receipt calls.
''' The emulator writes receipts as text under the configured directory (Printer\yyyy\MM\dd\), closures as
''' Printer\yyyy\DU_nnnn.txt, and keeps its counters in pokladna.dat. Each test has its own emulator directory.
''' </summary>
Public Class FiscalEmulatorTesty
    Implements IClassFixture(Of T041bProstredie)

    Private ReadOnly p As T041bProstredie

    Public Sub New(prostredie As T041bProstredie)
        p = prostredie
    End Sub

    Private Function Spusti(adresar As String) As FiscalEcoSun
        Dim shop = p.App.Nastavenia.PocitacShop
        shop.FiscalTyp = FiscalEcoSun.eTypFiscal.Emulator
        shop.EmulatorCesta = adresar
        shop.EmulatorTlaciaren = "Bločková tlačiareň"
        shop.EmulatorRezim = FiscalEcoSun.eEmulatorRezim.SK
        shop.EmulatorKodPokladne = "88812345678900042"
        If FiscalEcoSun.VratAktualnaFiskalPokladna(p.App) Is Nothing Then
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim pocitac As New tPocitac(uow) With {.PocitacID = Systemove.VratPocitacID(), .Nazov = "Pokladňa"}
                ' A register left open (no ostry.fm in its directory) prints its code as E- and the code's last 15 digits.
                Dim pokladna As New tFiskalPokladna(uow) With {.Typ = FiscalEcoSun.eTypFiscal.Emulator, .Pocitac = pocitac, .Aktivna = True,
                    .DKP = "E-812345678900042", .SN = "DEMO-001"}
                Dim firma As New tOrganizacia(uow) With {.Nazov = "Predajňa s.r.o.", .ICO = "35757442", .DIC = "2020202020"}
                uow.CommitChanges()
                p.App.Nastavenia.Global.VlastnaOrganizacia = p.App.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
            End Using
        End If
        Dim fiscal As New FiscalEcoSun
        Dim chyba As String = ""
        Assert.True(fiscal.Start(p.App, False, chyba), chyba)
        ' The emulator answers a refused document with a message box; the test reads the refusal from the call instead.
        ObneDor.FiscalModul.Emulator.Extensions.Validacia.ZobrazMessageBox = False
        Return fiscal
    End Function

    ''' <summary>The calls of the sale screens: receipt, items with their VAT letters, a discount, the tenders, close.</summary>
    Private Shared Sub Blocek(fiscal As FiscalEcoSun)
        Assert.True(fiscal.ParagonVytvorit())
        Assert.True(fiscal.ParagonPolozkaPridat("1", "Chlieb", 2, 1.5, "A"c, "ks", ""))
        Assert.True(fiscal.ParagonPolozkaPridat("2", "Mlieko", 3, 0.99, "B"c, "ks", ""))
        ' Drivers take a discount as a positive amount and subtract it.
        Assert.True(fiscal.ParagonPolozkaPridatZlava("3", "Zľava", 1, 0.47, "A"c, "", ""))
        fiscal.ParagonPlatidlaInicializacia(5.5D)
        Assert.True(fiscal.ParagonPlatidlaPridatHotovost(2.5D))
        Assert.True(fiscal.ParagonPlatidlaPridatKarta(3D))
        Assert.Equal(5.5, fiscal.Paragon_SumaCelkom(), 2)
        ' Closed as the sale screens close it (002 ShopPredajMini.BlocekTlac): the total as the amount paid.
        Assert.True(fiscal.ParagonUzatvorit(Nothing, "Hlavička", "Ďakujeme", "Predavač 1", fiscal.Paragon_SumaCelkom(), "Zaplatené", 0, Nothing, String.Empty, Nothing, 0))
    End Sub

    <Fact>
    Public Sub BlocekSoZlavouHotovostouAKartou()
        Dim adresar = Path.Combine(p.Adresar, "EmulatorBlocek")
        Using fiscal = Spusti(adresar)
            Blocek(fiscal)
        End Using

        Dim subor = Assert.Single(Directory.GetFiles(Path.Combine(adresar, "Printer", Now.ToString("yyyy"), Now.ToString("MM"), Now.ToString("dd"))))
        Dim text = File.ReadAllText(subor)
        Assert.Contains("Chlieb", text)
        Assert.Contains("Mlieko", text)
        Assert.Contains("Zľava", text)
        ' Rate A 3.00 - 0.47, rate B 2.97, in all 5.50.
        Assert.Matches("A 23% +\S+ +\S+ +" & 2.53D.ToString("N2"), text)
        Assert.Matches("B  5% +\S+ +\S+ +" & 2.97D.ToString("N2"), text)
        Assert.Matches("SPOLU +" & 5.5D.ToString("N2") & " €", text)
        Assert.Matches("HOTOVOST +" & 2.5D.ToString("N2"), text)
        Assert.Matches("KARTA +" & 3D.ToString("N2"), text)
        Assert.True(File.Exists(Path.Combine(adresar, "pokladna.dat")))
    End Sub

    <Fact>
    Public Sub OdmietnutyBlocekAUzavierkyXaZ()
        Dim adresar = Path.Combine(p.Adresar, "EmulatorUzavierky")
        Using fiscal = Spusti(adresar)
            ' A receipt without items is refused: the call answers False and nothing is written.
            Assert.True(fiscal.ParagonVytvorit())
            Assert.False(fiscal.ParagonUzatvorit(Nothing, "Hlavička", "", "Predavač 1", 0, "", 0, Now, "", Now, 0D))
            Assert.False(Directory.Exists(Path.Combine(adresar, "Printer", Now.ToString("yyyy"), Now.ToString("MM"))))

            Blocek(fiscal)
            Assert.Equal(5.5, fiscal.TotalZaDenPredaj(), 2)
            ' Cash in and out: the drawer holds the receipt's 2.50 in cash, plus 10.00, less 4.00.
            Assert.True(fiscal.ZasuvkaVklad(10, "Vklad"))
            Assert.True(fiscal.ZasuvkaVyber(4, "Výber"))
            Assert.Equal(10, fiscal.TotalZaDenVklad(), 2)
            Assert.Equal(4, fiscal.TotalZaDenVyber(), 2)

            Dim du = Path.Combine(adresar, "Printer", Now.ToString("yyyy"), "DU_0001.txt")
            ' X closure: the day's figures are printed and kept.
            Assert.True(fiscal.UzavierkaDennaPriebezna(""))
            Assert.Matches("Obrat +1 +" & 5.5D.ToString("N2"), File.ReadAllText(du))
            Assert.Matches("Koncový zostatok CHDÚ +" & 8.5D.ToString("N2"), File.ReadAllText(du))
            Assert.Equal(5.5, fiscal.TotalZaDenPredaj(), 2)

            ' Z closure: printed, then the day starts again from zero under the next closure number.
            Assert.True(fiscal.UzavierkaDenna(""))
            Assert.Matches("Obrat +1 +" & 5.5D.ToString("N2"), File.ReadAllText(du))
            Assert.Equal(0, fiscal.TotalZaDenPredaj(), 2)
            Assert.Equal(2, fiscal.Paragon_CisloDU())
        End Using
    End Sub
End Class
