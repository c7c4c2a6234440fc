''' <summary>
''' FiscalEcoSun on the emulator (040), as the sale screen drives it: Start for this computer's register (tFiskalPokladna of
''' type Emulator, the SHOP settings naming the emulator and its directory), then a receipt of several items with a
''' discount, paid partly in cash and partly by card. The emulator writes the receipt as text under the configured
''' directory (Printer\yyyy\MM\dd\) and keeps its counters in pokladna.dat.
''' </summary>
Public Class FiscalEmulatorTesty
    Implements IClassFixture(Of T041bProstredie)

    Private ReadOnly p As T041bProstredie

    Public Sub New(prostredie As T041bProstredie)
        p = prostredie
    End Sub

    <Fact>
    Public Sub BlocekSoZlavouHotovostouAKartou()
        Dim adresar = Path.Combine(p.Adresar, "Emulator")
        Dim shop = p.App.Nastavenia.PocitacShop
        shop.FiscalTyp = FiscalEcoSun.eTypFiscal.Emulator
        shop.EmulatorCesta = adresar
        shop.EmulatorTlaciaren = "Bločková tlačiareň"
        shop.EmulatorRezim = FiscalEcoSun.eEmulatorRezim.SK
        shop.EmulatorKodPokladne = "88812345678900042"
        Using uow As New UnitOfWorkEcoSun(p.App)
            Dim pocitac As New tPocitac(uow) With {.PocitacID = Systemove.VratPocitacID(), .Nazov = "Pokladňa"}
            Dim pokladna As New tFiskalPokladna(uow) With {.Typ = FiscalEcoSun.eTypFiscal.Emulator, .Pocitac = pocitac, .Aktivna = True,
                .DKP = "E-812345678900042", .SN = "DEMO-001"}
            Dim firma As New tOrganizacia(uow) With {.Nazov = "Predajňa s.r.o.", .ICO = "35757442", .DIC = "2020202020"}
            uow.CommitChanges()
            p.App.Nastavenia.Global.VlastnaOrganizacia = p.App.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
        End Using

        Using fiscal As New FiscalEcoSun
            Dim chyba As String = ""
            Assert.True(fiscal.Start(p.App, False, chyba), chyba)
            Assert.True(fiscal.ParagonVytvorit())
            Assert.True(fiscal.ParagonPolozkaPridat("1", "Chlieb", 2, 1.5, "A"c, "ks", ""))
            Assert.True(fiscal.ParagonPolozkaPridat("2", "Mlieko", 3, 0.99, "B"c, "ks", ""))
            Assert.True(fiscal.ParagonPolozkaPridatZlava("3", "Zľava", 1, 0.47, "A"c, "", ""))
            fiscal.ParagonPlatidlaInicializacia(5.5D)
            Assert.True(fiscal.ParagonPlatidlaPridatHotovost(2.5D))
            Assert.True(fiscal.ParagonPlatidlaPridatKarta(3D))
            Assert.True(fiscal.ParagonUzatvorit(Nothing, "Hlavička", "Ďakujeme", "Predavač 1", 0, "", 0, Now, "", Now, 0D))
        End Using

        Dim subor = Assert.Single(Directory.GetFiles(Path.Combine(adresar, "Printer", Now.ToString("yyyy"), Now.ToString("MM"), Now.ToString("dd"))))
        Dim text = File.ReadAllText(subor)
        Assert.Contains("Chlieb", text)
        Assert.Contains("Mlieko", text)
        Assert.Contains("Zľava", text)
        ' Drivers take a discount as a positive amount and subtract it: rate A 3.00 - 0.47, rate B 2.97, in all 5.50.
        Assert.Matches("A 23% +\S+ +\S+ +" & 2.53D.ToString("N2"), text)
        Assert.Matches("B  5% +\S+ +\S+ +" & 2.97D.ToString("N2"), text)
        Assert.Matches("SPOLU +" & 5.5D.ToString("N2") & " €", text)
        Assert.Matches("HOTOVOST +" & 2.5D.ToString("N2"), text)
        Assert.Matches("KARTA +" & 3D.ToString("N2"), text)
        Assert.True(File.Exists(Path.Combine(adresar, "pokladna.dat")))
    End Sub
End Class
