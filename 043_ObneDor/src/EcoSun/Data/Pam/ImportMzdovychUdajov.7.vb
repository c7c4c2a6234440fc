' Imports employee personal and employment data from a Visual FoxPro payroll folder into the XPO
' object model by reading one joined query over the kmen table and its code lists into a DataSet
' and walking it row by row. Before the loop every loaded tPamDDSVypocet and tPamDDS object is
' deleted and committed, so supplementary pension rows are rebuilt from the imported data. For
' each row the employee (tPamKmen) is found by birth number or created, then filled with personal
' data, code-list references, address and contacts. Its employment (tPamPracovnyPomer) is found by
' personal number or created and receives contract, tax, insurance, wage-item and pension settings
' through the Nastav… and Dopln… helper methods. Each row ends with its own commit, and Informuj
' events report the start, progress and end of the import.
Imports System.Data.OleDb
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Reads the FoxPro tables under lAdresaPam and creates or updates employees and their
    ''' employments in one unit of work. It returns without doing anything when the main table file
    ''' is absent.
    ''' </summary>
    Sub ImportPersonalnychUdajov(ByVal lAdresaPam As String)
        Dim lAdresaTabulkyKmen As String

        ' With a root R, the FoxPro database folder becomes R\pamw, and the existence check below
        ' looks for R\pamw\subor\kmen.dbf.
        lAdresaTabulkyKmen = lAdresaPam + "\pamw"
        ' A missing kmen.dbf ends the import silently. No event is raised and no data is deleted,
        ' because the deletions happen later inside the connection block.
        If My.Computer.FileSystem.FileExists(lAdresaTabulkyKmen + "\subor\kmen.dbf") = False Then
            Exit Sub
        End If

        ' The Visual FoxPro OLE DB provider treats the pamw folder as the data source, so the
        ' query can name tables by relative paths such as subor\kmen and cisel\cstat.
        Dim ConnStrng As String = "Provider=VFPOLEDB.1;Data Source=" + lAdresaTabulkyKmen


        Dim vRetazec As String = String.Empty

        Using spojenie As OleDbConnection = New OleDbConnection(ConnStrng)
            spojenie.Open()


            ' SET DELETED OFF makes the following SELECT also return rows marked for deletion. The
            ' deleted() column, aliased del_zaznam, carries that mark. Both SET commands must run
            ' on this same open connection before the adapter fills the DataSet.
            Dim prikaz = New OleDbCommand("Set Deleted Off", spojenie)
            prikaz.ExecuteNonQuery()
            Dim prikaz2 = New OleDbCommand("Set Null On", spojenie)
            prikaz2.ExecuteNonQuery()

            ' Left joins keep every kmen row even when kmen1 or a code list has no match, and the
            ' missing columns come back as nulls. The alias names stat, narod and zdrpoist are the
            ' ones the loop reads. dtoc(…,1) turns m1_sollatra into yyyymmdd text, and m012 is
            ' cast to a numeric with two decimals. Ordering by nastup descending processes the
            ' newest hires first, so when two rows share a birth number, the row processed later
            ' updates the same tPamKmen.
            vRetazec = String.Format("SELECT deleted() as del_zaznam, miesto,uplopprezp,dohmeshod, niesf, akyzakon, m009, m010, roky_pred, dni_pred, odbvzdel1, odbvzdel2, odbvzdel3, rc_zdrav, dtoc(m1_sollatra,1) as m1_sollatra, " _
    & "skisco08, kod_prac, pracpoz, nepravid, kontocas, spvynimka, sptypdoh, druhzames, m057, m058, m059, m1_082, m060, m1_088, m1_084, m1_086, fondy_ruc, " _
    & "kmen.osc as osc, titul, meno, priez, zatitul, stred, rodpriez, ulica, mesto, psc, supisne, orientac, kod_stat, telefon, " _
    & "kod_vzde, zamemail, mailheslo, rodcislo, datnar, preukaz, mnarod, cop, stav, zdravot, cnarod.nazov as narod, nastup, vypoved, " _
    & "evidstav, m001, m002, m003, m004, m1_002, m1_010, m1_013, m005, m045, m006, m0061, m011, cast(m012 as N(7,2)) as m012, m056, m1_090, m062, m063, m064, m007, m008, m1_009, m1_091, m1_011, m1_012, m1_501, cstat.nazov as stat, cis_poi.kodpoi as zdrpoist, " _
    & "obuv, odev, " _
    & "dat_du, m023, m024, " _
    & "kodik_p, kodik_p2, ddszmluva, ddszmluva2, sp_vypp, sp_vypp2, pom_p, pom_p2, sp_vypz, sp_vypz2, pom_z, pom_z2, " _
    & "kateg34, koddss1, ciszmdss, vyskadss1, m029, m038, " _
    & "funkcia, m027 " _
    & "FROM subor\kmen " _
    & "left join subor\kmen1 on kmen1.osc = kmen.osc " _
    & "left join cisel\cstat on cstat.kod = kmen.stat " _
    & "left join cisel\cis_poi on cis_poi.poist = kmen.m021 " _
    & "left join cisel\cnarod on cnarod.kod = kmen.narod " _
    & "order by nastup desc")

            Dim obdobieDO As New DateTime(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1)

            ' adapter and ObneDorDSKmen are fields of the class rather than locals, so they
            ' outlive this call. ObneDorDSKmen is cleared at the end of the method.
            adapter = New OleDbDataAdapter(vRetazec, spojenie)

            ObneDorDSKmen = New DataSet()
            ' The filled table is named "kmen". The lookup below uses "Kmen", which still finds it
            ' because DataSet table lookup falls back to a case-insensitive match when the name is
            ' unique.
            adapter.Fill(ObneDorDSKmen, "kmen")

            Dim vTabulkaKmen As DataTable = ObneDorDSKmen.Tables("Kmen")
            Dim vPocetRiadkovKmen As Integer = vTabulkaKmen.Rows.Count

            ' One unit of work serves the whole import, but it is committed after every employee.
            ' An exception part-way through therefore leaves the employees already processed
            ' saved.
            Using session As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
                Dim zoznamDDSVypocet As New List(Of tPamDDSVypocet)

                'vymazat celu tabulku tPamDDSVypocet
                Dim xpcPamDDSVypocet As New XPCollectionSun(session, GetType(tPamDDSVypocet))
                ' All pension calculation rows are copied into a list first, so the loop that
                ' deletes them does not run over the collection it is changing. The deletions are
                ' committed before any employee is touched.
                If xpcPamDDSVypocet IsNot Nothing Then
                    For Each itemDVVyp As tPamDDSVypocet In xpcPamDDSVypocet
                        zoznamDDSVypocet.Add(itemDVVyp)
                    Next
                    For Each rDDSVypocet In zoznamDDSVypocet
                        rDDSVypocet.Delete()
                        ' Each deleted row raises a progress event with a position of 0, which
                        ' only updates the message text.
                        RaiseEvent Informuj("Mazanie záznamov v tabuľke tPamDDSVypocet", String.Empty, String.Empty, EnumKodChybyImportu.PriebehProgresu, 0)
                    Next
                    session.CommitChanges()
                End If

                Dim zoznamDDS As New List(Of tPamDDS)
                'vymazat celu tabulku tPamDDS
                Dim xpcPamDDS As New XPCollectionSun(session, GetType(tPamDDS))
                ' Same two-pass delete for every tPamDDS. The DDS blocks in the loop below
                ' therefore start from an empty table, and rows created by them are the only ones
                ' present afterwards.
                If xpcPamDDS IsNot Nothing Then
                    For Each itemDVVyp As tPamDDS In xpcPamDDS
                        zoznamDDS.Add(itemDVVyp)
                    Next
                    For Each rDDS In zoznamDDS
                        rDDS.Delete()
                        RaiseEvent Informuj("Mazanie záznamov v tabuľke tPamDDS", String.Empty, String.Empty, EnumKodChybyImportu.PriebehProgresu, 0)
                    Next
                    session.CommitChanges()
                End If

                Dim TypOrgan As EnumTypOrganizacie
                ' The organisation type is read once from the global settings and later passed to
                ' NastavStupenNarocnosti for every employment.
                TypOrgan = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie


                Dim changedObjectsCount As Integer = 0
                ' Used as the progress position. It goes up by one for each source row, whether
                ' that row creates a new employee or updates an existing one.
                Dim unchangedObjectsCount As Integer = 0

                ' Starts the progress indicator with the total number of source rows as its
                ' maximum.
                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, EnumKodChybyImportu.ZaciatokProgresu, vTabulkaKmen.Rows.Count)

                For Each vRiadok As DataRow In vTabulkaKmen.Rows


                    ' The personal number must be integer text, because CInt throws on anything
                    ' else. It becomes tPamKmen.OSC and is also the key for finding the
                    ' employment.
                    Dim vOsobneCislo As Integer = CInt(vRiadok.Item("osc").ToString.Trim)


                    'vytvorenie RodneCislo a upravenie RodneCislo vo vsetkych zaznamoch
                    Dim vRodneCislo As String
                    vRodneCislo = String.Empty
                    ' The birth number must contain a slash, because index 1 of the split result
                    ' is read. For example, "850315/1234" becomes "8503151234", and this
                    ' slash-free form is the key stored in RodneCislo.
                    vRodneCislo = Split(vRiadok.Item("rodcislo").ToString.Trim, "/")(0) + Split(vRiadok.Item("rodcislo").ToString.Trim, "/")(1)
                    unchangedObjectsCount += 1

                    ' Employees are matched by birth number, not by personal number, so rerunning
                    ' the import updates the same tPamKmen instead of creating a duplicate.
                    Dim fPamKmen As tPamKmen = session.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tOsoba.RodneCislo)}=?", vRodneCislo))
                    Dim tPamKmen As tPamKmen
                    If fPamKmen Is Nothing Then
                        tPamKmen = New tPamKmen(session)
                    Else
                        tPamKmen = fPamKmen
                    End If


                    ' Every imported employee is tied to the application's own organisation,
                    ' looked up by the Oid stored in the global settings.
                    tPamKmen.Organizacia = session.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    tPamKmen.RodneCislo = vRodneCislo

                    ' During the loop the shared Platnost values of tKmen and tPamPracovnyPomer
                    ' hold ImpDatumMin. They are set back to Nothing after the loop.
                    tKmen.Platnost = ImpDatumMin
                    tKmen.Platnost = ImpDatumMin


                    'zistim či je to muž alebo žena, respektíve kvôli Pohlaviu
                    Dim Pohlavie As Integer
                    ' The third digit of the birth number decides the sex. Slovak birth numbers
                    ' add 50 to the month for women, so "8553151234" gives 5, which selects Žena,
                    ' while "8503151234" gives 0, which selects Muž.
                    Pohlavie = CInt(vRodneCislo.Substring(2, 1))

                    If Pohlavie < 5 Then
                        tPamKmen.Pohlavie = enumPohlavie.Muž
                    Else
                        tPamKmen.Pohlavie = enumPohlavie.Žena
                    End If


                    tPamKmen.OSC = vOsobneCislo

                    If Not String.IsNullOrEmpty(vRiadok.Item("mnarod").ToString.Trim) Then
                        ' The place of birth is matched by municipality name. A name that is not
                        ' yet in tObce is created and saved at once, so later rows with the same
                        ' name reuse it.
                        Dim fMiestoNarodenia As tObce = session.FindObject(Of tObce)(CriteriaOperator.Parse($"{NameOf(tObce.NazovObce)}=?", vRiadok.Item("mnarod").ToString.Trim))
                        If fMiestoNarodenia Is Nothing Then
                            fMiestoNarodenia = New tObce(session) With {.NazovObce = vRiadok.Item("mnarod").ToString.Trim}
                            fMiestoNarodenia.Save()
                        End If
                        tPamKmen.MiestoNarodenia = fMiestoNarodenia
                    End If

                    tPamKmen.Meno = vRiadok.Item("meno").ToString.Trim
                    tPamKmen.Priezvisko = vRiadok.Item("priez").ToString.Trim
                    tPamKmen.HesloElektronicky = vRiadok.Item("mailheslo").ToString.Trim
                    ' Reports the employee name together with the running row count as the
                    ' progress position.
                    RaiseEvent Informuj(vRiadok.Item("priez").ToString.Trim & " " & vRiadok.Item("meno").ToString.Trim, String.Empty, String.Empty, EnumKodChybyImportu.PriebehProgresu, unchangedObjectsCount)


                    'titul
                    If Not String.IsNullOrEmpty(vRiadok.Item("titul").ToString.Trim) Then
                        ' Titles before and after the name follow the same find-or-create pattern
                        ' as the place of birth. An empty source value leaves the current title
                        ' unchanged.
                        Dim fPamTitul As tTitul = session.FindObject(Of tTitul)(CriteriaOperator.Parse($"{NameOf(tTitul.Titul)}=?", vRiadok.Item("titul").ToString.Trim))
                        If fPamTitul Is Nothing Then
                            fPamTitul = New tTitul(session) With {.Titul = vRiadok.Item("titul").ToString.Trim}
                            fPamTitul.Save()
                        End If
                        tPamKmen.Titul = fPamTitul
                    End If

                    If Not String.IsNullOrEmpty(vRiadok.Item("zatitul").ToString.Trim) Then
                        Dim fPamTitulZa As tTitulZa = session.FindObject(Of tTitulZa)(CriteriaOperator.Parse($"{NameOf(tTitulZa.TitulZa)}=?", vRiadok.Item("zatitul").ToString.Trim))
                        If fPamTitulZa Is Nothing Then
                            fPamTitulZa = New tTitulZa(session) With {.TitulZa = vRiadok.Item("zatitul").ToString.Trim}
                            fPamTitulZa.Save()
                        End If
                        tPamKmen.TitulZa = fPamTitulZa
                    End If


                    ' Hands the m029 code to the helper that links the union organisation. Whether
                    ' OdborovyZvaz ends up set decides the union dues flag further down.
                    ZadajOdborovuOrganizaciu(session, tPamKmen, vRiadok.Item("m029").ToString.Trim)


                    ' The birth date text is parsed with Slovak culture rules, so day-before-month
                    ' order is expected. Text that cannot be parsed throws and stops the import.
                    tPamKmen.DatumNarodenia = DateTime.Parse(vRiadok.Item("datnar").ToString.Trim, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))


                    'obuv, odev
                    tPamKmen.VelkostObuv = vRiadok.Item("obuv").ToString.Trim
                    tPamKmen.VelkostOdev = vRiadok.Item("odev").ToString.Trim


                    'rodinný stav
                    Dim vRodinnyStav As tRodinnyStav = Nothing
                    ' The seven source codes collapse into four target codes: 001 becomes 1, 002
                    ' and 003 become 2, 004 and 005 become 3, and 006 and 007 become 4. Any other
                    ' code leaves vRodinnyStav as Nothing.
                    Select Case vRiadok.Item("stav").ToString.Trim
                        Case "001"
                            vRodinnyStav = session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{NameOf(tRodinnyStav.RodinnyStavKod)}=?", "1"))
                        Case "002"
                            vRodinnyStav = session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{NameOf(tRodinnyStav.RodinnyStavKod)}=?", "2"))
                        Case "003"
                            vRodinnyStav = session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{NameOf(tRodinnyStav.RodinnyStavKod)}=?", "2"))
                        Case "004"
                            vRodinnyStav = session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{NameOf(tRodinnyStav.RodinnyStavKod)}=?", "3"))
                        Case "005"
                            vRodinnyStav = session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{NameOf(tRodinnyStav.RodinnyStavKod)}=?", "3"))
                        Case "006"
                            vRodinnyStav = session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{NameOf(tRodinnyStav.RodinnyStavKod)}=?", "4"))
                        Case "007"
                            vRodinnyStav = session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{NameOf(tRodinnyStav.RodinnyStavKod)}=?", "4"))
                    End Select


                    ' A code that is unknown or missing from the code list keeps the marital
                    ' status already stored on the employee.
                    If vRodinnyStav IsNot Nothing Then
                        tPamKmen.KmenParametre.RodinnyStav = vRodinnyStav
                    End If


                    'zdravotny stav
                    tPamKmen.PamKmenParametre.ZdravotnyStav = CInt(vRiadok.Item("zdravot").ToString.Trim)


                    ' The highest education level is looked up by kod_vzde. It is assigned only
                    ' when found, so an unknown code keeps the previous value.
                    Dim najvyssieVzdelanieTR As tNajvyssieVzdelanieTR = session.FindObject(Of tNajvyssieVzdelanieTR) _
                    (CriteriaOperator.Parse($"{NameOf(tNajvyssieVzdelanieTR.NajvyssieVzdelanieKod)}=?", vRiadok.Item("kod_vzde").ToString.Trim))


                    If najvyssieVzdelanieTR IsNot Nothing Then
                        tPamKmen.StatisNajvyssieVzdelanie = najvyssieVzdelanieTR
                    End If

                    'narodnosť
                    Dim vNarodnost As tNarodnost = Nothing


                    ' Nationality is matched by the text name that the query joins from cnarod,
                    ' not by its code.
                    vNarodnost = session.FindObject(Of tNarodnost) _
                    (CriteriaOperator.Parse($"{NameOf(tNarodnost.Narodnost)}=?", vRiadok.Item("narod").ToString.Trim))


                    If vNarodnost IsNot Nothing Then
                        tPamKmen.Narodnost = vNarodnost
                    End If


                    'stat
                    Dim vStat As tStat = Nothing

                    ' A citizenship value longer than two characters is matched against the full
                    ' state name, and a shorter one against the two-letter abbreviation. "SR" is
                    ' rewritten to "SK" first, because the source uses that code for Slovakia.
                    If Len(vRiadok.Item("stat").ToString.Trim) > 2 Then
                        vStat = session.FindObject(Of tStat) _
                        (CriteriaOperator.Parse($"{NameOf(tStat.Stat)}=?", vRiadok.Item("stat").ToString.Trim))
                    Else
                        If vRiadok.Item("stat").ToString.Trim = "SR" Then

                            'ide o slovensko
                            vStat = session.FindObject(Of tStat) _
                            (CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)}=?", "SK"))
                        Else
                            vStat = session.FindObject(Of tStat) _
                      (CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)}=?", vRiadok.Item("stat").ToString.Trim))
                        End If
                    End If


                    ' When no state matches, citizenship falls back to the state with abbreviation
                    ' SK. Only if that is missing too does the employee keep the previous value.
                    If vStat IsNot Nothing Then
                        tPamKmen.StatObcianstvo = vStat
                    Else
                        vStat = session.FindObject(Of tStat) _
                        (CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)}=?", "SK"))
                        If vStat IsNot Nothing Then
                            tPamKmen.StatObcianstvo = vStat
                        End If

                    End If


                    ' Plain text fields are copied with surrounding spaces removed.
                    tPamKmen.COP = vRiadok.Item("cop").ToString.Trim


                    tPamKmen.Preukaz = vRiadok.Item("preukaz").ToString.Trim


                    tPamKmen.RodnePriezvisko = vRiadok.Item("rodpriez").ToString.Trim

                    ''Rodne číslo iného z zákonných ZP
                    tPamKmen.RodneCisloZP = vRiadok.Item("rc_zdrav").ToString.Trim

                    ''Nazačiatku sporenia SOLLATRA
                    If Not String.IsNullOrEmpty(vRiadok.Item("m1_sollatra").ToString.Trim) Then
                        Dim rrrr As Integer

                        ' m1_sollatra arrives as yyyymmdd text from dtoc(…,1). For example, "20050315"
                        ' gives the year 2005, month 3 and day 15. A shorter non-empty string
                        ' throws on Substring.
                        rrrr = Left(vRiadok.Item("m1_sollatra").ToString.Trim, 4).ToInteger

                        Dim mm As Integer
                        ' The characters at positions 4–5 hold the month and those at 6–7 hold the
                        ' day of the yyyymmdd text. New Date throws if the combination is not a
                        ' real date.
                        mm = vRiadok.Item("m1_sollatra").ToString.Trim.Substring(4, 2).ToInteger

                        Dim dd As Integer
                        dd = vRiadok.Item("m1_sollatra").ToString.Trim.Substring(6, 2).ToInteger

                        tPamKmen.ZaciatokSporeniaSOLLATRA = New Date(rrrr, mm, dd)
                    Else
                        tPamKmen.ZaciatokSporeniaSOLLATRA = Nothing
                    End If


                    ''statisZacOdbVzdelani
                    tPamKmen.StatisRokUkonceniaVzdelania = vRiadok.Item("odbvzdel1").ToString.Trim


                    ' The school code and the field-of-education code each replace the stored
                    ' reference only when the code-list lookup succeeds.
                    Dim statisKodsSkoly As tcisSkoly = Nothing
                    statisKodsSkoly = session.FindObject(Of tcisSkoly) _
                    (CriteriaOperator.Parse($"{NameOf(tcisSkoly.Kod)}=?", vRiadok.Item("odbvzdel2").ToString.Trim))
                    If statisKodsSkoly IsNot Nothing Then
                        tPamKmen.StatisKodSkoly = statisKodsSkoly
                    End If

                    Dim statisOdbVzdelania As tcisKOV = Nothing
                    statisOdbVzdelania = session.FindObject(Of tcisKOV) _
                    (CriteriaOperator.Parse($"{NameOf(tcisKOV.Kod)}=?", vRiadok.Item("odbvzdel3").ToString.Trim))
                    If statisOdbVzdelania IsNot Nothing Then
                        tPamKmen.StatisKodOdbVzdelania = statisOdbVzdelania
                    End If

                    ''roky a dni pred nastupnom
                    tPamKmen.RokyPredNastupom = CInt(vRiadok.Item("roky_pred"))
                    tPamKmen.DniPredNastupom = CInt(vRiadok.Item("dni_pred"))


                    'domácu adresu a korespondenčnú adresu zapíšem zamestnancovi len, ak žiadnu nemá.
                    'adresa
                    If tPamKmen.DomacaAdresa Is Nothing Then
                        ' Home and postal addresses are written only for an employee who has no
                        ' home address yet, so rerunning the import does not overwrite addresses
                        ' edited afterwards. One tAdresa object serves as both.
                        Dim zaznampamAdr As New tAdresa(session)
                        zaznampamAdr.Ulica = vRiadok.Item("ulica").ToString.Trim
                        zaznampamAdr.Mesto = vRiadok.Item("mesto").ToString.Trim
                        zaznampamAdr.PSC = vRiadok.Item("psc").ToString.Trim
                        zaznampamAdr.Supisne = vRiadok.Item("supisne").ToString.Trim
                        zaznampamAdr.Orientacne = vRiadok.Item("orientac").ToString.Trim
                        zaznampamAdr.Organizacia = session.FindObject(Of tOrganizacia) _
                            (CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))

                        ' An empty kod_stat falls back to the state named Slovensko. Otherwise the
                        ' state is matched by StatKod.
                        If String.IsNullOrEmpty(vRiadok.Item("kod_stat").ToString.Trim) Then
                            zaznampamAdr.Stat = session.FindObject(Of tStat) _
                            (CriteriaOperator.Parse($"{NameOf(tStat.Stat)}=?", "Slovensko"))
                        Else
                            zaznampamAdr.Stat = session.FindObject(Of tStat) _
                            (CriteriaOperator.Parse($"{NameOf(tStat.StatKod)}=?", vRiadok.Item("kod_stat").ToString.Trim))
                        End If
                        tPamKmen.Adresy.Add(zaznampamAdr)

                        tPamKmen.DomacaAdresa = zaznampamAdr
                        tPamKmen.PostovaAdresa = zaznampamAdr
                    End If


                    'osobný telefón a email
                    Dim vTelefonTMP, vMailTMP As String

                    vTelefonTMP = vRiadok.Item("telefon").ToString.Trim
                    vMailTMP = vRiadok.Item("zamemail").ToString.Trim

                    ' A phone contact is added only when the employee has none and the source has
                    ' a value, so existing contacts are kept on reruns.
                    If tPamKmen.Telefon Is Nothing Then
                        If Not String.IsNullOrEmpty(vTelefonTMP) Then
                            Dim tPamProsTel As New tKomunikacneCislo(session)
                            tPamProsTel.TypCisla = session.FindObject(Of tTypCisla) _
                            (CriteriaOperator.Parse($"{NameOf(tTypCisla.TypID)}=?", eTypCisla.Telefon))
                            tPamProsTel.Cislo = vTelefonTMP
                            tPamKmen.KomunikacnyZoznam.Add(tPamProsTel)
                            If tPamKmen.Telefon Is Nothing Then
                                tPamKmen.Telefon = tPamProsTel
                            End If
                        End If
                    End If


                    If tPamKmen.Mail Is Nothing Then
                        If Not String.IsNullOrEmpty(vMailTMP) Then
                            Dim tPamProsMail As New tKomunikacneCislo(session)
                            tPamProsMail.TypCisla = session.FindObject(Of tTypCisla) _
                                (CriteriaOperator.Parse($"{NameOf(tTypCisla.TypID)}=?", eTypCisla.Mail))
                            ' The e-mail address is cut to its first 30 characters before it is
                            ' stored. For example, a 42-character address keeps characters 1–30.
                            tPamProsMail.Cislo = Left(vMailTMP, 30)
                            tPamKmen.KomunikacnyZoznam.Add(tPamProsMail)
                            If tPamKmen.Mail Is Nothing Then
                                tPamKmen.Mail = tPamProsMail
                            End If
                        End If
                    End If


                    ''Zdravotná poisťovňa
                    NastavZdravotnuPoistovnu(session, tPamKmen, Left(vRiadok.Item("zdrpoist").ToString.Trim, 2))

                    'SP
                    Dim vPamSP As tSocPoistovna

                    ' The social insurer is located by its fixed name. If no such record exists,
                    ' the employee keeps its previous insurer.
                    vPamSP = session.FindObject(Of tSocPoistovna) _
                        (CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))

                    If vPamSP IsNot Nothing Then
                        tPamKmen.SocPoistovna = vPamSP
                    End If


                    'pracovný pomer
                    Dim vPamPomer As tPamPracovnyPomer = Nothing

                    ' Employments are matched by Cislo against the personal number, while
                    ' employees are matched by birth number, so both keys must stay stable for
                    ' reruns to update rather than duplicate.
                    vPamPomer = session.FindObject(Of tPamPracovnyPomer) _
                    (CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", vOsobneCislo))

                    Dim pampomer As tPamPracovnyPomer

                    If vPamPomer Is Nothing Then
                        pampomer = New tPamPracovnyPomer(session)
                    Else
                        pampomer = vPamPomer
                    End If

                    tPamPracovnyPomer.Platnost = ImpDatumMin

                    'definovanie harmonogramu
                    Dim ezdrHarmonogram As tPlanovacieKalendare

                    ' The values "0" and "9999" in m038 select the planning calendar whose
                    ' ImportFox is empty. Any other value must equal some calendar's ImportFox.
                    If vRiadok.Item("m038").ToString.Trim = "0" Or vRiadok.Item("m038").ToString.Trim = "9999" Then
                        ezdrHarmonogram = session.FindObject(Of tPlanovacieKalendare) _
                        (CriteriaOperator.Parse($"isnull(ImportFox)"))
                    Else
                        ezdrHarmonogram = session.FindObject(Of tPlanovacieKalendare) _
                        (CriteriaOperator.Parse($"{NameOf(tPlanovacieKalendare.ImportFox)}=?", vRiadok.Item("m038").ToString.Trim))
                    End If

                    If ezdrHarmonogram IsNot Nothing Then
                        pampomer.Parametre.PlanovaciKalendar = ezdrHarmonogram
                    End If

                    'funkcia
                    Dim vFunkcia As tCisPracFunkciaPam
                    Dim vFunkciaKod As String
                    vFunkciaKod = vRiadok.Item("funkcia").ToString.Trim
                    vFunkcia = Nothing

                    ' An empty function code falls back to the code f000.
                    If String.IsNullOrEmpty(vFunkciaKod) Then
                        vFunkcia = session.FindObject(Of tCisPracFunkciaPam) _
                            (CriteriaOperator.Parse($"{NameOf(tCisPracFunkciaPam.Kod)}=?", "f000"))
                    Else
                        vFunkcia = session.FindObject(Of tCisPracFunkciaPam) _
                            (CriteriaOperator.Parse($"{NameOf(tCisPracFunkciaPam.Kod)}=?", vFunkciaKod))
                    End If

                    ' The numeric fields are converted with CDec or CInt on trimmed text, so an
                    ' empty or non-numeric value throws.
                    pampomer.Parametre.UvazokHodin = CDec(vRiadok.Item("m010").ToString.Trim)
                    pampomer.Parametre.VyplatneMiesto = CInt(vRiadok.Item("miesto").ToString.Trim)
                    ' Only the exact text "0" leaves the social fund calculated. Any other value,
                    ' including an empty one, sets NepocitajSocialnyFond to True.
                    If vRiadok.Item("niesf").ToString.Trim = "0" Then
                        pampomer.NepocitajSocialnyFond = False
                    Else
                        pampomer.NepocitajSocialnyFond = True
                    End If
                    pampomer.Cislo = vOsobneCislo

                    ' The m001 code decides the kind of employment through the helper.
                    NastavDruhPracovnehoPomeru(pampomer, vRiadok.Item("m001").ToString.Trim)

                    pampomer.Zaciatok = vRiadok.Item("nastup")

                    ' An end date is set only when vypoved falls after nastup. Otherwise Koniec
                    ' keeps whatever the employment already had.
                    If CDate(vRiadok.Item("vypoved")) > CDate(vRiadok.Item("nastup")) Then
                        pampomer.Koniec = vRiadok.Item("vypoved")
                    End If

                    pampomer.DobaUrcitaDo = vRiadok.Item("dat_du")

                    ' The fixed-term flag depends only on dat_du. For example, 2015-06-30 gives
                    ' Určitú, while 2013-12-31 or any earlier date gives Neurčitú.
                    If pampomer.DobaUrcitaDo < New Date(2014, 1, 1) Then
                        pampomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú
                    Else
                        pampomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú
                    End If


                    pampomer.Parametre.UvazokHodinZP = CDec(vRiadok.Item("m009").ToString.Trim)
                    ' Every imported employment is typed as a regular employment relationship,
                    ' whatever the source row says.
                    pampomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer

                    ''stupen narocnosti
                    NastavStupenNarocnosti(pampomer, TypOrgan, CDec(vRiadok.Item("m004").ToString.Trim))


                    ''nezdanitelnemnimum
                    NastavNezdanitMinimum(pampomer, CInt(vRiadok.Item("m023")))


                    'nepravidelny prijem
                    If CInt(vRiadok.Item("nepravid")) <> 0 Then
                        ' Any nonzero value turns the flag on. Zero clears it, so reruns can also
                        ' switch it off.
                        pampomer.NepravidelnyPrijem = True
                    Else
                        pampomer.NepravidelnyPrijem = False
                    End If


                    'sledovat kont pracovny cas
                    If CInt(vRiadok.Item("kontocas")) <> 0 Then
                        pampomer.SledovatKontoPracCasu = True
                    Else
                        pampomer.SledovatKontoPracCasu = False
                    End If


                    ''Uplatňovanie DzNzS
                    NastavUplatnenieOPZP(pampomer, vRiadok.Item("uplopprezp").ToString)


                    ''Student
                    NastavVynimkaStudent(pampomer, CInt(vRiadok.Item("spvynimka")))


                    ''Indetifikcne cisla
                    'm057 ZO
                    'm058 pomyselny ks DDS
                    'm059 druh vedlajsieho prijmu
                    'm1_082 Predcasny starobny dochodca ksPoistenie
                    'm060 ID fondy
                    'm1_088 ID NFVPS
                    'm1_084 Id fondu rizika
                    'm1_086 ID solid ges poistenie
                    'fondy_ruc X2 protekvita
                    NastavIndetifikatoryPoistneho(pampomer, CInt(vRiadok.Item("m057")),
                                                  CInt(vRiadok.Item("m058")),
                                                  CInt(vRiadok.Item("m059")),
                                                  CInt(vRiadok.Item("m1_082")),
                                                  CInt(vRiadok.Item("m060")),
                                                  CInt(vRiadok.Item("m1_088")),
                                                  CInt(vRiadok.Item("m1_084")),
                                                  CInt(vRiadok.Item("m1_086")),
                                                  CInt(vRiadok.Item("fondy_ruc")))


                    ''uplatnenie danoveho bonusu
                    NastavDanovyBonus(pampomer, CInt(vRiadok.Item("m024")))


                    ''príspevky do odborov
                    If tPamKmen.PamKmenParametre.OdborovyZvaz IsNot Nothing Then
                        ' The union dues flag is only ever switched on here, never off. A union
                        ' set earlier through ZadajOdborovuOrganizaciu turns it on.
                        pampomer.Parametre.PrispevokOdbody = True
                    End If

                    ' sptypdoh is passed as the raw column value, and the helper does the
                    ' conversion.
                    NastavDruhRLFO(session, pampomer, vRiadok.Item("sptypdoh"))

                    'Odmeny v dohod podľa
                    NastavOdmenovanieDohody(session, pampomer, vRiadok.Item("druhzames"), vRiadok.Item("dohmeshod").ToString.Trim)

                    'IsICO08
                    Dim IsICO08 As tSKISCO08
                    IsICO08 = Nothing
                    ' The ISCO-08 classification is looked up with the raw column value as the
                    ' parameter and assigned only when found.
                    IsICO08 = session.FindObject(Of tSKISCO08) _
                    (CriteriaOperator.Parse($"{NameOf(tSKISCO08.Kod)}=?", vRiadok.Item("skisco08")))
                    If IsICO08 IsNot Nothing Then
                        pampomer.StatisISCO08 = IsICO08
                    End If

                    'ObecPracoviska
                    Dim IsObec As tObce
                    IsObec = Nothing
                    IsObec = session.FindObject(Of tObce) _
                    (CriteriaOperator.Parse($"{NameOf(tObce.KodObce)}=?", vRiadok.Item("kod_prac").ToString))

                    ' M1_090 is overwritten only by a nonzero source value, so a zero keeps the
                    ' stored amount.
                    If CDec(vRiadok.Item("m1_090")) <> 0 Then
                        pampomer.Parametre.M1_090 = CDec(vRiadok.Item("m1_090"))
                    End If


                    If IsObec IsNot Nothing Then
                        pampomer.StatisObecPracoviska = IsObec
                    End If

                    pampomer.StatisNazovPracPozicie = vRiadok.Item("pracpoz")



                    Dim ezdrPamMzdove2Smazanie As XPCollectionSun
                    If pampomer.ZakladneMzdovePolozky.Count > 0 Then
                        ezdrPamMzdove2Smazanie = New XPCollectionSun(session, GetType(tPamMzdove))
                        If ezdrPamMzdove2Smazanie IsNot Nothing Then
                            If ezdrPamMzdove2Smazanie.Count > 0 Then
                                session.Delete(ezdrPamMzdove2Smazanie)
                            End If
                        End If
                    End If


                    ' Each nonzero wage amount is added as a base wage item under its payroll
                    ' code, for example m002 = 850 adds item M002 with 850. Zero amounts are
                    ' skipped and add nothing.
                    If CDec(vRiadok.Item("m002")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M002", CDec(vRiadok.Item("m002")))
                    End If

                    If CDec(vRiadok.Item("m1_002")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M1_002", CDec(vRiadok.Item("m1_002")))
                    End If

                    If CDec(vRiadok.Item("m1_010")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M1_010", CDec(vRiadok.Item("m1_010")))
                    End If

                    If CDec(vRiadok.Item("m1_013")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M1_013", CDec(vRiadok.Item("m1_013")))
                    End If


                    If CDec(vRiadok.Item("m003")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M003", CDec(vRiadok.Item("m003")))
                    End If

                    If CDec(vRiadok.Item("m005")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M005", CDec(vRiadok.Item("m005")))
                    End If

                    If CDec(vRiadok.Item("m045")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M045", CDec(vRiadok.Item("m045")))
                    End If

                    If CDec(vRiadok.Item("m006")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M006", CDec(vRiadok.Item("m006")))
                    End If

                    If CDec(vRiadok.Item("m0061")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M0061", CDec(vRiadok.Item("m0061")))
                    End If

                    If CDec(vRiadok.Item("m011")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M011", CDec(vRiadok.Item("m011")))
                    End If

                    If CDec(vRiadok.Item("m012")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M012", CDec(vRiadok.Item("m012")))
                    End If

                    If CDec(vRiadok.Item("m056")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M056", CDec(vRiadok.Item("m056")))
                    End If

                    If CDec(vRiadok.Item("m062")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M062", CDec(vRiadok.Item("m062")))
                    End If

                    If CDec(vRiadok.Item("m063")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M063", CDec(vRiadok.Item("m063")))
                    End If

                    If CDec(vRiadok.Item("m064")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M064", CDec(vRiadok.Item("m064")))
                    End If

                    If CDec(vRiadok.Item("m007")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M007", CDec(vRiadok.Item("m007")))
                    End If

                    If CDec(vRiadok.Item("m008")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M008", CDec(vRiadok.Item("m008")))
                    End If

                    If CDec(vRiadok.Item("m1_009")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M1_009", CDec(vRiadok.Item("m1_009")))
                    End If

                    If CDec(vRiadok.Item("m1_091")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M1_091", CDec(vRiadok.Item("m1_091")))
                    End If

                    If CDec(vRiadok.Item("m1_011")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M1_011", CDec(vRiadok.Item("m1_011")))
                    End If

                    If CDec(vRiadok.Item("m1_012")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M1_012", CDec(vRiadok.Item("m1_012")))
                    End If

                    If CDec(vRiadok.Item("m1_501")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M1_0501", CDec(vRiadok.Item("m1_501")))
                    End If

                    If CDec(vRiadok.Item("m027")) <> 0 Then
                        DoplnZakladnuMzdovuPolozku(session, pampomer, "M027", CDec(vRiadok.Item("m027")))
                    End If


                    ''Doplnok DDS
                    'nastavime doplnkove pakietove poistenia

                    If Not String.IsNullOrEmpty(vRiadok.Item("kodik_p").ToString.Trim) Then
                        ' Supplementary pension savings for the first fund are handled only when
                        ' kodik_p is filled and a tDDS fund with PamKodV1 equal to it exists.
                        Dim vlozitNovyRiadokDDS As Boolean = False

                        Dim ttDDS As tDDS = session.FindObject(Of tDDS) _
                           (CriteriaOperator.Parse($"{NameOf(tDDS.PamKodV1)}=?", vRiadok.Item("kodik_p").ToString.Trim))

                        If ttDDS IsNot Nothing Then

                            If pampomer.PamDDS.Count > 0 Then

                                ' Every existing row of this employment whose fund has the same
                                ' PamKodV1 gets the new employee and employer amounts, and the
                                ' flag then suppresses creating another row.
                                For Each poistovnaDDS As tPamDDS In pampomer.PamDDS
                                    If poistovnaDDS.PoistovnaDDS.PamKodV1 = vRiadok.Item("kodik_p").ToString.Trim Then
                                        vlozitNovyRiadokDDS = True
                                        poistovnaDDS.HodnotaZamestnanec = CDec(vRiadok.Item("pom_p").ToString.Trim)
                                        poistovnaDDS.HodnotaZamestnavatel = CDec(vRiadok.Item("pom_z").ToString.Trim)
                                    End If
                                Next
                            End If
                            ' A new row is created only when no row matched and the two amounts
                            ' add up to more than zero. For example, pom_p 10 and pom_z 0 gives 10
                            ' > 0, so a row is added, while 0 and 0 adds nothing.
                            If Not vlozitNovyRiadokDDS And (CDec(vRiadok.Item("pom_p").ToString.Trim) + CDec(vRiadok.Item("pom_z").ToString.Trim) > 0) Then
                                Dim pampoistovnaDDS As New tPamDDS(session)
                                pampoistovnaDDS.PoistovnaDDS = ttDDS
                                pampoistovnaDDS.PamPracovnyPomer = pampomer
                                pampoistovnaDDS.PlatnostDo = Date.MinValue
                                ' New rows are valid from 1 January 2000, and PlatnostDo is set to
                                ' Date.MinValue.
                                pampoistovnaDDS.PlatnostOd = #1/1/2000#
                                pampoistovnaDDS.CisloZmluvy = vRiadok.Item("ddszmluva").ToString.Trim

                                pampoistovnaDDS.HodnotaZamestnanec = CDec(vRiadok.Item("pom_p").ToString.Trim)
                                pampoistovnaDDS.HodnotaZamestnavatel = CDec(vRiadok.Item("pom_z").ToString.Trim)

                                ' Calculation method "1" means a fixed deduction from wages and
                                ' "2" means a percentage of wages. Any other value leaves the
                                ' default method.
                                If vRiadok.Item("sp_vypp").ToString.Trim = "1" Then
                                    pampoistovnaDDS.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy
                                End If
                                If vRiadok.Item("sp_vypp").ToString.Trim = "2" Then
                                    pampoistovnaDDS.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Percento_zo_mzdy
                                End If
                                If vRiadok.Item("sp_vypz").ToString.Trim = "1" Then
                                    pampoistovnaDDS.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy
                                End If
                                If vRiadok.Item("sp_vypz").ToString.Trim = "2" Then
                                    pampoistovnaDDS.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Percento_zo_mzdy
                                End If

                                ' The category is set only when kateg34 is filled, and it must
                                ' then be integer text.
                                If Not String.IsNullOrEmpty(vRiadok.Item("kateg34").ToString.Trim) Then
                                    pampoistovnaDDS.Kategoria = CInt(vRiadok.Item("kateg34").ToString.Trim)
                                End If

                                pampomer.PamDDS.Add(pampoistovnaDDS)
                            End If
                        End If
                    End If


                    'nastavime doplnkove pakietove poistenia - ale len vtedy, ak sme nasli zaznamna fonde podla kodu PamKodV1
                    If Not String.IsNullOrEmpty(vRiadok.Item("kodik_p2").ToString.Trim) Then
                        ' The second fund repeats the same steps with the columns ending in 2,
                        ' while kateg34 is shared between both funds. If kodik_p2 equals kodik_p,
                        ' the row created or updated for the first fund is found here and updated
                        ' with pom_p2 and pom_z2 instead of a new row being added.
                        Dim vlozitNovyRiadokDDS As Boolean = False

                        Dim ttDDS As tDDS = session.FindObject(Of tDDS) _
                           (CriteriaOperator.Parse($"{NameOf(tDDS.PamKodV1)}=?", vRiadok.Item("kodik_p2").ToString.Trim))

                        If ttDDS IsNot Nothing Then

                            If pampomer.PamDDS.Count > 0 Then

                                For Each poistovnaDDS As tPamDDS In pampomer.PamDDS
                                    If poistovnaDDS.PoistovnaDDS.PamKodV1 = vRiadok.Item("kodik_p2").ToString.Trim Then
                                        vlozitNovyRiadokDDS = True
                                        poistovnaDDS.HodnotaZamestnanec = CDec(vRiadok.Item("pom_p2").ToString.Trim)
                                        poistovnaDDS.HodnotaZamestnavatel = CDec(vRiadok.Item("pom_z2").ToString.Trim)
                                    End If
                                Next
                            End If

                            If Not vlozitNovyRiadokDDS And (CDec(vRiadok.Item("pom_p2").ToString.Trim) + CDec(vRiadok.Item("pom_z2").ToString.Trim) > 0) Then
                                Dim pampoistovnaDDS As New tPamDDS(session)
                                pampoistovnaDDS.PoistovnaDDS = ttDDS
                                pampoistovnaDDS.PamPracovnyPomer = pampomer
                                pampoistovnaDDS.PlatnostDo = Date.MinValue
                                pampoistovnaDDS.PlatnostOd = #1/1/2000#
                                pampoistovnaDDS.CisloZmluvy = vRiadok.Item("ddszmluva2").ToString.Trim


                                pampoistovnaDDS.HodnotaZamestnanec = CDec(vRiadok.Item("pom_p2").ToString.Trim)
                                pampoistovnaDDS.HodnotaZamestnavatel = CDec(vRiadok.Item("pom_z2").ToString.Trim)

                                If vRiadok.Item("sp_vypp2").ToString.Trim = "1" Then
                                    pampoistovnaDDS.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy
                                End If
                                If vRiadok.Item("sp_vypp2").ToString.Trim = "2" Then
                                    pampoistovnaDDS.SposobVypoctuZamestnanec = enumSposobVypoctuDDS.Percento_zo_mzdy
                                End If
                                If vRiadok.Item("sp_vypz2").ToString.Trim = "1" Then
                                    pampoistovnaDDS.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Pevná_zrážka_zo_mzdy
                                End If
                                If vRiadok.Item("sp_vypz2").ToString.Trim = "2" Then
                                    pampoistovnaDDS.SposobVypoctuZamestnavatel = enumSposobVypoctuDDS.Percento_zo_mzdy
                                End If

                                If Not String.IsNullOrEmpty(vRiadok.Item("kateg34").ToString.Trim) Then
                                    pampoistovnaDDS.Kategoria = CInt(vRiadok.Item("kateg34").ToString.Trim)
                                End If

                                pampomer.PamDDS.Add(pampoistovnaDDS)
                            End If
                        End If
                    End If

                    ' The SOLLATRA code, contract number and amount are handed to the helper.
                    ' vyskadss1 must be numeric text for CDec.
                    NastavSOLLATRA(session, pampomer, vRiadok.Item("koddss1").ToString.Trim,
                                  vRiadok.Item("ciszmdss").ToString.Trim,
                                  CDec(vRiadok.Item("vyskadss1").ToString.Trim))

                    'hospodarske stredisko
                    NastavHospodarskeStredisko(session, pampomer, vRiadok.Item("stred").ToString.Trim)


                    ' The employment is saved and attached to the employee before the employee is
                    ' saved. The commit then writes this row's changes, so each employee is
                    ' persisted independently of the rows after it.
                    pampomer.Save()
                    tPamKmen.PracovnePomery.Add(pampomer)
                    tPamKmen.Save()

                    session.CommitChanges()

                Next
                ' Reports the end of the import after the last row has been committed.
                RaiseEvent Informuj("Import zamestnancov ukončený - OK", String.Empty, String.Empty, EnumKodChybyImportu.KoniecProgressu, 0)
            End Using
        End Using

        ' Releases the field that holds the imported DataSet once the connection and unit of work
        ' are closed.
        ObneDorDSKmen = Nothing

        ' Sets the shared Platnost values back to Nothing after the loop, so code that runs after
        ' the import no longer sees ImpDatumMin.
        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing


    End Sub

End Class
End Namespace
