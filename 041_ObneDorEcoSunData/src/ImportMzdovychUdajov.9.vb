' Reads employee personal and employment records from a Visual FoxPro payroll folder through the
' VFP OLE DB provider and writes them as XPO objects through a UnitOfWorkEcoSun.
' ImportPersonalnychUdajov first deletes every tPamDDSVypocet and tPamDDS record. It then loads
' one joined result set built from kmen and its lookup tables and walks it row by row. Each row
' finds or creates a tPamKmen by birth number and a tPamPracovnyPomer by its OSC number, fills
' them from the columns and passes specialised fields to helper methods named Nastav..., Zadaj...
' and Dopln.... The shared Platnost values on tKmen and tPamPracovnyPomer are set from ImpDatumMin
' while rows are processed and cleared at the end, and changes are committed after each row.
Imports VfpOleDb
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Obnedor.Fw.Base
Imports Obnedor.Fw.Data

Partial Public Class ImportMzdovychUdajov
    Implements IDisposable


    ''' <summary>
    ''' lAdresaPam is the root folder of the source data. The DBF tables are read from its pamw
    ''' subfolder, with kmen in pamw\subor and the code tables in pamw\cisel, as the FROM clause
    ''' below references them relative to the connection's data source.
    ''' </summary>
    Public Sub ImportPersonalnychUdajov(lAdresaPam As String)

        Dim lAdresaPamw As String = lAdresaPam & "\pamw"


        'zistime ci existuju vstupne subory - podla kmen.dbf
        If Not My.Computer.FileSystem.FileExists(lAdresaPamw & "\subor\kmen.dbf") Then
            ' When kmen.dbf is absent the method returns before any connection is opened or any
            ' record is deleted, so a wrong path leaves the target database unchanged.
            Exit Sub
        End If


        'Nastavenie connection stringu pre OLEDB provider k databázam vo VFP6
        Dim bufDbConnString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamw
        ' The data source is the pamw folder, not a single file, so the query can reach tables in
        ' its subor and cisel subfolders by relative path.
        Dim bufSQLselect As String = String.Empty

        ' The connection stays open for the whole import, including all writes to the target, and
        ' is disposed at the end of the outer Using.
        Using bufDbConnection As New OleDbConnection(bufDbConnString)
            bufDbConnection.Open()

            'Nastavenie vlastnosti sa vykonava po otvoreni DB
            'Nastavenie aby sa brali do uvahy aj vymazane zaznamy v dbf
            Dim bufSetDeletedOff As New OleDbCommand("Set Deleted Off", bufDbConnection)
            ' With deleted records visible, rows marked for deletion in the DBF are also imported.
            ' The query exposes that mark as del_zaznam, but the loop below does not filter on it.
            bufSetDeletedOff.ExecuteNonQuery()
            'Nastavenie aby sa prazdne texty v dbf brali ako null
            Dim bufCommand As New OleDbCommand("Set Null On", bufDbConnection)
            bufCommand.ExecuteNonQuery()

            '*********************************************************

            bufSQLselect = "SELECT deleted() as del_zaznam, miesto,uplopprezp,dohmeshod, niesf, akyzakon, m009, m010, " +
                    "roky_pred, dni_pred, odbvzdel1, odbvzdel2, odbvzdel3, rc_zdrav, dtoc(m1_sollatra,1) as m1_sollatra, " +
                    "skisco08, kod_prac, pracpoz, nepravid, kontocas, spvynimka, sptypdoh, druhzames, m057, m058, " +
                    "m059, m1_082, m060, m1_088, m1_084, " +
                    "m1_086, fondy_ruc, kmen.osc as osc, titul, meno, priez, zatitul, stred, rodpriez, ulica, mesto, psc, " +
                    "supisne, orientac, kod_stat, telefon, kod_vzde, zamemail, mailheslo, rodcislo, datnar, preukaz, " +
                    "mnarod, cop, stav, zdravot, cnarod.nazov as narod, nastup, vypoved, evidstav, m001, m002, " +
                    "m003, m004, m1_002, m1_010, m1_013, m005, m045, m006, m0061, m011, cast(m012 as N(7,2)) as m012, m056, " +
                    "m1_090, m062, m063, m064, m007, m008, m1_009, m1_091, " +
                    "m1_011, m1_012, m1_501, cstat.nazov as stat, cis_poi.kodpoi as zdrpoist, obuv, odev, dat_du, m023, " +
                    "m024, kodik_p, kodik_p2, ddszmluva, ddszmluva2, sp_vypp, sp_vypp2, pom_p, pom_p2, sp_vypz, sp_vypz2, " +
                    "pom_z, pom_z2, kateg34, koddss1, ciszmdss, vyskadss1, " +
                    "m029, m038, funkcia, m027 " +
                    "FROM subor\kmen left join subor\kmen1 on kmen1.osc = kmen.osc left join cisel\cstat on " +
                    "cstat.kod = kmen.stat left join cisel\cis_poi on cis_poi.poist = kmen.m021 " +
                    "left join cisel\cnarod on cnarod.kod = kmen.narod order by nastup desc"

            Dim bufDatumImpBegin As New DateTime(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1)


            ' adapter and ObneDorDSKmen are class-level fields. The dataset is released again
            ' after the connection is closed.
            adapter = New OleDbDataAdapter(bufSQLselect, bufDbConnection)
            ObneDorDSKmen = New DataSet
            adapter.Fill(ObneDorDSKmen, "kmen")

            ' The table was filled under the name "kmen" and is read back as "Kmen". DataSet table
            ' lookup by name ignores case when only one table matches, so both refer to the same
            ' table.
            Dim bufDataTableKmen As DataTable = ObneDorDSKmen.Tables("Kmen")


            Dim bufPocetZaznamovKmen As Integer = bufDataTableKmen.Rows.Count

            ' All reads and writes to the target go through this one unit of work. It is committed
            ' after each cleanup phase and after each employee row, so rows committed before a
            ' failure stay saved.
            Using bufEcoSunUOW As New UnitOfWorkEcoSun(AplikaciaData)

                '*****************************************************************************************************
                ' zmazanie vyplatnych terminov
                Dim lPamVypocetKolekcia As New List(Of tPamDDSVypocet)
                ' Every tPamDDSVypocet record is removed before the import, regardless of
                ' employee.
                Dim lKolekcia As New XPCollectionSun(bufEcoSunUOW, GetType(tPamDDSVypocet))
                If lKolekcia IsNot Nothing Then
                    ' The records are first copied into a separate list. Calling Delete while
                    ' iterating the XPCollection itself could change the collection being
                    ' enumerated.
                    For Each lItem As tPamDDSVypocet In lKolekcia
                        lPamVypocetKolekcia.Add(lItem)
                    Next

                    For Each lItem As tPamDDSVypocet In lPamVypocetKolekcia
                        lItem.Delete()
                        ' One progress event is raised per deleted record, with the same arguments
                        ' each time.
                        RaiseEvent Informuj("Mazanie záznamov v tabuľke tPamDDSVypocet", "", "", -3, 0)
                    Next
                    bufEcoSunUOW.CommitChanges()
                End If

                '*****************************************************************************************************
                ' Zmazanie DDS zaznamov
                Dim lTempolistKolekcia As New List(Of tPamDDS)
                ' The same two-step pattern removes all tPamDDS records. The DDS contracts are
                ' then rebuilt from the kodik_p and kodik_p2 columns of each imported row.
                Dim lKolekciaMesto As New XPCollectionSun(bufEcoSunUOW, GetType(tPamDDS))
                If lKolekciaMesto IsNot Nothing Then
                    For Each lItem As tPamDDS In lKolekciaMesto
                        lTempolistKolekcia.Add(lItem)
                    Next

                    For Each lItem As tPamDDS In lTempolistKolekcia
                        lItem.Delete()
                        RaiseEvent Informuj("Mazanie záznamov v tabuľke tPamDDS", "", "", -3, 0)
                    Next
                    bufEcoSunUOW.CommitChanges()
                End If


                ' The organisation type from the global settings is passed later to
                ' NastavStupenNarocnosti for every contract.
                Dim lTypOrganizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie

                Dim bufPocet As Integer = 0
                Dim bufVyplatny As Integer = 0

                ' This event announces the total row count. The per-employee events below pass the
                ' running counter bufPocet, which lets the receiver show progress against that
                ' total.
                RaiseEvent Informuj("Import zamestnancov", "", "", -1, bufDataTableKmen.Rows.Count)

                For Each bufDataRow As DataRow In bufDataTableKmen.Rows

                    ' The trimmed OSC text is converted implicitly to Integer. A non-numeric value
                    ' throws here. The number serves both as the employee's OSC and as the
                    ' contract number used to find an existing contract.
                    Dim bufOSC As Integer = bufDataRow.Item("osc").ToString.Trim
                    Dim bufRodneCislo As String = String.Empty

                    Dim lZostavaRC() As String
                    ' The birth number must contain a slash. The two parts are joined without it,
                    ' so "855512/1234" becomes "8555121234". Without a slash the second array
                    ' element does not exist, and reading it throws.
                    lZostavaRC = Microsoft.VisualBasic.Split(bufDataRow.Item("rodcislo").ToString.Trim, "/")

                    bufRodneCislo = lZostavaRC(0) + lZostavaRC(1)

                    bufPocet = bufPocet + 1

                    Dim lKmen As tPamKmen
                    Dim lPracovnyPomer As tPamPracovnyPomer


                    ' Employees are matched on the birth number without the slash. Re-running the
                    ' import therefore updates an existing tPamKmen instead of creating a
                    ' duplicate.
                    Dim lKmenTemp As tPamKmen = bufEcoSunUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", bufRodneCislo))

                    If lKmenTemp Is Nothing Then
                        lKmen = New tPamKmen(bufEcoSunUOW)
                    Else
                        lKmen = lKmenTemp
                    End If

                    ' The employee is always assigned to the application's own organisation,
                    ' looked up by its Oid from the global settings.
                    lKmen.Organizacia =
                            bufEcoSunUOW.FindObject(Of tOrganizacia)(
                                CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    lKmen.RodneCislo = bufRodneCislo
                    ' Platnost is set through the type name tKmen, not through the instance, so
                    ' the value is shared by every object of that type for the rest of the import.
                    tKmen.Platnost = Me.ImpDatumMin
                    tKmen.Platnost = Me.ImpDatumMin

                    ' The third digit of the joined birth number decides the gender. For
                    ' "8555121234" the digit is 5, so the result is Žena. For "8001011234" the
                    ' digit is 0, so the result is Muž.
                    If CInt(bufRodneCislo.Substring(2, 1)) < 5 Then ' 5,6,7,8 su pre zeny
                        lKmen.Pohlavie = enumPohlavie.Muž
                    Else
                        lKmen.Pohlavie = enumPohlavie.Žena
                    End If


                    lKmen.OSC = bufOSC

                    'Miesto narodenia
                    If Not String.IsNullOrEmpty(bufDataRow.Item("mnarod").ToString.Trim) Then
                        Dim bufNazovObce As String = bufDataRow.Item("mnarod").ToString.Trim

                        ' The place of birth is matched by exact municipality name. When no match
                        ' exists, a new tObce holding only that name is created and saved, so
                        ' later rows with the same name reuse it.
                        Dim bufMiestoNarodenia As tObce = bufEcoSunUOW.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", bufNazovObce))
                        If bufMiestoNarodenia Is Nothing Then
                            bufMiestoNarodenia = New tObce(bufEcoSunUOW)
                            bufMiestoNarodenia.NazovObce = bufNazovObce
                            bufMiestoNarodenia.Save()
                        End If

                        lKmen.MiestoNarodenia = bufMiestoNarodenia
                    End If

                    lKmen.Meno = bufDataRow.Item("meno").ToString.Trim
                    lKmen.Priezvisko = bufDataRow.Item("priez").ToString.Trim
                    lKmen.HesloElektronicky = bufDataRow.Item("mailheslo").ToString.Trim
                    ' The per-employee progress event carries "surname name" and the running row
                    ' counter.
                    RaiseEvent Informuj(bufDataRow.Item("priez").ToString.Trim & " " & bufDataRow.Item("meno").ToString.Trim, "",
                                        "", -3, bufPocet)

                    'Akademicky titul pred
                    If Not String.IsNullOrEmpty(bufDataRow.Item("titul").ToString.Trim) Then
                        ' Titles before and after the name follow the same find-or-create pattern
                        ' by exact text. An empty column leaves the employee's current title
                        ' unchanged.
                        Dim bufTitul As tTitul = bufEcoSunUOW.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", bufDataRow.Item("titul").ToString.Trim))

                        If bufTitul Is Nothing Then
                            bufTitul = New tTitul(bufEcoSunUOW)
                            bufTitul.Titul = bufDataRow.Item("titul").ToString.Trim
                            bufTitul.Save()
                        End If

                        lKmen.Titul = bufTitul
                    End If

                    'Akademicky titul za
                    If Not String.IsNullOrEmpty(bufDataRow.Item("zatitul").ToString.Trim) Then
                        Dim bufTitulZa As tTitulZa = bufEcoSunUOW.FindObject(Of tTitulZa)(CriteriaOperator.Parse("TitulZa=?", bufDataRow.Item("zatitul").ToString.Trim))

                        If bufTitulZa Is Nothing Then
                            bufTitulZa = New tTitulZa(bufEcoSunUOW)
                            bufTitulZa.TitulZa = bufDataRow.Item("zatitul").ToString.Trim
                            bufTitulZa.Save()
                        End If

                        lKmen.TitulZa = bufTitulZa
                    End If

                    ' The m029 value is handed over here. The union check near the end of the row
                    ' reads lKmen.PamKmenParametre.OdborovyZvaz after this call has run.
                    ZadajOdborovuOrganizaciu(bufEcoSunUOW, lKmen, bufDataRow.Item("m029").ToString.Trim)

                    ' The date of birth is parsed from its text form using Slovak culture rules.
                    ' Text that does not parse throws and stops the import.
                    lKmen.DatumNarodenia = DateTime.Parse(bufDataRow.Item("datnar").ToString.Trim, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    lKmen.VelkostObuv = bufDataRow.Item("obuv").ToString.Trim
                    lKmen.VelkostOdev = bufDataRow.Item("odev").ToString.Trim

                    Dim bufStavzPamKmen As String = bufDataRow.Item("stav").ToString.Trim
                    Dim lRodinnyStav As tRodinnyStav = Nothing
                    ' Source marital-status codes are collapsed onto target codes: 001 maps to 1,
                    ' 002 and 003 map to 2, 004 and 005 map to 3, and 006 and 007 map to 4. Any
                    ' other code, or a code missing from tRodinnyStav, leaves the current marital
                    ' status unchanged.
                    Select Case bufStavzPamKmen
                        Case "001"
                            lRodinnyStav = bufEcoSunUOW.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "1"))
                        Case "002"
                            lRodinnyStav = bufEcoSunUOW.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "2"))
                        Case "003"
                            lRodinnyStav = bufEcoSunUOW.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "2"))
                        Case "004"
                            lRodinnyStav = bufEcoSunUOW.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "3"))
                        Case "005"
                            lRodinnyStav = bufEcoSunUOW.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "3"))
                        Case "006"
                            lRodinnyStav = bufEcoSunUOW.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "4"))
                        Case "007"
                            lRodinnyStav = bufEcoSunUOW.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "4"))
                    End Select

                    If lRodinnyStav IsNot Nothing Then
                        lKmen.KmenParametre.RodinnyStav = lRodinnyStav
                    End If

                    ' zdravot must hold an integer. CInt throws on empty or non-numeric text.
                    lKmen.PamKmenParametre.ZdravotnyStav = CInt(bufDataRow.Item("zdravot").ToString.Trim)

                    ' Education, nationality, school and study-programme codes are only looked up.
                    ' A code with no match leaves the previous value unchanged, and nothing new is
                    ' created.
                    Dim bufNajvyssieVzdelanieTR As tNajvyssieVzdelanieTR = bufEcoSunUOW.FindObject(Of tNajvyssieVzdelanieTR)(CriteriaOperator.Parse("NajvyssieVzdelanieKod=?",
                                                                                                     bufDataRow.Item("kod_vzde").ToString.Trim))
                    If bufNajvyssieVzdelanieTR IsNot Nothing Then
                        lKmen.StatisNajvyssieVzdelanie = bufNajvyssieVzdelanieTR
                    End If

                    Dim bufNarodnost As tNarodnost = Nothing
                    bufNarodnost = bufEcoSunUOW.FindObject(Of tNarodnost) _
                        (CriteriaOperator.Parse("Narodnost=?", bufDataRow.Item("narod").ToString.Trim))
                    If bufNarodnost IsNot Nothing Then
                        lKmen.Narodnost = bufNarodnost
                    End If


                    Dim bufStatObcianstvo As tStat = Nothing

                    ' A value longer than two characters is treated as a full state name. A
                    ' shorter value is treated as a two-letter code, and the source's "SR" is
                    ' translated to "SK". For example, "Slovensko" is looked up by Stat, while
                    ' "SR" finds the row whose Skratka2 is "SK".
                    If Len(bufDataRow.Item("stat").ToString.Trim) > 2 Then
                        bufStatObcianstvo = bufEcoSunUOW.FindObject(Of tStat) _
                            (CriteriaOperator.Parse("Stat=?", bufDataRow.Item("stat").ToString.Trim))
                    Else
                        If bufDataRow.Item("stat").ToString.Trim = "SR" Then
                            bufStatObcianstvo = bufEcoSunUOW.FindObject(Of tStat) _
                                (CriteriaOperator.Parse("Skratka2=?", "SK"))
                        Else
                            bufStatObcianstvo = bufEcoSunUOW.FindObject(Of tStat) _
                                (CriteriaOperator.Parse("Skratka2=?", bufDataRow.Item("stat").ToString.Trim))
                        End If
                    End If


                    ' When no state matched, citizenship falls back to the state with code SK. If
                    ' that row is also missing, StatObcianstvo keeps whatever value it had.
                    If bufStatObcianstvo IsNot Nothing Then
                        lKmen.StatObcianstvo = bufStatObcianstvo
                    Else
                        bufStatObcianstvo = bufEcoSunUOW.FindObject(Of tStat) _
                               (CriteriaOperator.Parse("Skratka2=?", "SK"))
                        If bufStatObcianstvo IsNot Nothing Then
                            lKmen.StatObcianstvo = bufStatObcianstvo
                        End If
                    End If

                    lKmen.COP = bufDataRow.Item("cop").ToString.Trim
                    lKmen.Preukaz = bufDataRow.Item("preukaz").ToString.Trim
                    lKmen.RodnePriezvisko = bufDataRow.Item("rodpriez").ToString.Trim
                    lKmen.RodneCisloZP = bufDataRow.Item("rc_zdrav").ToString.Trim
                    'Zaciatok sporenia do SOLLATRA
                    If Not String.IsNullOrEmpty(bufDataRow.Item("m1_sollatra").ToString.Trim) Then
                        ' dtoc(m1_sollatra,1) in the query returns yyyymmdd. For example, "20050115"
                        ' becomes 15 Jan 2005.
                        Dim rok As Integer = Left(bufDataRow.Item("m1_sollatra").ToString.Trim, 4).ToInteger()
                        ' Substring needs at least eight characters. A shorter non-empty value
                        ' throws here.
                        Dim mesiac As Integer = bufDataRow.Item("m1_sollatra").ToString.Trim.Substring(4, 2).ToInteger()
                        Dim den As Integer = bufDataRow.Item("m1_sollatra").ToString.Trim.Substring(6, 2).ToInteger()
                        lKmen.ZaciatokSporeniaSOLLATRA = New Date(rok, mesiac, den)
                    Else
                        ' An empty value stores Date.MinValue rather than Nothing.
                        lKmen.ZaciatokSporeniaSOLLATRA = Date.MinValue
                    End If


                    lKmen.StatisRokUkonceniaVzdelania = bufDataRow.Item("odbvzdel1").ToString.Trim

                    Dim bufKodSkoly As tcisSkoly = Nothing
                    bufKodSkoly = bufEcoSunUOW.FindObject(Of tcisSkoly)(
                        CriteriaOperator.Parse("Kod=?", bufDataRow.Item("odbvzdel2").ToString.Trim))
                    If bufKodSkoly IsNot Nothing Then
                        lKmen.StatisKodSkoly = bufKodSkoly
                    End If


                    Dim bufvzdelaniekovprog As tcisKOV = Nothing
                    bufvzdelaniekovprog = bufEcoSunUOW.FindObject(Of tcisKOV)(CriteriaOperator.Parse("Kod=?",
                                                                                                     bufDataRow.Item("odbvzdel3").ToString.Trim))


                    If bufvzdelaniekovprog IsNot Nothing Then
                        lKmen.StatisKodOdbVzdelania = bufvzdelaniekovprog
                    End If

                    ' Years and days of prior service are assigned directly from the row objects
                    ' and converted implicitly to the property types.
                    lKmen.RokyPredNastupom = bufDataRow.Item("roky_pred")
                    lKmen.DniPredNastupom = bufDataRow.Item("dni_pred")

                    ' An address is created only for an employee who has none yet. On a re-import
                    ' the existing home and postal address is not updated from the source.
                    If lKmen.DomacaAdresa Is Nothing Then
                        Dim bufAdresa As New tAdresa(bufEcoSunUOW)
                        bufAdresa.Ulica = bufDataRow.Item("ulica").ToString.Trim
                        bufAdresa.Mesto = bufDataRow.Item("mesto").ToString.Trim
                        bufAdresa.PSC = bufDataRow.Item("psc").ToString.Trim
                        bufAdresa.Supisne = bufDataRow.Item("supisne").ToString.Trim
                        bufAdresa.Orientacne = bufDataRow.Item("orientac").ToString.Trim
                        bufAdresa.Organizacia =
                            bufEcoSunUOW.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?",
                                                                                            CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))

                        ' With no state code in the source, the address state defaults to the row
                        ' whose Stat is "Slovensko". Otherwise the state is found by StatKod, and
                        ' an unknown code leaves the address with no state.
                        If String.IsNullOrEmpty(bufDataRow.Item("kod_stat").ToString.Trim) Then
                            bufAdresa.Stat = bufEcoSunUOW.FindObject(Of tStat)(CriteriaOperator.Parse("Stat=?", "Slovensko"))
                        Else
                            bufAdresa.Stat =
                                bufEcoSunUOW.FindObject(Of tStat)(CriteriaOperator.Parse("StatKod=?", bufDataRow.Item("kod_stat").ToString.Trim
                                ))
                        End If

                        lKmen.Adresy.Add(bufAdresa)
                        lKmen.DomacaAdresa = bufAdresa
                        ' The same address object serves as both home and postal address.
                        lKmen.PostovaAdresa = bufAdresa
                    End If

                    Dim bufTelefon As String = bufDataRow.Item("telefon").ToString.Trim
                    Dim bufEmail As String = bufDataRow.Item("zamemail").ToString.Trim


                    ' As with the address, phone and e-mail entries are added only when the
                    ' employee has none. An empty source value adds nothing.
                    If lKmen.Telefon Is Nothing Then
                        If Not String.IsNullOrEmpty(bufTelefon) Then
                            Dim bufKomZoznam As New tKomunikacneCislo(bufEcoSunUOW)
                            bufKomZoznam.TypCisla =
                                bufEcoSunUOW.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?",
                                                                                             eTypCisla.Telefón))
                            bufKomZoznam.Cislo = bufTelefon
                            lKmen.KomunikacnyZoznam.Add(bufKomZoznam)

                            If lKmen.Telefon Is Nothing Then
                                lKmen.Telefon = bufKomZoznam
                            End If
                        End If
                    End If


                    If lKmen.Mail Is Nothing Then
                        If Not String.IsNullOrEmpty(bufEmail) Then
                            Dim bufKomZoznam As New tKomunikacneCislo(bufEcoSunUOW)
                            bufKomZoznam.TypCisla =
                                bufEcoSunUOW.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?",
                                                                                             eTypCisla.Mail))
                            ' The e-mail address is cut to its first 30 characters before it is
                            ' stored.
                            bufKomZoznam.Cislo = Left(bufEmail, 30)
                            lKmen.KomunikacnyZoznam.Add(bufKomZoznam)

                            If lKmen.Mail Is Nothing Then
                                lKmen.Mail = bufKomZoznam
                            End If
                        End If
                    End If


                    ' Only the first two characters of the insurer code joined from cis_poi are
                    ' passed on.
                    NastavZdravotnuPoistovnu(bufEcoSunUOW, lKmen, Left(bufDataRow.Item("zdrpoist").ToString.Trim, 2))

                    'Socialna poistovna
                    Dim bufSocPoistovna As tSocPoistovna = bufEcoSunUOW.FindObject(Of tSocPoistovna) _
                        (CriteriaOperator.Parse("Nazov=?", "Sociálna poisťovňa"))
                    If bufSocPoistovna IsNot Nothing Then
                        lKmen.SocPoistovna = bufSocPoistovna
                    End If

                    'pracovny pomer
                    Dim lPomTemp As tPamPracovnyPomer = Nothing
                    ' Contracts are matched by Cislo, which equals the employee's OSC, so a
                    ' re-import updates the same tPamPracovnyPomer.
                    lPomTemp = bufEcoSunUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", bufOSC))
                    If lPomTemp Is Nothing Then
                        lPracovnyPomer = New tPamPracovnyPomer(bufEcoSunUOW)
                    Else
                        lPracovnyPomer = lPomTemp
                    End If

                    ' Like tKmen.Platnost above, this is set on the type and applies to every
                    ' contract object until it is cleared after the import.
                    tPamPracovnyPomer.Platnost = Me.ImpDatumMin

                    'PlanovaciKalendar
                    Dim bufPlanovaciTemp As tPlanovacieKalendare
                    ' A calendar code of 0 or 9999 selects the calendar whose ImportFox is null.
                    ' Any other code is matched against ImportFox. No match leaves the contract's
                    ' calendar unchanged.
                    If bufDataRow.Item("m038").ToString.Trim = "0" Or bufDataRow.Item("m038").ToString.Trim = "9999" Then
                        bufPlanovaciTemp = bufEcoSunUOW.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse("isnull(ImportFox)"))
                    Else
                        bufPlanovaciTemp = bufEcoSunUOW.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse("ImportFox=?",
                                                                                            bufDataRow.Item("m038").ToString.Trim))
                    End If


                    If bufPlanovaciTemp IsNot Nothing Then
                        lPracovnyPomer.Parametre.PlanovaciKalendar = bufPlanovaciTemp
                    End If

                    Dim bufNazovm027Temp As String = bufDataRow.Item("funkcia").ToString.Trim
                    Dim bufNazovm027 As tCisPracFunkciaPam = Nothing

                    If String.IsNullOrEmpty(bufNazovm027Temp) Then
                        bufNazovm027 = bufEcoSunUOW.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse("Kod=?", "f000"))
                    Else
                        bufNazovm027 = bufEcoSunUOW.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse("Kod=?", bufNazovm027Temp))
                    End If

                    ' m010 is the working-time value from kmen1 and is assigned as text.
                    lPracovnyPomer.Parametre.UvazokHodin = bufDataRow.Item("m010").ToString.Trim

                    'VyplatneMiesto
                    lPracovnyPomer.Parametre.VyplatneMiesto = bufDataRow.Item("miesto").ToString.Trim

                    ' Only an exact "0" clears the flag. Any other value, including an empty one,
                    ' sets NepocitajSocialnyFond to True.
                    If bufDataRow.Item("niesf").ToString.Trim = "0" Then
                        lPracovnyPomer.NepocitajSocialnyFond = False
                    Else
                        lPracovnyPomer.NepocitajSocialnyFond = True
                    End If

                    'Cislo pracovneho pomeru
                    lPracovnyPomer.Cislo = bufOSC



                    'Druh pracovneho pomeru
                    NastavDruhPracovnehoPomeru(lPracovnyPomer, bufDataRow.Item("m001").ToString.Trim)


                    'Datum nastupu
                    lPracovnyPomer.Zaciatok = CType(bufDataRow.Item("nastup"), DateTime)


                    'Datum vypovede
                    If (CType(bufDataRow.Item("vypoved"), DateTime) > (CType(bufDataRow.Item("nastup"), DateTime))) Then
                        lPracovnyPomer.Koniec = CType(bufDataRow.Item("vypoved"), DateTime)
                    End If

                    'Doba určitá do
                    lPracovnyPomer.DobaUrcitaDo = CType(bufDataRow.Item("dat_du"), DateTime)


                    ' A fixed-term end date earlier than the cutoff in this comparison, such as an
                    ' empty date, makes the contract indefinite. Any later date makes it
                    ' fixed-term.
                    If lPracovnyPomer.DobaUrcitaDo < New DateTime(2014, 1, 1) Then
                        lPracovnyPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú
                    Else
                        lPracovnyPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú
                    End If


                    'm009 - doba (uvazok) ZP
                    lPracovnyPomer.Parametre.UvazokHodinZP = bufDataRow.Item("m009").ToString.Trim

                    ' Every imported contract gets the type Pracovný_pomer, whatever its source
                    ' row holds.
                    lPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer

                    NastavStupenNarocnosti(lPracovnyPomer, lTypOrganizacie, bufDataRow.Item("m004").ToString.Trim)

                    'Nezdanitelne minimum
                    NastavNezdanitMinimum(lPracovnyPomer, bufDataRow.Item("m023"))


                    'Nepravidelny prijem
                    If CInt(bufDataRow.Item("nepravid")) = 0 Then
                        lPracovnyPomer.NepravidelnyPrijem = False
                    Else
                        lPracovnyPomer.NepravidelnyPrijem = True
                    End If


                    'Sleduje konto pracovneho casu
                    If CInt(bufDataRow.Item("kontocas")) = 0 Then
                        lPracovnyPomer.SledovatKontoPracCasu = False
                    Else
                        lPracovnyPomer.SledovatKontoPracCasu = True
                    End If

                    'Uplatnenie OPZP
                    NastavUplatnenieOPZP(lPracovnyPomer, bufDataRow.Item("uplopprezp").ToString)


                    'Vynimka student
                    NastavVynimkaStudent(lPracovnyPomer, bufDataRow.Item("spvynimka"))


                    'Identifikatory
                    NastavIndetifikatoryPoistneho(lPracovnyPomer, bufDataRow.Item("m057"), bufDataRow.Item("m058"),
                                                  bufDataRow.Item("m059"), bufDataRow.Item("m1_082"),
                                                  bufDataRow.Item("m060"), bufDataRow.Item("m1_088"),
                                                  bufDataRow.Item("m1_084"), bufDataRow.Item("m1_086"),
                                                  bufDataRow.Item("fondy_ruc"))

                    'Daňový bonus na dieťa     
                    NastavDanovyBonus(lPracovnyPomer, bufDataRow.Item("m024"))

                    'Prispevok pre odbory
                    If Not lKmen.PamKmenParametre.OdborovyZvaz Is Nothing Then
                        lPracovnyPomer.Parametre.PrispevokOdbody = True
                    End If

                    'Druh rlfo - povinne
                    NastavDruhRLFO(bufEcoSunUOW, lPracovnyPomer, CStr(bufDataRow.Item("sptypdoh")))


                    'Odmenovanie z dohody
                    NastavOdmenovanieDohody(bufEcoSunUOW, lPracovnyPomer, CStr(bufDataRow.Item("druhzames")), bufDataRow.Item("dohmeshod").ToString.Trim)



                    '------------
                    'Nacitame skisco08 a doplnime statistickymi udajmi
                    Dim bufSKISCO08 As tSKISCO08 = Nothing
                    ' The ISCO code is passed to the criteria as the raw column object, not as
                    ' trimmed text.
                    bufSKISCO08 = bufEcoSunUOW.FindObject(Of tSKISCO08)(CriteriaOperator.Parse("Kod=?", bufDataRow.Item("skisco08")))
                    If bufSKISCO08 IsNot Nothing Then
                        lPracovnyPomer.StatisISCO08 = bufSKISCO08
                    End If


                    'Nacitame statisObecPracoviska
                    Dim bufStatisObecPracoviska As tObce = Nothing
                    bufStatisObecPracoviska = bufEcoSunUOW.FindObject(Of tObce)(CriteriaOperator.Parse("KodObce=?", bufDataRow.Item("kod_prac").ToString))

                    ' M1_090 is written only for a non-zero amount, so a zero in the source keeps
                    ' the contract's previous value.
                    If CDec(bufDataRow.Item("m1_090")) <> 0 Then
                        lPracovnyPomer.Parametre.M1_090 = bufDataRow.Item("m1_090")
                    End If


                    If bufStatisObecPracoviska IsNot Nothing Then
                        lPracovnyPomer.StatisObecPracoviska = bufStatisObecPracoviska
                    End If

                    ' The column object is assigned directly to the text property.
                    lPracovnyPomer.StatisNazovPracPozicie = bufDataRow.Item("pracpoz")


                    'Zakladne mzdove polozky
                    If lPracovnyPomer.ZakladneMzdovePolozky.Count > 0 Then
                        Dim bufExistujuceZakladneMzdovePolozky As XPCollectionSun = _
                            New XPCollectionSun(bufEcoSunUOW, GetType(tPamMzdove))

                        If bufExistujuceZakladneMzdovePolozky IsNot Nothing Then
                            If bufExistujuceZakladneMzdovePolozky.Count > 0 Then
                                bufEcoSunUOW.Delete(bufExistujuceZakladneMzdovePolozky)
                            End If

                        End If
                    End If


                    ' Each non-zero amount column becomes one base wage item under its code via
                    ' DoplnZakladnuMzdovuPolozku. Zero amounts are skipped. For example, m002 =
                    ' 1200 adds an "M002" item with 1200, and m003 = 0 adds nothing.
                    If CDec(bufDataRow.Item("m002")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M002", bufDataRow.Item("m002"))
                    End If

                    If CDec(bufDataRow.Item("m1_002")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M1_002", bufDataRow.Item("m1_002"))
                    End If

                    If CDec(bufDataRow.Item("m1_010")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M1_010", bufDataRow.Item("m1_010"))
                    End If

                    If CDec(bufDataRow.Item("m1_013")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M1_013", bufDataRow.Item("m1_013"))
                    End If


                    If CDec(bufDataRow.Item("m003")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M003", bufDataRow.Item("m003"))
                    End If

                    If CDec(bufDataRow.Item("m005")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M005", bufDataRow.Item("m005"))
                    End If

                    If CDec(bufDataRow.Item("m045")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M045", bufDataRow.Item("m045"))
                    End If

                    If CDec(bufDataRow.Item("m006")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M006", bufDataRow.Item("m006"))
                    End If

                    If CDec(bufDataRow.Item("m0061")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M0061", bufDataRow.Item("m0061"))
                    End If

                    If CDec(bufDataRow.Item("m011")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M011", bufDataRow.Item("m011"))
                    End If

                    If CDec(bufDataRow.Item("m012")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M012", bufDataRow.Item("m012"))
                    End If

                    If CDec(bufDataRow.Item("m056")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M056", bufDataRow.Item("m056"))
                    End If

                    If CDec(bufDataRow.Item("m062")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M062", bufDataRow.Item("m062"))
                    End If

                    If CDec(bufDataRow.Item("m063")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M063", bufDataRow.Item("m063"))
                    End If

                    If CDec(bufDataRow.Item("m064")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M064", bufDataRow.Item("m064"))
                    End If

                    If CDec(bufDataRow.Item("m007")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M007", bufDataRow.Item("m007"))
                    End If

                    If CDec(bufDataRow.Item("m008")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M008", bufDataRow.Item("m008"))
                    End If

                    If CDec(bufDataRow.Item("m1_009")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M1_009", bufDataRow.Item("m1_009"))
                    End If

                    If CDec(bufDataRow.Item("m1_091")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M1_091", bufDataRow.Item("m1_091"))
                    End If

                    If CDec(bufDataRow.Item("m1_011")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M1_011", bufDataRow.Item("m1_011"))
                    End If

                    If CDec(bufDataRow.Item("m1_012")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M1_012", bufDataRow.Item("m1_012"))
                    End If

                    If CDec(bufDataRow.Item("m1_501")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M1_0501", bufDataRow.Item("m1_501"))
                    End If

                    If CDec(bufDataRow.Item("m027")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(bufEcoSunUOW, lPracovnyPomer, "M027", bufDataRow.Item("m027"))
                    End If

                    'DDS
                    '*****************************************************************************************


                    If Not String.IsNullOrEmpty(bufDataRow.Item("kodik_p").ToString.Trim) Then
                        ' The first supplementary pension contract is handled only when kodik_p is
                        ' filled and matches a tDDS by PamKodV1. Unknown codes are skipped without
                        ' a message.
                        Dim bufVstupDDS As Boolean = False
                        Dim lPoistovnaDDS As tDDS = bufEcoSunUOW.FindObject(Of tDDS)(CriteriaOperator.Parse("PamKodV1=?",
                                                                                                            bufDataRow.Item("kodik_p").ToString.Trim))
                        If lPoistovnaDDS IsNot Nothing Then

                            ' If the contract already has a DDS entry for the same provider code,
                            ' only its employee and employer amounts are overwritten with pom_p
                            ' and pom_z.
                            If lPracovnyPomer.PamDDS.Count > 0 Then
                                For Each lDDS As tPamDDS In lPracovnyPomer.PamDDS
                                    If lDDS.PoistovnaDDS.PamKodV1 = bufDataRow.Item("kodik_p").ToString.Trim Then
                                        bufVstupDDS = True

                                        lDDS.HodnotaZamestnanec = bufDataRow.Item("pom_p").ToString.Trim
                                        lDDS.HodnotaZamestnavatel = bufDataRow.Item("pom_z").ToString.Trim
                                    End If
                                Next
                            End If

                            ' A new DDS entry is created only when none matched and the employee
                            ' and employer amounts sum to more than zero. For example, pom_p 10
                            ' with pom_z 0 creates an entry, while 0 and 0 creates none. Both
                            ' values must be numeric for CDec.
                            If bufVstupDDS = False And CDec(bufDataRow.Item("pom_p").ToString.Trim) + CDec(bufDataRow.Item("pom_z").ToString.Trim) > 0 Then
                                Dim bufTempList As New tPamDDS(bufEcoSunUOW)
                                bufTempList.PoistovnaDDS = lPoistovnaDDS
                                bufTempList.PamPracovnyPomer = lPracovnyPomer
                                ' The entry has no end date, and its start date is set to the
                                ' fixed value on the next line.
                                bufTempList.PlatnostDo = Nothing
                                bufTempList.PlatnostOd = New DateTime(2000, 1, 1)
                                bufTempList.CisloZmluvy = bufDataRow.Item("ddszmluva").ToString.Trim
                                bufTempList.HodnotaZamestnanec = bufDataRow.Item("pom_p").ToString.Trim
                                bufTempList.HodnotaZamestnavatel = bufDataRow.Item("pom_z").ToString.Trim

                                ' Calculation method code 1 means a fixed deduction and code 2
                                ' means a percentage of wage. Any other code leaves the enum at
                                ' its default.
                                If bufDataRow.Item("sp_vypp").ToString.Trim = "1" Then bufTempList.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy
                                If bufDataRow.Item("sp_vypp").ToString.Trim = "2" Then bufTempList.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Percento_zo_mzdy

                                If bufDataRow.Item("sp_vypz").ToString.Trim = "1" Then bufTempList.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy
                                If bufDataRow.Item("sp_vypz").ToString.Trim = "2" Then bufTempList.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Percento_zo_mzdy

                                ' The category column kateg34 is shared by both DDS contracts of a
                                ' row.
                                If Not String.IsNullOrEmpty(bufDataRow.Item("kateg34").ToString.Trim) Then
                                    bufTempList.Kategoria = bufDataRow.Item("kateg34").ToString.Trim
                                End If

                                lPracovnyPomer.PamDDS.Add(bufTempList)
                            End If

                        End If
                    End If

                    ' The second DDS contract repeats the same logic with the columns that end in
                    ' 2.
                    If Not String.IsNullOrEmpty(bufDataRow.Item("kodik_p2").ToString.Trim) Then
                        Dim bufVstupDDS2 As Boolean = False
                        Dim lPoistovnaDDS2 As tDDS = bufEcoSunUOW.FindObject(Of tDDS)(CriteriaOperator.Parse("PamKodV1=?",
                                                                                                             bufDataRow.Item("kodik_p2").ToString.Trim))
                        If lPoistovnaDDS2 IsNot Nothing Then

                            If lPracovnyPomer.PamDDS.Count > 0 Then
                                For Each lDDS As tPamDDS In lPracovnyPomer.PamDDS
                                    If lDDS.PoistovnaDDS.PamKodV1 = bufDataRow.Item("kodik_p2").ToString.Trim Then
                                        bufVstupDDS2 = True

                                        lDDS.HodnotaZamestnanec = bufDataRow.Item("pom_p2").ToString.Trim
                                        lDDS.HodnotaZamestnavatel = bufDataRow.Item("pom_z2").ToString.Trim
                                    End If
                                Next
                            End If


                            If bufVstupDDS2 = False And CDec(bufDataRow.Item("pom_p2").ToString.Trim) + CDec(bufDataRow.Item("pom_z2").ToString.Trim) > 0 Then
                                Dim bufTempList As New tPamDDS(bufEcoSunUOW)
                                bufTempList.PoistovnaDDS = lPoistovnaDDS2
                                bufTempList.PamPracovnyPomer = lPracovnyPomer
                                bufTempList.PlatnostDo = Nothing
                                bufTempList.PlatnostOd = New DateTime(2000, 1, 1)
                                bufTempList.CisloZmluvy = bufDataRow.Item("ddszmluva2").ToString.Trim
                                bufTempList.HodnotaZamestnanec = bufDataRow.Item("pom_p2").ToString.Trim
                                bufTempList.HodnotaZamestnavatel = bufDataRow.Item("pom_z2").ToString.Trim

                                If bufDataRow.Item("sp_vypp2").ToString.Trim = "1" Then bufTempList.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy
                                If bufDataRow.Item("sp_vypp2").ToString.Trim = "2" Then bufTempList.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Percento_zo_mzdy

                                If bufDataRow.Item("sp_vypz2").ToString.Trim = "1" Then bufTempList.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy
                                If bufDataRow.Item("sp_vypz2").ToString.Trim = "2" Then bufTempList.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Percento_zo_mzdy

                                If Not String.IsNullOrEmpty(bufDataRow.Item("kateg34").ToString.Trim) Then
                                    bufTempList.Kategoria = bufDataRow.Item("kateg34").ToString.Trim
                                End If

                                lPracovnyPomer.PamDDS.Add(bufTempList)
                            End If
                        End If
                    End If


                    'SOLLATRA
                    NastavSOLLATRA(bufEcoSunUOW, lPracovnyPomer, bufDataRow.Item("koddss1").ToString.Trim, bufDataRow.Item("ciszmdss").ToString.Trim, bufDataRow.Item("vyskadss1").ToString.Trim)
                    'Hospodarske stredisko
                    NastavHospodarskeStredisko(bufEcoSunUOW, lPracovnyPomer, bufDataRow.Item("stred").ToString.Trim)
                    ' The contract is saved and attached to the employee before the employee is
                    ' saved. Everything is then committed together for this row.
                    lPracovnyPomer.Save()
                    lKmen.PracovnePomery.Add(lPracovnyPomer)
                    lKmen.Save()


                    ' Committing once per row means an exception in a later row leaves all earlier
                    ' employees stored.
                    bufEcoSunUOW.CommitChanges()
                Next
                ' The end event is raised only after every row has been committed.
                RaiseEvent Informuj("Import zamestnancov ukončený - OK", "", "", -2, 0)
            End Using
        End Using 'Using bufDbConnection As New OleDbConnection(bufDbConnString)
        ' The dataset field is released once the connection and the unit of work have been
        ' disposed.
        ObneDorDSKmen = Nothing

        ' Clearing the shared Platnost values returns tKmen and tPamPracovnyPomer to no validity
        ' date for later code.
        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing

    End Sub

End Class
