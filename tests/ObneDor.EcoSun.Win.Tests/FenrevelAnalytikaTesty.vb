Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>002's analytics window FormFenrevelAnalytika (issue 24), computed by 021's FenrevelAnalytika* over entered invoices.</summary>
Public Class FenrevelAnalytikaTesty

    ''' <summary>
    ''' Two issued invoices of type 200-00 are entered: "Stavby Hron" buys 2 x 10,00 of cement and 3 x 5,00 of lime,
    ''' "Agro Zvolen" 1 x 10,00 of cement. In developer mode (the user's option the window asks for, with the rights
    ''' "Ekonomické prehľady" and "Vidieť maržu"), the trade module's "Prehľady", "Odberatelia a dodávatelia" opens
    ''' FormFenrevelAnalytika; it loads the year's sales (FENREVEL – predaj) and shows per partner the value of its lines:
    ''' 35,00 and 10,00, one document each.
    ''' </summary>
    <Fact>
    Public Sub Analytika_Partneri_SuctyPodlaFaktur()
        Dim riadky As New Dictionary(Of String, Object())
        Dim stlpce As String() = Nothing
        Dim povodnyMod = Systemove.VyvojarskyMod
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The own organisation, which a new document reads (tDokladPEVE.NastavDph68d).
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim typ = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00")
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim ks As New tMJ(uow) With {.Kod = "ks"}
                            Dim karta = Function(cislo As String, nazov As String, cena As Decimal)
                                            Dim k As New tKatalog(uow) With {.Cislo = cislo, .Nazov = nazov, .DphSadzba = dph, .MJ = ks, .CenaBezDph1 = cena}
                                            Return New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = k, .Cislo = cislo, .Nazov = nazov}
                                        End Function
                            Dim cement = karta("CEM-25", "Cement 25 kg", 10D)
                            Dim vapno = karta("VAP-10", "Vápno 10 kg", 5D)
                            Dim faktura = Sub(odberatel As String, ico As String, polozky As (k As tKartaSkladova, kusy As Decimal, cena As Decimal)())
                                              Dim fa As New tDokladVE(uow) With {.Organizacia = New tOrganizacia(uow) With {.Nazov = odberatel, .ICO = ico}, .FA = True}
                                              fa.Typ = typ
                                              For Each p In polozky
                                                  fa.Polozky.Add(New tPolFS(uow) With {.SkladKarta = p.k, .Nazov = p.k.Nazov, .Vydaj = p.kusy, .CenaBezDph = p.cena, .DphSadzba = dph, .MJ = ks})
                                              Next
                                              fa.Sumcen(True)
                                              ' Each saved alone, as the user saves it: it takes the series' next number.
                                              uow.CommitChanges()
                                          End Sub
                            faktura("Stavby Hron s.r.o.", "36000011", {(cement, 2D, 10D), (vapno, 3D, 5D)})
                            faktura("Agro Zvolen a.s.", "36000029", {(cement, 1D, 10D)})
                        End Using
                        ' The trade module with its invoices and its rights (as FakturaVystavenaTesty gives them), and the
                        ' developer mode the analytics ask for (the option of the program's settings, parIne).
                        Systemove.VyvojarskyMod = True
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulySklad = True
                        s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True
                        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                        Using uow As New UnitOfWorkSun(s.AppData)
                            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                Opravnenie.InicializujOpravneniaSolo(u, uow)
                            Next
                            uow.CommitChanges()
                        End Using
                        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                        If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyVydajOdbytFaktury") Then
                            MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        End If
                        Assert.True(bMDIMain.Okna.ContainsKey("BarOASISAnalytikaPartneri"), "the analytics are not in the menu")
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISAnalytikaPartneri"}, Nothing))
                        Dim f = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of FormFenrevelAnalytika)().FirstOrDefault())
                        Assert.NotNull(f)
                        ' The window loads its data on opening; the summary grid then holds the result.
                        Dim grid = Prvok(Of DevExpress.XtraGrid.GridControl)(f, "gridSuhrn")
                        Dim vysledok = CrmOknaTesty.Cakaj(Function() TryCast(grid.DataSource, DataView))
                        Assert.True(vysledok IsNot Nothing, "no result: " & String.Join(" | ", s.Hlasky))
                        stlpce = vysledok.Table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray()
                        For Each r As DataRowView In vysledok
                            riadky(CStr(r("Skupina"))) = r.Row.ItemArray
                        Next
                        f.Close()
                    End Sub)
            End Using
        End Using
        Systemove.VyvojarskyMod = povodnyMod
        ' Per partner: the value of its lines without VAT, its documents and lines, and the pieces sold.
        Dim stlpec = Function(partner As String, nazov As String) CDec(riadky(partner)(Array.IndexOf(stlpce, nazov)))
        Assert.Equal({"Agro Zvolen a.s.", "Stavby Hron s.r.o."}, riadky.Keys.OrderBy(Function(k) k).ToArray())
        Assert.Equal({35D, 1D, 2D, 5D}, {"Hodnota", "Doklady", "Položky", "Množstvo"}.Select(Function(n) stlpec("Stavby Hron s.r.o.", n)).ToArray())
        Assert.Equal({10D, 1D, 1D, 1D}, {"Hodnota", "Doklady", "Položky", "Množstvo"}.Select(Function(n) stlpec("Agro Zvolen a.s.", n)).ToArray())
    End Sub
End Class
