' Checks that the stock-card list's terminal button sends a warehouse's cards to the Brinotia
' HT630. The test creates one warehouse with two cards and sets the computer's HT630 settings. It
' then opens the card grid, picks that warehouse and clicks the button while capturing messages.
' Afterwards it reads the terminal folder: it expects a text list with one EAN-led line per card,
' and a lookup table whose header count is 2.
Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The card list sent to the Brinotia HT630 data terminal (014 TerminalEanBrinotiaHT630.ExportKartyVsetko): BConvert
''' (stubs/BrinotiaBConvert) turns export\ciselnik.txt into its lookup table, then PtComm3 (stubs/BrinotiaPtComm) loads
''' both into the terminal.
''' </summary>
Public Class TerminalEanHT630ExportTesty

    ''' <summary>
    ''' Two stock cards with their EAN codes in one warehouse. "Skladové karty" (GridKartaSkladova, 002 uPanelGridKarta), that
    ''' warehouse picked, its "terminal" button: the terminal holds ciselnik.txt with a line per card (EAN;name;price)
    ''' and the lookup table ciselnik.blt, and no message list is shown.
    ''' </summary>
    <Fact>
    Public Sub HT630_ExportKariet_DoTerminalu()
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            Dim sync = Path.Combine(s.Adresar, "brinotia")
            Directory.CreateDirectory(sync)
            ' The settings point BrinotiaAdresar at sync, so the stub programs are copied from the
            ' test output into that folder.
            For Each program In {"PtComm3.exe", "BConvert.exe"}
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program), Path.Combine(sync, program))
            Next
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' Declared outside the Using, so the warehouse key outlives the disposed
                        ' unit of work and can be passed to NastavVybranySklad.
                        Dim skladOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            For Each k In {({"SKR-10", "Skrutka M10", "8586000000017"}), ({"MAT-10", "Matica M10", "8586000000024"})}
                                Dim katalog As New tKatalog(uow) With {.Cislo = k(0), .Nazov = k(1), .EAN = k(2), .MJ = mj}
                                Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = k(0), .Nazov = k(1)}
                            Next
                            ' Committed before the grid opens, so the cards and warehouse are
                            ' stored by the time the export reads them.
                            uow.CommitChanges()
                            skladOid = sklad.Oid
                        End Using
                        With s.AppData.Nastavenia.Pocitac
                            .BrinotiaHT630Zapnuty = True
                            .BrinotiaAdresar = sync
                            ' With EAN as the key field, each exported line starts with the EAN,
                            ' which the assertions below rely on.
                            .BrinotiaKlucovePole = tNastaveniaEcoSunPocitac.eKlucovePole.EAN
                            .BrinotiaComPort = 1
                            .BrinotiaAdresa = "1"
                        End With
                        SkladPohybyTesty.ZapniSklad(s)
                        ' A bare BarButtonItem whose Name matches the menu entry makes
                        ' ClickSpustForm open the stock-card grid as the menu would.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISEvidenciaSkladoveKarty"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridKartaSkladova)().FirstOrDefault())
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridKarta", True).First(), uPanelGridKarta)
                        panel.VyberSkladuHelper.NastavVybranySklad(skladOid)
                        Dim tlacidlo = panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemTerminalEan")
                        ' Checked before the click, so a hidden button fails here instead of
                        ' surfacing later as missing files.
                        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, tlacidlo.Visibility)
                        ' Only messages raised by the export itself are captured; the list must
                        ' stay empty.
                        Using ZachytPravidla(pravidla)
                            tlacidlo.PerformClick()
                        End Using
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Dim ciselnik = Path.Combine(sync, "terminal", "ciselnik.txt")
            Assert.True(File.Exists(ciselnik), "the card list did not reach the terminal")
            ' Blank lines are dropped, then the rows are sorted: "…017" sorts before "…024", so
            ' riadky(0) is the screw and riadky(1) the nut.
            Dim riadky = File.ReadAllLines(ciselnik).Where(Function(r) r.Length > 0).OrderBy(Function(r) r).ToList()
            Assert.Equal(2, riadky.Count)
            ' StartsWith leaves out the trailing price field, whose value the test does not fix.
            Assert.StartsWith("8586000000017;Skrutka M10;", riadky(0))
            Assert.StartsWith("8586000000024;Matica M10;", riadky(1))
            Dim tabulka = Path.Combine(sync, "terminal", "ciselnik.blt")
            Assert.True(File.Exists(tabulka), "the converted lookup table did not reach the terminal")
            ' The table's first four bytes are read as an Int32 and must equal the two exported
            ' cards.
            Using citaj As New BinaryReader(File.OpenRead(tabulka))
                Assert.Equal(2, citaj.ReadInt32())
            End Using
        End Using
    End Sub
End Class
