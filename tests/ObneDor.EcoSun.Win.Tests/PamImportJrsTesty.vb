Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty
Imports ObneDor.EcoSun.Win.Tests.PamImportVfpTesty

''' <summary>The 003 payroll windows (issue 25): the employees of the JRS payroll imported from its FoxPro (.dbf) files.</summary>
Public Class PamImportJrsTesty

    ''' <summary>
    ''' The company (own organization) has the wage item M002 and the health insurer with code 25. The JRS folder's Mzdy
    ''' holds C60KMEN.DBF (Ján Novák, no. 1, from the year's first day; Eva Malá, no. 2, who left two years ago),
    ''' C60zaklp.dbf (Ján's wage records: 1,200.00 to the end of last year, 1,500.00 to the end of this one, insurer
    ''' key 7) and c60zdrp.dbf (key 7: code 25). PAM menu, "Import JRS" (the folder, Import of the current period,
    ''' Koniec). Only Ján is stored, with his employment no. 1, its latest wage record and his insurer.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_ImportJRS_UlozisaZamestnanci()
        Using s As New EcoSunStart()
            Dim rok As Integer
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        Dim jrs = Path.Combine(s.Adresar, "jrs"), mzdy = Path.Combine(jrs, "Mzdy")
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            Dim mzda As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M002", .Nazov = "Mesačná mzda", .PlatnostOd = New Date(1990, 1, 1)}
                            Dim zp As New tZdravPoistovna(uow) With {.Nazov = "Všeobecná zdravotná poisťovňa", .ZpKodPoistovne = "25"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        Directory.CreateDirectory(mzdy)
                        ZapisDbf(Path.Combine(mzdy, "C60KMEN.DBF"),
                                 ("osc C5,priez C30,rodpriez C30,meno C30,titul C10,datnar D8,mistnar C30,str C6,vyplm C3,ulica C30,supcislo C10,cislo C10," &
                                  "mesto C30,psc C6,rodcislo C11,cop C10,rodstav C1,stav C3,nastup D8,fornas C3,vystup D8,forvys C3,icpv C10,puct C6,ucet C10," &
                                  "nkod C4,spec C10,iban C34,swift C11,miesto_vp C30,druh_vp C9,dobaurcita D8,statp C3").Split(","c),
                                 Riadok("1", "Novák", "", "Ján", "", "19850312", "", "", "", "Hlavná 1", "", "", "Zvolen", "96001", "850312/0010", "", "1", "", rok & "0101", "", "", "", "", "", "", "", "", "", "", "", "", "", "SR"),
                                 Riadok("2", "Malá", "", "Eva", "", "19900101", "", "", "", "", "", "", "", "", "905101/0011", "", "1", "", rok - 3 & "0101", "", rok - 2 & "0630", "", "", "", "", "", "", "", "", "", "", "", "SR"))
                        ZapisDbf(Path.Combine(mzdy, "C60zaklp.dbf"),
                                 "osc C5,datum_do D8,evidst C3,zdrst C1,fmzdy C3,tarif N10.2,mesmzda N10.2,htarif N10.2,pohybzl N10.2,zaloha N10.2,tyzduv N6.2,kodsp C3,kzp C3,dvyhl C1".Split(","c),
                                 Riadok("1", rok - 1 & "1231", "", "0", "MES", "0", "1200", "0", "0", "0", "40", "", "7", ""),
                                 Riadok("1", rok & "1231", "", "0", "MES", "0", "1500", "0", "0", "0", "40", "", "7", ""))
                        ZapisDbf(Path.Combine(mzdy, "c60zdrp.dbf"), {"kzp C3", "kodp C4"}, Riadok("7", "25"))
                        Dim menu = ZapniPam(s, okno)
                        Using KedSaOtvori(Of ImportPamDbf)(
                            Sub(f)
                                Zadaj(f, "BButtonAdresaWinPAM", jrs)
                                Prvok(Of Button)(f, "BSimpleButtonImportAktualneObdobie").PerformClick()
                                Prvok(Of Button)(f, "BSimpleButtonKoniec").PerformClick()
                            End Sub)
                            menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItemImportJRS").PerformClick()
                        End Using
                    End Sub)
            End Using
            Console.WriteLine("Hlásenia: " & String.Join(" | ", s.Hlasky))
            Assert.Contains(s.Hlasky, Function(h) h.StartsWith("Import ukončený!"))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' Ján only (Eva left before this year), his employment and the wage of his latest record.
                Dim kmen = New XPCollection(Of tPamKmen)(uow).Single()
                Assert.Equal("Ján", kmen.Meno)
                Assert.Equal("Novák", kmen.Priezvisko)
                Assert.Equal("8503120010", kmen.RodneCislo)
                Assert.Equal(New Date(1985, 3, 12), kmen.DatumNarodenia)
                Assert.Equal("25", kmen.PamKmenParametre.ZdravotnaPoist.ZpKodPoistovne)
                Dim pomer = New XPCollection(Of tPamPracovnyPomer)(uow).Single()
                Assert.Same(kmen, pomer.Zamestnanec)
                Assert.Equal(1, CInt(pomer.Cislo))
                Assert.Equal(New Date(rok, 1, 1), pomer.Zaciatok)
                Assert.Equal(enumDruhPracovnehoPomeru.Mesačne_odmeňovaný, pomer.Parametre.DruhPracovnehoPomeru)
                Dim mzda = New XPCollection(Of tPamMzdove)(uow).Single()
                Assert.Equal("M002", mzda.MzdovaPolozka.Kod)
                Assert.Equal(1500D, mzda.Ciastka)
                Assert.Same(pomer, mzda.PamPracovnyPomer)
            End Using
        End Using
    End Sub

    ''' <summary>A row of ZapisDbf: not deleted, the values.</summary>
    Private Shared Function Riadok(ParamArray hodnoty As String()) As String()
        Return {" "}.Concat(hodnoty).ToArray()
    End Function
End Class
