Option Strict Off

''' <summary>
''' The Android DorraTix data terminal in automatic mode (014 TerminalEanAndroidDorraTix, a TerminalEanAutomat): the main
''' window starts it with its timers (frmMDIEcoSunMain StartTerminalEanAutomat) when the computer's settings ask for it;
''' it watches the "doklady" folder of its synchronisation folder and makes a document of each file the terminal leaves.
''' </summary>
Public Class TerminalEanAutomatTesty

    ''' <summary>
    ''' The computer's settings (parPeriferiaDorraTix): the terminal on, its folder, automatic mode, the receipt's document
    ''' type, lines merged; the folder holds no "doklady" yet. The terminal leaves a receipt (movement 1) from a supplier: one card 12 pieces, another 2 and 3.
    ''' The program makes a receipt (PE) of that type and supplier with two lines, 12 and 5 pieces, and moves the file to
    ''' doklady/spracovany.
    ''' </summary>
    <Fact>
    Public Sub Automat_SuborZTerminalu_Prijemka()
        Dim karty(1) As Guid
        Dim firmaOid, skladOid, typPE As Guid
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            Dim sync = Path.Combine(s.Adresar, "dorratix")
            Dim doklady = Path.Combine(sync, "doklady")
            Directory.CreateDirectory(sync)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Železiarstvo Zvolen s.r.o.", .ICO = "31333532"}
                            Dim dodavatel As New tOrganizacia(uow) With {.Nazov = "Spojovací materiál Nitra s.r.o.", .ICO = "36521001"}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            For Each k In {({"SKR-10", "Skrutka M10", "8586000000017"}), ({"MAT-10", "Matica M10", "8586000000024"})}
                                Dim katalog As New tKatalog(uow) With {.Cislo = k(0), .Nazov = k(1), .EAN = k(2), .DphSadzba = dph, .MJ = mj}
                                Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = k(0), .Nazov = k(1)}
                                karty(If(k(0) = "SKR-10", 0, 1)) = karta.Oid
                            Next
                            Dim typ = SkladPohybyTesty.Typ(uow, eTpoh.PE)
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            firmaOid = dodavatel.Oid : skladOid = sklad.Oid : typPE = typ.Oid
                            With s.AppData.Nastavenia.Pocitac
                                .AndroidDorraTixZapnuty = True
                                .AndroidDorraTixAdresar = sync
                                .AndroidDorraTixAutomatika = True
                                .AndroidDorraTixTypPrijem = typ.Kod
                                .AndroidDorraTixKumulovat = True
                            End With
                        End Using
                        SkladPohybyTesty.ZapniSklad(s)
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        s.AppData.SpolocneAppData.NoTimers = False
                        okno.StartTimers()
                        s.AppWin.ManageTimersEcoSun.SuspendAll()
                        ' The terminal's rows (clsRiadokVystupny.VratMa): order; document; movement; date yyMMdd; time; device;
                        ' partner "OR|oid"; source number; source; three header fields; EAN; card number; quantity; unit;
                        ' warehouse; location; batch; date; three item fields; target warehouse.
                        Dim riadok = Function(n As Integer, ean As String, cislo As String, kusy As String) String.Join(";", {n.ToString(), "1", "1", "250301", "10:00:00", "TERM1", "OR|" & firmaOid.ToString(), "0", "", "", "", "", ean, cislo, kusy, "ks", "1", "", "", "", "", "", "", ""})
                        Dim docasny = Path.Combine(s.Adresar, "prijem.tmp")
                        File.WriteAllText(docasny, String.Join(vbCrLf, riadok(1, "8586000000017", "SKR-10", "12"), riadok(2, "8586000000024", "MAT-10", "2"), riadok(3, "8586000000024", "MAT-10", "3")) & vbCrLf)
                        File.Move(docasny, Path.Combine(doklady, "prijem_20250301_100000.csv"))
                        Dim hotove = CrmOknaTesty.Cakaj(Function() Directory.GetFiles(sync, "prijem_*_00001.csv", SearchOption.AllDirectories).FirstOrDefault())
                        Dim log = Path.Combine(s.AppData.Cesty.LogDir, "TerminalDorratix.log")
                        log = If(File.Exists(log), File.ReadAllText(log), "")
                        Assert.True(hotove = Path.Combine(doklady, "spracovany", "prijem_20250301_100000_00001.csv"), $"the file: {hotove}; log: {log}")
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim d = New XPCollection(Of tDokladPE)(uow).Cast(Of tDokladPE)().Single()
                Assert.Equal(typPE, d.Typ.Oid)
                Assert.Equal(firmaOid, d.Organizacia.Oid)
                Dim pol = d.PolozkyBase.OfType(Of tPolFS)().ToList()
                Assert.Equal(2, pol.Count)
                Assert.All(pol, Sub(p) Assert.Equal(skladOid, p.SkladKarta.Sklad.Oid))
                Assert.Equal(12D, pol.Single(Function(p) p.SkladKarta.Oid = karty(0)).Prijem)
                Assert.Equal(5D, pol.Single(Function(p) p.SkladKarta.Oid = karty(1)).Prijem)
            End Using
        End Using
    End Sub
End Class
