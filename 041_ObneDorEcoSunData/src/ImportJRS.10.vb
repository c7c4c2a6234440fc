' Imports employees and their current employment from a Visual FoxPro payroll folder into the XPO
' data model. ImportPersonalnychUdajovJRS reads one joined row per employee through the VFP OLE DB
' provider. For each row it finds or creates the person record and the employment record, and
' fills both from the row and from lookup tables. DajBankovyUstav and the other Nastav helpers
' resolve related objects along the way. The shared Platnost values are set to ImpDatumMin while
' the import runs and cleared to Nothing once the connection is closed. Progress is reported
' through the Informuj event as the rows are processed.
Imports VfpOleDb
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class ImportJRS
    Inherits Object
    Implements IDisposable

    ''' <summary>
    ''' Rows are matched to existing data by birth number (person) and by OSC (employment), so
    ''' running the import again updates records instead of duplicating them. Each row is committed
    ''' on its own. If a row fails, the rows before it stay stored.
    ''' </summary>
    Public Sub ImportPersonalnychUdajovJRS(ByVal lAdresaPam As String)

        ' The payroll tables are expected in a Mzdy subfolder of the given path. AddBs supplies
        ' the separator before it.
        Dim subPath As String = AddBs(lAdresaPam) & "Mzdy\"
        Dim nazovSuboru1 As String = "C60KMEN.DBF"
        Dim nazovSuboru2 As String = "C60zaklp.dbf"

        ' Only the employee table is checked. If it is missing, the method returns quietly without
        ' raising the start or end event.
        If My.Computer.FileSystem.FileExists(subPath & nazovSuboru1) = False Then
            Exit Sub
        End If

        ' Data Source points at the folder, so the file names in the query are resolved as free
        ' tables inside it.
        Dim connStrg As String = "Provider=VFPOLEDB.1;Data Source=" + subPath
        Dim querystring As String = String.Empty

        Using konekcia As New OleDbConnection(connStrg)
            konekcia.Open()
            ' With Set Deleted Off, rows marked deleted in the DBF are still returned. The
            ' deleted() column in the query exposes that flag as del_zaznam.
            Dim command As New OleDbCommand("Set Deleted Off", konekcia)
            command.ExecuteNonQuery()
            Dim command2 As New OleDbCommand("Set Null On", konekcia)
            command2.ExecuteNonQuery()

            ' Each employee row is joined to its wage record with the latest datum_do. The inner
            ' GROUP BY finds the maximum date per osc, and the join back to the full table picks
            ' the row with that date. The health insurer code kodp then comes from c60zdrp through
            ' kzp. Only employees who left in the application year, or have an empty leave date,
            ' are kept.
            querystring = String.Format("SELECT deleted() as del_zaznam,kmen.OSC,PRIEZ,RODPRIEZ,MENO,TITUL,DATNAR,MISTNAR,STR,VYPLM,ULICA,SUPCISLO,CISLO,MESTO,PSC,RODCISLO,COP,RODSTAV,STAV,NASTUP,FORNAS,VYSTUP,FORVYS,kmen.icpv,kmen.PUCT,kmen.UCET,kmen.NKOD,kmen.SPEC,kmen.IBAN,kmen.SWIFT,MIESTO_VP,DRUH_VP,DOBAURCITA,STATP,mzdpol.datum_do,mzdpol.evidst,mzdpol.zdrst,mzdpol.fmzdy,mzdpol.tarif,mzdpol.mesmzda,mzdpol.htarif,mzdpol.pohybzl,mzdpol.zaloha,mzdpol.tyzduv,zdrpoi.kodp,mzdpol.dvyhl FROM {0}{1} as kmen 
										LEFT JOIN (SELECT dat.osc,dat.datum_do,pp1.evidst,pp1.zdrst,pp1.fmzdy,pp1.tarif,pp1.mesmzda,pp1.htarif,pp1.pohybzl,pp1.zaloha,pp1.tyzduv,pp1.kodsp,pp1.kzp,pp1.dvyhl FROM (select a.osc,MAX(a.datum_do) as datum_do FROM {0}{2} as a GROUP BY a.osc) as dat 
										LEFT JOIN (SELECT pp.osc,pp.datum_do,pp.evidst,pp.zdrst,pp.fmzdy,pp.tarif,pp.mesmzda,pp.htarif,pp.pohybzl,pp.zaloha,pp.tyzduv,pp.kodsp,pp.kzp,pp.dvyhl FROM {0}{2} as pp) as pp1 ON pp1.osc= dat.osc AND pp1.datum_do = dat.datum_do) as mzdpol ON mzdpol.osc = kmen.osc 
										LEFT join c60zdrp as zdrpoi ON zdrpoi.kzp = mzdpol.kzp 
										WHERE YEAR(kmen.vystup)= {3} Or EMPTY(kmen.vystup)", subPath, nazovSuboru1, nazovSuboru2, AplikaciaData.ROT.AppRok.Rok)

            Dim datum As Date = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)

            ' adapter and JRSKmen are class fields. JRSKmen is released after the import.
            adapter = New OleDbDataAdapter(querystring, konekcia)

            JRSKmen = New System.Data.DataSet()

            ' The result is stored under the name of the employee file, and the next line reads it
            ' back by that same name.
            adapter.Fill(JRSKmen, nazovSuboru1)

            Dim tabulkaMzdKmen As DataTable = JRSKmen.Tables.Item(nazovSuboru1)
            Dim pocetzaznamov As Integer = tabulkaMzdKmen.Rows.Count

            ' A single unit of work serves the whole loop. Objects looked up or created for one
            ' row stay in it for the following rows.
            Using uow As New UnitOfWorkEcoSun(AplikaciaData)

                Dim pamkmen As tPamKmen
                Dim pamPracPomer As tPamPracovnyPomer

                Dim typorg As EnumTypOrganizacie = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie

                Dim v_kmen As tPamKmen
                Dim novy As Integer = 0
                Dim spracovane As Integer = 0
                ' The Informuj codes work together: -1 starts the progress with the total row
                ' count, -3 reports each employee with the running count, and -2 signals the end.
                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, tabulkaMzdKmen.Rows.Count)
                For Each dataRow As DataRow In tabulkaMzdKmen.Rows
                    Dim osc As Integer = CType(dataRow.Item("osc").ToString.Trim, Integer)

                    Dim rc As String = String.Empty
                    ' The birth number is stored without its slash: the text before and after the
                    ' first "/" is concatenated. For example, 855101/1234 becomes 8551011234. A
                    ' value with no slash cannot produce the second part.
                    rc = Split((CType(dataRow.Item("rodcislo").ToString.Trim, String)), "/")(0) + Split((CType(dataRow.Item("rodcislo").ToString.Trim, String)), "/")(1)
                    spracovane += 1
                    ' An existing person with the same birth number is reused. Otherwise a new
                    ' tPamKmen is created in the unit of work.
                    v_kmen = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=?", "RodneCislo"), rc))

                    If v_kmen Is Nothing Then
                        pamkmen = New tPamKmen(uow)
                    Else
                        pamkmen = v_kmen
                    End If

                    pamkmen.Organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))

                    pamkmen.RodneCislo = rc
                    ' Platnost is set through the type name, so it is shared by all instances. It
                    ' stays at ImpDatumMin until the reset after the loop.
                    tKmen.Platnost = ImpDatumMin
                    tKmen.Platnost = ImpDatumMin
                    ' The third digit of the birth number decides gender, and 5 or more means
                    ' female. For 8551011234, the digit is 5, so the result is Žena.
                    Dim pohlavie As Integer = CType(rc.Substring(2, 1), Integer)
                    If pohlavie < 5 Then
                        pamkmen.Pohlavie = enumPohlavie.Muž
                    Else
                        pamkmen.Pohlavie = enumPohlavie.Žena
                    End If
                    pamkmen.OSC = osc

                    ' Place of birth is looked up by exact name. An unknown name creates and saves
                    ' a new tObce, so later rows with the same name reuse it.
                    If Not String.IsNullOrEmpty(dataRow.Item("mistnar").ToString.Trim) Then
                        Dim mistonar As tObce = uow.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", dataRow.Item("mistnar").ToString.Trim))

                        If mistonar Is Nothing Then
                            mistonar = New tObce(uow) With {.NazovObce = dataRow.Item("mistnar").ToString.Trim}
                            mistonar.Save()
                        End If
                        pamkmen.MiestoNarodenia = mistonar
                    End If
                    pamkmen.Meno = dataRow.Item("meno").ToString.Trim
                    pamkmen.Priezvisko = dataRow.Item("priez").ToString.Trim

                    RaiseEvent Informuj(String.Format("{0} {1}", dataRow.Item("priez").ToString.Trim, dataRow.Item("meno").ToString.Trim), String.Empty, String.Empty, -3, spracovane)
                    ' Titles follow the same find-or-create rule as place of birth.
                    If Not String.IsNullOrEmpty(dataRow.Item("titul").ToString.Trim) Then
                        Dim titul As tTitul = uow.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", dataRow.Item("titul").ToString.Trim))

                        If titul Is Nothing Then
                            titul = New tTitul(uow) With {.Titul = dataRow.Item("titul").ToString.Trim}
                            titul.Save()
                        End If
                        pamkmen.Titul = titul
                    End If
                    ' The text is parsed with Slovak culture, so the day comes before the month.
                    pamkmen.DatumNarodenia = Date.Parse(dataRow.Item("datnar").ToString.Trim, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                    Dim stav As tRodinnyStav = Nothing
                    ' Source codes 1 to 7 are folded onto target codes 1 to 4: 2 and 3 give 2, 4
                    ' and 5 give 3, and 6 and 7 give 4. Anything else looks up code 0.
                    Select Case dataRow.Item("rodstav").ToString.Trim
                        Case "1"
                            stav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "1"))
                        Case "2"
                            stav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "2"))
                        Case "3"
                            stav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "2"))
                        Case "4"
                            stav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "3"))
                        Case "5"
                            stav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "3"))
                        Case "6"
                            stav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "4"))
                        Case "7"
                            stav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "4"))
                        Case Else
                            stav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "0"))
                    End Select

                    ' If the code is not in the lookup table, the person keeps any family status
                    ' set earlier.
                    If Not stav Is Nothing Then
                        pamkmen.KmenParametre.RodinnyStav = stav
                    End If

                    ' Only the first character of zdrst counts. 1 gives old-age pensioner, 2 and 5
                    ' give invalidity over 70 percent, and 4 gives invalidity of 40 to 70 percent.
                    ' Every other value, including empty, gives good health.
                    Select Case Microsoft.VisualBasic.Left(dataRow.Item("zdrst").ToString.Trim, 1)
                        Case "0"
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "1"
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca
                        Case "2"
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent
                        Case "3"
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "4"
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent
                        Case "5"
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent
                        Case "6"
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "7"
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "8"
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case Else
                            pamkmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                    End Select

                    Dim nar As tNarodnost = Nothing
                    ' Nationality is always looked up as code 02, whatever the source row holds.
                    nar = uow.FindObject(Of tNarodnost)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tNarodnost.Narodnost)), "02"))
                    If Not nar Is Nothing Then
                        pamkmen.Narodnost = nar
                    End If

                    Dim stat As tStat = Nothing
                    ' A value longer than two characters is treated as a full country name. SR is
                    ' translated to SK, and other short values are matched as two-letter codes.
                    If Len(dataRow.Item("statp").ToString.Trim) > 2 Then
                        stat = uow.FindObject(Of tStat)(CriteriaOperator.Parse("Stat=?", dataRow.Item("statp").ToString.Trim))
                    Else
                        If dataRow.Item("statp").ToString.Trim = "SR" Then
                            stat = uow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", "SK"))
                        Else
                            stat = uow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", dataRow.Item("statp").ToString.Trim))
                        End If
                    End If

                    ' If no country is found, the person falls back to SK. If that also fails, the
                    ' citizenship is left unchanged.
                    If Not stat Is Nothing Then
                        pamkmen.StatObcianstvo = stat
                    Else
                        stat = uow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", "SK"))
                        If Not stat Is Nothing Then
                            pamkmen.StatObcianstvo = stat
                        End If
                    End If

                    pamkmen.COP = dataRow.Item("cop").ToString.Trim
                    pamkmen.RodnePriezvisko = dataRow.Item("rodpriez").ToString.Trim
                    ' An address is created only when the person has none, so re-importing never
                    ' overwrites an existing address. The same object serves as both home and
                    ' postal address. Its country is always Slovensko.
                    If pamkmen.DomacaAdresa Is Nothing Then
                        Dim domadr As New tAdresa(uow)
                        With domadr
                            .Ulica = dataRow.Item("ulica").ToString.Trim
                            .Mesto = dataRow.Item("mesto").ToString.Trim
                            .PSC = dataRow.Item("psc").ToString.Trim
                            .Supisne = dataRow.Item("supcislo").ToString.Trim
                            .Orientacne = dataRow.Item("cislo").ToString.Trim
                            .Organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                            .Stat = uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tStat.Stat)), "Slovensko"))
                        End With
                        pamkmen.Adresy.Add(domadr)
                        pamkmen.DomacaAdresa = domadr
                        pamkmen.PostovaAdresa = domadr
                    End If


                    ' A bank account is added only when the row has an IBAN and the person has no
                    ' main account yet. This keeps repeated imports from adding copies.
                    If Not String.IsNullOrEmpty(dataRow.Item("iban").ToString.Trim) AndAlso pamkmen.HlavnyUcet Is Nothing Then
                        Dim ucet As New tBankovyUcet(uow)
                        ucet.IBAN = dataRow.Item("iban").ToString.Trim
                        ucet.Swift = dataRow.Item("swift").ToString.Trim
                        ucet.BankUstav = DajBankovyUstav(uow, dataRow.Item("swift").ToString.Trim, dataRow.Item("iban").ToString.Trim)

                        pamkmen.BankoveUcty.Add(ucet)
                    End If

                    ' Only the first two characters of kodp select the health insurer.
                    ' NastavDruhRLFO below receives the full code.
                    NastavZdravotnuPoistovnu(uow, pamkmen, Microsoft.VisualBasic.Left(dataRow.Item("kodp").ToString.Trim, 2))

                    Dim socpois As tSocPoistovna
                    ' The social insurer is found by its fixed name. It is left unchanged if that
                    ' name is not present.
                    socpois = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
                    If Not socpois Is Nothing Then
                        pamkmen.SocPoistovna = socpois
                    End If

                    'spracovanie pracovneho pomeru
                    Dim heslo As tPamPracovnyPomer = Nothing

                    ' The employment number is taken from OSC. An employment with the same Cislo
                    ' is reused, or a new one is created.
                    heslo = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracovnyPomer.Cislo)), osc))
                    If heslo Is Nothing Then
                        pamPracPomer = New tPamPracovnyPomer(uow)
                    Else
                        pamPracPomer = heslo
                    End If
                    tPamPracovnyPomer.Platnost = ImpDatumMin

                    ' The calendar flagged as Zakladny is assigned when one exists.
                    Dim planovacikal As tPlanovacieKalendare = uow.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPlanovacieKalendare.Zakladny)), True))
                    If Not planovacikal Is Nothing Then
                        pamPracPomer.Parametre.PlanovaciKalendar = planovacikal
                    End If
                    'Miesto vykonu Prace
                    If Not String.IsNullOrEmpty(dataRow.Item("MIESTO_VP").ToString.Trim) Then
                        pamPracPomer.Parametre.MiestoVykonuPrace = dataRow.Item("MIESTO_VP").ToString.Trim
                    End If
                    'Druh vykonu prace
                    If Not String.IsNullOrEmpty(dataRow.Item("druh_vp").ToString.Trim) Then
                        pamPracPomer.StatisISCO08 = uow.FindObject(Of tSKISCO08)(CriteriaOperator.Parse("Kod=?", dataRow.Item("druh_vp")))
                    End If
                    If Not String.IsNullOrEmpty(dataRow.Item("tyzduv").ToString.Trim) Then
                        pamPracPomer.Parametre.UvazokHodin = dataRow.Item("tyzduv").ToString.Trim
                    End If
                    ' These defaults are written on every import and replace any earlier values.
                    pamPracPomer.Parametre.VyplatneMiesto = 0
                    pamPracPomer.NepocitajSocialnyFond = False
                    pamPracPomer.Cislo = osc

                    NastavDruhPracovnehoPomeru(pamPracPomer, CType(dataRow.Item("fmzdy").ToString.Trim, String))

                    ' Koniec is set only when the leave date is later than the start date. An
                    ' earlier or equal value leaves Koniec as it was.
                    pamPracPomer.Zaciatok = CType(dataRow.Item("nastup"), Date)
                    If CType(dataRow.Item("vystup"), Date) > CType(dataRow.Item("nastup"), Date) Then
                        pamPracPomer.Koniec = CType(dataRow.Item("vystup"), Date)
                    End If
                    pamPracPomer.ICPVznec = dataRow.Item("icpv").ToString.Trim
                    ' A DobaUrcitaDo earlier than 1 January 2014 gives Neurčitú. From that date
                    ' on, the result is Určitú.
                    If pamPracPomer.DobaUrcitaDo < New DateTime(2014, 1, 1) Then
                        pamPracPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú
                    Else
                        pamPracPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú
                    End If

                    ' The working time for health insurance is fixed at 40 hours, independent of
                    ' the tyzduv value used above.
                    pamPracPomer.Parametre.UvazokHodinZP = 40

                    NastavStupenNarocnosti(pamPracPomer, typorg, 1)
                    NastavNezdanitMinimum(pamPracPomer, 1)
                    pamPracPomer.NepravidelnyPrijem = False
                    pamPracPomer.SledovatKontoPracCasu = False
                    NastavDruhRLFO(uow, pamPracPomer, CType(dataRow.Item("kodp").ToString.Trim, String))

                    ' The employment type follows the RLFO worker type. With no RLFO, the result
                    ' is Pracovný pomer and DruhZamestnania is left as it was. Types 1, 2 and 14
                    ' to 18 give Pracovný pomer with code 000. Every other type gives Iný právny
                    ' vzťah with code 009.
                    If pamPracPomer.Parametre.DruhRLFO Is Nothing Then
                        pamPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer
                    Else
                        Select Case pamPracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo
                            Case 1, 2, 14, 15, 16, 17, 18
                                pamPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer
                                pamPracPomer.DruhZamestnania = uow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisDruhZamestnania.DruhZamestnania)), "000"))
                            Case Else
                                pamPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah
                                pamPracPomer.DruhZamestnania = uow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisDruhZamestnania.DruhZamestnania)), "009"))
                        End Select
                    End If

                    ' When the employment already has basic wage items, the tPamMzdove objects
                    ' loaded through the unit of work are deleted before the items below are added
                    ' again.
                    If pamPracPomer.ZakladneMzdovePolozky.Count > 0 Then
                        Dim vymazadoplnenie As ObneDor.Fw.Data.XPCollectionSun = New ObneDor.Fw.Data.XPCollectionSun(uow, GetType(tPamMzdove))

                        If Not vymazadoplnenie Is Nothing Then
                            If vymazadoplnenie.Count > 0 Then
                                uow.Delete(vymazadoplnenie)
                            End If
                        End If
                    End If

                    ' Each non-zero amount becomes a basic wage item. mesmzda maps to M002, htarif
                    ' to M003, pohybzl to M011 and zaloha to M027. Empty or zero amounts add
                    ' nothing.
                    If Not String.IsNullOrEmpty(dataRow.Item("mesmzda").ToString.Trim) Then
                        If CType(dataRow.Item("mesmzda"), Decimal) <> 0 Then
                            DoplnZakladnuMzdovuPolozku(uow, pamPracPomer, "M002", dataRow.Item("mesmzda"))
                        End If
                    End If

                    If Not String.IsNullOrEmpty(dataRow.Item("htarif").ToString.Trim) Then
                        If CType(dataRow.Item("htarif"), Decimal) <> 0 Then
                            DoplnZakladnuMzdovuPolozku(uow, pamPracPomer, "M003", dataRow.Item("htarif"))
                        End If
                    End If

                    If Not String.IsNullOrEmpty(dataRow.Item("pohybzl").ToString.Trim) Then
                        If CType(dataRow.Item("pohybzl"), Decimal) <> 0 Then
                            DoplnZakladnuMzdovuPolozku(uow, pamPracPomer, "M011", dataRow.Item("pohybzl")) 'pohyblive zlozky 
                        End If
                    End If

                    If Not String.IsNullOrEmpty(dataRow.Item("zaloha").ToString.Trim) Then
                        If CType(dataRow.Item("zaloha"), Decimal) <> 0 Then
                            DoplnZakladnuMzdovuPolozku(uow, pamPracPomer, "M027", dataRow.Item("zaloha"))
                        End If
                    End If

                    NastavHospodarskeStredisko(uow, pamPracPomer, dataRow.Item("str").ToString.Trim)

                    ' Pay goes to the person's main account when one exists, including an account
                    ' created earlier in this row.
                    If Not pamkmen.HlavnyUcet Is Nothing Then
                        pamPracPomer.Parametre.BankovyUcet = pamkmen.HlavnyUcet
                        pamPracPomer.Parametre.NaUcet = True
                    End If

                    ' Only the exact value A enables the non-taxable minimum. Every other value,
                    ' including empty, disables it.
                    If Not String.IsNullOrEmpty(dataRow.Item("dvyhl").ToString.Trim) AndAlso dataRow.Item("dvyhl").ToString.Trim = "A" Then
                        pamPracPomer.Parametre.UplatnitNezdanitelneMinimum = True
                    Else
                        pamPracPomer.Parametre.UplatnitNezdanitelneMinimum = False
                    End If

                    ' The employment is saved and attached to the person before the person is
                    ' saved. The commit then stores this row's changes together.
                    pamPracPomer.Save()
                    pamkmen.PracovnePomery.Add(pamPracPomer)
                    pamkmen.Save()
                    uow.CommitChanges()
                Next
                RaiseEvent Informuj("Import zamestnancov ukončený - OK", String.Empty, String.Empty, -2, 0)
            End Using


        End Using
        ' Clearing the shared Platnost values here ends the import-wide validity date set before
        ' the loop.
        JRSKmen = Nothing
        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing
    End Sub

    ''' <summary>
    ''' Looks up the bank first by SWIFT. If that finds nothing, it uses the bank code held in
    ''' characters 5 to 8 of the IBAN; for an IBAN starting SK31 1200, the code searched is 1200.
    ''' The IBAN must have at least eight characters for that step. The result is Nothing when
    ''' neither lookup matches.
    ''' </summary>
    Private Function DajBankovyUstav(ByRef in_Uow As UnitOfWorkSun, ByVal in_swift As String, ByVal in_iban As String) As tBankovyUstav
        Dim retval As tBankovyUstav = Nothing

        If Not String.IsNullOrEmpty(in_swift) Then

            retval = in_Uow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tBankovyUstav.SWIFT)), in_swift))
        End If
        If retval Is Nothing Then
            If Not String.IsNullOrEmpty(in_iban) Then
                retval = in_Uow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tBankovyUstav.Kod)), in_iban.Substring(4, 4)))
            End If
        End If

        Return retval
    End Function

    ''' <summary>
    ''' Any non-zero value turns the deductible item on, and only zero turns it off.
    ''' </summary>
    Private Sub NastavUplatnenieOPZP(ByRef novyPomer As tPamPracovnyPomer, ByVal v_uplopprezp As Integer)
        If v_uplopprezp <> 0 Then
            novyPomer.Parametre.UplatOdpocPolozkaZP = True
        Else
            novyPomer.Parametre.UplatOdpocPolozkaZP = False
        End If
    End Sub

    ''' <summary>
    ''' The employment kind is looked up by code. If the code is unknown, nothing is changed.
    ''' Remuneration is set only for code 009: MES gives monthly, HOD gives hourly, and any other
    ''' value assigns Nothing.
    ''' </summary>
    Private Sub NastavOdmenovanieDohody(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, ByVal v_druhzames As String, ByVal v_dohmeshod As String)
        Dim dohodaT As tcisDruhZamestnania = impuow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse("DruhZamestnania=?", v_druhzames))

        If Not dohodaT Is Nothing Then
            novyPomer.DruhZamestnania = dohodaT

            If dohodaT.DruhZamestnania = "009" Then
                Select Case v_dohmeshod
                    Case "MES"
                        novyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Mesačne_odmeňovaný
                    Case "HOD"
                        novyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Hodinovo_odmeňovaný
                    Case Else
                        novyPomer.Parametre.OdmenovanieDohody = Nothing
                End Select
            End If
        End If
    End Sub

End Class
