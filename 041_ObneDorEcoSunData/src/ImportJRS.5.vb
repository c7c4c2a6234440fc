' Imports employee master records and their contracts from Visual FoxPro payroll tables in a PAM
' subfolder into the application's ORM objects. The routine opens an OLE DB connection to the
' folder and runs one joined query over the person, person-extension and contract tables. It loads
' the rows into the JRSKmen DataSet field, then walks them in order, finding or creating a
' tPamKmen by birth number and a tPamPracovnyPomer by contract number, filling both from the row
' and lookup tables. Each row is saved and committed on its own through a single UnitOfWorkEcoSun.
' While the loop runs, the shared Platnost on tKmen and tPamPracovnyPomer is held at ImpDatumMin,
' and Informuj events report progress.
Imports VfpOleDb
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportJRS
    Implements IDisposable

    ''' <summary>
    ''' Reads from the PAM subfolder of lAdresaWinPAM. If OSOBA.DBF is not there it returns before
    ''' opening any connection, so no progress events are raised and JRSKmen is not touched.
    ''' </summary>
    Private Sub ImportPersonalnychUdajovBWSoft(lAdresaWinPAM As String)
        Dim lNazovTabulkyOsoba As String
        Dim lNazovTabulkyOsoba_B As String
        Dim lNazovTabulkyDohody As String


        Dim lAdresarPAM As String
        ' The PAM folder is used twice: as the OLE DB data source and as the prefix of every table
        ' name in the query's FROM and JOIN clauses.
        lAdresarPAM = Retazce.AddBs(lAdresaWinPAM) & "PAM\"

        lNazovTabulkyOsoba = "OSOBA.DBF"
        lNazovTabulkyOsoba_B = "OSOBA_B.DBF"

        lNazovTabulkyDohody = "DOHODY.DBF"

        ' Only the person table is checked here. OSOBA_B.DBF and DOHODY.DBF are reached through
        ' the query and must exist beside it.
        If My.Computer.FileSystem.FileExists(lAdresarPAM & lNazovTabulkyOsoba) = False Then
            Exit Sub
        End If

        '---- Pripojovacia Connection String
        Dim lConnString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresarPAM
        Dim lDopyt As String = String.Empty

        Using lConnection As OleDbConnection = New OleDbConnection(lConnString)
            lConnection.Open()
            ' These session settings run on the same open connection before the query, so they
            ' apply to it. With Deleted On, the provider leaves out records that are marked
            ' deleted in the DBF files.
            Dim DeletedOn As New OleDbCommand("Set Deleted On", lConnection)
            DeletedOn.ExecuteNonQuery()
            Dim NullOn As New OleDbCommand("Set Null On", lConnection)
            NullOn.ExecuteNonQuery()

            ' Produces one row per person and contract pair. The filter keeps contracts with an
            ' empty end date or one that ends after the year before the application year. For
            ' example, application year 2024 gives {4} = 2023, so a contract ended in 2023 is
            ' dropped and one ended in 2024 is kept. skutuvazok is smena times 5, so smena 8
            ' yields 40 weekly hours. Rows are ordered by person and then start date, so a
            ' person's contracts are handled oldest first and later rows overwrite shared person
            ' fields.
            lDopyt = String.Format("Select deleted() As del_zaznam,Do.ZMLUVA,Do.ZMLUVAC,Do.NASTUP,Do.ukonc_pp,os.OSOBA As osc,os.MENO As meno,os.PRIEZVI As priez,RODNE_P,TITPRED As titul,TITZA As titulza,DAT_NAR As datnar,
                                    KDE_NAR as mistnar,RODNE_C as rodcislo,Proper(NARODNO) as narodnost,STATNAP,VZDELAN,STAV as rodstav,POHLAVIE,ODBORY,CISLOOP,CISLOPAS,VODICSKY,VOD_S,MANZELKA,
                                    ROD_C_MAN,STREDISK,FUNKCIA_C,PRAC_TYZ,os.SKRAT_PR_U,do.SMENA,KOD_ZDR,DOVOL_S,ODPRAC_R,ODPRAC_DNI,VYPLM,JAZYKY,ZALOHA,os.DOCH_OD,TYP_DOCH,STATNAPK,
                                    do.STUPMIN,VZDELANIE,OKRES,SKISCO08,KODSKOLY,KODVZDEL,ROKUKONC,PRIEZV2,os.UCAST_MAJ,STATNAR,ID_CUDZIN,T_ULICA,T_ULICA1,T_CISLOS,T_CISLO,T_OBEC,T_PSC,T_TEL,T_FAX,
                                    T_EMAIL,P_ULICA,P_ULICA1,P_CISLOS,P_CISLO,P_OBEC,P_PSC,P_TEL,P_FAX,P_EMAIL,MOBIL,PDF_PASSW,PASSW,do.typ_doh, do.Doba_urcd,(do.smena*5) as skutuvazok,do.vyk_prac,
                                    do.miesto,do.odmena,do.jedn,do.zakon,do.kategoria,do.funkcia, do.funkcian,do.zmluvan,do.iban,do.swift, do.dov_dodat, do.dov_dalsia,do.stat_s,do.neprav,
                                    do.skisco8,do.typ as sptyp, do.typzec, do.policajt,do.icpv,do.par72zp,do.skobec,oopod,oopdo 
                                    FROM {0}{1} as os 
                                    LEFT JOIN {0}{2} as osb ON osb.osoba = os.osoba 
                                    left join {0}{3} as do on do.osoba = os.osoba 
                                    where empty(do.ukonc_pp) Or Year(do.ukonc_pp) > {4} 
                                    ORDER BY os.osoba,do.nastup", {lAdresarPAM, lNazovTabulkyOsoba, lNazovTabulkyOsoba_B,
                lNazovTabulkyDohody, CType(AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger - 1})

            ' First day of the application's current period. For example, year 2024 and period 3
            ' give 1 March 2024.
            Dim lDatumObdobieOd As New DateTime(CInt(CType(AplikaciaData, AplikaciaBase).ROT.AppRok.Rok),
                                                 CInt(CType(AplikaciaData, AplikaciaBase).ROT.Obdobie), 1)

            ' adapter and JRSKmen are class fields. The whole result is read into memory before
            ' any ORM work starts, but the connection stays open until the outer Using ends after
            ' the loop.
            adapter = New OleDbDataAdapter(lDopyt, lConnection)
            JRSKmen = New DataSet
            adapter.Fill(JRSKmen, "OSOBA")

            ' All later reads use this column set, so the aliases from the query (osc, meno,
            ' priez, rodcislo, datnar, rodstav, skutuvazok and the others) must match the names
            ' used in row(...).
            Dim lTableOsoby As DataTable = JRSKmen.Tables("OSOBA")

            Dim lPocetOsoby As Integer
            lPocetOsoby = lTableOsoby.Rows.Count

            ' One unit of work covers the whole loop. Because CommitChanges runs once per row at
            ' the end of the body, earlier rows stay committed if a later row throws. The same
            ' commit lets a person's second contract row find the tPamKmen created by the first.
            Using lUnit = New UnitOfWorkEcoSun(AplikaciaData)
                ' Date from DajPlatnostOd. It is used as the start date for the 50 percent
                ' ownership flag further down.
                Dim lPlatnostOd As Date = DajPlatnostOd(lUnit)
                ' Organization type from the global settings. It is passed to
                ' NastavStupenNarocnosti for each contract.
                Dim lTypOrganizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim lPocetnaOsoba As Integer = 0
                Dim zamestnanci As Integer = 0
                ' Progress starts with code -1 and the total row count. Each employee then reports
                ' code -3 with a running count, and the end reports -2.
                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, lTableOsoby.Rows.Count)
                For Each row As DataRow In lTableOsoby.Rows

                    Dim lRodCislo As String = String.Empty
                    ' A second guard against deleted records, using the del_zaznam column that
                    ' deleted() returns in the query. Such rows are skipped before the progress
                    ' counter moves.
                    If CType(row("del_zaznam"), Boolean) = True Then
                        Continue For
                    End If
                    Dim lOsobneCisloZdroj As Integer
                    ' Throws if the person number is not numeric after trimming.
                    lOsobneCisloZdroj = CInt(row("osc").ToString.Trim)

                    Dim lZmluva As Integer
                    Dim lNajdenyKmen As tPamKmen
                    Dim lOsoba As tPamPracovnyPomer
                    Dim lKmen As tPamKmen
                    lZmluva = CInt(row("zmluva").ToString.Trim)
                    ' The birth number, normalised with Retazce.IbaCisla, is the key for matching
                    ' an existing tPamKmen. The counter is raised before the empty check, so rows
                    ' skipped for a missing birth number still count toward progress.
                    lRodCislo = Retazce.IbaCisla(row("rodcislo").ToString.Trim)
                    zamestnanci = zamestnanci + 1

                    If String.IsNullOrEmpty(lRodCislo) Then
                        Continue For
                    End If


                    ' Finds or creates the employee by exact RodneCislo. An existing record is
                    ' updated in place, so re-running the import refreshes fields instead of
                    ' duplicating people.
                    lNajdenyKmen = lUnit.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamKmen.RodneCislo)), lRodCislo))
                    If lNajdenyKmen Is Nothing Then
                        lKmen = New tPamKmen(lUnit)
                    Else
                        lKmen = lNajdenyKmen
                    End If
                    ' Every imported employee is tied to the organization set in the global
                    ' settings as the application's own, looked up again by Oid in this unit.
                    lKmen.Organizacia = lUnit.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    lKmen.RodneCislo = lRodCislo
                    ' Platnost is shared across all tKmen objects. It stays at ImpDatumMin for the
                    ' whole loop and is reset to Nothing after the connection closes.
                    tKmen.Platnost = ImpDatumMin
                    tKmen.Platnost = ImpDatumMin
                    Dim lPohlavie As Integer
                    ' Reads the third digit of the birth number. Values 0 to 4 map to male and 5
                    ' to 9 to female, following the Slovak rule that adds 50 to the month for
                    ' women. For example, 855312… has third digit 5 and maps to Žena, while
                    ' 850312… has 0 and maps to Muž. This throws if fewer than three digits
                    ' remain.
                    lPohlavie = CInt(lRodCislo.Substring(2, 1))
                    If lPohlavie < 5 Then
                        lKmen.Pohlavie = enumPohlavie.Muž
                    Else
                        lKmen.Pohlavie = enumPohlavie.Žena
                    End If
                    lKmen.OSC = lOsobneCisloZdroj

                    ' Birthplace is matched by exact municipality name. An unknown name creates
                    ' and saves a new tObce, so each different spelling becomes its own entry.
                    If Not String.IsNullOrEmpty(row("mistnar").ToString.Trim) Then
                        Dim lObec As tObce = lUnit.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", row("mistnar").ToString.Trim))
                        If lObec Is Nothing Then
                            lObec = New tObce(lUnit) With {.NazovObce = row("mistnar").ToString.Trim}
                            lObec.Save()
                        End If
                        lKmen.MiestoNarodenia = lObec
                    End If
                    lKmen.Meno = row("meno").ToString.Trim
                    lKmen.Priezvisko = row("priez").ToString.Trim

                    RaiseEvent Informuj(String.Format("{0} {1}", row("priez").ToString.Trim, row("meno").ToString.Trim), String.Empty, String.Empty, -3, zamestnanci)

                    ' Titles before and after the name use the same find-or-create-and-save
                    ' pattern, keyed on the trimmed text.
                    If Not String.IsNullOrEmpty(row("titul").ToString.Trim) Then
                        Dim titul As tTitul = lUnit.FindObject(Of tTitul)(CriteriaOperator.Parse(NameOf(tTitul.Titul) & "=?", row("titul").ToString.Trim))
                        If titul Is Nothing Then
                            titul = New tTitul(lUnit) With {.Titul = row("titul").ToString.Trim}
                            titul.Save()
                        End If
                        lKmen.Titul = titul
                    End If
                    If Not String.IsNullOrEmpty(row("titulza").ToString.Trim) Then
                        Dim titulZa As tTitulZa = lUnit.FindObject(Of tTitulZa)(CriteriaOperator.Parse(NameOf(tTitulZa.TitulZa) & "=?", row("titulza").ToString.Trim))
                        If titulZa Is Nothing Then
                            titulZa = New tTitulZa(lUnit) With {.TitulZa = row("titulza").ToString.Trim}
                            titulZa.Save()
                        End If
                        lKmen.TitulZa = titulZa
                    End If

                    ' The field value is turned into text and parsed with sk-SK formats, so it
                    ' must read day-month-year as that culture expects. An empty value throws.
                    lKmen.DatumNarodenia = Date.Parse(row("datnar").ToString.Trim, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    Dim lRodinnyStav As tRodinnyStav = Nothing
                    ' Maps marital-status text to code 1, 2, 3, 4 or 6. Any other text, including
                    ' empty, looks up code 0. Only code 6 is created when missing. For the others,
                    ' a failed lookup leaves the previous value because of the guard below.
                    Select Case row("rodstav").ToString.Trim
                        Case "slobodný", "slobodná"
                            lRodinnyStav = lUnit.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse(NameOf(tRodinnyStav.RodinnyStavKod) & "=?", "1"))
                        Case "ženatý/vydatá"
                            lRodinnyStav = lUnit.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse(NameOf(tRodinnyStav.RodinnyStavKod) & "=?", "2"))
                        Case "rozvedený/-á"
                            lRodinnyStav = lUnit.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse(NameOf(tRodinnyStav.RodinnyStavKod) & "=?", "3"))
                        Case "vdovec/vdova"
                            lRodinnyStav = lUnit.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse(NameOf(tRodinnyStav.RodinnyStavKod) & "=?", "4"))
                        Case "druh/družka"
                            lRodinnyStav = lUnit.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse(NameOf(tRodinnyStav.RodinnyStavKod) & "=?", "6"))
                            If lRodinnyStav Is Nothing Then
                                lRodinnyStav = New tRodinnyStav(lUnit) With {.RodinnyStavKod = "6", .RodinnyStav = "druh, družka"}
                            End If

                        Case Else
                            lRodinnyStav = lUnit.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse(NameOf(tRodinnyStav.RodinnyStavKod) & "=?", "0"))
                    End Select
                    If lRodinnyStav IsNot Nothing Then
                        lKmen.KmenParametre.RodinnyStav = lRodinnyStav
                    End If

                    ' The query applies Proper() to NARODNO, so the match uses capitalised text.
                    ' Unknown values fall back to the entry "00", and if that is also missing, the
                    ' current nationality is kept.
                    Dim lNarodnost As tNarodnost = lUnit.FindObject(Of tNarodnost)(CriteriaOperator.Parse(NameOf(tNarodnost.Narodnost) & "=?", row("narodnost").ToString.Trim))
                    If lNarodnost Is Nothing Then
                        lNarodnost = lUnit.FindObject(Of tNarodnost)(CriteriaOperator.Parse(NameOf(tNarodnost.Narodnost) & "=?", "00"))
                    End If
                    If lNarodnost IsNot Nothing Then
                        lKmen.Narodnost = lNarodnost
                    End If

                    Dim lStat As tStat = Nothing
                    ' Citizenship is looked up by the code in STATNAPK and falls back to StatKod
                    ' 703. Unlike the fields above, the result is assigned even if the fallback
                    ' also finds nothing.
                    If Not String.IsNullOrEmpty(row("STATNAPK").ToString.Trim) Then
                        lStat = lUnit.FindObject(Of tStat)(CriteriaOperator.Parse(NameOf(tStat.StatKod) & "=?", row("STATNAPK").ToString.Trim))
                    End If
                    If lStat Is Nothing Then
                        lStat = lUnit.FindObject(Of tStat)(CriteriaOperator.Parse(NameOf(tStat.StatKod) & "=703"))
                    End If
                    lKmen.StatObcianstvo = lStat
                    'Manzelka 
                    If Not String.IsNullOrEmpty(row("MANZELKA").ToString.Trim) AndAlso Not String.IsNullOrEmpty(row("ROD_C_MAN").ToString.Trim) Then
                        Dim lRodina As tPamRodina = lUnit.FindObject(Of tPamRodina)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamKmen.RodneCislo)), Retazce.IbaCisla(row("ROD_C_MAN").ToString.Trim)))
                        If lRodina Is Nothing Then
                            lRodina = New tPamRodina(lUnit) With {.RodneCislo = row("ROD_C_MAN").ToString.Trim}


                            Dim lRodinaArray As String() = row("MANZELKA").ToString.Trim.Split(" "c)

                            If lRodinaArray.Count > 2 Then
                                lRodina.Meno = lRodinaArray(1)
                                lRodina.Priezvisko = lRodinaArray(2)
                                lRodina.TitulPred = lUnit.FindObject(Of tTitul)(CriteriaOperator.Parse(NameOf(tTitul.Titul) & "=?", lRodinaArray(0)))
                            ElseIf lRodinaArray.Count = 2 Then
                                lRodina.Meno = lRodinaArray(0)
                                lRodina.Priezvisko = lRodinaArray(1)
                            Else
                                lRodina.Meno = lRodinaArray(0)
                                lRodina.Priezvisko = lKmen.Priezvisko
                            End If
                        End If
                    End If


                    'Doklady
                    If Not String.IsNullOrEmpty(row("CISLOPAS").ToString.Trim) Then
                        lKmen.CisloCestovnehoPasu = row("CISLOPAS").ToString.Trim
                    End If

                    If Not String.IsNullOrEmpty(row("CISLOOP").ToString.Trim) Then
                        lKmen.COP = row("CISLOOP").ToString.Trim
                    End If

                    If Not String.IsNullOrEmpty(row("RODNE_P").ToString.Trim) Then
                        lKmen.RodnePriezvisko = row("RODNE_P").ToString.Trim
                    End If


                    ' Addresses are created only when the employee has no home address yet, so
                    ' later contract rows and repeat imports add none. Both home and postal
                    ' addresses use the country named "Slovensko".
                    If lKmen.DomacaAdresa Is Nothing Then
                        Dim lDomAdr As New tAdresa(lUnit)
                        lDomAdr.Ulica = row("T_ULICA").ToString.Trim
                        lDomAdr.Mesto = row("T_OBEC").ToString.Trim
                        lDomAdr.PSC = row("T_PSC").ToString.Trim
                        lDomAdr.Supisne = row("T_CISLOS").ToString.Trim
                        lDomAdr.Orientacne = row("T_CISLO").ToString.Trim
                        lDomAdr.Organizacia = lUnit.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                        lDomAdr.Stat = lUnit.FindObject(Of tStat)(CriteriaOperator.Parse("Stat=?", "Slovensko"))
                        With lDomAdr
                            ' A second street line is joined with one space. For example, "Hlavná"
                            ' and "blok A" become "Hlavná blok A".
                            If Not String.IsNullOrEmpty(row("T_ULICA1").ToString.Trim) Then
                                .Ulica = .Ulica & " " & row("T_ULICA1").ToString.Trim
                            End If
                        End With
                        lKmen.Adresy.Add(lDomAdr)
                        lKmen.DomacaAdresa = lDomAdr
                        ' A separate postal address is built only when the postal municipality is
                        ' filled. Otherwise the home address also becomes the postal address if
                        ' none is set.
                        If Not String.IsNullOrEmpty(row("P_OBEC").ToString.Trim) AndAlso lKmen.PostovaAdresa Is Nothing Then
                            lDomAdr = New tAdresa(lUnit)
                            lDomAdr.Ulica = row("P_ULICA").ToString.Trim
                            lDomAdr.Mesto = row("p_OBEC").ToString.Trim
                            lDomAdr.PSC = row("P_PSC").ToString.Trim
                            lDomAdr.Supisne = row("P_CISLOS").ToString.Trim
                            lDomAdr.Orientacne = row("P_CISLO").ToString.Trim
                            lDomAdr.Organizacia = lUnit.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                            lDomAdr.Stat = lUnit.FindObject(Of tStat)(CriteriaOperator.Parse("Stat=?", "Slovensko"))
                            With lDomAdr
                                If Not String.IsNullOrEmpty(row("P_ULICA1").ToString.Trim) Then
                                    .Ulica = .Ulica & " " & row("P_ULICA1").ToString.Trim
                                End If
                            End With
                            lKmen.Adresy.Add(lDomAdr)
                            lKmen.PostovaAdresa = lDomAdr
                        Else
                            If lKmen.PostovaAdresa Is Nothing Then
                                lKmen.PostovaAdresa = lDomAdr
                            End If
                        End If
                    End If

                    ' Each contact value is matched by exact text across all stored numbers, so an
                    ' identical number already in the database is reused rather than created.
                    ' Postal-section values are processed after permanent ones and write the same
                    ' properties, so a filled P_TEL replaces a T_TEL in Telefon, and the same
                    ' applies to fax and e-mail.
                    If Not String.IsNullOrEmpty(row("T_TEL").ToString.Trim) Then
                        Dim Cislo As tKomunikacneCislo = lUnit.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(NameOf(tKomunikacneCislo.Cislo) & "=?", row("T_TEL").ToString.Trim))
                        If Cislo Is Nothing Then
                            Cislo = tKomunikacneCislo.Vytvor(lUnit, row("T_TEL").ToString.Trim, eTypCisla.Telefón, lKmen)
                        End If
                        lKmen.Telefon = Cislo
                    End If
                    If Not String.IsNullOrEmpty(row("T_FAX").ToString.Trim) Then
                        Dim Cislo As tKomunikacneCislo = lUnit.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(NameOf(tKomunikacneCislo.Cislo) & "=?", row("T_FAX").ToString.Trim))
                        If Cislo Is Nothing Then
                            Cislo = tKomunikacneCislo.Vytvor(lUnit, row("T_FAX").ToString.Trim, eTypCisla.Telefón, lKmen)
                        End If
                        lKmen.Fax = Cislo
                    End If
                    If Not String.IsNullOrEmpty(row("T_EMAIL").ToString.Trim) Then
                        Dim Cislo As tKomunikacneCislo = lUnit.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(NameOf(tKomunikacneCislo.Cislo) & "=?", row("T_EMAIL").ToString.Trim))
                        If Cislo Is Nothing Then
                            Cislo = tKomunikacneCislo.Vytvor(lUnit, row("T_EMAIL").ToString.Trim, eTypCisla.Mail, lKmen)
                        End If
                        lKmen.MailOsobny = Cislo
                    End If

                    If Not String.IsNullOrEmpty(row("P_TEL").ToString.Trim) Then
                        Dim Cislo As tKomunikacneCislo = lUnit.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(NameOf(tKomunikacneCislo.Cislo) & "=?", row("P_TEL").ToString.Trim))
                        If Cislo Is Nothing Then
                            Cislo = tKomunikacneCislo.Vytvor(lUnit, row("P_TEL").ToString.Trim, eTypCisla.Telefón, lKmen)
                        End If
                        lKmen.Telefon = Cislo
                    End If
                    If Not String.IsNullOrEmpty(row("P_FAX").ToString.Trim) Then
                        Dim Cislo As tKomunikacneCislo = lUnit.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(NameOf(tKomunikacneCislo.Cislo) & "=?", row("P_FAX").ToString.Trim))
                        If Cislo Is Nothing Then
                            Cislo = tKomunikacneCislo.Vytvor(lUnit, row("P_FAX").ToString.Trim, eTypCisla.Telefón, lKmen)
                        End If
                        lKmen.Fax = Cislo
                    End If
                    If Not String.IsNullOrEmpty(row("P_EMAIL").ToString.Trim) Then
                        Dim Cislo As tKomunikacneCislo = lUnit.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(NameOf(tKomunikacneCislo.Cislo) & "=?", row("P_EMAIL").ToString.Trim))
                        If Cislo Is Nothing Then
                            Cislo = tKomunikacneCislo.Vytvor(lUnit, row("P_EMAIL").ToString.Trim, eTypCisla.Mail, lKmen)
                        End If
                        lKmen.MailOsobny = Cislo
                    End If

                    If Not String.IsNullOrEmpty(row("MOBIL").ToString.Trim) Then
                        Dim Cislo As tKomunikacneCislo = lUnit.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(NameOf(tKomunikacneCislo.Cislo) & "=?", row("MOBIL").ToString.Trim))
                        If Cislo Is Nothing Then
                            Cislo = tKomunikacneCislo.Vytvor(lUnit, row("MOBIL").ToString.Trim, eTypCisla.Mobil, lKmen)
                        End If
                        lKmen.MailOsobny = Cislo
                    End If
                    'bankove ucty


                    If Not String.IsNullOrEmpty(row("iban").ToString.Trim) AndAlso lKmen.HlavnyUcet Is Nothing Then
                        Dim lBU As New tBankovyUcet(lUnit)
                        lBU.IBAN = row("iban").ToString.Trim
                        lBU.Swift = row("swift").ToString.Trim
                        lBU.BankUstav = DajBankovyUstav(lUnit, row("swift").ToString.Trim, row("iban").ToString.Trim)

                        lKmen.BankoveUcty.Add(lBU)
                    End If

                    If Not String.IsNullOrEmpty(row("PDF_PASSW").ToString.Trim) Then
                        lKmen.HesloElektronicky = row("PDF_PASSW").ToString.Trim
                    End If

                    ' Health insurer code "3" calls NastavZdravotnuPoistovnu with its default.
                    ' Every other value, including empty, passes "25".
                    Select Case row("kod_zdr").ToString.Trim
                        Case "3"
                            NastavZdravotnuPoistovnu(lUnit, lKmen)
                        Case Else
                            NastavZdravotnuPoistovnu(lUnit, lKmen, "25")

                    End Select
                    Dim SocPois As tSocPoistovna
                    ' Social insurer is matched by this exact name and left unchanged if not
                    ' found.
                    SocPois = lUnit.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(NameOf(tSocPoistovna.Nazov) & "=?", "Sociálna poisťovňa"))
                    If SocPois IsNot Nothing Then
                        lKmen.SocPoistovna = SocPois
                    End If

                    ' A positive TYP_DOCH selects a pension or disability state. Only type 2 also
                    ' reads the pension date from DOCH_OD. Positive values outside 2, 3, 4, 7, 8
                    ' and 9 leave the state unchanged, and zero or negative sets good health.
                    If CInt(row("TYP_DOCH")) > 0 Then
                        Select Case CInt(row("TYP_DOCH"))
                            Case 2
                                lKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca
                                If Not String.IsNullOrEmpty(row("DOCH_OD").ToString.Trim) Then
                                    lKmen.DochodkovyVekDatum = Date.Parse(row("DOCH_OD").ToString.Trim, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                End If
                            Case 3
                                lKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Predčasný_starobný_dôchodca
                            Case 4
                                lKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent
                            Case 7
                                lKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent
                            Case 8
                                lKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku
                            Case 9
                                lKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                        End Select
                    Else
                        lKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                    End If

                    If Not String.IsNullOrEmpty(row("statnar").ToString.Trim) Then
                        lKmen.StatNarodenia = DatoveFunkciePAM.DajMiStat(lUnit, row("statnar").ToString.Trim)
                    End If
                    ' An ownership share of 50 or more, parsed by CDec in the current culture,
                    ' sets the statutory-50 date to lPlatnostOd. For example, 50 sets it and 49.99
                    ' does not.
                    If Not String.IsNullOrEmpty(row("UCAST_MAJ").ToString.Trim) Then
                        If CDec(row("UCAST_MAJ").ToString.Trim) >= 50D Then
                            lKmen.PamKmenParametre.DatumOdStatutar50 = lPlatnostOd
                        End If
                    End If


                    Dim lPP As tPamPracovnyPomer = Nothing
                    ' Contract lookup uses only the contract number, across all employees.
                    lPP = lUnit.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(NameOf(tPamPracovnyPomer.Cislo) & "=?", lZmluva))
                    If lPP Is Nothing Then
                        lOsoba = New tPamPracovnyPomer(lUnit) With {.Cislo = lZmluva}
                    Else
                        lOsoba = lPP
                    End If
                    tPamPracovnyPomer.Platnost = ImpDatumMin

                    ' Assigns the calendar flagged Zakladny, if one exists.
                    Dim lKaledar As tPlanovacieKalendare = lUnit.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse(NameOf(tPlanovacieKalendare.Zakladny) & "=?", True))
                    If lKaledar IsNot Nothing Then
                        lOsoba.Parametre.PlanovaciKalendar = lKaledar
                    End If
                    lOsoba.Parametre.MiestoVykonuPrace = row("miesto").ToString.Trim

                    ' Weekly hours come from the query's smena*5 column.
                    lOsoba.Parametre.UvazokHodin = CDec(row("skutuvazok").ToString.Trim)
                    lOsoba.Parametre.VyplatneMiesto = 0
                    lOsoba.NepocitajSocialnyFond = False
                    ' This is a substring test on one comma-joined string, not a list match.
                    ' "ZECD2N" matches, and an empty typzec also gives True, because every string
                    ' contains the empty string.
                    If "ZECN,ZECD1N,ZECD2N,ZECD3N".Contains(row("typzec").ToString.Trim) Then
                        lOsoba.NepravidelnyPrijem = True
                    Else
                        lOsoba.NepravidelnyPrijem = False
                    End If

                    NastavDruhRLFO(lUnit, lOsoba, row("typzec").ToString.Trim)


                    ' Category 1 is an employment relation, hourly paid when the unit is "€ / hod"
                    ' and monthly otherwise. Categories 2, 3, 4 and 10 are agreements with
                    ' DruhZamestnania 009. Categories 5 to 8 pick one of two codes from
                    ' NepravidelnyPrijem, set just above, so that value must be assigned first.
                    ' Category 9 uses 030. Any other category leaves all three fields as they
                    ' were.
                    Select Case row("kategoria").ToString.Trim
                        Case "1"
                            If Not String.IsNullOrEmpty(row("jedn").ToString.Trim) AndAlso row("jedn").ToString.Trim = "€ / hod" Then
                                lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný
                            Else
                                lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                            End If
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer
                            lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "000"))
                        Case "2"
                            lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                            lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "009"))
                        Case "3"
                            lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                            lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "009"))
                        Case "4"
                            lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                            lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "009"))
                        Case "5"
                            lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                            If lOsoba.NepravidelnyPrijem Then
                                lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "021"))
                            Else
                                lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "010"))
                            End If
                        Case "6"
                            lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                            If lOsoba.NepravidelnyPrijem Then
                                lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "023"))
                            Else
                                lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "012"))
                            End If
                        Case "7"
                            lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                            If lOsoba.NepravidelnyPrijem Then
                                lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "025"))
                            Else
                                lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "014"))
                            End If
                        Case "8"
                            lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                            If lOsoba.NepravidelnyPrijem Then
                                lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "027"))
                            Else
                                lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "016"))
                            End If
                        Case "9"
                            lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Odborný_výcvik
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                            lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "030"))

                        Case "10"
                            lOsoba.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca
                            lOsoba.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                            lOsoba.DruhZamestnania = lUnit.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(NameOf(tcisDruhZamestnania.DruhZamestnania) & "=?", "009"))
                    End Select
                    ' Both dates are parsed with sk-SK formats. An end date before 1900 is treated
                    ' as no end date.
                    lOsoba.Zaciatok = Date.Parse(row("nastup").ToString.Trim, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    lOsoba.Koniec = Date.Parse(row("ukonc_pp").ToString.Trim, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    If lOsoba.Koniec.HasValue AndAlso lOsoba.Koniec.Value.Year < 1900 Then
                        lOsoba.Koniec = Nothing
                    End If

                    lOsoba.ICPVznec = row("icpv").ToString.Trim
                    ' Sets the duration from DobaUrcitaDo against 1 January 2014. For example,
                    ' 31.12.2013 gives indefinite and 1.1.2014 gives fixed term.
                    If lOsoba.DobaUrcitaDo < New Date(2014, 1, 1) Then
                        lOsoba.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú
                    Else
                        lOsoba.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú
                    End If

                    ' Every contract gets 40 statutory hours and the fixed values 1 passed to the
                    ' difficulty level and tax-free minimum setters.
                    lOsoba.Parametre.UvazokHodinZP = 40D
                    NastavStupenNarocnosti(lOsoba, lTypOrganizacie, 1D)
                    NastavNezdanitMinimum(lOsoba, 1)
                    lOsoba.SledovatKontoPracCasu = False

                    ' A base wage item is added only for a non-zero reward on contracts whose
                    ' DruhZamestnania is not 009. An hourly unit adds M003 and anything else adds
                    ' M002. For example, odmena 6.5 with "€ / hod" adds M003 at 6.5. This reads
                    ' DruhZamestnania, so the category branch must have set it.
                    If CDec(row("odmena")) <> 0D AndAlso lOsoba.DruhZamestnania.DruhZamestnania <> "009" Then
                        If row("jedn").ToString.Trim = "€ / hod" Then
                            DoplnZakladnuMzdovuPolozku(lUnit, lOsoba, "M003", CDec(row("odmena")))
                        Else
                            DoplnZakladnuMzdovuPolozku(lUnit, lOsoba, "M002", CDec(row("odmena")))
                        End If
                    End If
                    NastavHospodarskeStredisko(lUnit, lOsoba, row("stredisk").ToString.Trim)
                    ' Payment goes to the employee's main account when one exists.
                    If lKmen.HlavnyUcet IsNot Nothing Then
                        lOsoba.Parametre.BankovyUcet = lKmen.HlavnyUcet
                        lOsoba.Parametre.NaUcet = True
                    End If

                    ' The tax-free minimum is applied to every contract except those with
                    ' DruhZamestnania 009.
                    If lOsoba.DruhZamestnania.DruhZamestnania <> "009" Then
                        lOsoba.Parametre.UplatnitNezdanitelneMinimum = True
                    Else
                        lOsoba.Parametre.UplatnitNezdanitelneMinimum = False
                    End If
                    ' The contract is saved, attached to the employee, and the employee saved
                    ' before the commit, so both reach the database in the same per-row commit.
                    lOsoba.Save()

                    lKmen.PracovnePomery.Add(lOsoba)
                    lKmen.Save()
                    lUnit.CommitChanges()
                Next
            End Using
            ' Raised after the unit of work is disposed and before the connection closes.
            RaiseEvent Informuj("Import zamestnancov ukončený - OK", String.Empty, String.Empty, -2, 0)
        End Using

        ' These reset the DataSet field and the shared Platnost values. They run only after the
        ' loop finishes and both Using blocks exit normally.
        JRSKmen = Nothing
        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing

    End Sub

End Class
