Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The Brinotia HT682 data terminal (014 TerminalEanBrinotiaHT682), picked in the computer's settings: a document's items
''' panel (002 uPanelGridPol) reads the codes scanned on the terminal into the document's lines through the terminal's
''' MSU synchroniser (stubs/BrinotiaMsu), which moves the terminal's rows into the synchronisation folder.
''' </summary>
Public Class TerminalEanTesty

    ''' <summary>
    ''' Two stock cards with their EAN codes; the terminal scanned the first once (12 pieces), the second twice (2 and 3).
    ''' "Interný príjem": Nový, type and warehouse, the items panel's "terminal" button: the lines hold the two cards, the
    ''' second one merged (BrinotiaKumulovat) into 5 pieces; the document saved with them.
    ''' </summary>
    <Fact>
    Public Sub PrenosnyTerminal_NaskenovaneKody_PolozkyDokladu()
        Dim karty(1) As Guid
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            Dim sync = Path.Combine(s.Adresar, "brinotia")
            Directory.CreateDirectory(Path.Combine(sync, "terminal"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MSU.exe"), Path.Combine(sync, "MSU.exe"))
            ' The terminal's rows as the HT682 writes them (34 fields: order, document, movement, date, time, ..., EAN,
            ' card number, quantity, unit, warehouse, ...).
            Dim riadok = Function(n As Integer, ean As String, cislo As String, kusy As String) String.Join(";", {n.ToString(), "1", "1", "01.03.2025", "10:00:00", "", "", "", "", "", "", "", ean, cislo, kusy, "ks", "1"}.Concat(Enumerable.Repeat("", 17)))
            File.WriteAllText(Path.Combine(sync, "terminal", "prijem.csv"), String.Join(vbCrLf, riadok(1, "8586000000017", "SKR-10", "12"), riadok(2, "8586000000024", "MAT-10", "2"), riadok(3, "8586000000024", "MAT-10", "3")) & vbCrLf)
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
                        ' The computer's settings (parPeriferiaBrinotiaHT682): the terminal on, its MSU and folder.
                        With s.AppData.Nastavenia.Pocitac
                            .BrinotiaHT682Zapnuty = True
                            .BrinotiaMSU = Path.Combine(sync, "MSU.exe")
                            .BrinotiaAdresar = sync
                            .BrinotiaKumulovat = True
                        End With
                        SkladPohybyTesty.ZapniSklad(s)
                        Using ZachytPravidla(pravidla)
                            Doklad(okno, typPI, skladOid)
                        End Using
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Assert.True(File.Exists(Path.Combine(sync, "import", "prijem", "spracovany", "prijem_00001.csv")), "the terminal's file was not archived as read")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim pol = New XPQuery(Of tPolFS)(uow).Where(Function(p) p.DokladPI IsNot Nothing).ToList()
                Assert.Equal(2, pol.Count)
                Assert.Equal(12D, pol.Single(Function(p) p.SkladKarta.Oid = karty(0)).Prijem)
                Assert.Equal(5D, pol.Single(Function(p) p.SkladKarta.Oid = karty(1)).Prijem)
            End Using
        End Using
    End Sub

    ''' <summary>"Interný príjem": Nový, type and warehouse, the items panel's terminal button, the lines read, Uložiť a zavrieť.</summary>
    Friend Shared Sub Doklad(okno As frmMDIEcoSunMain, typ As Guid, sklad As Guid)
        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyPrijemPI"}, Nothing))
        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) TypeOf f IsNot bMDIMain AndAlso f.Controls.Find("UPanelGridPI", True).Any()))
        Dim panel = DirectCast(grid.Controls.Find("UPanelGridPI", True).First(), uPanelGrid)
        Dim chyba As Exception = Nothing
        Dim hotovo As Boolean = False
        Dim riadky As Integer = -1
        Using KedSaOtvori(Of EditDokladInterny)(
            Sub(f)
                Try
                    Dim typy = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpTypDokladu").Properties.DataSource, IEnumerable)
                    CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", typy.Cast(Of tDokladTyp)().First(Function(t) t.Oid = typ))
                    CrmOknaTesty.Zadaj(f, "BLookUpEditSklad", sklad)
                    Dim polozky = CrmOknaTesty.Cakaj(Function() CrmOknaTesty.Vsetky(f).OfType(Of uPanelGridPol)().FirstOrDefault())
                    Dim tlacidlo = DirectCast(GetType(uPanelGridPol).GetProperty("BarButtonItemTerminalEan", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(polozky), DevExpress.XtraBars.BarItem)
                    Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, tlacidlo.Visibility)
                    tlacidlo.PerformClick()
                    riadky = polozky.GridView.RowCount
                    f.BarButtonItemUlozZavri.PerformClick()
                Catch ex As Exception
                    chyba = ex
                Finally
                    If f.Visible Then f.Close()
                    hotovo = True
                End Try
            End Sub)
            panel.BarButtonItemNovy.PerformClick()
            CrmOknaTesty.Cakaj(Function() If(hotovo, "hotovo", Nothing))
        End Using
        If chyba IsNot Nothing Then Throw New Exception("the document with the terminal's lines failed", chyba)
        Assert.Equal(2, riadky)
        grid.Close()
    End Sub
End Class
