' Reads payroll data from Visual FoxPro DBF tables of two older payroll programs through the
' VFPOLEDB provider and writes it into the XPO business objects of the application. Import picks
' one of two pipelines from the mode given to the constructor. Each pipeline runs its stages in a
' fixed order: the first stages create or retype the persons, code lists and employments, and the
' later stages look these up by birth number or by the personal number stored in the employment's
' Cislo. Every stage opens its own connection and unit of work, fills a DataSet through the shared
' adapter field, commits after each row and reports progress through the Informuj event.
Imports System.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam
''' <summary>
''' Import driver for one run. Create it with the application data and the import mode, call Import
''' with the root folder of the source program, then dispose it so the last data adapter is
''' released.
''' </summary>
Public Class ImportJRS : Implements IDisposable
    Public neimportovatZrazky As Boolean = False
    ''' <summary>
    ''' Mode chosen in the constructor. Import acts only on the ImportJRS and ImportSOMI values and
    ''' does nothing for any other.
    ''' </summary>
    Dim KtoryImport As enumFunkcieOkna
    ''' <summary>
    ''' Lower bound used as Platnost of imported persons and employments. It is 1 January five years
    ''' before the application year, so for application year Y it is 1 January of Y minus 5.
    ''' </summary>
    Public ReadOnly Property ImpDatumMin As DateTime
        Get
            Return New DateTime(AplikaciaData.ROT.AppRok.Rok, 1, 1).AddYears(-5)
        End Get
    End Property
    ''' <summary>
    ''' Holds the employee or family rows of the current stage. Each stage replaces it with a new
    ''' DataSet before filling.
    ''' </summary>
    Private JRSKmen As DataSet
    ''' <summary>
    ''' Separate data sets for code-list rows, compensation averages and daily assessment base rows.
    ''' Each is created and disposed inside its own stage.
    ''' </summary>
    Private JRSCiselnik, JRSNahrady, JRSdvz As DataSet
    ''' <summary>
    ''' Shared by every stage, and each stage overwrites it with a new adapter. Only the last one is
    ''' disposed in Dispose.
    ''' </summary>
    Dim adapter As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Supplies the application year (ROT.AppRok.Rok) and period (ROT.Obdobie) that filter the
    ''' source rows. It also supplies the global settings that give the own organization and the
    ''' organization type.
    ''' </summary>
    Dim AplikaciaData As AplikaciaData

    Public Sub New(ByVal lAplikaciadata As AplikaciaData, ByVal in_KtoryImport As enumFunkcieOkna)
        AplikaciaData = lAplikaciadata
        KtoryImport = in_KtoryImport
    End Sub
    ''' <summary>
    ''' Runs the pipeline for the chosen mode. lAdresaWinPAM is the root folder of the source
    ''' program; each stage appends its own subfolder and checks that its DBF file exists before
    ''' reading.
    ''' </summary>
    Public Sub Import(ByVal lAdresaWinPAM As String)

        Select Case KtoryImport
            Case enumFunkcieOkna.ImportJRS
                ' Global logging is switched off for the whole pipeline and switched on again once
                ' the pipeline returns.
                GlobalData.WriteLogGlobal = False
                VykonajImportJRS(lAdresaWinPAM)
                GlobalData.WriteLogGlobal = True

            Case enumFunkcieOkna.ImportSOMI
                GlobalData.WriteLogGlobal = False
                VykonajImportSomi(lAdresaWinPAM)
                GlobalData.WriteLogGlobal = True

        End Select

    End Sub

    ''' <summary>
    ''' SOMI pipeline: code lists, retyping of stored persons, then personal data. The retyping must
    ''' come first so that the personal-data stage finds persons already stored as plain tOsoba as
    ''' tPamKmen and updates them instead of creating a second record with the same birth number.
    ''' </summary>
    Private Sub VykonajImportSomi(ByVal lAdresaWinPAM As String)

        ImportCiselnikovSomi(lAdresaWinPAM)

        KontrolaOsobaZamestnanecSomi(lAdresaWinPAM)
        ImportPersonalnychUdajovSomi(lAdresaWinPAM)

    End Sub
    Private Sub ImportCiselnikovSomi(ByVal lAdresaPam As String)


    End Sub

    ''' <summary>
    ''' Handles every employee row of the chosen month and year. It looks for an employee record
    ''' with that birth number in the own organization; if there is none but a plain person with
    ''' that birth number exists, that person's stored type is switched to the employee class
    ''' through ZmenTypOsobaNaPamKmen. No other fields are written here.
    ''' </summary>
    Public Sub KontrolaOsobaZamestnanecSomi(ByVal lAdresaPam As String)

        ' The SOMI tables live in the data subfolder of the given root. A missing ludia.DBF ends
        ' the stage silently, without an Informuj message.
        Dim cestaPam As String = Retazce.AddBs(lAdresaPam) & "data\"

        Dim nazovcis As String = "ludia.DBF"
        Dim nedoslosk As Boolean = False

        If My.Computer.FileSystem.FileExists(cestaPam & nazovcis) = False Then

            Exit Sub

        End If

        Dim cestaPamac As String = "Provider=VFPOLEDB.1;Data Source=" & cestaPam
        Dim SelectCommand As String = String.Empty

        Using connection As New OleDb.OleDbConnection(cestaPamac)
            connection.Open()

            ' With Deleted Off, the VFP provider also returns rows marked as deleted.
            Dim command As New OleDb.OleDbCommand("Set Deleted Off", connection)
            command.ExecuteNonQuery()

            Dim command2 As New OleDb.OleDbCommand("Set Null On", connection)

            Dim Obdobie As Integer = AplikaciaData.ROT.Obdobie
            Dim Rok As Integer = AplikaciaData.ROT.AppRok.Rok.ToInteger
            command2.ExecuteNonQuery()

            ' Joins people (ludia) to the master table pamkmn by birth number and to rks by
            ' personal number. It keeps only rows whose meskum/rokkum and meszaz/rokzaz equal the
            ' application period and year, and whose leaving date is empty or not before 1 January
            ' of that year. Because the WHERE clause tests columns of both joined tables, a person
            ' without matching pamkmn and rks rows for that period is not returned.
            SelectCommand = $"SELECT l.krmeno,l.priezv,l.atitul,l.ztitul,l.rodpri,l.dtnaro,l.rodnec,l.dtnaro as datnarod,l.mstnar as mnarod,l.stnaro,l.rostav,l.tpulic,
		                                    l.tp_cis as orientac,l.tpsupc as supisne,l.tp_psc as psc,l.tpmest as obec,l.tpstat as stat,l.statpr as statprisl,l.chprap,l.kodpoi,l.mobil,l.ddoch2,
                                            km.stvykp,km.oscisl,km.utvarp as utvarp,km.dtvzpv as zaciatok,km.zaktyp,km.dtodch as koniec,km.skdoba,km.kateg1,km.tpcsta as uvazokzp,km.tpcind as uvazoksku,km.vykfun,
                                            km.zosdov,km.dondov,km.doddov,km.dkrdov,km.dcrdov+km.dcrdst as dovcerp,km.np_dvz,km.kodokr,km.spicpv as icpv,km.mvpkod,km.oop_od,km.oop_do,km.meskum,
                                            km.rokkum,rks.tarifm,rks.hodpzp as priemnah,rks.casmzd,rks.brutto,rks.nczakl,rks.typzecc,rks.typzecn 
                                    FROM {cestaPam}/{nazovcis} as l 
                                    LEFT JOIN {cestaPam}/pamkmn as km ON km.rodnec = l.rodnec 
                                    LEFT JOIN {cestaPam}/rks ON rks.oscisl = km.oscisl 
                                    WHERE km.meskum = {Obdobie} AND km.rokkum={Rok} AND (km.dtodch >= DATE({Rok},1,1) OR EMPTY(km.dtodch)) AND rks.meszaz={Obdobie} AND rks.rokzaz={Rok}"

            Dim VstupDatum As New DateTime(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)

            ' The adapter runs the query on the open connection and fills a table named after the
            ' source file. The next line reads that table back by the same name.
            adapter = New OleDb.OleDbDataAdapter(SelectCommand, connection)
            JRSKmen = New DataSet ' Vytvorenie objektu DataSet.
            adapter.Fill(JRSKmen, nazovcis)

            Dim table As DataTable = JRSKmen.Tables(nazovcis)
            Dim pocet As Integer = table.Rows.Count

            ' One unit of work serves the whole loop and is committed after each row, so rows
            ' processed before a failure stay saved.
            Using impuow = New UnitOfWorkEcoSun(AplikaciaData)

                Dim LTypOrg As EnumTypOrganizacie = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim VstupHodnota As Integer = 0
                Dim VstupHodnota2 As Integer = 0

                ' Progress protocol used throughout: infoValue -1 announces a stage with its row
                ' count, -3 reports each row with a running counter, and -2 closes the stage.
                RaiseEvent Informuj("Kontrola osoba - zamestnanec", String.Empty, String.Empty, -1, table.Rows.Count)
                Dim lExistujeOO As Boolean

                For Each vstdata As DataRow In table.Rows
                    Dim lTOsoba As tPamKmen = Nothing
                    ' oscisl is converted to Integer by implicit conversion. A value that cannot
                    ' be converted throws and stops the stage.
                    Dim lOsc As Integer = vstdata("oscisl").ToString.Trim

                    Dim lRodneCislo As String = String.Empty
                    lRodneCislo = vstdata("rodnec").ToString.Trim

                    ' Rows without a birth number cannot be matched to a person, so they are
                    ' skipped without counting.
                    If String.IsNullOrEmpty(lRodneCislo) Then
                        Continue For
                    End If

                    VstupHodnota2 = VstupHodnota2 + 1
                    ' tPamKmen is searched with the tOsoba property names, so the match is on
                    ' birth number plus the Oid of the own organization from the global settings.
                    lTOsoba = impuow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{ tOsoba.NameOf_RodneCislo_ }=? And { tOsoba.NameOf_Organizacia_ }.{NameOf(XPObjectBase.Oid)}=?", lRodneCislo, DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    If lTOsoba Is Nothing Then

                        Dim tosOsoba As tOsoba = Nothing
                        tosOsoba = impuow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{ tOsoba.NameOf_RodneCislo_ }=? And { tOsoba.NameOf_Organizacia_ }.{NameOf(XPObjectBase.Oid)}=?", lRodneCislo, DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                        If Not tosOsoba Is Nothing Then

                            ' Only the stored type changes. From then on, searches load the record
                            ' as tPamKmen, which ImportPersonalnychUdajovSomi relies on.
                            ZmenTypOsobaNaPamKmen(impuow, tosOsoba.Oid.ToString)
                            tosOsoba = Nothing

                        End If

                    End If
                    impuow.CommitChanges()

                Next

            End Using
        End Using

        ' Disposes the DataSet after both the unit of work and the connection have been closed.
        JRSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' Creates or updates one employee for every row of the chosen month and year, with address,
    ''' titles, insurers and a single employment keyed by the personal number in Cislo. Later
    ''' lookups find the employment through that number. Besides the data folder, the stage needs a
    ''' second folder for the kmen table, derived from the path below.
    ''' </summary>
    Public Sub ImportPersonalnychUdajovSomi(ByVal lAdresaPam As String)

        Dim cestaPam As String = Retazce.AddBs(lAdresaPam) & "data\"
        Dim cestaPamSpolu As String = String.Empty

        Dim nazovcis As String = "ludia.DBF"
        Dim nedoslosk As Boolean = False

        If My.Computer.FileSystem.FileExists(cestaPam & nazovcis) = False Then

            Exit Sub

        End If


        ' The stage continues only when the data path contains FIRMY, compared case-insensitively.
        ' Otherwise it ends without a message.
        Dim zac As Integer = cestaPam.ToUpper.IndexOf("FIRMY")

        If zac = -1 Then

            Exit Sub
        End If

        ' The kmen folder is the first 11 characters of the data path followed by work\. It is
        ' passed as argument {4} of the query.
        cestaPamSpolu = cestaPam.Substring(0, 11) & "work\"

        Dim cestaPamac As String = "Provider=VFPOLEDB.1;Data Source=" & cestaPam
        Dim SelectCommand As String = String.Empty

        Using connection As New OleDb.OleDbConnection(cestaPamac)

            connection.Open()
            Dim command As New OleDb.OleDbCommand("Set Deleted Off", connection)

            Dim Obdobie As Integer = AplikaciaData.ROT.Obdobie
            Dim Rok As Integer = AplikaciaData.ROT.AppRok.Rok.ToInteger
            command.ExecuteNonQuery()

            Dim command2 As New OleDb.OleDbCommand("Set Null On", connection)
            command2.ExecuteNonQuery()

            ' Uses the same base join as KontrolaOsobaZamestnanecSomi, with extra columns and a
            ' further join to kmenr. For each birth number, the subquery keeps the kmen row with
            ' the latest dtvzpv, so the fields DDUCH2 to ZNPZPP come from the newest record of the
            ' person. Arguments: {0} data folder, {1} file name, {2} period, {3} year, {4} kmen
            ' folder.
            SelectCommand = String.Format("Select l.krmeno,l.priezv,l.atitul,l.ztitul,l.rodpri,l.dtnaro,l.rodnec,l.dtnaro As datnarod,l.mstnar As mnarod,l.stnaro,l.rostav,l.tpulic,l.tp_cis As orientac,l.tpsupc As supisne,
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
                                           WHERE km.meskum = {2} And km.rokkum = {3} And (Year(km.dtodch) >= {3} Or empty(km.dtodch)) And rks.meszaz = {2} And rks.rokzaz = {3}",
            cestaPam, nazovcis, Obdobie, Rok, cestaPamSpolu)

            Dim VstupDatum As New DateTime(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)

            adapter = New OleDb.OleDbDataAdapter(SelectCommand, connection)
            JRSKmen = New DataSet
            adapter.Fill(JRSKmen, nazovcis)

            Dim table As DataTable = JRSKmen.Tables(nazovcis)
            Dim pocet As Integer = table.Rows.Count

            Using impuow = New UnitOfWorkEcoSun(AplikaciaData)

                Dim LTypOrg As EnumTypOrganizacie = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim VstupHodnota As Integer = 0
                Dim VstupHodnota2 As Integer = 0

                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, table.Rows.Count)

                Dim lExistujeOO As Boolean
                ' Each row is committed on its own. The loop relies on the earlier retyping stage
                ' so that the tPamKmen lookup below finds persons already stored.
                For Each vstdata As DataRow In table.Rows
                    Dim lTOsoba As tPamKmen
                    Dim lRodinnyStav As tRodinnyStav
                    Dim lNarod As tNarodnost
                    Dim lStat As tStat
                    Dim lSocPois As tSocPoistovna

                    Dim lOsc As Integer = vstdata("oscisl").ToString.Trim

                    Dim lRodneCislo As String = String.Empty
                    lRodneCislo = vstdata("rodnec").ToString.Trim

                    Dim rokNar As Integer

                    VstupHodnota2 = VstupHodnota2 + 1

                    ' Here the employee is matched on birth number only, without the organization
                    ' condition used in the checking stage. A miss creates a new tPamKmen; a hit
                    ' is updated in place.
                    Dim tOsob = impuow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{ tPamKmen.NameOf_RodneCislo_ }=?", lRodneCislo))

                    If tOsob Is Nothing Then
                        lTOsoba = New tPamKmen(impuow)
                    Else
                        lTOsoba = tOsob
                    End If
                    ' The own organization is reloaded inside this unit of work by Oid, so the
                    ' reference belongs to the same session as the employee.
                    lTOsoba.Organizacia = impuow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    lTOsoba.RodneCislo = lRodneCislo

                    lTOsoba.Platnost = ImpDatumMin

                    lTOsoba.Platnost = ImpDatumMin
                    ' The third digit of the birth number (index 2) decides the sex. Under the
                    ' Slovak birth-number scheme a woman's birth month is raised by 50, so that
                    ' digit is 5 or 6. For example, a number starting 8556 gives 5 and Žena, while
                    ' one starting 8506 gives 0 and Muž.
                    rokNar = lRodneCislo.Substring(2, 1)

                    If rokNar < 5 Then

                        lTOsoba.Pohlavie = enumPohlavie.Muž

                    Else

                        lTOsoba.Pohlavie = enumPohlavie.Žena

                    End If

                    lTOsoba.OSC = lOsc

                    ' Birthplace is matched by town name. An unknown name creates a new tObce with
                    ' only that name, so later rows and repeated imports reuse it.
                    If Not String.IsNullOrEmpty(vstdata("mnarod").ToString.Trim) Then

                        Dim nobec As ObneDor.Fw.Data.tObce = impuow.FindObject(Of ObneDor.Fw.Data.tObce)(CriteriaOperator.Parse($"NazovObce=?", vstdata("mnarod").ToString.Trim))

                        If nobec Is Nothing Then
                            nobec = New ObneDor.Fw.Data.tObce(impuow)
                            nobec.NazovObce = vstdata("mnarod").ToString.Trim
                            nobec.Save()

                        End If
                        lTOsoba.MiestoNarodenia = nobec

                    End If

                    lTOsoba.Meno = vstdata("krmeno").ToString.Trim
                    lTOsoba.Priezvisko = vstdata("priezv").ToString.Trim

                    RaiseEvent Informuj(String.Format("{0} {1}", vstdata("priezv").ToString.Trim, vstdata("krmeno").ToString.Trim), String.Empty, String.Empty, -3, VstupHodnota2)


                    ' Titles before and after the name are looked up by their text and created
                    ' when missing, so each distinct title string exists once.
                    If Not String.IsNullOrEmpty(vstdata("atitul").ToString.Trim) Then
                        Dim tTitul As tTitul = impuow.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", vstdata("atitul").ToString.Trim))
                        If tTitul Is Nothing Then
                            tTitul = New tTitul(impuow)
                            tTitul.Titul = vstdata("atitul").ToString.Trim
                            tTitul.Save()
                        End If
                        lTOsoba.Titul = tTitul
                    End If

                    If Not String.IsNullOrEmpty(vstdata("ztitul").ToString.Trim) Then
                        Dim tTitul As tTitulZa = impuow.FindObject(Of tTitulZa)(CriteriaOperator.Parse("TitulZa=?", vstdata("ztitul").ToString.Trim))
                        If tTitul Is Nothing Then
                            tTitul = New tTitulZa(impuow)
                            tTitul.TitulZa = vstdata("ztitul").ToString.Trim
                            tTitul.Save()
                        End If
                        lTOsoba.TitulZa = tTitul
                    End If

                    ' Dates arrive as text and are parsed with the sk-SK culture, day before
                    ' month. An empty or unparsable value throws.
                    lTOsoba.DatumNarodenia = DateTime.Parse(vstdata("dtnaro").ToString.Trim, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    lRodinnyStav = Nothing

                    ' Source marital status codes 1 to 5 map to the same tRodinnyStav codes. A
                    ' string comparing greater than "6", such as "7", maps to 5; anything else,
                    ' including "6" and an empty value, maps to 0. If the target code does not
                    ' exist, the current value is left unchanged.
                    Select Case vstdata("rostav").ToString.Trim
                        Case "1" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "1"))
                        Case "2" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "2"))
                        Case "3" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "3"))
                        Case "4" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "4"))
                        Case "5" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "5"))
                        Case > "6" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "5"))
                        Case Else : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "0"))
                    End Select
                    If Not lRodinnyStav Is Nothing Then
                        lTOsoba.KmenParametre.RodinnyStav = lRodinnyStav
                    End If

                    ' Only the first character of dduch2 is compared. 0 gives good health, 1
                    ' retirement pension, 2 early retirement pension, and any other character good
                    ' health.
                    Select Case Left(vstdata("dduch2").ToString.Trim, 1)
                        Case "0"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "1"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca
                        Case "11"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent
                        Case "2"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Predčasný_starobný_dôchodca
                        Case "20"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent
                        Case "30"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku
                        Case "40"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku
                        Case "60"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku
                        Case "61"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku
                        Case Else
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                    End Select


                    lNarod = Nothing
                    ' Nationality is set to the entry with code 02 whenever it exists, independent
                    ' of the row.
                    lNarod = impuow.FindObject(Of tNarodnost)(CriteriaOperator.Parse($"{ tNarodnost.NameOf_NarodnostKod_ }=?", "02"))
                    If Not lNarod Is Nothing Then
                        lTOsoba.Narodnost = lNarod
                    End If

                    lStat = Nothing
                    ' For citizenship, a value longer than two characters is taken as a state
                    ' code, and "SR" is translated to the abbreviation SK. Other short values are
                    ' searched as two-letter abbreviations. When nothing is found, the state with
                    ' code 703 is used.
                    If Len(vstdata("statprisl").ToString.Trim) > 2 Then
                        lStat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse($"{ tStat.NameOf_StatKod_ }=?", vstdata("statprisl").ToString.Trim))
                    Else
                        If vstdata("statprisl").ToString.Trim = "SR" Then
                            lStat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse($"{ tStat.NameOf_Skratka2_ }=?", "SK"))
                        Else
                            lStat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse($"{ tStat.NameOf_Skratka2_ }=?", vstdata("statprisl").ToString.Trim))
                        End If
                    End If
                    If Not lStat Is Nothing Then
                        lTOsoba.StatObcianstvo = lStat
                    Else
                        lStat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse($"{ tStat.NameOf_StatKod_ }=?", "703"))
                        If Not lStat Is Nothing Then
                            lTOsoba.StatObcianstvo = lStat
                        End If
                    End If

                    '----------- 
                    lTOsoba.RodnePriezvisko = vstdata("rodpri").ToString.Trim
                    '-----------

                    If lTOsoba.DomacaAdresa Is Nothing Then
                        ' A home address is created only when the employee has none, so an
                        ' existing address is never overwritten by later imports. The new address
                        ' serves as both home and postal address and gets the state with code 703.
                        Dim adresaNova As tAdresa = New tAdresa(impuow)
                        adresaNova.Ulica = vstdata("tpulic").ToString.Trim
                        adresaNova.Mesto = vstdata("obec").ToString.Trim
                        adresaNova.PSC = vstdata("psc").ToString.Trim
                        adresaNova.Supisne = vstdata("supisne").ToString.Trim
                        adresaNova.Orientacne = vstdata("orientac").ToString.Trim
                        adresaNova.Organizacia = impuow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                        adresaNova.Stat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse($"{ tStat.NameOf_StatKod_ }=?", "703"))

                        Dim adresaAktualna As tAdresa
                        adresaAktualna = adresaNova

                        lTOsoba.Adresy.Add(adresaAktualna)

                        lTOsoba.DomacaAdresa = adresaAktualna
                        lTOsoba.PostovaAdresa = adresaAktualna


                    End If

                    ' The health insurer is looked up by the first two characters of kodpoi. No
                    ' match keeps the current insurer.
                    NastavZdravotnuPoistovnu(impuow, lTOsoba, Left(vstdata("kodpoi").ToString.Trim, 2))


                    ' The social insurer is found by its exact name, so the import needs a record
                    ' with that name.
                    lSocPois = impuow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{ tSocPoistovna.NameOf_Nazov_ }=?", "Sociálna poisťovňa"))
                    If Not lSocPois Is Nothing Then
                        lTOsoba.SocPoistovna = lSocPois
                    End If

                    'Pracovny pomer'

                    Dim tPracPomer As tPamPracovnyPomer
                    ' The employment is matched by Cislo equal to the personal number and created
                    ' when missing.
                    Dim tOsPracPomer As tPamPracovnyPomer = impuow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lOsc))
                    If tOsPracPomer Is Nothing Then
                        tPracPomer = New tPamPracovnyPomer(impuow)
                    Else
                        tPracPomer = tOsPracPomer
                    End If
                    tPracPomer.Platnost = ImpDatumMin

                    ' The planning calendar flagged as basic (Zakladny) is assigned when one
                    ' exists.
                    Dim lPlanovKal As tPlanovacieKalendare = impuow.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse($"{ tPlanovacieKalendare.NameOf_Zakladny_ }=?", True))
                    If Not lPlanovKal Is Nothing Then
                        tPracPomer.Parametre.PlanovaciKalendar = lPlanovKal
                    End If

                    tPracPomer.Parametre.MiestoVykonuPrace = vstdata("mvpkod").ToString.Trim

                    ' The ISCO-08 classification is set only when both parts are present. The two
                    ' texts are concatenated into one code, e.g. "1234" and "5" give "12345". A
                    ' code with no entry sets the reference to Nothing.
                    If Not String.IsNullOrEmpty(vstdata("skisco1").ToString) AndAlso Not String.IsNullOrEmpty(vstdata("skisco2").ToString) Then

                        Dim kodsis = vstdata("skisco1").ToString & vstdata("skisco2").ToString

                        tPracPomer.StatisISCO08 = impuow.FindObject(Of tSKISCO08)(CriteriaOperator.Parse($"Kod=?", kodsis))

                    End If
                    tPracPomer.Parametre.UvazokHodinZP = vstdata("uvazokzp").ToString.Trim
                    tPracPomer.Parametre.UvazokHodin = vstdata("uvazoksku").ToString.Trim
                    tPracPomer.Parametre.VyplatneMiesto = 0
                    tPracPomer.NepocitajSocialnyFond = False
                    tPracPomer.Cislo = lOsc
                    ' Pay type comes from the row's kodsod and typzecn codes; see
                    ' NastavDruhPracovnehoPomeruSomi.
                    NastavDruhPracovnehoPomeruSomi(tPracPomer, vstdata("kodsod").ToString.Trim, vstdata("typzecn").ToString.Trim)

                    ' Start, leaving and probation dates are parsed with the sk-SK culture. Koniec
                    ' is written only when the leaving date is later than the start, so an earlier
                    ' or equal date leaves it untouched.
                    Dim lVstpDat As DateTime = DateTime.Parse(vstdata("zaciatok").ToString.Trim, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    Dim lVystupD As DateTime = DateTime.Parse(vstdata("koniec").ToString.Trim, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    Dim lSkuDoba As DateTime = DateTime.Parse(vstdata("skdoba").ToString.Trim, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                    tPracPomer.Zaciatok = lVstpDat
                    If lVystupD > lVstpDat Then tPracPomer.Koniec = lVystupD
                    tPracPomer.SkusobnaDobaDo = lSkuDoba
                    tPracPomer.ICPVznec = vstdata("icpv").ToString.Trim
                    ' A fixed-term end earlier than the cutoff in the code marks the employment as
                    ' indefinite. Any later end marks it as fixed-term.
                    If tPracPomer.DobaUrcitaDo < New DateTime(2014, 1, 1) Then
                        tPracPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú
                    Else
                        tPracPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú
                    End If

                    ' The difficulty level and the nontaxable minimum get constant inputs here.
                    ' The minimum flag is overwritten below from nczakl.
                    NastavStupenNarocnosti(tPracPomer, LTypOrg, 1)
                    NastavNezdanitMinimum(tPracPomer, 1)
                    tPracPomer.NepravidelnyPrijem = False
                    tPracPomer.SledovatKontoPracCasu = False

                    ' The RLFO kind is looked up by the employee type code typzecc. When found,
                    ' its numeric SP type decides the relation below.
                    NastavDruhRLFO(impuow, tPracPomer, vstdata("typzecc").ToString.Trim)

                    ' Without an RLFO kind, the relation is a regular employment and the kind of
                    ' employment is not touched.
                    If tPracPomer.Parametre.DruhRLFO Is Nothing Then

                        tPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer

                    Else
                        ' SP types 1, 2 and 14 to 18 count as an employment with kind of
                        ' employment 000. Every other type becomes another legal relation with
                        ' kind 009.
                        Select Case tPracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo

                            Case 1, 2, 14, 15, 16, 17, 18
                                tPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer

                                tPracPomer.DruhZamestnania = impuow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse($"{ tcisDruhZamestnania.NameOf_DruhZamestnania_ }=?", "000"))

                            Case Else
                                tPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah

                                tPracPomer.DruhZamestnania = impuow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse($"{ tcisDruhZamestnania.NameOf_DruhZamestnania_ }=?", "009"))


                        End Select
                    End If

                    If tPracPomer.ZakladneMzdovePolozky.Count > 0 Then
                        Dim MyMzdxp As New XPCollectionSun(impuow, GetType(tPamMzdove))
                        Dim TyItem As tPamMzdove

                        If Not MyMzdxp Is Nothing Then
                            If MyMzdxp.Count > 0 Then
                                impuow.Delete(MyMzdxp)
                            End If
                        End If
                    End If

                    ' kodsod 1 or 4 is the same condition that makes typzecn 1 hourly in
                    ' NastavDruhPracovnehoPomeruSomi. The tariff then goes to wage item M003,
                    ' otherwise to M002. A zero tariff adds no item.
                    If vstdata("kodsod").ToString.Trim = "1" Or vstdata("kodsod").ToString.Trim = "4" Then
                        If CDec(vstdata("tarifm")) <> 0 Then DoplnZakladnuMzdovuPolozku(impuow, tPracPomer, "M003", CDec(vstdata("tarifm")))
                    Else
                        If CDec(vstdata("tarifm")) <> 0 Then DoplnZakladnuMzdovuPolozku(impuow, tPracPomer, "M002", CDec(vstdata("tarifm")))
                    End If

                    ' A nonzero osohod adds item M005. CDec throws when the column is null or not
                    ' numeric.
                    If CDec(vstdata("osohod")) <> 0 Then DoplnZakladnuMzdovuPolozku(impuow, tPracPomer, "M005", CDec(vstdata("osohod")))

                    ' The cost center is resolved by number and created when missing; see
                    ' NastavHospodarskeStredisko.
                    NastavHospodarskeStredisko(impuow, tPracPomer, vstdata("utvarp").ToString.Trim)

                    ' Payment to an account is switched on only when the person already has a main
                    ' account.
                    If Not lTOsoba.HlavnyUcet Is Nothing Then

                        tPracPomer.Parametre.BankovyUcet = lTOsoba.HlavnyUcet
                        tPracPomer.Parametre.NaUcet = True

                    End If


                    tPracPomer.Parametre.MiestoVykonuPrace = vstdata("mvpkod").ToString.Trim
                    tPracPomer.StatisNazovPracPozicie = vstdata("vykfun").ToString.Trim

                    ' The nontaxable minimum is applied only when nczakl is nonzero. This replaces
                    ' the value set by NastavNezdanitMinimum above.
                    If CDec(vstdata("nczakl")) <> 0 Then
                        tPracPomer.Parametre.UplatnitNezdanitelneMinimum = True
                    Else
                        tPracPomer.Parametre.UplatnitNezdanitelneMinimum = False
                    End If

                    ' The employment is saved and added to the person's collection before the
                    ' person is saved. Both are then committed together for this row.
                    tPracPomer.Save()

                    lTOsoba.PracovnePomery.Add(tPracPomer)

                    lTOsoba.Save()

                    impuow.CommitChanges()

                Next

                RaiseEvent Informuj("Import zamestnancov ukončený - OK", String.Empty, String.Empty, -2, 0)

            End Using

        End Using

        ' After the loop, the data set reference is dropped and the shared Platnost members of
        ' tKmen and tPamPracovnyPomer are reset to Nothing.
        JRSKmen = Nothing

        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing

    End Sub

    ''' <summary>
    ''' Maps the SOMI type codes to the pay type. Code 1 is hourly when kodsod is 1 or 4 and monthly
    ''' otherwise; 2 is monthly; 3 and 4 are a work-performance agreement; 5 and 6 a work-activity
    ''' agreement; 7 and 8 a student agreement. Codes 4, 6 and 8 also mark irregular income, and any
    ''' other code gives monthly pay.
    ''' </summary>
    Private Sub NastavDruhPracovnehoPomeruSomi(ByRef lPracPomer As tPamPracovnyPomer, ByVal in_KodOsd As String, ByVal in_TypZecN As String)

        Select Case in_TypZecN
            Case "1"
                If in_KodOsd = "1" Or in_KodOsd = "4" Then
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný
                Else
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                End If

            Case "2"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný

            Case "3"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce

            Case "4"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce
                lPracPomer.NepravidelnyPrijem = True

            Case "5"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti

            Case "6"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti
                lPracPomer.NepravidelnyPrijem = True

            Case "7"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta

            Case "8"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta
                lPracPomer.NepravidelnyPrijem = True

            Case Else
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný

        End Select

    End Sub

    ''' <summary>
    ''' JRS pipeline: code lists, retyping of existing persons, personal data with employments, then
    ''' family members, compensation averages and daily assessment bases. The last three find the
    ''' employment by Cislo equal to osc, so they must run after the personal-data stage. A final
    ''' Informuj with value 1 ends the run.
    ''' </summary>
    Private Sub VykonajImportJRS(ByVal lAdresaWinPAM As String)

        ImportCiselnikovPAMJRS(lAdresaWinPAM)

        KontrolaTOsobaJRS(lAdresaWinPAM)

        ImportPersonalnychUdajovJRS(lAdresaWinPAM)

        ImportRodinnyPrislusnikJRS(lAdresaWinPAM)
        ImportPriemerNahradyJRS(lAdresaWinPAM)
        importDennyVymeriavaciZakladJRS(lAdresaWinPAM)

        RaiseEvent Informuj("Import ukončený!", String.Empty, String.Empty, 1, 0)

    End Sub

    ''' <summary>
    ''' Runs before the personal data so that cost centers referenced by employments already exist
    ''' with their source names. Otherwise NastavHospodarskeStredisko would create them with a
    ''' generic name.
    ''' </summary>
    Private Sub ImportCiselnikovPAMJRS(ByVal lAdresaPam As String)

        ImportPracovnychFunkciiJRS(lAdresaPam)
        ImportHospodarskyStrediskJRS(lAdresaPam)

    End Sub

    ''' <summary>
    ''' Writes the daily assessment base for sickness from nemoc.dbf in the root folder into each
    ''' employment's payroll calculation for the application month and year. Unlike the code-list
    ''' stages, a missing file is reported through Informuj with the file path.
    ''' </summary>
    Private Sub importDennyVymeriavaciZakladJRS(ByVal lAdresaPam As String)
        Dim lCesta As String = Retazce.AddBs(lAdresaPam)

        Dim nazovcis As String = "nemoc.dbf"
        Dim nedoslosk As Boolean = False

        If My.Computer.FileSystem.FileExists(lCesta & nazovcis) = False Then
            RaiseEvent Informuj("Pozor, neexistuje súbor DVZ", lCesta & nazovcis, String.Empty, -1, 1)
            Exit Sub

        End If

        Dim cestaPamac As String = "Provider=VFPOLEDB.1;Data Source=" & lCesta
        Dim SelectCommand As String = String.Empty

        Using connection As New OleDb.OleDbConnection(cestaPamac)
            connection.Open()

            Dim command As New OleDb.OleDbCommand("Set Deleted Off", connection)
            command.ExecuteNonQuery()

            ' deleted() exposes the VFP deletion mark as del_zaznam. Deleted rows are visible
            ' because of Set Deleted Off, and this column lets the loop skip them.
            SelectCommand = $"SELECT deleted() as del_zaznam, OSC, PRIEZ, MENO, D1, D2, VZNEM, KALD, VDNI, DNI, RDNI, DVZ FROM {lCesta}{nazovcis}"

            adapter = New OleDb.OleDbDataAdapter(SelectCommand, connection)
            JRSdvz = New DataSet ' Vytvorenie objektu DataSet.
            adapter.Fill(JRSdvz, nazovcis)

            Dim table As DataTable = JRSdvz.Tables(nazovcis)

            RaiseEvent Informuj("Import DVZ pre nemoc", String.Empty, String.Empty, -1, table.Rows.Count)

            Dim pocet As Integer = table.Rows.Count

            Using impuow = New UnitOfWorkEcoSun(AplikaciaData)

                Dim VstupHodnota As Integer = 0
                Dim VstupHodnota2 As Integer = 0

                Dim minule As Integer = impuow.AplikaciaData.ROT.AppRok.Rok.ToInteger - 1
                Dim lRok As Integer = impuow.AplikaciaData.ROT.AppRok.Rok.ToInteger
                Dim lObdobie As Integer = impuow.AplikaciaData.ROT.Obdobie

                ' A row is skipped when it is deleted, when dvz is zero, or when no employment has
                ' Cislo equal to osc. Only rows that pass are counted in the progress.
                For Each vstdata As DataRow In table.Rows
                    Dim ldelz As Boolean = vstdata("del_zaznam")
                    If ldelz = True Then
                        Continue For
                    End If

                    ' osc and dvz are converted from trimmed text by implicit conversion, so an
                    ' empty dvz throws rather than being treated as zero.
                    Dim lOsc As Integer = vstdata("osc").ToString.Trim
                    Dim tDVZpodmienky As Decimal = vstdata("dvz").ToString.Trim

                    If tDVZpodmienky = 0 Then
                        Continue For
                    End If

                    Dim lPrezyvka As tPamPracovnyPomer = impuow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{ tPamPracovnyPomer.NameOf_Cislo_ }=?", lOsc))
                    If lPrezyvka Is Nothing Then
                        Continue For
                    End If

                    Dim lMeno2 As String = vstdata("meno").ToString.Trim
                    Dim lPriezv2 As String = vstdata("priez").ToString.Trim

                    ' Empty date strings keep Date.MinValue; otherwise they are parsed with the
                    ' sk-SK culture.
                    Dim d1de As String = vstdata("d1").ToString.Trim
                    Dim lD1 As Date = Date.MinValue
                    If Not String.IsNullOrEmpty(d1de) Then
                        lD1 = Date.Parse(d1de, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    End If
                    Dim d2de As String = vstdata("d2").ToString.Trim
                    Dim lD2 As Date = Date.MinValue
                    If Not String.IsNullOrEmpty(d2de) Then
                        lD2 = Date.Parse(d2de, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    End If

                    Dim lVyzn As Decimal = vstdata("vznem").ToString.Trim
                    Dim lKalD As Integer = vstdata("kald").ToString.Trim.ToInteger
                    Dim lVDni As Integer = vstdata("vdni").ToString.Trim.ToInteger
                    Dim lDni As Integer = vstdata("dni").ToString.Trim.ToInteger
                    Dim lRdni As String = vstdata("rdni").ToString.Trim

                    VstupHodnota2 = VstupHodnota2 + 1

                    RaiseEvent Informuj(lPriezv2 & " " & lMeno2, String.Empty, String.Empty, -3, VstupHodnota2)

                    ' Looks for the calculation of this employment, month and year, and creates it
                    ' with those keys when missing. Re-running the import therefore overwrites the
                    ' same record.
                    Dim tDVZ As tPamMzdyVypocet = impuow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"{ tPamMzdyVypocet.NameOf_PracPomer_ }=? And { tPamMzdyVypocet.NameOf_Mesiac_ }=? And { tPamMzdyVypocet.NameOf_Rok_ }=?", lPrezyvka.Oid, lObdobie, lRok))
                    If tDVZ Is Nothing Then
                        tDVZ = New tPamMzdyVypocet(impuow)
                        tDVZ.PracPomer = lPrezyvka
                        tDVZ.Mesiac = lObdobie
                        tDVZ.Rok = lRok
                    End If

                    ' Only the daily base, calendar days, excluded days and assessment base are
                    ' written. Other fields of an existing calculation stay as they were.
                    tDVZ.DennyVymeriavaciZaklad = tDVZpodmienky
                    tDVZ.KalendarneDniCelkom2 = lKalD
                    tDVZ.VyluceneKalendarneDni2 = lVDni
                    tDVZ.VymeriavaciZaklad2 = lVyzn

                    tDVZ.Save()


                    impuow.CommitChanges()
                Next

                RaiseEvent Informuj("Import DVZ - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using

        ' Disposes the data set once the connection and unit of work are closed.
        JRSdvz.Dispose()

    End Sub

    ''' <summary>
    ''' Replaces imported hourly compensation averages with those from dovolenka.dbf. All averages
    ''' previously flagged Importovane are deleted and committed first. Then one average per
    ''' employment is created for the quarter start returned by DajPlatnostOd. Averages without the
    ''' flag are not deleted.
    ''' </summary>
    Public Sub ImportPriemerNahradyJRS(ByVal lAdresaPam As String)
        Dim lCesta As String = Retazce.AddBs(lAdresaPam)

        Dim nazovcis As String = "dovolenka.dbf"
        Dim nedoslosk As Boolean = False

        If My.Computer.FileSystem.FileExists(lCesta & nazovcis) = False Then
            RaiseEvent Informuj("Pozor, neexistuje súbor priemerov na náhradu", lCesta & nazovcis, String.Empty, -1, 1)
            Exit Sub

        End If

        Dim cestaPamac As String = "Provider=VFPOLEDB.1;Data Source=" & lCesta
        Dim SelectCommand As String = String.Empty

        Using connection As New OleDb.OleDbConnection(cestaPamac)
            connection.Open()

            Dim command As New OleDb.OleDbCommand("Set Deleted Off", connection)
            command.ExecuteNonQuery()

            SelectCommand = $"SELECT deleted() as del_zaznam, OSC, RR, PRIEZ, MENO, FMZDY, HMZDA, ODPRH, NAHR_HOD FROM {lCesta}{nazovcis}"

            adapter = New OleDb.OleDbDataAdapter(SelectCommand, connection)
            JRSNahrady = New DataSet ' Vytvorenie objektu DataSet.
            adapter.Fill(JRSNahrady, nazovcis)

            Dim table As DataTable = JRSNahrady.Tables(nazovcis)

            RaiseEvent Informuj("Import priemerov na náhradu", String.Empty, String.Empty, -1, table.Rows.Count)

            Dim pocet As Integer = table.Rows.Count

            Using impuow = New UnitOfWorkEcoSun(AplikaciaData)
                ' Every average of this run shares the same valid-from date: the first day of the
                ' quarter of the application period.
                Dim platnostOd As Date = DajPlatnostOd(impuow)
                Dim priemery As New List(Of tPamPriemeryNaNahradu)

                ' The flagged averages are copied to a list first and then deleted item by item,
                ' so the loop never enumerates the collection it deletes from.
                Dim existujuce As New XPCollectionSun(impuow, GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse($"{ tPamPriemeryNaNahradu.NameOf_Importovane_ }=?", True))
                If existujuce IsNot Nothing Then
                    For Each e As tPamPriemeryNaNahradu In existujuce
                        priemery.Add(e)
                    Next

                    For Each p In priemery
                        p.Delete()
                        RaiseEvent Informuj("Mazanie priemerov na náhradu", String.Empty, String.Empty, -3, 0)

                    Next
                    impuow.CommitChanges()
                End If

                Dim VstupHodnota As Integer = 0
                Dim VstupHodnota2 As Integer = 0

                ' Rows that are deleted, have a zero nahr_hod, or have no employment with Cislo
                ' equal to osc are skipped.
                For Each vstdata As DataRow In table.Rows
                    Dim ldelz As Boolean = vstdata("del_zaznam")
                    If ldelz = True Then
                        Continue For
                    End If

                    Dim lOsc As Integer = vstdata("osc").ToString.Trim
                    Dim lHodinovaMzda As Decimal = vstdata("nahr_hod").ToString.Trim

                    If lHodinovaMzda = 0 Then
                        Continue For
                    End If

                    Dim lPrezyvka As tPamPracovnyPomer = impuow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{ tPamPracovnyPomer.NameOf_Cislo_ }=?", lOsc))
                    If lPrezyvka Is Nothing Then
                        Continue For
                    End If

                    Dim lMeno2 As String = vstdata("meno").ToString.Trim
                    Dim lPriezv2 As String = vstdata("priez").ToString.Trim

                    VstupHodnota2 = VstupHodnota2 + 1

                    RaiseEvent Informuj(String.Format("{0} {1}", lPriezv2, lMeno2), String.Empty, String.Empty, -3, VstupHodnota2)


                    ' The imported averages were deleted above, so this lookup can only find one
                    ' created earlier in this run or an unflagged one for that quarter. An
                    ' unflagged one gets its Priemer overwritten but keeps its flag.
                    Dim lPNN As tPamPriemeryNaNahradu = impuow.FindObject(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse($"{ tPamPriemeryNaNahradu.NameOf_PracPomer_ }=? And { tPamPriemeryNaNahradu.NameOf_PlatnostOd_ }=?", lPrezyvka.Oid, platnostOd))
                    If lPNN Is Nothing Then
                        lPNN = New tPamPriemeryNaNahradu(impuow)
                        lPNN.PracPomer = lPrezyvka
                        lPNN.PlatnostOd = platnostOd
                        lPNN.Importovane = True
                        lPNN.Rok = platnostOd.Year
                        ' Year and quarter are filled only for a newly created average.
                        lPNN.Kvartal = DatoveFunkciePAM.DajKvartal(platnostOd.Month)
                    End If
                    lPNN.Priemer = lHodinovaMzda
                    lPNN.Save()

                    impuow.CommitChanges()

                Next


                RaiseEvent Informuj("Import priemerov na náhrady - OK", String.Empty, String.Empty, -2, 0)

            End Using

        End Using

        JRSNahrady.Dispose()
    End Sub
    ''' <summary>
    ''' Returns the first day of the quarter of the application period, in the application year.
    ''' Quarter 2 gives 1 April, 3 gives 1 July, 4 gives 1 October, and 1 or any other value gives 1
    ''' January.
    ''' </summary>
    Private Function DajPlatnostOd(ByVal impuow As UnitOfWorkEcoSun) As Date
        Select Case DatoveFunkciePAM.DajKvartal(impuow.AplikaciaData.ROT.Obdobie)
            Case 1
                Return New Date(impuow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 1, 1)
            Case 2
                Return New Date(impuow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 4, 1)
            Case 3
                Return New Date(impuow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 7, 1)
            Case 4
                Return New Date(impuow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 10, 1)
            Case Else
                Return New Date(impuow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 1, 1)
        End Select
    End Function

    ''' <summary>
    ''' Turns a source formula into a comma-separated list of signed target field names. The first
    ''' part gets +, each following part gets -, and the entries are joined by ", ". For example,
    ''' "M101-M103" gives "+_HrubaMzda, -_ZdravotnePoistenieZamestnanec". Without a minus sign the
    ''' result is a single "+" entry, so "M131" gives "+_CistyPrijem".
    ''' </summary>
    Private Function KontrolaMinusovych(ByVal lPolozka As String) As String
        Dim retS As String = String.Empty
        Dim lPole() As String = lPolozka.Split(New Char() {"-"c})

        If lPole.Count > 1 Then
            For i As Integer = 0 To lPole.Count - 1
                If i = 0 Then
                    retS = retS & "+" & KtorePole(lPole(i))
                Else
                    retS = retS & "-" & KtorePole(lPole(i))
                End If

                If i < lPole.Count - 1 Then
                    retS = retS & ", "
                End If
            Next
        Else
            retS = retS & "+" & KtorePole(lPole(0))
        End If

        Return retS
    End Function
    ''' <summary>
    ''' Maps a source wage item code to a target field name with a leading underscore. Some codes
    ''' share a target, e.g. POIS_P and POIS_P2. "0" and an empty string give an empty name, and an
    ''' unknown code is returned unchanged.
    ''' </summary>
    Private Function KtorePole(ByVal lPolozka As String) As String
        Dim S As String = String.Empty

        Select Case lPolozka
            Case "0" : S = String.Empty
            Case "M101" : S = "_HrubaMzda"
            Case "M103" : S = "_ZdravotnePoistenieZamestnanec"
            Case String.Empty
            Case "M104" : S = "_NpOdvodZamestnanec"
            Case "M102" : S = "_SpOdvodZamestnanec"
            Case "M1_1022" : S = "_IpOdvodZamestnanec"
            Case "M105" : S = "_PvnOdvodZamestnanec"
            Case "M123" : S = "_Dan"
            Case "M2_123" : S = "_DanovyBonus"
            Case "M2_923" : S = "_DanOdvod"
            Case "M131" : S = "_CistyPrijem"
            Case "VYSKADSS1" : S = "_PrispevokSOLLATRA"
            Case "POIS_P", "POIS_P2" : S = "_DDSZamestnanec"
            Case "M915" : S = "_ZrazkySpolu"
            Case "M1281" : S = "_NaUcet"
            Case "M128" : S = "_NaVyplatu"
            Case "M107" : S = "_ZdravotnePoistenieZamestnavatel"
            Case "M108" : S = "_NpOdvodZamestnavatel"
            Case "M106" : S = "_SpOdvodZamestnavatel"
            Case "M1_1062" : S = "_IpOdvodZamestnavatel"
            Case "M109" : S = "_PvnOdvodZamestnavatel"
            Case "M1_1065" : S = "_UpOdvodZamestnavatel"
            Case "M1_1063" : S = "_GpOdvodZamestnavatel"
            Case "M1_1064" : S = "_RfsOdvodZamestnavatel"
            Case "POIS_Z", "POIS_Z2" : S = "_DDSZamestnavatel"
            Case "M998" : S = "_VymeriavaciZakladZP"
            Case "M2_VZ197" : S = "_VymeriavaciZakladZPDividendy"
            Case "M996" : S = "_VymerZakladNPZamestnavatel"
            Case "M995" : S = "_VymerZakladSPZamestnavatel"
            Case "M1_992" : S = "_VymerZakladIPZamestnavatel"
            Case "M997" : S = "_VymerZakladPvNZamestnavatel"
            Case "M1_994" : S = "_VymerZakladUPZamestnavatel"
            Case "M1_991" : S = "_VymerZakladGPZamestnavatel"
            Case "M1_993" : S = "_VymerZakladRFSZamestnavatel"
            Case "M9123" : S = "_ZakladMesacnejDane"
            Case "M972" : S = "_Stravne"
            Case "M964" : S = "_RocneZuctovanieDane"
            Case "M2_964" : S = "_DanovyBonusRZD"
            Case "M2_965" : S = "_ZamestnaneckaPremia"
            Case Else
                S = lPolozka

        End Select

        Return S
    End Function


    ''' <summary>
    ''' Adds work functions from MZDY\c60prof.dbf. A code that already exists is left unchanged; a
    ''' new one is created with its description and the category THP_zamestnanci. A missing file
    ''' ends the stage without a message.
    ''' </summary>
    Public Sub ImportPracovnychFunkciiJRS(ByVal lAdresaPam As String)

        Dim cestaPam As String = Retazce.AddBs(lAdresaPam) & "MZDY\"
        Dim nazovcis As String = "c60prof.dbf"
        Dim nedoslosk As Boolean = False

        If My.Computer.FileSystem.FileExists(cestaPam & nazovcis) = False Then

            Exit Sub

        End If

        Dim cestaPamac As String = "Provider=VFPOLEDB.1;Data Source=" & cestaPam
        Dim SelectCommand As String = String.Empty


        Using connection As New OleDb.OleDbConnection(cestaPamac)
            connection.Open()

            Dim command As New OleDb.OleDbCommand("Set Deleted Off", connection)
            command.ExecuteNonQuery()

            SelectCommand = $"Select deleted() As del_zaznam, profesia As kod, popis As popis FROM {cestaPam}{nazovcis}"

            adapter = New OleDb.OleDbDataAdapter(SelectCommand, connection)
            JRSCiselnik = New DataSet ' Vytvorenie objektu DataSet.
            adapter.Fill(JRSCiselnik, nazovcis)

            Dim table As DataTable = JRSCiselnik.Tables(nazovcis)
            Dim pocet As Integer = table.Rows.Count

            RaiseEvent Informuj("Import čísleníka pracovných funkcií", String.Empty, String.Empty, -1, table.Rows.Count)

            Using impuow = New UnitOfWorkEcoSun(AplikaciaData)


                Dim LtCisPracFunkciaPam As tCisPracFunkciaPam = Nothing
                Dim VstupHodnota As Integer = 0
                Dim VstupHodnota2 As Integer = 0

                For Each vstdata As DataRow In table.Rows

                    Dim lKod As String = vstdata("kod").ToString.Trim
                    Dim lNazov As String = vstdata("popis").ToString.Trim

                    Dim lKategoria As enumKategoriaCinnostPam = enumKategoriaCinnostPam.THP_zamestnanci

                    VstupHodnota2 = VstupHodnota2 + 1

                    RaiseEvent Informuj("Import číselníka pracovných funkcií", String.Empty, String.Empty, -3, VstupHodnota2)


                    ' Existing entries keep their name and category even when the source text
                    ' differs.
                    LtCisPracFunkciaPam = impuow.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse("Kod=?", lKod))
                    If LtCisPracFunkciaPam Is Nothing Then

                        LtCisPracFunkciaPam = New tCisPracFunkciaPam(impuow)
                        LtCisPracFunkciaPam.Kod = lKod
                        LtCisPracFunkciaPam.Nazov = lNazov
                        LtCisPracFunkciaPam.Kategoria = lKategoria
                        LtCisPracFunkciaPam.Save()

                    End If

                    impuow.CommitChanges()

                Next

                RaiseEvent Informuj("Import číselníka pracovných funkcií - OK", String.Empty, String.Empty, -2, 0)

            End Using

        End Using

        JRSCiselnik.Dispose()

    End Sub

    ''' <summary>
    ''' Rebuilds family members from Mzdy\C60ROD.DBF. Every tPamRodina in the database is deleted
    ''' and committed first. Then each non-deleted row is attached to the employee behind the
    ''' employment whose Cislo equals osc.
    ''' </summary>
    Public Sub ImportRodinnyPrislusnikJRS(ByVal lAdresaPam As String)

        Dim cestaDBF As String = Retazce.AddBs(lAdresaPam) & "Mzdy\"
        Dim nazovKmen As String = "C60ROD.DBF"

        If My.Computer.FileSystem.FileExists(cestaDBF & nazovKmen) = False Then
            Exit Sub
        End If

        Dim cestaDBFac As String = "Provider=VFPOLEDB.1;Data Source=" & cestaDBF
        Dim SelectCommand As String = String.Empty

        Using connection As New OleDb.OleDbConnection(cestaDBFac)
            connection.Open()

            Dim command As New OleDb.OleDbCommand("Set Deleted Off", connection)
            command.ExecuteNonQuery()

            SelectCommand = $"SELECT deleted() as del_zaznam,osc as osc, rcisrp as rrodcis, menorp as rmeno, priezrp as rpriez, titulrp as rtitul, datnarrp as rdatnar,rodpom as rpomer, danbon as rnadan FROM {cestaDBF}{nazovKmen}"

            adapter = New OleDb.OleDbDataAdapter(SelectCommand, connection)
            JRSKmen = New DataSet ' Vytvorenie objektu DataSet.
            adapter.Fill(JRSKmen, nazovKmen)

            Dim table As DataTable = JRSKmen.Tables(nazovKmen)
            RaiseEvent Informuj("Import rodinných príslušníkov", String.Empty, String.Empty, -1, table.Rows.Count)


            Dim pocet As Integer = table.Rows.Count

            Using impuow = New UnitOfWorkEcoSun(AplikaciaData)
                ' The collection is copied into a list before deleting, so the loop never
                ' enumerates the collection it deletes from.
                Dim vsetkyRodinnePrislusniky As New List(Of tPamRodina)
                Dim vsetky As New XPCollectionSun(impuow, GetType(tPamRodina))
                If vsetky IsNot Nothing Then
                    For Each e As tPamRodina In vsetky
                        vsetkyRodinnePrislusniky.Add(e)
                    Next

                    For Each p As tPamRodina In vsetkyRodinnePrislusniky
                        p.Delete()
                        RaiseEvent Informuj("Mazanie rodinných príslušníkov", String.Empty, String.Empty, -3, 0)
                    Next
                    impuow.CommitChanges()
                End If

                Dim VstupHodnota As Integer = 0
                Dim VstupHodnota2 As Integer = 0

                For Each vstdata As DataRow In table.Rows
                    Dim del As Boolean = vstdata("del_zaznam")

                    If del = True Then

                        Continue For

                    End If

                    Dim lOsc As Integer = vstdata("osc").ToString.Trim

                    Dim lPrezyvka As tPamPracovnyPomer = impuow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{ tPamPracovnyPomer.NameOf_Cislo_ }=?", lOsc))
                    If lPrezyvka Is Nothing Then
                        Continue For
                    End If


                    Dim lTitul2 As String = vstdata("rtitul").ToString.Trim
                    Dim lMeno2 As String = vstdata("rmeno").ToString.Trim
                    Dim lPriezv2 As String = vstdata("rpriez").ToString.Trim

                    Dim lRodneCislo As String = vstdata("rrodcis").ToString.Trim

                    ' A birth number written with a slash loses it, e.g. "123456/7890" becomes
                    ' "1234567890". A value without a slash is used as is.
                    Dim lRodneC() As String = lRodneCislo.Split({"/"c})
                    If lRodneC.Count > 1 Then
                        lRodneCislo = lRodneC(0) & lRodneC(1)
                    End If

                    Dim lPomer As String = vstdata("rpomer").ToString.Trim
                    Dim lDatNar As String = vstdata("rdatnar").ToString.Trim
                    Dim lDatB As Boolean = False
                    ' Only the value "A" in danbon claims the tax bonus. BonusOd is then set to
                    ' the member's birth date.
                    If vstdata("rnadan").ToString.Trim = "A" Then lDatB = True

                    VstupHodnota2 = VstupHodnota2 + 1

                    RaiseEvent Informuj(lPriezv2 & " " & lMeno2, String.Empty, String.Empty, -3, VstupHodnota2)

                    Dim tClen As tPamRodina = Nothing

                    ' Rows whose employment has no employee are not saved, though the unit of work
                    ' is still committed.
                    Dim lRodinar As tPamKmen = lPrezyvka.Zamestnanec

                    If Not lRodinar Is Nothing Then

                        ' A member is matched by birth number alone and created when missing.
                        tClen = impuow.FindObject(Of tPamRodina)(CriteriaOperator.Parse($"{ tPamRodina.NameOf_RodneCislo_ }=?", lRodneCislo))
                        If tClen Is Nothing Then
                            tClen = New tPamRodina(impuow)
                        End If
                        tClen.RodneCislo = lRodneCislo

                        If Not String.IsNullOrEmpty(lTitul2) Then
                            Dim tit As tTitul = impuow.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", lTitul2))
                            If tit Is Nothing Then
                                tit = New tTitul(impuow)
                                tit.Titul = lTitul2
                                tit.Save()
                            End If
                            tClen.TitulPred = tit
                        End If

                        tClen.Meno = lMeno2
                        tClen.Priezvisko = lPriezv2
                        tClen.PamKmen = lRodinar

                        ' An empty or unparsable birth date throws and stops the stage.
                        tClen.DatumNarodenia = DateTime.Parse(lDatNar, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                        tClen.DanovyBonus = lDatB
                        If lDatB = True Then tClen.BonusOd = tClen.DatumNarodenia

                        ' Relationship texts are compared exactly. The listed daughter and son
                        ' spellings give a child, manžel(ka) gives a spouse, and druh and družka
                        ' give a partner. Any other text, including other capitalizations, is
                        ' treated as a child.
                        Select Case lPomer
                            Case "dcéra", "DCERA", "Dcera"
                                tClen.TypOsoby = enumTypOsoby.Dieťa
                            Case "syn", "Syn", "SYN"
                                tClen.TypOsoby = enumTypOsoby.Dieťa
                            Case "manžel(ka)"
                                tClen.TypOsoby = enumTypOsoby.Manžel_Manželka
                            Case "druh"
                                tClen.TypOsoby = enumTypOsoby.Druh_Družka
                            Case "družka"
                                tClen.TypOsoby = enumTypOsoby.Druh_Družka
                            Case Else
                                tClen.TypOsoby = enumTypOsoby.Dieťa
                        End Select

                        tClen.Save()


                    End If

                    impuow.CommitChanges()

                Next
                RaiseEvent Informuj("Import rodinných príslušníkov - OK", String.Empty, String.Empty, -2, 0)
            End Using

        End Using

        JRSKmen.Dispose()

    End Sub
    ''' <summary>
    ''' Adds cost centers from UCT\C53STR.DBF by number. Existing numbers keep their name; new ones
    ''' get the name from nazstr.
    ''' </summary>
    Public Sub ImportHospodarskyStrediskJRS(ByVal lAdresaPam As String)
        Dim cestaDBF As String = Retazce.AddBs(lAdresaPam) & "UCT\"
        Dim nazovKmen As String = "C53STR.DBF"

        If My.Computer.FileSystem.FileExists(cestaDBF & nazovKmen) = False Then
            Exit Sub
        End If

        Dim cestaDBFac As String = "Provider=VFPOLEDB.1;Data Source=" & cestaDBF
        Dim SelectCommand As String = String.Empty

        Using connection As New OleDb.OleDbConnection(cestaDBFac)
            connection.Open()

            Dim command As New OleDb.OleDbCommand("Set Deleted Off", connection)
            command.ExecuteNonQuery()

            SelectCommand = $"SELECT deleted() as del_zaznam, str as hs, nazstr as nazov FROM {cestaDBF}{nazovKmen}"

            adapter = New OleDb.OleDbDataAdapter(SelectCommand, connection)
            JRSCiselnik = New DataSet ' Vytvorenie objektu DataSet.
            adapter.Fill(JRSCiselnik, nazovKmen)

            Dim table As DataTable = JRSCiselnik.Tables(nazovKmen)
            Dim pocet As Integer = table.Rows.Count

            RaiseEvent Informuj("Import hospodárskych stredísk", String.Empty, String.Empty, -1, table.Rows.Count)

            Using impuow = New UnitOfWorkEcoSun(AplikaciaData)
                Dim lhs As tHS

                Dim VstupHodnota As Integer = 0
                Dim VstupHodnota2 As Integer = 0

                For Each vstdata As DataRow In table.Rows

                    Dim lCislo As String = vstdata("hs").ToString.Trim
                    VstupHodnota2 = VstupHodnota2 + 1

                    RaiseEvent Informuj("Import hospodárskych stredísk", String.Empty, String.Empty, -3, VstupHodnota2)

                    lhs = Nothing
                    lhs = impuow.FindObject(Of tHS)(CriteriaOperator.Parse($"{ tHS.NameOf_Cislo_ }=?", lCislo))
                    If lhs Is Nothing Then
                        lhs = New tHS(impuow)
                        lhs.Cislo = lCislo
                        lhs.Nazov = vstdata("nazov").ToString.Trim
                        lhs.Save()
                    End If


                    impuow.CommitChanges()
                Next

                RaiseEvent Informuj("Import hospodárskych stredísk - OK", String.Empty, String.Empty, -2, 0)

            End Using

        End Using

        JRSCiselnik.Dispose()

    End Sub

    ''' <summary>
    ''' JRS counterpart of KontrolaOsobaZamestnanecSomi. It reads osc and rodcislo from
    ''' mzdy\C60KMEN.DBF and retypes a plain person of the own organization to tPamKmen when no
    ''' employee with that birth number exists yet.
    ''' </summary>
    Public Sub KontrolaTOsobaJRS(ByVal lAdresaPam As String)

        Dim cestaDBF As String = Retazce.AddBs(lAdresaPam) & "mzdy\"
        Dim nazovKmen As String = "C60KMEN.DBF"

        If My.Computer.FileSystem.FileExists(cestaDBF & nazovKmen) = False Then
            Exit Sub
        End If

        Dim cestaDBFac As String = "Provider=VFPOLEDB.1;Data Source=" & cestaDBF
        Dim SelectCommand As String = String.Empty

        Using connection As New OleDb.OleDbConnection(cestaDBFac)
            connection.Open()

            Dim command As New OleDb.OleDbCommand("Set Deleted Off", connection)
            command.ExecuteNonQuery()

            Dim command2 As New OleDb.OleDbCommand("Set Null On", connection)
            command2.ExecuteNonQuery()

            SelectCommand = $"SELECT deleted() as del_zaznam, osc as osc, rodcislo FROM {cestaDBF}{nazovKmen}"

            Dim VstupDatum As New DateTime(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)

            adapter = New OleDb.OleDbDataAdapter(SelectCommand, connection)
            JRSKmen = New DataSet ' Vytvorenie objektu DataSet.
            adapter.Fill(JRSKmen, nazovKmen)

            Dim table As DataTable = JRSKmen.Tables(nazovKmen)
            Dim pocet As Integer = table.Rows.Count

            Using impuow = New UnitOfWorkEcoSun(AplikaciaData)

                Dim LTypOrg As EnumTypOrganizacie = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim VstupHodnota As Integer = 0
                Dim VstupHodnota2 As Integer = 0

                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, table.Rows.Count)
                Dim lExistujeOO As Boolean

                For Each vstdata As DataRow In table.Rows
                    Dim lTOsoba As tPamKmen = Nothing
                    Dim lOsc As Integer = vstdata("osc").ToString.Trim

                    Dim lRodneCislo As String = String.Empty
                    ' The birth number is expected with a slash, and its two halves are joined, so
                    ' "123456/7890" becomes "1234567890". A value without a slash throws, because
                    ' index 1 does not exist.
                    lRodneCislo = Split(vstdata("rodcislo").ToString.Trim, "/")(0) & Split(vstdata("rodcislo").ToString.Trim, "/")(1)

                    If String.IsNullOrEmpty(lRodneCislo) Then
                        Continue For
                    End If

                    VstupHodnota2 = VstupHodnota2 + 1
                    lTOsoba = impuow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{ tOsoba.NameOf_RodneCislo_ }=? And { tOsoba.NameOf_Organizacia_ }.{NameOf(XPObjectBase.Oid)}=?", lRodneCislo, DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    If lTOsoba Is Nothing Then

                        Dim tosOsoba As tOsoba = Nothing
                        tosOsoba = impuow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{ tOsoba.NameOf_RodneCislo_ }=? And { tOsoba.NameOf_Organizacia_ }.{NameOf(XPObjectBase.Oid)}=?", lRodneCislo, DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                        If Not tosOsoba Is Nothing Then

                            ZmenTypOsobaNaPamKmen(impuow, tosOsoba.Oid.ToString)
                            tosOsoba = Nothing

                        End If

                    End If
                    impuow.CommitChanges()

                Next

            End Using
        End Using

        JRSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' Creates or updates employees and their employments from Mzdy\C60KMEN.DBF, joined to wage
    ''' parameters and insurer codes. Each row fills the person, address, bank account, insurers and
    ''' one employment keyed by Cislo equal to osc, adds base wage items and commits. The later JRS
    ''' stages depend on those employments.
    ''' </summary>
    Public Sub ImportPersonalnychUdajovJRS(ByVal lAdresaPam As String)

        Dim cestaDBF As String = Retazce.AddBs(lAdresaPam) & "Mzdy\"
        Dim nazovKmen As String = "C60KMEN.DBF"
        Dim nazovKmenP As String = "C60zaklp.dbf"

        If My.Computer.FileSystem.FileExists(cestaDBF & nazovKmen) = False Then
            Exit Sub
        End If


        Dim cestaDBFac As String = "Provider=VFPOLEDB.1;Data Source=" & cestaDBF
        Dim SelectCommand As String = String.Empty

        Using connection As New OleDb.OleDbConnection(cestaDBFac)
            connection.Open()

            Dim command As New OleDb.OleDbCommand("Set Deleted Off", connection)
            command.ExecuteNonQuery()

            Dim command2 As New OleDb.OleDbCommand("Set Null On", connection)
            command2.ExecuteNonQuery()

            ' For each osc, the mzdpol subquery takes the C60zaklp row with the greatest datum_do,
            ' i.e. the latest wage parameters. c60zdrp supplies the insurer code kodp through kzp.
            ' Only employees who left in the application year or have no leaving date are
            ' returned.
            SelectCommand = $"SELECT deleted() as del_zaznam,kmen.OSC,PRIEZ,RODPRIEZ,MENO,TITUL,DATNAR,MISTNAR,STR,VYPLM,ULICA,SUPCISLO,CISLO,MESTO,PSC,RODCISLO,COP,RODSTAV,STAV,NASTUP,FORNAS,VYSTUP,FORVYS,kmen.icpv,kmen.PUCT,kmen.UCET,kmen.NKOD,kmen.SPEC,kmen.IBAN,kmen.SWIFT,MIESTO_VP,DRUH_VP,DOBAURCITA,STATP,mzdpol.datum_do,mzdpol.evidst,mzdpol.zdrst,mzdpol.fmzdy,mzdpol.tarif,mzdpol.mesmzda,mzdpol.htarif,mzdpol.pohybzl,mzdpol.zaloha,mzdpol.tyzduv,zdrpoi.kodp,mzdpol.dvyhl FROM {cestaDBF}{nazovKmen} as kmen 
										LEFT JOIN (SELECT dat.osc,dat.datum_do,pp1.evidst,pp1.zdrst,pp1.fmzdy,pp1.tarif,pp1.mesmzda,pp1.htarif,pp1.pohybzl,pp1.zaloha,pp1.tyzduv,pp1.kodsp,pp1.kzp,pp1.dvyhl FROM (select a.osc,MAX(a.datum_do) as datum_do FROM {cestaDBF}{nazovKmenP} as a GROUP BY a.osc) as dat 
										LEFT JOIN (SELECT pp.osc,pp.datum_do,pp.evidst,pp.zdrst,pp.fmzdy,pp.tarif,pp.mesmzda,pp.htarif,pp.pohybzl,pp.zaloha,pp.tyzduv,pp.kodsp,pp.kzp,pp.dvyhl FROM {cestaDBF}{nazovKmenP} as pp) as pp1 ON pp1.osc= dat.osc AND pp1.datum_do = dat.datum_do) as mzdpol ON mzdpol.osc = kmen.osc 
										LEFT join c60zdrp as zdrpoi ON zdrpoi.kzp = mzdpol.kzp 
										WHERE YEAR(kmen.vystup)= {AplikaciaData.ROT.AppRok.Rok} Or EMPTY(kmen.vystup)"

            Dim VstupDatum As New DateTime(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)


            adapter = New OleDb.OleDbDataAdapter(SelectCommand, connection)
            JRSKmen = New DataSet ' Vytvorenie objektu DataSet.
            adapter.Fill(JRSKmen, nazovKmen)

            Dim table As DataTable = JRSKmen.Tables(nazovKmen)
            Dim pocet As Integer = table.Rows.Count

            Using impuow = New UnitOfWorkEcoSun(AplikaciaData)

                Dim LTypOrg As EnumTypOrganizacie = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim VstupHodnota As Integer = 0
                Dim VstupHodnota2 As Integer = 0

                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, table.Rows.Count)

                Dim lExistujeOO As Boolean
                For Each vstdata As DataRow In table.Rows
                    Dim lTOsoba As tPamKmen
                    Dim lRodinnyStav As tRodinnyStav
                    Dim lNarod As tNarodnost
                    Dim lStat As tStat
                    Dim lSocPois As tSocPoistovna

                    Dim lOsc As Integer = vstdata("osc").ToString.Trim

                    Dim lRodneCislo As String = String.Empty
                    lRodneCislo = Split(vstdata("rodcislo").ToString.Trim, "/")(0) & Split(vstdata("rodcislo").ToString.Trim, "/")(1)

                    Dim rokNar As Integer

                    VstupHodnota2 = VstupHodnota2 + 1

                    ' Matched on birth number alone. Since KontrolaTOsobaJRS ran before, a plain
                    ' person already stored is found here as tPamKmen.
                    Dim tOsob = impuow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{ tPamKmen.NameOf_RodneCislo_ }=?", lRodneCislo))

                    If tOsob Is Nothing Then
                        lTOsoba = New tPamKmen(impuow)
                    Else
                        lTOsoba = tOsob
                    End If
                    lTOsoba.Organizacia = impuow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    lTOsoba.RodneCislo = lRodneCislo

                    lTOsoba.Platnost = ImpDatumMin

                    lTOsoba.Platnost = ImpDatumMin
                    ' Sex comes from the third digit, as in the SOMI import: below 5 is male,
                    ' otherwise female.
                    rokNar = lRodneCislo.Substring(2, 1)

                    If rokNar < 5 Then

                        lTOsoba.Pohlavie = enumPohlavie.Muž

                    Else

                        lTOsoba.Pohlavie = enumPohlavie.Žena

                    End If

                    lTOsoba.OSC = lOsc

                    If Not String.IsNullOrEmpty(vstdata("mistnar").ToString.Trim) Then

                        Dim nobec As ObneDor.Fw.Data.tObce = impuow.FindObject(Of ObneDor.Fw.Data.tObce)(CriteriaOperator.Parse($"NazovObce=?", vstdata("mistnar").ToString.Trim))

                        If nobec Is Nothing Then
                            nobec = New ObneDor.Fw.Data.tObce(impuow)
                            nobec.NazovObce = vstdata("mistnar").ToString.Trim
                            nobec.Save()

                        End If
                        lTOsoba.MiestoNarodenia = nobec

                    End If

                    lTOsoba.Meno = vstdata("meno").ToString.Trim
                    lTOsoba.Priezvisko = vstdata("priez").ToString.Trim

                    RaiseEvent Informuj(String.Format("{0} {1}", vstdata("priez").ToString.Trim, vstdata("meno").ToString.Trim), String.Empty, String.Empty, -3, VstupHodnota2)


                    If Not String.IsNullOrEmpty(vstdata("titul").ToString.Trim) Then
                        Dim tTitul As tTitul = impuow.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", vstdata("titul").ToString.Trim))
                        If tTitul Is Nothing Then
                            tTitul = New tTitul(impuow)
                            tTitul.Titul = vstdata("titul").ToString.Trim
                            tTitul.Save()
                        End If
                        lTOsoba.Titul = tTitul
                    End If


                    lTOsoba.DatumNarodenia = DateTime.Parse(vstdata("datnar").ToString.Trim, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    lRodinnyStav = Nothing

                    ' JRS marital codes are folded into fewer target codes: 1 stays 1, 2 and 3
                    ' become 2, 4 and 5 become 3, 6 and 7 become 4, and anything else becomes 0. A
                    ' missing target code leaves the value unchanged.
                    Select Case vstdata("rodstav").ToString.Trim
                        Case "1" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "1"))
                        Case "2" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "2"))
                        Case "3" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "2"))
                        Case "4" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "3"))
                        Case "5" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "3"))
                        Case "6" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "4"))
                        Case "7" : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "4"))
                        Case Else : lRodinnyStav = impuow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{ tRodinnyStav.NameOf_RodinnyStavKod_ }=?", "0"))
                    End Select
                    If Not lRodinnyStav Is Nothing Then
                        lTOsoba.KmenParametre.RodinnyStav = lRodinnyStav
                    End If

                    ' Uses the first character of zdrst. 1 gives retirement pension, 2 and 5
                    ' disability over 70 percent, and 4 disability of 40 to 70 percent. 0, 3, 6,
                    ' 7, 8 and any other value give good health.
                    Select Case Left(vstdata("zdrst").ToString.Trim, 1)
                        Case "0"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "1"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca
                        Case "2"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent
                        Case "3"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "4"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent
                        Case "5"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent
                        Case "6"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "7"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case "8"
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        Case Else
                            lTOsoba.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                    End Select


                    lNarod = Nothing
                    ' Nationality is searched here through the Narodnost property with value 02,
                    ' not through the code property used in the SOMI import.
                    lNarod = impuow.FindObject(Of tNarodnost)(CriteriaOperator.Parse($"{ tNarodnost.NameOf_Narodnost_ }=?", "02"))
                    If Not lNarod Is Nothing Then
                        lTOsoba.Narodnost = lNarod
                    End If

                    lStat = Nothing
                    ' For citizenship, longer values are searched by state name and "SR" becomes
                    ' SK. Other short values are searched as abbreviations, and the fallback is
                    ' the abbreviation SK.
                    If Len(vstdata("statp").ToString.Trim) > 2 Then
                        lStat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse("Stat=?", vstdata("statp").ToString.Trim))
                    Else
                        If vstdata("statp").ToString.Trim = "SR" Then
                            lStat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", "SK"))
                        Else
                            lStat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", vstdata("statp").ToString.Trim))
                        End If
                    End If
                    If Not lStat Is Nothing Then
                        lTOsoba.StatObcianstvo = lStat
                    Else
                        lStat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", "SK"))
                        If Not lStat Is Nothing Then
                            lTOsoba.StatObcianstvo = lStat
                        End If
                    End If

                    lTOsoba.COP = vstdata("cop").ToString.Trim

                    lTOsoba.RodnePriezvisko = vstdata("rodpriez").ToString.Trim

                    ' As in the SOMI import, an address is added only when the person has no home
                    ' address yet. The new address is both home and postal and gets the state
                    ' named Slovensko.
                    If lTOsoba.DomacaAdresa Is Nothing Then
                        Dim adresaNova As tAdresa = New tAdresa(impuow)
                        adresaNova.Ulica = vstdata("ulica").ToString.Trim
                        adresaNova.Mesto = vstdata("mesto").ToString.Trim
                        adresaNova.PSC = vstdata("psc").ToString.Trim
                        adresaNova.Supisne = vstdata("supcislo").ToString.Trim
                        adresaNova.Orientacne = vstdata("cislo").ToString.Trim
                        adresaNova.Organizacia = impuow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                        adresaNova.Stat = impuow.FindObject(Of tStat)(CriteriaOperator.Parse($"{ tStat.NameOf_Stat_ }=?", "Slovensko"))

                        Dim adresaAktualna As tAdresa
                        adresaAktualna = adresaNova

                        lTOsoba.Adresy.Add(adresaAktualna)

                        lTOsoba.DomacaAdresa = adresaAktualna
                        lTOsoba.PostovaAdresa = adresaAktualna

                    End If

                    ' A bank account is added only when an IBAN is present and the person has no
                    ' main account. Its bank is found by SWIFT or by the bank code inside the
                    ' IBAN.
                    If Not String.IsNullOrEmpty(vstdata("iban").ToString.Trim) AndAlso lTOsoba.HlavnyUcet Is Nothing Then

                        Dim bankovyUcet As tBankovyUcet = New tBankovyUcet(impuow)
                        bankovyUcet.IBAN = vstdata("iban").ToString.Trim
                        bankovyUcet.Swift = vstdata("swift").ToString.Trim
                        bankovyUcet.BankUstav = DajBankovyUstav(impuow, vstdata("swift").ToString.Trim, vstdata("iban").ToString.Trim)

                        Dim bankovyUcetAktualny As tBankovyUcet
                        bankovyUcetAktualny = bankovyUcet

                        lTOsoba.BankoveUcty.Add(bankovyUcetAktualny)
                    End If


                    ' The health insurer is looked up by the first two characters of kodp from
                    ' c60zdrp.
                    NastavZdravotnuPoistovnu(impuow, lTOsoba, Left(vstdata("kodp").ToString.Trim, 2))


                    lSocPois = impuow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{ tSocPoistovna.NameOf_Nazov_ }=?", "Sociálna poisťovňa"))
                    If Not lSocPois Is Nothing Then
                        lTOsoba.SocPoistovna = lSocPois
                    End If

                    'Pracovny pomer'

                    Dim tPracPomer As tPamPracovnyPomer
                    ' The employment is matched or created by Cislo equal to osc, as in the SOMI
                    ' import.
                    Dim tOsPracPomer As tPamPracovnyPomer = impuow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lOsc))
                    If tOsPracPomer Is Nothing Then
                        tPracPomer = New tPamPracovnyPomer(impuow)
                    Else
                        tPracPomer = tOsPracPomer
                    End If
                    tPracPomer.Platnost = ImpDatumMin

                    Dim lPlanovKal As tPlanovacieKalendare = impuow.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse($"{ tPlanovacieKalendare.NameOf_Zakladny_ }=?", True))
                    If Not lPlanovKal Is Nothing Then
                        tPracPomer.Parametre.PlanovaciKalendar = lPlanovKal
                    End If

                    tPracPomer.Parametre.MiestoVykonuPrace = vstdata("miesto_vp").ToString.Trim
                    ' The ISCO-08 entry is looked up by the raw druh_vp column value. No match
                    ' sets the reference to Nothing.
                    tPracPomer.StatisISCO08 = impuow.FindObject(Of tSKISCO08)(CriteriaOperator.Parse($"{ tSKISCO08.NameOf_Kod_ }=?", vstdata("druh_vp")))
                    tPracPomer.Parametre.UvazokHodin = vstdata("tyzduv").ToString.Trim
                    tPracPomer.Parametre.VyplatneMiesto = 0
                    tPracPomer.NepocitajSocialnyFond = False
                    tPracPomer.Cislo = lOsc
                    ' Pay type comes from the fmzdy code. Codes not handled by
                    ' NastavDruhPracovnehoPomeru leave the current value.
                    NastavDruhPracovnehoPomeru(tPracPomer, vstdata("fmzdy").ToString.Trim)
                    ' nastup and vystup are assigned and compared as dates directly, so the
                    ' columns must hold date values. Koniec is set only when the leaving date is
                    ' after the start.
                    tPracPomer.Zaciatok = vstdata("nastup")
                    If CDate(vstdata("vystup")) > CDate(vstdata("nastup")) Then tPracPomer.Koniec = vstdata("vystup")
                    tPracPomer.ICPVznec = vstdata("icpv").ToString.Trim
                    If tPracPomer.DobaUrcitaDo < New DateTime(2014, 1, 1) Then
                        tPracPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú
                    Else
                        tPracPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú
                    End If
                    ' The health-insurance weekly hours are fixed at 40 for every JRS employee.
                    ' The general weekly hours come from tyzduv.
                    tPracPomer.Parametre.UvazokHodinZP = 40

                    NastavStupenNarocnosti(tPracPomer, LTypOrg, 1)
                    NastavNezdanitMinimum(tPracPomer, 1)
                    tPracPomer.NepravidelnyPrijem = False
                    tPracPomer.SledovatKontoPracCasu = False

                    ' The RLFO kind is looked up with kodp as the SP type value. Its SP type
                    ' number then decides the relation, as in the SOMI import.
                    NastavDruhRLFO(impuow, tPracPomer, vstdata("kodp").ToString.Trim)

                    If tPracPomer.Parametre.DruhRLFO Is Nothing Then

                        tPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer

                    Else
                        Select Case tPracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo

                            Case 1, 2, 14, 15, 16, 17, 18
                                tPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer

                                tPracPomer.DruhZamestnania = impuow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse($"{ tcisDruhZamestnania.NameOf_DruhZamestnania_ }=?", "000"))

                            Case Else
                                tPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Iný_Právny_vzťah

                                tPracPomer.DruhZamestnania = impuow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse($"{ tcisDruhZamestnania.NameOf_DruhZamestnania_ }=?", "009"))


                        End Select
                    End If


                    If tPracPomer.ZakladneMzdovePolozky.Count > 0 Then
                        Dim MyMzdxp As New XPCollectionSun(impuow, GetType(tPamMzdove))
                        Dim TyItem As tPamMzdove

                        If Not MyMzdxp Is Nothing Then
                            If MyMzdxp.Count > 0 Then
                                impuow.Delete(MyMzdxp)
                            End If
                        End If
                    End If


                    ' Up to four base wage items are added from the latest wage parameters: M002
                    ' from mesmzda, M003 from htarif, M011 from pohybzl and M027 from zaloha. Zero
                    ' amounts add nothing.
                    If CDec(vstdata("mesmzda")) <> 0 Then DoplnZakladnuMzdovuPolozku(impuow, tPracPomer, "M002", vstdata("mesmzda"))
                    If CDec(vstdata("htarif")) <> 0 Then DoplnZakladnuMzdovuPolozku(impuow, tPracPomer, "M003", vstdata("htarif"))
                    If CDec(vstdata("pohybzl")) <> 0 Then DoplnZakladnuMzdovuPolozku(impuow, tPracPomer, "M011", vstdata("pohybzl"))
                    If CDec(vstdata("zaloha")) <> 0 Then DoplnZakladnuMzdovuPolozku(impuow, tPracPomer, "M027", vstdata("zaloha"))

                    ' The cost center comes from the str column and is created when missing.
                    NastavHospodarskeStredisko(impuow, tPracPomer, vstdata("str").ToString.Trim)

                    If Not lTOsoba.HlavnyUcet Is Nothing Then

                        tPracPomer.Parametre.BankovyUcet = lTOsoba.HlavnyUcet
                        tPracPomer.Parametre.NaUcet = True

                    End If

                    ' The nontaxable minimum is applied only when dvyhl is "A". This replaces the
                    ' value set by NastavNezdanitMinimum above.
                    If Not String.IsNullOrEmpty(vstdata("dvyhl").ToString.Trim) AndAlso vstdata("dvyhl").ToString.Trim = "A" Then
                        tPracPomer.Parametre.UplatnitNezdanitelneMinimum = True

                    Else
                        tPracPomer.Parametre.UplatnitNezdanitelneMinimum = False

                    End If

                    tPracPomer.Save()

                    lTOsoba.PracovnePomery.Add(tPracPomer)

                    lTOsoba.Save()

                    ' Each employee is committed with its employment before the next row is read.
                    impuow.CommitChanges()

                Next

                RaiseEvent Informuj("Import zamestnancov ukončený - OK", String.Empty, String.Empty, -2, 0)

            End Using

        End Using

        JRSKmen = Nothing

        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing

    End Sub

    ''' <summary>
    ''' Finds the bank by SWIFT first. If there is none, the four characters after the country code
    ''' and check digits of the IBAN (positions 5 to 8) are taken as the bank code, e.g.
    ''' "SK0011110000" gives "1111". An IBAN shorter than 8 characters gives Nothing.
    ''' </summary>
    Private Function DajBankovyUstav(ByRef in_Uow As UnitOfWorkSun, ByVal in_swift As String, ByVal in_iban As String) As tBankovyUstav
        Dim bankovyUstav As tBankovyUstav = Nothing
        If Not String.IsNullOrEmpty(in_swift) Then
            bankovyUstav = in_Uow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse($"{ tBankovyUstav.NameOf_SWIFT_ }=?", in_swift))
        End If

        If bankovyUstav Is Nothing Then
            If Not String.IsNullOrEmpty(in_iban) AndAlso in_iban.Length >= 8 Then
                bankovyUstav = in_Uow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse($"{ tBankovyUstav.NameOf_Kod_ }=?", in_iban.Substring(4, 4)))
            End If
        End If
        Return bankovyUstav
    End Function

    ''' <summary>
    ''' Any nonzero value turns on the health-insurance deductible flag; zero turns it off.
    ''' </summary>
    Private Sub NastavUplatnenieOPZP(ByRef novyPomer As tPamPracovnyPomer, ByVal v_uplopprezp As Integer)

        If v_uplopprezp <> 0 Then
            novyPomer.Parametre.UplatOdpocPolozkaZP = True

        Else
            novyPomer.Parametre.UplatOdpocPolozkaZP = False

        End If

    End Sub

    ''' <summary>
    ''' Sets the kind of employment by its code when that code exists. For kind 009, agreement pay
    ''' becomes monthly for MES, hourly for HOD and is cleared for anything else. An unknown kind
    ''' code changes nothing.
    ''' </summary>
    Private Sub NastavOdmenovanieDohody(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer,
                                        ByVal v_druhzames As String, ByVal v_dohmeshod As String)

        Dim ldruhzam As tcisDruhZamestnania = impuow.FindObject(Of tcisDruhZamestnania)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{ tcisDruhZamestnania.NameOf_DruhZamestnania_ }=?", v_druhzames))

        If Not ldruhzam Is Nothing Then
            novyPomer.DruhZamestnania = ldruhzam

            If ldruhzam.DruhZamestnania = "009" Then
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

    ''' <summary>
    ''' Maps the JRS fmzdy codes MES, HOD, JED, DVP, DPC and DBC to pay types. Any other code leaves
    ''' the existing pay type unchanged.
    ''' </summary>
    Private Sub NastavDruhPracovnehoPomeru(ByRef lPracPomer As tPamPracovnyPomer, ByVal v_m001 As String)

        Select Case v_m001

            Case "MES"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný

            Case "HOD"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný

            Case "JED"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný

            Case "DVP"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce

            Case "DPC"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti

            Case "DBC"
                lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta

        End Select

    End Sub

    ''' <summary>
    ''' Only the church type uses v_m004: its hundredths become the level, clamped to 1 through 6,
    ''' so 1.03 gives 3, 1.09 gives 6 and 1.00 gives 1. Self-governing, state and university types
    ''' get level 1. Organization types not listed leave the level unchanged.
    ''' </summary>
    Private Sub NastavStupenNarocnosti(ByRef novyPomer As tPamPracovnyPomer, ByRef lTypOrg As EnumTypOrganizacie, ByVal v_m004 As Decimal)

        Select Case lTypOrg

            Case EnumTypOrganizacie.Cirkevny_typ

                Dim Num As Decimal = v_m004
                ' Subtracting the integer part leaves the fraction, and multiplying by 100 with
                ' Convert.ToInt32 rounds it to whole hundredths. For example, 2.045 gives 4.5,
                ' which rounds to the even value 4.
                Dim CifraBezCarky As Integer = Convert.ToInt32((Num - Int(Num)) * 100)

                If CifraBezCarky <= 0 Then
                    novyPomer.Parametre.StupenNarocnosti = 1

                Else
                    If CifraBezCarky > 6 Then CifraBezCarky = 6
                    novyPomer.Parametre.StupenNarocnosti = CifraBezCarky

                End If


            Case EnumTypOrganizacie.Samospravny_typ
                novyPomer.Parametre.StupenNarocnosti = 1


            Case EnumTypOrganizacie.Statny_typ, EnumTypOrganizacie.Univerzita

                novyPomer.Parametre.StupenNarocnosti = 1

        End Select


    End Sub

    ''' <summary>
    ''' Nonzero turns the nontaxable minimum on; zero turns it off.
    ''' </summary>
    Private Sub NastavNezdanitMinimum(ByRef lPracPomer As tPamPracovnyPomer, ByVal v_m023 As Integer)

        If v_m023 <> 0 Then
            lPracPomer.Parametre.UplatnitNezdanitelneMinimum = True

        Else
            lPracPomer.Parametre.UplatnitNezdanitelneMinimum = False

        End If

    End Sub

    ''' <summary>
    ''' Only a positive value enables the tax bonus; zero and negative values disable it.
    ''' </summary>
    Private Sub NastavDanovyBonus(ByRef novyPomer As tPamPracovnyPomer, ByVal v_m024 As Integer)

        If v_m024 > 0 Then

            novyPomer.Parametre.UplatnitBonus = True

        Else

            novyPomer.Parametre.UplatnitBonus = False

        End If

    End Sub

    ''' <summary>
    ''' Each argument controls one insurance flag of the employment, in order: health, sickness,
    ''' old-age, disability, unemployment, accident, guarantee, reserve fund and fixed fund setting.
    ''' Nonzero sets the flag, zero clears it.
    ''' </summary>
    Private Sub NastavIndetifikatoryPoistneho(ByRef lPracovnyPomer As tPamPracovnyPomer, ByVal v_m057 As Integer, ByVal v_m058 As Integer,
                                              ByVal v_m059 As Integer, ByVal v_m1_082 As Integer, ByVal v_m060 As Integer, ByVal v_m1_088 As Integer,
                                              ByVal v_m1_084 As Integer, ByVal v_m1_086 As Integer, ByVal v_fondy_ruc As Integer)

        If v_m057 <> 0 Then
            lPracovnyPomer.Parametre.Zdravotne = True

        Else
            lPracovnyPomer.Parametre.Zdravotne = False

        End If

        If v_m058 <> 0 Then
            lPracovnyPomer.Parametre.Nemocenske = True

        Else
            lPracovnyPomer.Parametre.Nemocenske = False

        End If

        If v_m059 <> 0 Then
            lPracovnyPomer.Parametre.Starobne = True

        Else
            lPracovnyPomer.Parametre.Starobne = False

        End If

        If v_m1_082 <> 0 Then
            lPracovnyPomer.Parametre.Invalidne = True

        Else
            lPracovnyPomer.Parametre.Invalidne = False

        End If

        If v_m060 <> 0 Then
            lPracovnyPomer.Parametre.VNezamestnanosti = True

        Else
            lPracovnyPomer.Parametre.VNezamestnanosti = False

        End If

        If v_m1_088 <> 0 Then
            lPracovnyPomer.Parametre.Urazove = True

        Else
            lPracovnyPomer.Parametre.Urazove = False

        End If

        If v_m1_084 <> 0 Then
            lPracovnyPomer.Parametre.Garancne = True

        Else
            lPracovnyPomer.Parametre.Garancne = False

        End If

        If v_m1_086 <> 0 Then
            lPracovnyPomer.Parametre.RezervnyFond = True

        Else
            lPracovnyPomer.Parametre.RezervnyFond = False

        End If

        If v_fondy_ruc <> 0 Then
            lPracovnyPomer.Parametre.FondyPevneNastavenie = True

        Else
            lPracovnyPomer.Parametre.FondyPevneNastavenie = False

        End If

    End Sub

    ''' <summary>
    ''' Nonzero sets the student exemption; zero clears it.
    ''' </summary>
    Private Sub NastavVynimkaStudent(ByRef novyPomer As tPamPracovnyPomer, ByVal lSpvynimka As Integer)

        If lSpvynimka <> 0 Then
            novyPomer.Parametre.VynimkaStudent = True

        Else
            novyPomer.Parametre.VynimkaStudent = False

        End If

    End Sub

    Private Sub ZadajOdborovuOrganizaciu(ByRef impuow As UnitOfWorkEcoSun, ByRef novyZamestannec As tPamKmen, ByVal lM029 As String)

        ' "0" means no union. Another code is looked up by OzKod and assigned only when found, so
        ' an unknown code keeps the current union.
        If lM029 <> "0" Then
            Dim lodboz As tOdborovyZvaz = impuow.FindObject(Of tOdborovyZvaz)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{ tOdborovyZvaz.NameOf_OzKod_ }=?", lM029))

            If Not lodboz Is Nothing Then
                novyZamestannec.PamKmenParametre.OdborovyZvaz = lodboz
            End If
        End If

    End Sub

    ''' <summary>
    ''' Changes the stored class of an existing person row so that XPO loads it as tPamKmen
    ''' afterwards. The ObjectType column of tOsoba is set to the type id the unit of work holds for
    ''' tPamKmen, taken from the application's dictionary. It runs as a direct SQL statement through
    ''' the unit of work.
    ''' </summary>
    Private Sub ZmenTypOsobaNaPamKmen(ByVal impuow As UnitOfWorkEcoSun, ByVal in_OidOsoba As String)
        Dim command As String
        Dim klasaObjekt As DevExpress.Xpo.Metadata.XPClassInfo

        Dim dictionary As DevExpress.Xpo.Metadata.XPDictionary = DirectCast(AplikaciaData, AplikaciaDataEcosun).DictionarySun
        klasaObjekt = dictionary.GetClassInfo(GetType(tPamKmen))

        Dim typObject As Integer = impuow.GetObjectType(klasaObjekt).Oid

        command = String.Format("UPDATE tOsoba SET ObjectType = {0} WHERE Oid = '{1}'", typObject, in_OidOsoba)

        impuow.ExecuteNonQuery(command)

    End Sub

    ''' <summary>
    ''' Looks up the health insurer by ZpKodPoistovne. An unknown code leaves the employee's insurer
    ''' unchanged.
    ''' </summary>
    Private Sub NastavZdravotnuPoistovnu(ByRef impuow As UnitOfWorkEcoSun, ByRef novyZamestannec As tPamKmen, ByVal lKodPoistovne As String)


        Dim zdrPois As tZdravPoistovna = impuow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", lKodPoistovne))

        If Not zdrPois Is Nothing Then
            novyZamestannec.PamKmenParametre.ZdravotnaPoist = zdrPois
        End If


    End Sub

    ''' <summary>
    ''' Looks up the RLFO kind by TypZamestnancaSP. An unknown value leaves the employment's current
    ''' kind in place.
    ''' </summary>
    Private Sub NastavDruhRLFO(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, ByVal lSPTypDoh As String)

        Dim ldruhRlfo As tcisDruhRLFO = impuow.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse($"{ tcisDruhRLFO.NameOf_TypZamestnancaSP_ }=?", lSPTypDoh))

        If Not ldruhRlfo Is Nothing Then
            novyPomer.Parametre.DruhRLFO = ldruhRlfo
        End If

    End Sub

    ''' <summary>
    ''' Adds a new base wage item for the given definition code and amount; when the code has no
    ''' definition, nothing is added. Each call creates a new item rather than updating an existing
    ''' one with the same code.
    ''' </summary>
    Private Sub DoplnZakladnuMzdovuPolozku(ByRef luow As UnitOfWorkEcoSun, ByRef lPracovnyPomer As tPamPracovnyPomer, ByVal lMzdovaPolozka As String, ByVal lCiastka As Decimal)

        Dim lMP As tDefiniciaMzdovaPolozka = luow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse($"{ tDefiniciaMzdovaPolozka.NameOf_Kod_ }=?", lMzdovaPolozka))
        If Not lMP Is Nothing Then

            Dim novaZakladna As New tPamMzdove(luow)

            novaZakladna.MzdovaPolozka = lMP
            novaZakladna.Ciastka = lCiastka
            novaZakladna.PamPracovnyPomer = lPracovnyPomer
            ' Every item gets the same fixed valid-from date, independent of the application
            ' period.
            novaZakladna.PlatnostOd = New DateTime(2000, 1, 1)

            novaZakladna.Save()

        End If

    End Sub

    ''' <summary>
    ''' Finds the cost center by number. A missing one is created with a new Guid and the name
    ''' "Stredisko : " followed by the number, so "12" gives "Stredisko : 12".
    ''' </summary>
    Private Sub NastavHospodarskeStredisko(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, ByVal v_stred As String)

        Dim lhs As tHS = impuow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{ tHS.NameOf_Cislo_ }=?", v_stred))

        If lhs Is Nothing Then
            Dim novehs As New tHS(impuow)
            novehs.Oid = Guid.NewGuid
            novehs.Cislo = v_stred
            novehs.Nazov = String.Format("Stredisko : {0}", v_stred)
            lhs = novehs

        End If

        novyPomer.Parametre.HS = lhs

    End Sub
    ''' <summary>
    ''' Set after the first Dispose call so that later calls do nothing.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' Progress channel for the caller. info1 carries the text and info2 the file path when a
    ''' source file is missing; info3 is empty in every call here. infoValue holds the phase code
    ''' and infoPOcet a row count or running position.
    ''' </summary>
    Public Event Informuj(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal infoPOcet As Integer)

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only the adapter from the last stage is disposed here; each stage disposes or drops its
        ' own data set itself.
        If Not Me.disposedValue Then
            If disposing Then

                If Not adapter Is Nothing Then adapter.Dispose()

            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Dispose(True) has already released the adapter, so finalization is suppressed.
        GC.SuppressFinalize(Me)
    End Sub

End Class
End Namespace
