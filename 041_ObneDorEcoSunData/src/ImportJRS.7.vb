' Imports employee master data and employment records from FoxPro tables into the application's
' XPO objects, for the month and year currently selected. The import runs one query through the
' VFP OLE DB provider. It joins the people table with pamkmn, rks and the latest kmen row for each
' person. Each result row is then processed in a single unit of work: the person (tPamKmen) is
' found by birth number or created, and the employment (tPamPracovnyPomer) is found by personal
' number or created. Code-list and helper methods fill both records, and each row is committed on
' its own. Progress is reported through the Informuj event. The shared Platnost fields of tKmen
' and tPamPracovnyPomer are set to ImpDatumMin during the run and reset to Nothing afterwards.
Imports DevExpress.Xpo
Imports System.Xml.XPath
Imports VfpOleDb
Imports ObneDor.Fw.Base.Retazce
Imports System.Globalization
Imports LinqToDB
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering

Partial Public Class ImportJRS
    Implements IDisposable


#Region "Importy Som.in"

    ''' <summary>
    ''' lAdresaPam is a company folder whose path must contain a FIRMY segment; the tables are read
    ''' from its data subfolder and the kmen table from the sibling work folder. If either condition
    ''' fails, the method returns quietly without raising any event.
    ''' </summary>
    Public Sub ImportPersonalnychUdajovSomi(ByVal lAdresaPam As String)

        'Import z formátu JRS
        Dim PamVstup As String = AddBs(lAdresaPam) & "data\"
        ' The file name also serves as the DataSet table name, which is used to fill the DataSet
        ' and to read it back.
        Dim PamSubory As String = "ludia.DBF"

        If Not My.Computer.FileSystem.FileExists(PamVstup & PamSubory) Then
            Exit Sub
        End If
        'Najdem ciel pre ktory importujem
        Dim VystupImport As Integer = PamVstup.ToUpper().IndexOf("FIRMY")
        ' A path without FIRMY has no work folder to locate, so the import stops here.
        If VystupImport = -1 Then
            Exit Sub
        End If
        ' The work folder stands beside FIRMY: the input path up to "FIRMY" plus "work\". For example,
        ' "C:\MZDYJRS\FIRMY\A\data\" gives "C:\MZDYJRS\work\".
        Dim PamVystup As String = PamVstup.Substring(0, VystupImport) & "work\"

        ' Every table in the query below is also prefixed with a full folder path, so the query
        ' can reach the work folder even though the Data Source points at the data folder.
        Dim ConnStringX As String = "Provider=VFPOLEDB.1;Data Source=" & PamVstup
        Dim Dotaz As String = String.Empty
        Using conn As OleDbConnection = New OleDbConnection(ConnStringX)
            conn.Open()
            ' In FoxPro, SET DELETED OFF makes queries also return rows that are marked as
            ' deleted. It is executed on this connection before the query, so the setting applies
            ' to the fill below.
            Dim cmd As OleDbCommand = New OleDbCommand("Set Deleted Off", conn)
            Dim VybraneObdobie As Integer = AplikaciaData.ROT.Obdobie
            Dim VybranyRok As Integer = AplikaciaData.ROT.AppRok.Rok.ToInteger()

            cmd.ExecuteNonQuery()
            ' SET NULL ON is issued on the same connection before the query runs, so it is in
            ' effect for the fill.
            Dim cmdNull As OleDbCommand = New OleDbCommand("Set Null On", conn)
            cmdNull.ExecuteNonQuery()

            ' The placeholders are {0} the data folder, {1} the people file, {2} the selected
            ' month, {3} the selected year and {4} the work folder. The kmenr subquery keeps, for
            ' each rodnec, the kmen row with the largest dtvzpv. The WHERE clause tests km and rks
            ' columns, so a person with no pamkmn and rks row for that month and year is dropped
            ' despite the left joins. An employee is kept while dtodch is empty or falls in the
            ' selected year or later.
            Dotaz = String.Format("Select l.krmeno,l.priezv,l.atitul,l.ztitul,l.rodpri,l.dtnaro,l.rodnec,l.dtnaro As datnarod,l.mstnar As mnarod,l.stnaro,l.rostav,l.tpulic,l.tp_cis As orientac,l.tpsupc As supisne,
                                           l.tp_psc as psc, l.tpmest As obec, l.tpstat As stat, l.statpr As statprisl, l.chprap, l.kodpoi, l.mobil, l.ddoch2, l.DRUHPV, l.INVTYP, l.NARODN, l.POHLAV,
	                                       km.stvykp, km.oscisl, km.utvarp As utvarp, km.dtvzpv As zaciatok, km.zaktyp, km.dtodch As koniec, km.skdoba, km.kateg1, km.tpcsta As uvazokzp, km.tpcind As uvazoksku, km.vykfun, km.zosdov,
	                                       km.dondov, km.doddov, km.dkrdov, km.dcrdov + km.dcrdst As dovcerp, km.np_dvz, km.kodokr, km.spicpv As icpv, km.mvpkod, km.oop_od, km.oop_do, km.meskum, km.rokkum, km.CUSEKU,
                                           km.rokkum,rks.tarifm,rks.hodpzp as priemnah,rks.casmzd,rks.brutto,rks.nczakl,rks.typzecc,rks.typzecn,km.skisco1,km.skisco2,
                                           kmenr.DDUCH2 as DDUCH2, kmenr.DDUCH3 As DDUCH3, kmenr.DOPLKC As DOPLKC, kmenr.KATP99 As KATP99, kmenr.KODOKR As KODOKR, kmenr.KODSOD As KODSOD, kmenr.KOSTAV As KOSTAV, kmenr.MIESTO As MIESTO,
	                                       kmenr.STNARP as STNARP, kmenr.STUPPT As STUPPT, kmenr.STUVZD As STUVZD, kmenr.TYPZML As TYPZML, kmenr.UKPVDO As UKPVDO, kmenr.UKPVSP As UKPVSP, kmenr.UTVARP As UTVARP, kmenr.VYNETI As VYNETI,
	                                       kmenr.VYNNEZ as VYNNEZ, kmenr.ZDRRIZ As ZDRRIZ, kmenr.ZNPZNP As ZNPZNP, kmenr.ZNPZPP As ZNPZPP, rks.tarifm, rks.hodpzp As priemnah, rks.casmzd, rks.brutto, rks.nczakl, rks.typzecc, rks.typzecn, rks.osohod 
                                           From {0}{1} As l 
                                           Left Join {0}pamkmn as km ON km.rodnec = l.rodnec 
                                           Left Join {0}rks ON rks.oscisl = km.oscisl 
                                           Left Join (SELECT kmen.* FROM {4}kmen RIGHT JOIN (Select rodnec, MAX(kmen.dtvzpv) As dtvzpv FROM {4}kmen GROUP BY rodnec) as kk ON kk.rodnec = kmen.rodnec And kk.dtvzpv=kmen.dtvzpv) as kmenr ON kmenr.rodnec = l.rodnec 
                                           WHERE km.meskum = {2} And km.rokkum = {3} And (Year(km.dtodch) >= {3} Or empty(km.dtodch)) And rks.meszaz = {2} And rks.rokzaz = {3}", PamVstup, PamSubory, VybraneObdobie, VybranyRok, PamVystup)

            Dim MinDatum As Date = New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1)

            ' The adapter and the JRSKmen DataSet are class-level fields; JRSKmen is cleared again
            ' after the import.
            adapter = New OleDbDataAdapter(Dotaz, conn)
            JRSKmen = New System.Data.DataSet()
            adapter.Fill(JRSKmen, PamSubory)


            Dim dtrPersonal As DataTable
            dtrPersonal = JRSKmen.Tables(PamSubory)
            Dim Pocet As Integer = dtrPersonal.Rows.Count

            ' One unit of work serves the whole loop. Changes are committed after each row, so a
            ' later exception leaves the earlier rows already stored.
            Using uow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim PamKmen As tPamKmen
                Dim TypOrganizacie As enumTypOrganizacie = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie

                Dim tKmenExist As tPamKmen

                Dim CPPocet As Integer = 0

                ' Code -1 announces the start of the import and passes the total row count.
                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, dtrPersonal.Rows.Count)

                For Each row As DataRow In dtrPersonal.Rows

                    ' oscisl comes from pamkmn; a value that is not numeric makes CInt throw,
                    ' which ends the loop.
                    Dim Osobne_cislo As Integer = CInt(row("oscisl").ToString().Trim())
                    Dim RodneCislo As String = String.Empty
                    RodneCislo = row("rodnec").ToString().Trim()
                    CPPocet += 1

                    ' The match is by birth number, so running the import again updates the
                    ' existing people instead of duplicating them.
                    tKmenExist = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=?", "RodneCislo"), RodneCislo))
                    If tKmenExist Is Nothing Then
                        PamKmen = New tPamKmen(uow)
                    Else
                        PamKmen = tKmenExist
                    End If
                    ' Every imported person is assigned to the application's own organization.
                    PamKmen.Organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))

                    '----------------------------- PamKmen start
                    PamKmen.RodneCislo = RodneCislo

                    ' Platnost is set through the type name, so it is shared state rather than
                    ' data of this record; it is reset to Nothing after the loop.
                    tKmen.Platnost = Me.ImpDatumMin
                    tKmen.Platnost = Me.ImpDatumMin
                    ' The third character of the birth number decides the sex: 0–4 gives male and
                    ' 5 or more gives female. For example, "905101…" has '5' in that position and
                    ' gives female. A birth number shorter than three characters makes Substring
                    ' throw.
                    Dim Pohlavie As Integer = CInt(RodneCislo.Substring(2, 1))

                    If Pohlavie < 5 Then
                        PamKmen.Pohlavie = enumPohlavie.Muž
                    Else
                        PamKmen.Pohlavie = enumPohlavie.Žena
                    End If

                    PamKmen.OSC = Osobne_cislo

                    ' Nastav miesto narodenia
                    If Not String.IsNullOrEmpty(row("mnarod").ToString().Trim()) Then
                        ' Places of birth are looked up by exact name and created when missing.
                        ' Because each row is committed, a later row with the same name finds the
                        ' record created here.
                        Dim tMiestoNarodenia As tObce = uow.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", row("mnarod").ToString().Trim()))
                        If tMiestoNarodenia Is Nothing Then
                            tMiestoNarodenia = New tObce(uow)
                            tMiestoNarodenia.NazovObce = row("mnarod").ToString().Trim()
                            tMiestoNarodenia.Save()
                        End If
                        PamKmen.MiestoNarodenia = tMiestoNarodenia
                    End If
                    PamKmen.Meno = row("krmeno").ToString().Trim()
                    PamKmen.Priezvisko = row("priezv").ToString().Trim()

                    ' Code -3 reports progress for each row, with the surname, the first name and
                    ' the running count.
                    RaiseEvent Informuj($"{row("priezv").ToString().Trim()} {row("krmeno").ToString().Trim()}", String.Empty, String.Empty, -3, CPPocet)

                    ' Titles before and after the name use the same find-or-create pattern as the
                    ' place of birth.
                    If Not String.IsNullOrEmpty(row("atitul").ToString().Trim()) Then
                        Dim tTitul As tTitul = uow.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", row("atitul").ToString().Trim()))
                        If tTitul Is Nothing Then
                            tTitul = New tTitul(uow)
                            tTitul.Titul = row("atitul").ToString().Trim()
                            tTitul.Save()
                        End If
                        PamKmen.Titul = tTitul
                    End If
                    If Not String.IsNullOrEmpty(row("ztitul").ToString().Trim()) Then
                        Dim tTitulZa As tTitulZa = uow.FindObject(Of tTitulZa)(CriteriaOperator.Parse("TitulZa=?", row("ztitul").ToString().Trim()))
                        If tTitulZa Is Nothing Then
                            tTitulZa = New tTitulZa(uow)
                            tTitulZa.TitulZa = row("ztitul").ToString().Trim()
                            tTitulZa.Save()
                        End If
                        PamKmen.TitulZa = tTitulZa
                    End If

                    ' The birth date is parsed with Slovak culture rules; text that cannot be
                    ' parsed makes Date.Parse throw.
                    PamKmen.DatumNarodenia = Date.Parse(row("dtnaro").ToString().Trim(), CultureInfo.CreateSpecificCulture("sk-SK"))

                    Dim tRodinnyStav = TryCast(Nothing, tRodinnyStav)
                    ' Codes "1" to "5" are looked up as themselves. Text that compares greater
                    ' than "6" as a string, such as "7", uses code 5, and every other value uses
                    ' code 0. When the lookup finds nothing, the current marital status is left
                    ' unchanged.
                    Select Case row("rostav").ToString().Trim()
                        Case "1"
                            tRodinnyStav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "1"))
                        Case "2"
                            tRodinnyStav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "2"))
                        Case "3"
                            tRodinnyStav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "3"))
                        Case "4"
                            tRodinnyStav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "4"))
                        Case "5"
                            tRodinnyStav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "5"))
                        Case > "6"
                            tRodinnyStav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "5"))
                        Case Else
                            tRodinnyStav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "0"))
                    End Select
                    If tRodinnyStav IsNot Nothing Then
                        PamKmen.KmenParametre.RodinnyStav = tRodinnyStav
                    End If

                    ' Only the first character of dduch2 is compared: '1' gives an old-age
                    ' pensioner, '2' an early old-age pensioner, and any other value gives good
                    ' health.
                    Select Case Left(row("dduch2").ToString().Trim(), 1)
                        Case "0"
                            PamKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "1"
                            PamKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca
                        Case "11"
                            PamKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent
                        Case "40", "30", "60", "61"
                            PamKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku
                        Case "2"
                            PamKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Predčasný_starobný_dôchodca
                        Case "20"
                            PamKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent
                        Case Else
                            PamKmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                    End Select

                    Dim tNarodnost = TryCast(Nothing, tNarodnost)
                    ' Nationality is always looked up by code "02"; the row's NARODN column is not
                    ' used here.
                    tNarodnost = uow.FindObject(Of tNarodnost)(CriteriaOperator.Parse($"{NameOf(tNarodnost.NarodnostKod)}=?", "02"))
                    If tNarodnost IsNot Nothing Then
                        PamKmen.Narodnost = tNarodnost
                    End If

                    Dim tStat As tStat = Nothing

                    ' A value longer than two characters is treated as a numeric state code. A
                    ' shorter value is treated as a two-letter abbreviation, with "SR" translated
                    ' to "SK". If nothing is found, code 703 is tried as the default.
                    If Len(row("statprisl").ToString().Trim()) > 2 Then
                        tStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.StatKod)}=?", row("statprisl").ToString().Trim()))
                    Else
                        If row("statprisl").ToString().Trim() = "SR" Then
                            tStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)}=?", "SK"))
                        Else
                            tStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)}=?", row("statprisl").ToString().Trim()))
                        End If
                    End If
                    If tStat IsNot Nothing Then
                        PamKmen.StatObcianstvo = tStat
                    Else
                        tStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.StatKod)}=?", "703"))
                        If tStat IsNot Nothing Then
                            PamKmen.StatObcianstvo = tStat
                        End If
                    End If
                    PamKmen.RodnePriezvisko = row("rodpri").ToString().Trim()

                    ' An address is created only when the person has none, so an existing person
                    ' keeps their address. The new address is used both as the home address and as
                    ' the postal address.
                    If PamKmen.DomacaAdresa Is Nothing Then
                        Dim Adresa As New tAdresa(uow)
                        Adresa.Ulica = row("tpulic").ToString().Trim()
                        Adresa.Mesto = row("obec").ToString().Trim()
                        Adresa.PSC = row("psc").ToString().Trim()
                        Adresa.Supisne = row("supisne").ToString().Trim()
                        Adresa.Orientacne = row("orientac").ToString().Trim()
                        Adresa.Organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                        Adresa.Stat = uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.StatKod)}=?", "703"))
                        Dim tAdresa = Adresa
                        PamKmen.Adresy.Add(tAdresa)
                        PamKmen.DomacaAdresa = tAdresa
                        PamKmen.PostovaAdresa = tAdresa
                    End If

                    ' Only the first two characters of kodpoi are passed to pick the health
                    ' insurer.
                    NastavZdravotnuPoistovnu(uow, PamKmen, Left(row("kodpoi").ToString().Trim(), 2))
                    ' The social insurer is looked up by its exact name; if it is missing, the
                    ' current value is kept.
                    Dim SocPoistovna As tSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse("Nazov=?", "Sociálna poisťovňa"))
                    If SocPoistovna IsNot Nothing Then
                        PamKmen.SocPoistovna = SocPoistovna
                    End If

                    '-----------------------------PamKmen end


                    '----------------------------- Prac pomer
                    Dim PracPomer As tPamPracovnyPomer = Nothing
                    Dim vPracPomer As tPamPracovnyPomer = Nothing
                    ' Employments are matched by Cislo alone, which is set to the personal number
                    ' further down.
                    vPracPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", "Cislo"), Osobne_cislo))
                    If vPracPomer Is Nothing Then
                        PracPomer = New tPamPracovnyPomer(uow)
                    Else
                        PracPomer = vPracPomer
                    End If

                    ' Platnost is another shared field, set through the type name in the same way
                    ' as tKmen.Platnost.
                    tPamPracovnyPomer.Platnost = Me.ImpDatumMin

                    ' The calendar with Zakladny set to True is used as the default planning
                    ' calendar.
                    Dim PCDef As tPlanovacieKalendare = uow.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse(String.Format("{0}=?", "Zakladny"), True))
                    If PCDef IsNot Nothing Then
                        PracPomer.Parametre.PlanovaciKalendar = PCDef
                    End If

                    PracPomer.Parametre.MiestoVykonuPrace = row("mvpkod").ToString().Trim()

                    ' The ISCO-08 code is the two columns joined together, for example "23" and
                    ' "41" give "2341". If either column is empty, the current value is kept.
                    If Not String.IsNullOrEmpty(row("skisco1").ToString()) AndAlso Not String.IsNullOrEmpty(row("skisco2").ToString()) Then
                        Dim tmpISCO08 As String = row("skisco1").ToString() & row("skisco2").ToString()
                        PracPomer.StatisISCO08 = uow.FindObject(Of tSKISCO08)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), tmpISCO08))
                    End If

                    ' CDec throws on empty or non-numeric text, so both working-hours columns must
                    ' hold numbers.
                    PracPomer.Parametre.UvazokHodinZP = CDec(row("uvazokzp").ToString().Trim())
                    PracPomer.Parametre.UvazokHodin = CDec(row("uvazoksku").ToString().Trim())
                    PracPomer.Parametre.VyplatneMiesto = 0
                    PracPomer.NepocitajSocialnyFond = False

                    PracPomer.Cislo = Osobne_cislo

                    ' kodsod comes from the latest kmen row and typzecn from rks; the helper below
                    ' turns them into the kind of employment.
                    NastavDruhPracovnehoPomeruSomi(PracPomer, row("kodsod").ToString().Trim(), row("typzecn").ToString().Trim())

                    Dim Zaciatok As Date = Date.Parse(row("zaciatok").ToString().Trim(), CultureInfo.CreateSpecificCulture("sk-SK"))
                    Dim Koniec As Date = Date.Parse(row("koniec").ToString().Trim(), CultureInfo.CreateSpecificCulture("sk-SK"))
                    Dim Skusobna As Date = Date.Parse(row("skdoba").ToString().Trim(), CultureInfo.CreateSpecificCulture("sk-SK"))
                    PracPomer.Zaciatok = Zaciatok

                    ' The end date is written only when it falls after the start date, so an empty
                    ' or earlier end date leaves Koniec as it was.
                    If Koniec > Zaciatok Then
                        PracPomer.Koniec = Koniec
                    End If
                    PracPomer.SkusobnaDobaDo = Skusobna

                    PracPomer.ICPVznec = row("icpv").ToString().Trim()
                    ' The fixed-term date is compared with the start of 2014: anything earlier
                    ' counts as an open-ended employment and any later date as a fixed-term one.
                    If PracPomer.DobaUrcitaDo < New Date(2014, 1, 1) Then
                        PracPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú
                    Else
                        PracPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú
                    End If

                    NastavStupenNarocnosti(PracPomer, TypOrganizacie, 1D)
                    NastavNezdanitMinimum(PracPomer, 1)
                    PracPomer.NepravidelnyPrijem = False
                    PracPomer.SledovatKontoPracCasu = False
                    NastavDruhRLFO(uow, PracPomer, row("typzecc").ToString().Trim())

                    ' Without a DruhRLFO record, the employment defaults to a regular employment.
                    ' Otherwise the type numbers 1, 2 and 14 to 18 give a regular employment with
                    ' employment kind "000", and any other number gives another legal relationship
                    ' with kind "009".
                    If PracPomer.Parametre.DruhRLFO Is Nothing Then
                        PracPomer.TypPracovnehoPomeru = enumPracovnyPomerTyp.Pracovný_pomer
                    Else
                        Select Case PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo
                            Case 1, 2, 14, 15, 16, 17, 18
                                PracPomer.TypPracovnehoPomeru = enumPracovnyPomerTyp.Pracovný_pomer
                                PracPomer.DruhZamestnania = uow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse($"{NameOf(tcisDruhZamestnania.DruhZamestnania)}=?", "000"))
                            Case Else
                                PracPomer.TypPracovnehoPomeru = enumPracovnyPomerTyp.Iný_Právny_vzťah
                                PracPomer.DruhZamestnania = uow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse($"{NameOf(tcisDruhZamestnania.DruhZamestnania)}=?", "009"))
                        End Select
                    End If

                    If PracPomer.ZakladneMzdovePolozky.Count > 0 Then
                        Dim tmpCollection = New XPCollectionSun(uow, GetType(tPamMzdove))
                        If tmpCollection IsNot Nothing Then
                            If tmpCollection.Count > 0 Then
                                uow.Delete(tmpCollection)
                            End If
                        End If
                    End If

                    ' kodsod 1 or 4 stores tarifm under item M003, and any other kodsod stores it
                    ' under M002. A zero amount adds no item, and M005 is filled from osohod in
                    ' the same way. This matches the helper, which treats kodsod 1 and 4 as hourly
                    ' paid.
                    If row("kodsod").ToString().Trim() = "1" Or row("kodsod").ToString().Trim() = "4" Then
                        If CDec(row("tarifm")) <> 0 Then
                            DoplnZakladnuMzdovuPolozku(uow, PracPomer, "M003", CDec(row("tarifm")))
                        End If
                    Else
                        If CDec(row("tarifm")) <> 0 Then
                            DoplnZakladnuMzdovuPolozku(uow, PracPomer, "M002", CDec(row("tarifm")))
                        End If
                    End If

                    If CDec(row("osohod")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(uow, PracPomer, "M005", CDec(row("osohod")))
                    End If

                    NastavHospodarskeStredisko(uow, PracPomer, row("utvarp").ToString().Trim())

                    ' When the person has a main bank account, wages are paid to that account.
                    If PamKmen.HlavnyUcet IsNot Nothing Then
                        PracPomer.Parametre.BankovyUcet = PamKmen.HlavnyUcet
                        PracPomer.Parametre.NaUcet = True
                    End If

                    PracPomer.Parametre.MiestoVykonuPrace = row("mvpkod").ToString().Trim()

                    PracPomer.StatisNazovPracPozicie = row("vykfun").ToString().Trim()

                    ' Any non-zero nczakl turns on the non-taxable minimum; zero turns it off.
                    If CDec(row("nczakl")) <> 0 Then
                        PracPomer.Parametre.UplatnitNezdanitelneMinimum = True
                    Else
                        PracPomer.Parametre.UplatnitNezdanitelneMinimum = False
                    End If

                    ' The employment is saved before it is added to the person. The person is
                    ' saved after that, and the commit then stores this row's changes.
                    PracPomer.Save()
                    PamKmen.PracovnePomery.Add(PracPomer)
                    PamKmen.Save()
                    uow.CommitChanges()

                Next
                ' Code -2 signals that the import finished.
                RaiseEvent Informuj("Import zamestnancov ukončený - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
        ' The DataSet and the shared Platnost fields are cleared only when the loop completes; an
        ' exception before this point leaves them set.
        JRSKmen = Nothing
        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing
    End Sub

    ''' <summary>
    ''' Maps typzecn to the kind of employment and marks irregular-income types, which are types 4,
    ''' 6 and 8. kodsod matters only for type 1. lPracPomer is modified in place.
    ''' </summary>
    Private Sub NastavDruhPracovnehoPomeruSomi(ByRef lPracPomer As tPamPracovnyPomer, ByVal in_KodOsd As String, ByVal in_TypZecN As String)

        '1     ! ZVY ! zamestnanec - výkonný zamestnanec             X
        '5     ! PTK ! zamestnanec - práceneschopnosť                X
        '3     ! DOP ! zamestnanec - nepravidelný príjem DoVP        X
        '8     ! DOB ! zamestnanec - nepr.príjem-brig.činnosť študX
        '7     ! DOP_R! zamestnanec - brig.činnosť študenta         X
        '6     ! DBC ! zamestnanec - vedľajší pomer                  X
        '2     ! DoBC! zamestnanec - nepravidelný príjem z DoBČ      X
        '4     ! DOW ! zamestnanec - figurant                        X

        Select Case in_TypZecN
            ' For a type 1 employee, kodsod 1 or 4 means hourly pay and any other kodsod means
            ' monthly pay.
            Case "1" 'Himself – Výkonný_zamestnanec = 1
                If (in_KodOsd = "1") Or (in_KodOsd = "4") Then
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný
                Else
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                End If
            Case "2" 'Himself – Pracovná_neschopnosť = 2
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
            Case "3" 'Himself – Nepravidelný_príjem_DoVP = 3
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce
            Case "4" 'Himself – Nepr.príjem-brig.činnosť_študente = 4
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce
                lPracPomer.NepravidelnyPrijem = True
            Case "5" 'Himself – Vedľajší_pracovný_pomer = 5
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti
            Case "6" 'Himself – Nepravidelný_príjem_DoBČ = 6
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti
                lPracPomer.NepravidelnyPrijem = True
            Case "7" 'Himself – Brig_čin_stud = 7
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta
            Case "8" 'Himself – Nepr.príjem-brig.činnosť_študenta = 8
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta
                lPracPomer.NepravidelnyPrijem = True
            ' Any unknown or empty typzecn falls back to a monthly paid employment.
            Case Else ' Iné.
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
        End Select

    End Sub

#End Region


End Class
