' Runs an end-to-end test of the payroll import from BWSoft FoxPro files. It seeds the lookups the
' import must match, writes DBF files into a PAM subfolder of the run's directory, and starts the
' import dialog from the PAM menu. It then checks that exactly one employee, one employment, one
' wage line and one average were stored. Stlpce and Riadok build the column specs and rows that
' ZapisDbf writes.
Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty
Imports ObneDor.EcoSun.Win.Tests.PamImportVfpTesty

''' <summary>The 003 payroll windows (issue 25): the employees of the BWSoft payroll imported from its FoxPro (.dbf) files.</summary>
Public Class PamImportBWSoftTesty

    ''' <summary>
    ''' The company (own organization) has the wage item M002, the health insurer with code 25 and the employment kind 000.
    ''' The BWSoft folder's PAM holds OSOBA.DBF (Ján Novák, person 1; Eva Malá, person 2), OSOBA_B.DBF, DOHODY.DBF (Ján's
    ''' contract 1 from the year's first day, category 1, shift 8 hours, 1,500.00; Eva's contract 2, ended two years ago)
    ''' and priempv.dbf (contract 1: average 8.93 in the first quarter). PAM menu, "Import BWSOFT" (the folder, Import of
    ''' the current period, Koniec). Only Ján is stored, with his contract 1 (40 hours a week), its M002 wage and average.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_ImportBWSoft_UlozisaZamestnanci()
        Using s As New EcoSunStart()
            Dim rok As Integer
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' All dates in the files are built from the application's current year, so
                        ' the result does not depend on the day the test runs.
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        ' The dialog is given bw, while the files are written to its PAM
                        ' subfolder.
                        Dim bw = Path.Combine(s.Adresar, "bwsoft"), pam = Path.Combine(bw, "PAM")
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' Seeds the wage item M002, the insurer with code 25 and the
                            ' employment kind 000, the values the imported rows must match.
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            Dim mzda As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M002", .Nazov = "Mesačná mzda", .PlatnostOd = New Date(1990, 1, 1)}
                            Dim zp As New tZdravPoistovna(uow) With {.Nazov = "Všeobecná zdravotná poisťovňa", .ZpKodPoistovne = "25"}
                            Dim druh As New tcisDruhZamestnania(uow) With {.DruhZamestnania = "000", .Popis = "Zamestnanec"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        Directory.CreateDirectory(pam)
                        ' A bare name becomes 20-character text through Stlpce. Only OSOBA is
                        ' numeric (N5) and only DAT_NAR is a date (D8).
                        Dim osoba = ("OSOBA N5,MENO,PRIEZVI,SKRAT_PR_U,DOCH_OD,UCAST_MAJ,RODNE_P,TITPRED,TITZA,DAT_NAR D8,KDE_NAR,RODNE_C,NARODNO,STATNAP," &
                                     "VZDELAN,STAV,POHLAVIE,ODBORY,CISLOOP,CISLOPAS,VODICSKY,VOD_S,MANZELKA,ROD_C_MAN,STREDISK,FUNKCIA_C,PRAC_TYZ,KOD_ZDR,DOVOL_S," &
                                     "ODPRAC_R,ODPRAC_DNI,VYPLM,JAZYKY,ZALOHA,TYP_DOCH N2,STATNAPK,VZDELANIE,OKRES,SKISCO08,KODSKOLY,KODVZDEL,ROKUKONC,PRIEZV2," &
                                     "STATNAR,ID_CUDZIN,T_ULICA,T_ULICA1,T_CISLOS,T_CISLO,T_OBEC,T_PSC,T_TEL,T_FAX,T_EMAIL,P_ULICA,P_ULICA1,P_CISLOS,P_CISLO," &
                                     "P_OBEC,P_PSC,P_TEL,P_FAX,P_EMAIL,MOBIL,PDF_PASSW,PASSW,OOPOD,OOPDO").Split(","c)
                        ' Carries typed columns for the person and contract numbers (N5), the
                        ' start and end dates (D8), the shift (N4.1) and the pay (N10.2). The rest
                        ' are text.
                        Dim dohody = ("OSOBA N5,ZMLUVA N5,ZMLUVAC,NASTUP D8,UKONC_PP D8,SMENA N4.1,STUPMIN,TYP_DOH,DOBA_URCD,VYK_PRAC,MIESTO,ODMENA N10.2,JEDN," &
                                      "ZAKON,KATEGORIA,FUNKCIA,FUNKCIAN,ZMLUVAN,IBAN,SWIFT,DOV_DODAT,DOV_DALSIA,STAT_S,NEPRAV,SKISCO8,TYP,TYPZEC,POLICAJT,ICPV," &
                                      "PAR72ZP,SKOBEC").Split(","c)
                        ' The first person carries birth date, birth number and address. The
                        ' second carries only name, birth date and birth number.
                        ZapisDbf(Path.Combine(pam, "OSOBA.DBF"), Stlpce(osoba),
                                 Riadok(osoba, "OSOBA=1", "MENO=Ján", "PRIEZVI=Novák", "DAT_NAR=19850312", "RODNE_C=850312/0010", "T_ULICA=Hlavná 1", "T_OBEC=Zvolen"),
                                 Riadok(osoba, "OSOBA=2", "MENO=Eva", "PRIEZVI=Malá", "DAT_NAR=19900101", "RODNE_C=905101/0011"))
                        ' Each row starts with a blank deletion flag, in the same form Riadok
                        ' produces.
                        ZapisDbf(Path.Combine(pam, "OSOBA_B.DBF"), {"OSOBA N5"}, {" ", "1"}, {" ", "2"})
                        ' With rok 2025, contract 1 starts on 20250101 and never ends. Contract 2
                        ' runs from 20220101 to 20230630, so only contract 1 is active in the
                        ' current period. That is why a single employee and a single employment
                        ' are expected.
                        ZapisDbf(Path.Combine(pam, "DOHODY.DBF"), Stlpce(dohody),
                                 Riadok(dohody, "OSOBA=1", "ZMLUVA=1", $"NASTUP={rok}0101", "SMENA=8", "ODMENA=1500", "KATEGORIA=1"),
                                 Riadok(dohody, "OSOBA=2", "ZMLUVA=2", $"NASTUP={rok - 3}0101", $"UKONC_PP={rok - 2}0630", "SMENA=8", "ODMENA=900", "KATEGORIA=1"))
                        ' Contract 1, average 8.93, first quarter of the current year.
                        ZapisDbf(Path.Combine(pam, "priempv.dbf"), {"zmluva N5", "priemer N8.2", "stvrtrok N1", "rok N4", "meno C30"},
                                 {" ", "1", "8.93", "1", rok.ToString, "Novák Ján"})
                        Dim menu = ZapniPam(s, okno)
                        ' Sets the folder, imports the current period and closes. The handler is
                        ' registered before the menu click that opens the dialog.
                        Using KedSaOtvori(Of ImportPamDbf)(
                            Sub(f)
                                Zadaj(f, "BButtonAdresaWinPAM", bw)
                                Prvok(Of Button)(f, "BSimpleButtonImportAktualneObdobie").PerformClick()
                                Prvok(Of Button)(f, "BSimpleButtonKoniec").PerformClick()
                            End Sub)
                            ' Finds the menu item by its Name among the bar manager's items and
                            ' clicks it.
                            menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItemImportBWSoft").PerformClick()
                        End Using
                    End Sub)
            End Using
            ' Prints the collected messages so a failing assertion below can be traced.
            Console.WriteLine("Hlásenia: " & String.Join(" | ", s.Hlasky))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' Single fails if the second person or a second copy was stored as well.
                Dim kmen = New XPCollection(Of tPamKmen)(uow).Single()
                Assert.Equal("Ján", kmen.Meno)
                Assert.Equal("Novák", kmen.Priezvisko)
                ' The birth number is stored without its slash: 850312/0010 becomes 8503120010.
                Assert.Equal("8503120010", kmen.RodneCislo)
                Assert.Equal(New Date(1985, 3, 12), kmen.DatumNarodenia)
                Assert.Equal("25", kmen.PamKmenParametre.ZdravotnaPoist.ZpKodPoistovne)
                Assert.Equal("Zvolen", kmen.DomacaAdresa.Mesto)
                Dim pomer = New XPCollection(Of tPamPracovnyPomer)(uow).Single()
                Assert.Same(kmen, pomer.Zamestnanec)
                Assert.Equal(1, CInt(pomer.Cislo))
                Assert.Equal(New Date(rok, 1, 1), pomer.Zaciatok)
                Assert.Null(pomer.Koniec)
                ' SMENA=8 in the file gives 40 weekly hours here.
                Assert.Equal(40D, pomer.Parametre.UvazokHodin)
                Assert.Equal(enumDruhPracovnehoPomeru.Mesačne_odmeňovaný, pomer.Parametre.DruhPracovnehoPomeru)
                Assert.Equal("000", pomer.DruhZamestnania.DruhZamestnania)
                Dim mzda = New XPCollection(Of tPamMzdove)(uow).Single()
                Assert.Equal("M002", mzda.MzdovaPolozka.Kod)
                ' The amount comes from ODMENA=1500 of contract 1.
                Assert.Equal(1500D, mzda.Ciastka)
                Assert.Same(pomer, mzda.PamPracovnyPomer)
                Dim priemer = New XPCollection(Of tPamPriemeryNaNahradu)(uow).Single()
                Assert.Equal(8.93D, priemer.Priemer)
                Assert.Same(pomer, priemer.PracPomer)
            End Using
        End Using
    End Sub

    ''' <summary>The columns of ZapisDbf: a name alone is text of 20 characters.</summary>
    Friend Shared Function Stlpce(mena As String()) As String()
        ' A spec that already contains a space carries its type and is kept; a bare name gets C20.
        ' For example, MENO becomes MENO C20, while OSOBA N5 stays as it is.
        Return mena.Select(Function(c) If(c.Contains(" "), c, c & " C20")).ToArray()
    End Function

    ''' <summary>A row of ZapisDbf for these columns: not deleted, the values given as "NAME=value", the others empty.</summary>
    Friend Shared Function Riadok(stlpce As String(), ParamArray hodnoty As String()) As String()
        ' Splits each entry at its first "=", so a value may itself contain "=". Names match
        ' case-insensitively, and a name given twice makes ToDictionary throw.
        Dim dane = hodnoty.ToDictionary(Function(h) h.Split("="c)(0), Function(h) h.Substring(h.IndexOf("="c) + 1), StringComparer.OrdinalIgnoreCase)
        ' Returns a blank deletion flag, then one value per column, looked up by the text before
        ' the column's first space. For example, DAT_NAR D8 takes DAT_NAR=19850312, and a column
        ' without an entry gets an empty string.
        Return {" "}.Concat(stlpce.Select(Function(c) If(dane.ContainsKey(c.Split(" "c)(0)), dane(c.Split(" "c)(0)), ""))).ToArray()
    End Function
End Class
