' Imports FoxPro DBF tables from a payroll data folder into the XPO database. Each routine first
' checks that its DBF exists, then opens it through the VFP OLE DB provider and issues Set Deleted
' Off. It fills a DataSet through the shared adapter field and then either hands the table to
' NaplnenieCiselnika or walks the rows inside a UnitOfWorkEcoSun, committing after each handled
' row. Progress goes out through the Informuj event as -1 with a row total, -3 with a running
' count, and -2 at the end. The two check routines match people by birth number within the own
' organization, and when no tPamKmen exists they convert a matching tOsoba through
' ZmenTypOsobaNaPamKmen.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class ImportJRS
    Implements IDisposable

    ''' <summary>
    ''' Reads the person number and birth number from PAM\OSOBA.DBF. For every row with a non-empty
    ''' cleaned birth number, it makes sure that a tOsoba of the own organization with that number
    ''' becomes an employee record.
    ''' </summary>
    Private Sub KontrolaTOsoba_BWSoft(ByVal lAdresaWinPAM As String)
        'kontrola na existujuce zaznamy pamkmen -> osoba je zamestnanec
        Dim Lokality As String = AddBs(lAdresaWinPAM) & "PAM\"
        Dim subor As String = "OSOBA.DBF"
        ' A missing file ends the routine quietly, without raising any Informuj event.
        If Not My.Computer.FileSystem.FileExists(Lokality & subor) Then Exit Sub
        Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" & Lokality
        Dim sql As String = String.Empty
        Using oleDbConnection As New VfpOleDb.OleDbConnection(connectionString)
            oleDbConnection.Open()
            ' With deleted rows included, people marked deleted in the DBF are also checked,
            ' because the del_zaznam column is selected but never tested.
            Dim cmd As New VfpOleDb.OleDbCommand("Set Deleted Off", oleDbConnection)
            cmd.ExecuteNonQuery()
            Dim cmdNullOn As New VfpOleDb.OleDbCommand("Set Null On", oleDbConnection)
            cmdNullOn.ExecuteNonQuery()
            sql = String.Format("SELECT deleted() as del_zaznam, osoba as osc, rodne_c as rodcislo FROM {0}{1}", Lokality, subor)
            Dim mesacKumulativneObdobie As New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
            ' adapter and JRSKmen are class fields, so this overwrites whatever an earlier routine
            ' left in them. JRSKmen is disposed before the connection closes.
            adapter = New VfpOleDb.OleDbDataAdapter(sql, oleDbConnection)
            JRSKmen = New DataSet()
            adapter.Fill(JRSKmen, subor)
            Dim dtKmen As DataTable = JRSKmen.Tables(subor)
            Dim pocet = dtKmen.Rows.Count

            Using dbc As New UnitOfWorkEcoSun(AplikaciaData)
                Dim TypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim indexCely As Integer = 0
                Dim pocetPouzite As Integer = 0
                ' -1 announces the start with the total row count. This loop sends no -3 per-row
                ' progress, only the closing -2.
                RaiseEvent Informuj("Kontrola zamestnancov", String.Empty, String.Empty, -1, dtKmen.Rows.Count)

                For Each row As DataRow In dtKmen.Rows
                    Dim kmen As tPamKmen = Nothing
                    ' VB converts the trimmed string to Integer implicitly, so an empty or
                    ' non-numeric osoba value throws InvalidCastException and stops the whole
                    ' check.
                    Dim osc As Integer = row("osc").ToString.Trim
                    Dim rodCislo As String = String.Empty
                    ' The birth number goes through IbaCisla before matching, so the lookup uses
                    ' that output rather than the raw DBF value.
                    rodCislo = IbaCisla(row("rodcislo").ToString.Trim)

                    ' Rows without a birth number are skipped entirely and are not counted in
                    ' pocetPouzite.
                    If String.IsNullOrEmpty(rodCislo) Then
                    Else

                        pocetPouzite += 1

                        ' The parameterised criteria RodneCislo=? And Organizacia.Oid=? limit the
                        ' match to the own organization from global settings. The same birth
                        ' number in another organization does not count as an existing employee.
                        kmen = dbc.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", NameOf(tPamKmen.RodneCislo), NameOf(tPamKmen.Organizacia), NameOf(tOrganizacia.Oid)), {rodCislo, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid}))
                        If kmen Is Nothing Then
                            Dim teleklonos As tOsoba = Nothing
                            teleklonos = dbc.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", NameOf(tOsoba.RodneCislo), NameOf(tOsoba.Organizacia), NameOf(tOrganizacia.Oid)), {rodCislo, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid}))
                            If Not teleklonos Is Nothing Then
                                ' The same unit of work is passed along, so the conversion is
                                ' saved by the CommitChanges that follows.
                                ZmenTypOsobaNaPamKmen(dbc, teleklonos.Oid.ToString)
                                teleklonos = Nothing
                            End If
                        End If
                        ' Committing per row keeps conversions from earlier rows even if a later
                        ' row throws.
                        dbc.CommitChanges()
                    End If
                Next
                RaiseEvent Informuj("Kontrola zamestnancov", String.Empty, String.Empty, -2, 0)
            End Using
            JRSKmen.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Imports cost centres from CIS\STREDIS.DBF and then work functions from PAM\B_FUN.DBF. Each
    ''' step skips itself when its file is missing.
    ''' </summary>
    Private Sub ImportCiselnikovPAM_BWSoft(ByVal lAdresaWinPAM As String)
        ImportHospodarskyStredisk_BWSoft(lAdresaWinPAM)
        ImportHospodarskyPracFunkcii_BWSoft(lAdresaWinPAM)
    End Sub

    ''' <summary>
    ''' Reads hl_hs.dbf directly from the given folder, with no subfolder.
    ''' </summary>
    Private Sub ImportHS_BWSoft(ByVal lAdresaWinPAM As String)
        Dim Lokality As String = AddBs(lAdresaWinPAM)
        Dim subor As String = "hl_hs.dbf"
        If Not My.Computer.FileSystem.FileExists(Lokality & subor) Then Exit Sub
        Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" & Lokality
        Dim sql As String = String.Empty
        Using oleDbConnection As New VfpOleDb.OleDbConnection(connectionString)
            oleDbConnection.Open()
            Dim cmd As New VfpOleDb.OleDbCommand("Set Deleted Off", oleDbConnection)
            cmd.ExecuteNonQuery()
            ' The stredis column is aliased to hs, so the table has the same del_zaznam, hs and
            ' nazov shape that the STREDIS.DBF import passes to NaplnenieCiselnika.
            sql = String.Format("SELECT deleted() as del_zaznam, stredis as hs, nazov as nazov FROM {0}{1}", Lokality, subor)
            adapter = New VfpOleDb.OleDbDataAdapter(sql, oleDbConnection)
            Dim ds As New DataSet()
            adapter.Fill(ds, subor)
            Dim dt As DataTable = ds.Tables(subor)
            Dim pocet = dt.Rows.Count
            NaplnenieCiselnika(dt)
            ds.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Reads hl_funkcie.DBF from the folder root and creates a tCisPracFunkciaPam for each code not
    ''' yet found in the database.
    ''' </summary>
    Private Sub ImportPracFunkciiBWSoft(ByVal lAdresaWinPAM As String)
        Dim Lokality As String = AddBs(lAdresaWinPAM)
        Dim subor As String = "hl_funkcie.DBF"
        If Not My.Computer.FileSystem.FileExists(Lokality & subor) Then Exit Sub
        Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" & Lokality
        Dim sql As String = String.Empty
        Using oleDbConnection As New VfpOleDb.OleDbConnection(connectionString)
            oleDbConnection.Open()
            Dim cmd As New VfpOleDb.OleDbCommand("Set Deleted Off", oleDbConnection)
            cmd.ExecuteNonQuery()
            sql = String.Format("SELECT deleted() as del_zaznam, funkcia as funkcia, nazov as nazov FROM {0}{1}", Lokality, subor)
            adapter = New VfpOleDb.OleDbDataAdapter(sql, oleDbConnection)
            Dim ds As New DataSet()
            adapter.Fill(ds, subor)
            Dim dt As DataTable = ds.Tables(subor)
            Dim pocet = dt.Rows.Count
            RaiseEvent Informuj("Import pracovných funkcií", String.Empty, String.Empty, -1, dt.Rows.Count)
            Using dbc As New UnitOfWorkEcoSun(AplikaciaData)
                Dim index = 0
                Dim pocetPouzite = 0

                For Each row As DataRow In dt.Rows
                    Dim KodN As String = row("funkcia").ToString.Trim
                    pocetPouzite += 1
                    ' -3 reports the running row number after each row, against the -1 total sent
                    ' before the loop.
                    RaiseEvent Informuj("Import pracovných funkcií", String.Empty, String.Empty, -3, pocetPouzite)
                    Dim zv As tCisPracFunkciaPam = Nothing
                    ' The existing record is looked up through the Cislo property with the trimmed
                    ' code, while a new record stores that code in Kod.
                    zv = dbc.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse("Cislo=?", {KodN}))
                    If zv Is Nothing Then
                        zv = New tCisPracFunkciaPam(dbc)
                        zv.Kod = KodN
                        zv.Nazov = row("nazov").ToString.Trim
                        ' Every newly created function gets the THP_zamestnanci category, whatever
                        ' the source row contains.
                        zv.Kategoria = enumKategoriaCinnostPam.THP_zamestnanci
                        zv.Save()
                    End If
                    ' Commits after each row, including rows where nothing was created.
                    dbc.CommitChanges()
                Next
                RaiseEvent Informuj("Import pracovných funkcií - OK", String.Empty, String.Empty, -2, 0)
            End Using
            ds.Dispose()
        End Using

    End Sub

    ''' <summary>
    ''' Reads CIS\STREDIS.DBF and aliases stredisk to hs, so NaplnenieCiselnika gets the same
    ''' columns as in ImportHS_BWSoft.
    ''' </summary>
    Private Sub ImportHospodarskyStredisk_BWSoft(ByVal lAdresaWinPAM As String)
        Dim Lokality As String = AddBs(lAdresaWinPAM) & "CIS\"
        Dim subor As String = "STREDIS.DBF"
        If Not My.Computer.FileSystem.FileExists(Lokality & subor) Then Exit Sub
        Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" & Lokality
        Dim sql As String = String.Empty
        Using oleDbConnection As New VfpOleDb.OleDbConnection(connectionString)
            oleDbConnection.Open()
            Dim cmd As New VfpOleDb.OleDbCommand("Set Deleted Off", oleDbConnection)
            cmd.ExecuteNonQuery()
            sql = String.Format("SELECT deleted() as del_zaznam, stredisk as hs, nazov as nazov FROM {0}{1}", Lokality, subor)
            adapter = New VfpOleDb.OleDbDataAdapter(sql, oleDbConnection)
            Dim ds As New DataSet()
            adapter.Fill(ds, subor)
            Dim dt As DataTable = ds.Tables(subor)
            Dim pocet = dt.Rows.Count

            NaplnenieCiselnika(dt)
            ds.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Reads PAM\B_FUN.DBF and adds each work function code not yet stored in Kod.
    ''' </summary>
    Private Sub ImportHospodarskyPracFunkcii_BWSoft(ByVal lAdresaWinPAM As String)
        Dim Lokality As String = AddBs(lAdresaWinPAM) & "PAM\"
        Dim subor As String = "B_FUN.DBF"
        If Not My.Computer.FileSystem.FileExists(Lokality & subor) Then Exit Sub
        Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" & Lokality
        Dim sql As String = String.Empty
        Using oleDbConnection As New VfpOleDb.OleDbConnection(connectionString)
            oleDbConnection.Open()
            Dim cmd As New VfpOleDb.OleDbCommand("Set Deleted Off", oleDbConnection)
            cmd.ExecuteNonQuery()
            sql = String.Format("SELECT deleted() as del_zaznam, funkcia as funkcia, nazov as nazov FROM {0}{1}", Lokality, subor)
            adapter = New VfpOleDb.OleDbDataAdapter(sql, oleDbConnection)
            Dim ds As New DataSet()
            adapter.Fill(ds, subor)
            Dim dt As DataTable = ds.Tables(subor)
            Dim pocet = dt.Rows.Count
            RaiseEvent Informuj("Import pracovných funkcií", String.Empty, String.Empty, -1, dt.Rows.Count)
            Using dbc As New UnitOfWorkEcoSun(AplikaciaData)
                Dim index = 0
                Dim pocetPouzite = 0

                For Each row As DataRow In dt.Rows
                    Dim KodN As String = row("funkcia").ToString.Trim
                    pocetPouzite += 1
                    RaiseEvent Informuj("Import pracovných funkcií", String.Empty, String.Empty, -3, pocetPouzite)
                    Dim zv As tCisPracFunkciaPam = Nothing
                    ' The criteria name comes from NameOf(tCisPracFunkciaPam.Kod), so the lookup
                    ' and the new record use the same property.
                    zv = dbc.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCisPracFunkciaPam.Kod)), {KodN}))
                    If zv Is Nothing Then
                        zv = New tCisPracFunkciaPam(dbc)
                        zv.Kod = KodN
                        zv.Nazov = row("nazov").ToString.Trim
                        zv.Kategoria = enumKategoriaCinnostPam.THP_zamestnanci
                        zv.Save()
                    End If
                    ' Because each row is committed, a code repeated later in the file is found in
                    ' the database and not created twice. The name from its first occurrence is
                    ' kept.
                    dbc.CommitChanges()
                Next
                RaiseEvent Informuj("Import pracovných funkcií - OK", String.Empty, String.Empty, -2, 0)
            End Using
            ds.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' The order is code lists, then the person-to-employee check, then personal data.
    ''' </summary>
    Private Sub VykonajImportSomi(ByVal lAdresaWinPAM As String)
        ImportCiselnikovSomi(lAdresaWinPAM)
        KontrolaOsobaZamestnanecSomi(lAdresaWinPAM)
        ImportPersonalnychUdajovSomi(lAdresaWinPAM)
    End Sub

    Private Sub ImportCiselnikovSomi(ByVal lAdresaPam As String)
        'v systeme Pokus neimportujeme ciselniky Somi
    End Sub

    ''' <summary>
    ''' Joins data\ludia.DBF with pamkmn and rks for the application's current period. Each person
    ''' with a birth number who has no employee record in the own organization is then converted
    ''' from tOsoba.
    ''' </summary>
    Public Sub KontrolaOsobaZamestnanecSomi(ByVal lAdresaPam As String)
        'kontrola na existujuce zaznamy pamkmen -> osoba je zamestnanec
        Dim Lokality As String = AddBs(lAdresaPam) & "data\"
        Dim subor As String = "ludia.DBF"
        If Not My.Computer.FileSystem.FileExists(Lokality & subor) Then Exit Sub
        Dim connectionString As String = "Provider=VFPOLEDB.1;Data Source=" & Lokality
        Dim sql As String = String.Empty
        Using oleDbConnection As New VfpOleDb.OleDbConnection(connectionString)
            oleDbConnection.Open()
            Dim cmd As New VfpOleDb.OleDbCommand("Set Deleted Off", oleDbConnection)
            cmd.ExecuteNonQuery()
            Dim cmdNullOn As New VfpOleDb.OleDbCommand("Set Null On", oleDbConnection)
            ' The period and year from ROT choose which monthly cumulative rows of pamkmn and rks
            ' take part in the join.
            Dim obdobie As Integer = AplikaciaData.ROT.Obdobie
            Dim rok As Integer = AplikaciaData.ROT.AppRok.Rok.ToInteger()
            cmdNullOn.ExecuteNonQuery()
            ' The WHERE conditions on km and rks columns drop people without matching rows, even
            ' though the joins are LEFT JOINs. For example, with obdobie 3 and rok R, only pamkmn
            ' and rks rows for month 3 of year R are kept. The employment end date must fall on or
            ' after January 1 of R, or be empty. Of all the selected columns, this routine reads
            ' only oscisl and rodnec.
            sql = String.Format("SELECT l.krmeno,l.priezv,l.atitul,l.ztitul,l.rodpri,l.dtnaro,l.rodnec,l.dtnaro as datnarod,l.mstnar as mnarod,l.stnaro,l.rostav,l.tpulic,
		                                    l.tp_cis as orientac,l.tpsupc as supisne,l.tp_psc as psc,l.tpmest as obec,l.tpstat as stat,l.statpr as statprisl,l.chprap,l.kodpoi,l.mobil,l.ddoch2,
                                            km.stvykp,km.oscisl,km.utvarp as utvarp,km.dtvzpv as zaciatok,km.zaktyp,km.dtodch as koniec,km.skdoba,km.kateg1,km.tpcsta as uvazokzp,km.tpcind as uvazoksku,km.vykfun,
                                            km.zosdov,km.dondov,km.doddov,km.dkrdov,km.dcrdov+km.dcrdst as dovcerp,km.np_dvz,km.kodokr,km.spicpv as icpv,km.mvpkod,km.oop_od,km.oop_do,km.meskum,
                                            km.rokkum,rks.tarifm,rks.hodpzp as priemnah,rks.casmzd,rks.brutto,rks.nczakl,rks.typzecc,rks.typzecn 
                                    FROM {0}/{1} as l 
                                    LEFT JOIN {0}/pamkmn as km ON km.rodnec = l.rodnec 
                                    LEFT JOIN {0}/rks ON rks.oscisl = km.oscisl 
                                    WHERE km.meskum = {2} AND km.rokkum={3} AND (km.dtodch >= DATE({3},1,1) OR EMPTY(km.dtodch)) AND rks.meszaz={2} AND rks.rokzaz={3}", Lokality, subor, obdobie, rok)

            Dim mesacKumulativneObdobie As New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
            adapter = New VfpOleDb.OleDbDataAdapter(sql, oleDbConnection)
            JRSKmen = New DataSet()
            ' The joined result is stored under the table name ludia.DBF, and it is read back
            ' under that name.
            adapter.Fill(JRSKmen, subor)
            Dim dtKmen As DataTable = JRSKmen.Tables(subor)
            Dim pocet = dtKmen.Rows.Count

            Using dbc As New UnitOfWorkEcoSun(AplikaciaData)
                Dim TypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim indexCely As Integer = 0
                Dim pocetPouzite As Integer = 0
                RaiseEvent Informuj("Kontrola osoba - zamestnanec", String.Empty, String.Empty, -1, dtKmen.Rows.Count)

                For Each row As DataRow In dtKmen.Rows
                    Dim kmen As tPamKmen = Nothing
                    ' The personal number comes from pamkmn. The implicit Integer conversion
                    ' throws if that value is not numeric.
                    Dim osc As Integer = row("oscisl").ToString.Trim
                    Dim rodCislo As String = String.Empty
                    ' Unlike the BWSoft check, the birth number is only trimmed, not passed
                    ' through IbaCisla. It must therefore match the stored RodneCislo exactly.
                    rodCislo = row("rodnec").ToString.Trim

                    If String.IsNullOrEmpty(rodCislo) Then
                    Else

                        pocetPouzite += 1
                        ' Same own-organization criteria as in the BWSoft check. Only a missing
                        ' tPamKmen leads on to the tOsoba lookup.
                        kmen = dbc.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", NameOf(tPamKmen.RodneCislo), NameOf(tPamKmen.Organizacia), NameOf(tOrganizacia.Oid)), {rodCislo, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid}))
                        If kmen Is Nothing Then
                            Dim teleklonos As tOsoba = Nothing
                            teleklonos = dbc.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", NameOf(tOsoba.RodneCislo), NameOf(tOsoba.Organizacia), NameOf(tOrganizacia.Oid)), {rodCislo, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid}))

                            If Not teleklonos Is Nothing Then
                                ZmenTypOsobaNaPamKmen(dbc, teleklonos.Oid.ToString)
                                teleklonos = Nothing
                            End If
                        End If
                        ' Commits after each row that has a birth number, so conversions already
                        ' made survive a failure in a later row.
                        dbc.CommitChanges()
                    End If
                Next
            End Using
            JRSKmen.Dispose()
        End Using
    End Sub
End Class
