Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The Money import (issue 24, imports): issued invoices of a Money S3 export imported from the trade module's menu
''' (014 MenuOasis, Iné importy > Money S3: the bridge's option 23 "Money", 002 ImportIneMoney).
''' </summary>
Public Class ImportMoneyTesty

    ''' <summary>
    ''' A MoneyData file of two FaktVyd written as ImportIneMoney reads them is put into a folder; the import's folder,
    ''' file and fallback card are given and Import pressed (its option, on by default, cuts a VarSymbol of more than 9
    ''' characters to the 8 after the first 2: 2025000017 is stored as number and VS 25000017). The first (Stavby Hron
    ''' s.r.o. by its ICO, a Polozka of 2 at 10.00 and 23 %) is stored as an issued invoice of type 200-00 with one line
    ''' of 20.00 on the card and the totals 20.00 / 4.60 / 24.60; the second (a customer not yet known, a SouhrnDPH of
    ''' 100.00 + 23.00 in the DPH22 band, after a FaktVyd without one) creates the customer and stores 100.00 / 23.00 /
    ''' 123.00. The protocol counts the file and both invoices, and the file is moved into the folder's Zaloha.
    ''' </summary>
    <Fact>
    Public Sub Money_FakturyVystaveneImport()
        Dim chyba As Exception = Nothing
        Dim protokol As String = Nothing
        Using s As New EcoSunStart()
            Dim importDir = Path.Combine(s.Adresar, "import")
            Directory.CreateDirectory(importDir)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim kartaOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            firma.HlavnyUcet = New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka"}, .IBAN = "SK2411000000002612345678"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            kartaOid = karta.Oid
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True

                        File.WriteAllText(Path.Combine(importDir, "money.xml"), MoneyData(Today))
                        If TypeOf okno.MenuMain IsNot MenuOasis Then
                            okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarHLAVNE_OASIS").PerformClick()
                        End If
                        Using KedSaOtvori(Of ImportIneMoney)(
                            Sub(f)
                                Try
                                    Prvok(Of Control)(f, "BButtonEditAdresar").Text = importDir
                                    Prvok(Of Control)(f, "BButtonEditSubor").Text = "money.xml"
                                    CrmOknaTesty.Zadaj(f, "BLookUpEditKarta", kartaOid)
                                    Using KedSaOtvori(Of frmDialogText)(
                                        Sub(d)
                                            protokol = d.Text & ": " & Prvok(Of Control)(d, "MemoEditText").Text
                                            d.Close()
                                        End Sub)
                                        Prvok(Of Button)(f, "BSimpleButtonImport").PerformClick()
                                    End Using
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                End Try
                            End Sub)
                            okno.MenuMain.BarManager.Items.First(Function(i) i.Name = "BarButtonItemMoney").PerformClick()
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the Money import failed", chyba)

            Assert.True(protokol?.Contains("Spracované súbory: 1, položky: 2"), protokol)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim fa = New XPQuery(Of tDokladVE)(uow).SingleOrDefault(Function(d) d.CisloFa = 25000017L)
                Assert.NotNull(fa)
                Assert.True(fa.FA)
                Assert.Equal({"25000017", "200-00", "Stavby Hron s.r.o.", "Cement"}, {fa.VS, fa.Typ.Kod, fa.Organizacia.Nazov, fa.Poznamka2})
                Dim riadok = New XPQuery(Of tPolFS)(uow).Single(Function(p) p.DokladFS.Oid = fa.Oid)
                Assert.Equal({1D, 20D, 23D}, {riadok.Vydaj, riadok.CenaBezDph, riadok.DphSadzba.Percento})
                Assert.Equal("CEM-25", riadok.SkladKarta.Cislo)
                Assert.Equal({20D, 4.6D, 24.6D}, {fa.Zaklad, fa.Dph, fa.Celkom})
                Dim fa2 = New XPQuery(Of tDokladVE)(uow).SingleOrDefault(Function(d) d.CisloFa = 25000018L)
                Assert.NotNull(fa2)
                Assert.Equal({"Drevo Orava s.r.o.", "44000022", "Námestovo"}, {fa2.Organizacia.Nazov, fa2.Organizacia.ICO, fa2.Organizacia.FakturacnaAdresa.Mesto})
                Assert.Equal({100D, 23D, 123D}, {fa2.Zaklad, fa2.Dph, fa2.Celkom})
            End Using
            Assert.True(File.Exists(Path.Combine(importDir, "Zaloha", "money.xml")))
        End Using
    End Sub

    ''' <summary>A Money S3 export of two issued invoices (one with items, one with a VAT summary), in the elements ImportIneMoney reads.</summary>
    Private Shared Function MoneyData(datum As Date) As String
        Dim d = datum.ToString("yyyy-MM-dd")
        Dim datumy = $"<DatUcPr>{d}</DatUcPr><Vystaveno>{d}</Vystaveno><PlnenoDPH>{d}</PlnenoDPH><Splatno>{datum.AddDays(14):yyyy-MM-dd}</Splatno>"
        Return $"<?xml version=""1.0"" encoding=""UTF-8""?>
<MoneyData ICAgendy=""31333532"">
 <SeznamFaktVyd>
  <FaktVyd>
   <Doklad>FV0017</Doklad><VarSymbol>2025000017</VarSymbol><Popis>Cement</Popis>{datumy}
   <DodOdb><ObchNazev>Stavby Hron s.r.o.</ObchNazev><ICO>36000011</ICO><DIC>SK2020000011</DIC></DodOdb>
   <SeznamPolozek><Polozka><Popis>Cement 25 kg</Popis><PocetMJ>2</PocetMJ><Cena>10</Cena><SazbaDPH>23</SazbaDPH></Polozka></SeznamPolozek>
   <Celkem>24.60</Celkem>
  </FaktVyd>
  <FaktVyd>
   <Doklad>FV0018</Doklad><VarSymbol>2025000018</VarSymbol><Popis>Drevo</Popis>{datumy}
   <DodOdb><ObchNazev>Drevo Orava s.r.o.</ObchNazev><ICO>44000022</ICO><DIC>SK2022000022</DIC>
    <ObchAdresa><Ulice>Hlavná 1</Ulice><Misto>Námestovo</Misto><PSC>02901</PSC><KodStatu>SK</KodStatu></ObchAdresa></DodOdb>
   <SouhrnDPH><Zaklad0>0</Zaklad0><Zaklad5>0</Zaklad5><DPH5>0</DPH5><Zaklad22>100.00</Zaklad22><DPH22>23.00</DPH22></SouhrnDPH>
   <Celkem>123.00</Celkem>
  </FaktVyd>
 </SeznamFaktVyd>
</MoneyData>"
    End Function
End Class
