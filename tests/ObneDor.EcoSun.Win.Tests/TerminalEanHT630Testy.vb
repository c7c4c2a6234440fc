Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The Brinotia HT630 data terminal (014 TerminalEanBrinotiaHT630), picked in the computer's settings: a document's items
''' panel (002 uPanelGridPol) has the terminal's communication program PtComm3 (stubs/BrinotiaPtComm, in the
''' synchronisation folder) upload the scanned "code;quantity" rows into import/&lt;kind&gt; and reads them into the lines.
''' </summary>
Public Class TerminalEanHT630Testy

    ''' <summary>
    ''' Two stock cards with their EAN codes; the terminal holds prijem.txt with the first scanned 12 times, the second 5.
    ''' "Interný príjem": Nový, type and warehouse, the items panel's "terminal" button, the warehouse picked in the
    ''' program's dialog, "vymazať doklad z terminálu?" answered Yes: the lines hold both cards with their quantities, the
    ''' file is gone from the terminal and archived as read.
    ''' </summary>
    <Fact>
    Public Sub HT630_NaskenovaneKody_PolozkyDokladu()
        Dim karty(1) As Guid
        Dim pravidla As New List(Of String)
        Dim hlasky As New List(Of String)
        Using s As New EcoSunStart()
            Dim sync = Path.Combine(s.Adresar, "brinotia")
            Directory.CreateDirectory(Path.Combine(sync, "terminal"))
            For Each program In {"PtComm3.exe", "BConvert.exe"}
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program), Path.Combine(sync, program))
            Next
            File.WriteAllText(Path.Combine(sync, "terminal", "prijem.txt"), "8586000000017;12" & vbCrLf & "8586000000024;5" & vbCrLf)
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim skladOid, typPI As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Železiarstvo Zvolen s.r.o.", .ICO = "31333532"}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            For Each k In {({"SKR-10", "Skrutka M10", "8586000000017"}), ({"MAT-10", "Matica M10", "8586000000024"})}
                                Dim katalog As New tKatalog(uow) With {.Cislo = k(0), .Nazov = k(1), .EAN = k(2), .DphSadzba = dph, .MJ = mj}
                                Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = k(0), .Nazov = k(1)}
                                karty(If(k(0) = "SKR-10", 0, 1)) = karta.Oid
                            Next
                            typPI = SkladPohybyTesty.Typ(uow, eTpoh.PI).Oid
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            skladOid = sklad.Oid
                        End Using
                        ' The computer's settings (parPeriferiaBrinotiaHT630): the terminal on, its folder, key, port, address.
                        With s.AppData.Nastavenia.Pocitac
                            .BrinotiaHT630Zapnuty = True
                            .BrinotiaAdresar = sync
                            .BrinotiaKlucovePole = tNastaveniaEcoSunPocitac.eKlucovePole.EAN
                            .BrinotiaComPort = 1
                            .BrinotiaAdresa = "1"
                        End With
                        SkladPohybyTesty.ZapniSklad(s)
                        DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                                           hlasky.Add(text)
                                                                           Return If(buttons = MessageBoxButtons.YesNo, DialogResult.Yes, DialogResult.OK)
                                                                       End Function
                        Try
                            Using ZachytPravidla(pravidla)
                                Using KedSaOtvori(Of DialogVyberSklad)(
                                    Sub(f)
                                        Dim sklady = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpEditSklad").Properties.DataSource, IEnumerable)
                                        CrmOknaTesty.Zadaj(f, "BLookUpEditSklad", sklady.Cast(Of tSklad)().First(Function(x) x.Oid = skladOid))
                                        Prvok(Of Button)(f, "BSimpleButtonOK").PerformClick()
                                    End Sub)
                                    TerminalEanTesty.Doklad(okno, typPI, skladOid)
                                End Using
                            End Using
                        Finally
                            DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
                        End Try
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Assert.Contains(hlasky, Function(h) h.Contains("vymazať doklad z terminálu"))
            Assert.False(File.Exists(Path.Combine(sync, "terminal", "prijem.txt")), "the terminal's file was not deleted")
            Assert.True(File.Exists(Path.Combine(sync, "import", "prijem", "spracovany", "prijem_00001.txt")), "the terminal's file was not archived as read")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim pol = New XPQuery(Of tPolFS)(uow).Where(Function(p) p.DokladPI IsNot Nothing).ToList()
                Assert.Equal(2, pol.Count)
                Assert.Equal(12D, pol.Single(Function(p) p.SkladKarta.Oid = karty(0)).Prijem)
                Assert.Equal(5D, pol.Single(Function(p) p.SkladKarta.Oid = karty(1)).Prijem)
            End Using
        End Using
    End Sub
End Class
