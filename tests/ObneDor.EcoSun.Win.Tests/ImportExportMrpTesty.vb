Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The MRP import (issue 24, imports): issued invoices of an MRP CSV export imported from the trade module's menu
''' (014 MenuOasis, Iné importy > MRP: the bridge's option 23 "MRPfakturaVystavena", 002 ImportIneMrpFakturaVystavena).
''' </summary>
Public Class ImportExportMrpTesty

    ''' <summary>
    ''' An MRP CSV (semicolon fields as ImportIneMrpFakturaVystavena reads them: 0 the number, 3 the price without VAT,
    ''' 5 with it, 8/9 the dates, 11/12 the customer's name and ICO, 15 the note) of invoice 25000031 to Stavby Hron
    ''' s.r.o. (known by its ICO), 100.00 / 123.00, is put into a folder; the folder and the type 200-00 are given and
    ''' Import pressed. The invoice is stored with that number, the customer, one line of 1 on the card "." of warehouse
    ''' 00 and the totals 100.00 / 23.00 / 123.00; the message counts the file and the file is moved into Zaloha.
    ''' </summary>
    <Fact>
    Public Sub Mrp_FakturaVystavenaImport()
        Dim chyba As Exception = Nothing
        Dim kartaOid As Guid
        Using s As New EcoSunStart()
            Dim importDir = Path.Combine(s.Adresar, "mrp")
            Directory.CreateDirectory(importDir)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            firma.HlavnyUcet = New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka"}, .IBAN = "SK2411000000002612345678"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            ' The card every MRP line goes to: catalogue number "." in warehouse 00.
                            Dim katalog As New tKatalog(uow) With {.Cislo = ".", .Nazov = "Služby MRP", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = New tSklad(uow) With {.Cislo = "00", .Nazov = "Fakturačný"}, .Katalog = katalog, .Cislo = ".", .Nazov = "Služby MRP"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            kartaOid = karta.Oid
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True

                        Dim d = Today.ToString("dd.MM.yyyy")
                        File.WriteAllText(Path.Combine(importDir, "mrp.csv"),
                            $"25000031;FV;1;100.00;23.00;123.00;EUR;1;{d};{Today.AddDays(14):dd.MM.yyyy};P;Stavby Hron s.r.o.;36 000 011;SK;;Rozvody" & vbCrLf)
                        If TypeOf okno.MenuMain IsNot MenuOasis Then
                            okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarHLAVNE_OASIS").PerformClick()
                        End If
                        Using KedSaOtvori(Of ImportIneMrpFakturaVystavena)(
                            Sub(f)
                                Try
                                    Prvok(Of Control)(f, "BButtonEditAdresar").Text = importDir
                                    Dim typy = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpEditTypDokladu").Properties.DataSource, IEnumerable)
                                    CrmOknaTesty.Zadaj(f, "BLookUpEditTypDokladu", typy.Cast(Of tDokladTyp)().First(Function(x) x.Kod = "200-00"))
                                    Prvok(Of Button)(f, "BSimpleButtonImport").PerformClick()
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                End Try
                            End Sub)
                            okno.MenuMain.BarManager.Items.First(Function(i) i.Name = "BarButtonItemIneImportyMRPfakturaVystavena").PerformClick()
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the MRP import failed", chyba)

            Assert.Contains(s.Hlasky, Function(h) h.Contains("Počet naimportovaných súborov: 1."))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim fa = New XPQuery(Of tDokladVE)(uow).SingleOrDefault(Function(x) x.CisloFa = 25000031L)
                Assert.NotNull(fa)
                Assert.True(fa.FA)
                Assert.Equal({"200-00", "Stavby Hron s.r.o.", "25000031", "Rozvody", "mrp.csv"}, {fa.Typ.Kod, fa.Organizacia.Nazov, fa.CisloExternejOBJ, fa.Poznamka2, fa.Popis})
                Assert.Equal(Today.AddDays(14), fa.DatumSplatnosti)
                Dim riadok = New XPQuery(Of tPolFS)(uow).Single(Function(p) p.DokladFS.Oid = fa.Oid)
                Assert.Equal(kartaOid, riadok.SkladKarta.Oid)
                Assert.Equal({1D, 100D, 23D}, {riadok.Vydaj, riadok.CenaBezDph, riadok.DphSadzba.Percento})
                Assert.Equal({100D, 23D, 123D}, {fa.Zaklad, fa.Dph, fa.Celkom})
            End Using
            Assert.True(File.Exists(Path.Combine(importDir, "Zaloha", "mrp.csv")))
        End Using
    End Sub
End Class
