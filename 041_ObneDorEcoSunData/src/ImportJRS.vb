' Imports payroll data from Visual FoxPro DBF tables into the EcoSun XPO object model. Import
' picks a branch from the operation chosen in the constructor, with global logging switched off
' while it runs. Each BWSoft step shown here follows the same path: open the DBF in the PAM
' subfolder through the VFPOLEDB provider, load it into a DataSet, delete the target objects it
' replaces inside a UnitOfWorkEcoSun, then create or update one object per usable row and commit
' after each row. Progress goes out through the Informuj event, whose PercentRead argument is -1
' to announce a phase with its row count, -3 for per-record progress and -2 when a phase finishes.
Imports System.Data
Imports VfpOleDb
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportJRS
    Implements IDisposable
    Public neimportovatZrazky As Boolean = False
    ''' <summary>
    ''' Set once by the constructor and read only by Import to choose which source system to import
    ''' from.
    ''' </summary>
    Dim KtoryImport As enumFunkcieOkna
    ''' <summary>
    ''' Holds the loaded DBF table for the current step; the pay component and family steps both
    ''' load into this field, each replacing the previous DataSet.
    ''' </summary>
    Dim JRSKmen As DataSet
    Dim JRSCiselnik As DataSet
    Dim JRSNahrady As DataSet
    Dim JRSdvz As DataSet
    ''' <summary>
    ''' Shared by all steps and replaced with a new adapter for each table, so it only refers to the
    ''' most recently loaded table.
    ''' </summary>
    Dim adapter As OleDbDataAdapter
    Dim AplikaciaData As AplikaciaData
    ''' <summary>
    ''' Earliest date accepted for import: January 1, five years before the application year, e.g.
    ''' Rok 2024 gives 1.1.2019.
    ''' </summary>
    Public ReadOnly Property ImpDatumMin As Date
        Get
            Return New Date(AplikaciaData.ROT.AppRok.Rok, 1, 1).AddYears(-5)
        End Get
    End Property
    ''' <summary>
    ''' Listeners use PercentRead as a mode flag: -1 starts a phase and NumRecs is the total, -3
    ''' reports one record with NumRecs as the running count, and -2 ends the phase.
    ''' </summary>
    Public Delegate Sub InformujEventHandler(popis As String, DebugInfo As String, Zaznam As String, PercentRead As Integer, NumRecs As Integer)
    Public Event Informuj As InformujEventHandler

    Public Sub New(ByVal lAplikaciadata As AplikaciaData, ByVal in_KtoryImport As enumFunkcieOkna)
        AplikaciaData = lAplikaciadata
        KtoryImport = in_KtoryImport
    End Sub

    ''' <summary>
    ''' Dispatches to the import routine for the configured source; any other KtoryImport value does
    ''' nothing, and the logging flag is left as it was.
    ''' </summary>
    Public Sub Import(ByVal lAdresaWinPAM As String)
        Select Case KtoryImport
            Case enumFunkcieOkna.decImportDataziJRS
                ' Global logging is turned off for the whole import and switched back on once the
                ' routine returns.
                GlobalData.WriteLogGlobal = False
                VykonajImportJRS(lAdresaWinPAM)
                GlobalData.WriteLogGlobal = True
            Case enumFunkcieOkna.decImportDataziSomi
                GlobalData.WriteLogGlobal = False
                VykonajImportSomi(lAdresaWinPAM)
                GlobalData.WriteLogGlobal = True
            Case enumFunkcieOkna.decImportDataziBWSoft
                GlobalData.WriteLogGlobal = False
                VykonajImportBWSoft(lAdresaWinPAM)
                GlobalData.WriteLogGlobal = True
        End Select

    End Sub

    ''' <summary>
    ''' The pay component and average steps keep only rows whose employment contract, found by
    ''' tPamPracovnyPomer.Cislo, already exists. The family step keeps only rows whose employee,
    ''' found by tPamKmen.OSC, already exists. Rows without a match are skipped, so these steps only
    ''' see records created before they run.
    ''' </summary>
    Private Sub VykonajImportBWSoft(ByVal lAdresaWinPAM As String)
        ImportCiselnikovPAM_BWSoft(lAdresaWinPAM)
        KontrolaTOsoba_BWSoft(lAdresaWinPAM)
        ImportPersonalnychUdajovBWSoft(lAdresaWinPAM)
        ImportRodinnyPrislusnikBWSOft(lAdresaWinPAM)
        importMzdovychPoloziekBWSoft(lAdresaWinPAM)
        ImportPriemerNahradyBWSoft(lAdresaWinPAM)
    End Sub

    ''' <summary>
    ''' Rebuilds the imported averages used for wage compensation from priempv.dbf, keyed by
    ''' employment contract, quarter and year.
    ''' </summary>
    Private Sub ImportPriemerNahradyBWSoft(ByVal lAdresaWinPAM As String)
        Dim zdrojovaCesta As String
        Dim JRSNahradySubor As String
        zdrojovaCesta = AddBs(lAdresaWinPAM) & "PAM\"
        JRSNahradySubor = "priempv.dbf"

        ' A missing file is not an error: listeners get a warning and the remaining steps still
        ' run.
        If Not My.Computer.FileSystem.FileExists(zdrojovaCesta & JRSNahradySubor) Then
            RaiseEvent Informuj("Pozor, neexistuje súbor priemerov na náhradu", zdrojovaCesta & JRSNahradySubor, String.Empty, -1, 1)
            Return
        End If

        Dim oleDBconnString As String = "Provider=VFPOLEDB.1;Data Source=" & zdrojovaCesta
        Dim selectString As String = String.Empty
        Using oleDbConn As New OleDbConnection(oleDBconnString)
            oleDbConn.Open()
            ' With Deleted Off, VFP also returns rows marked for deletion; the deleted() column
            ' exposes that mark so the loop can skip those rows itself.
            Dim delOff = New OleDbCommand("Set Deleted Off", oleDbConn)
            delOff.ExecuteNonQuery()
            selectString = String.Format("SELECT deleted() as del_zaznam, priempv.* FROM {0}{1}", zdrojovaCesta, JRSNahradySubor)
            adapter = New OleDbDataAdapter(selectString, oleDbConn)
            JRSNahrady = New DataSet
            adapter.Fill(JRSNahrady, JRSNahradySubor)
            Dim table = JRSNahrady.Tables(JRSNahradySubor)
            RaiseEvent Informuj("Import priemerov na náhradu", String.Empty, String.Empty, -1, table.Rows.Count)
            Dim NumRecs = table.Rows.Count

            Using uowEcosun = New UnitOfWorkEcoSun(AplikaciaData)
                Dim datumOd = Me.DajPlatnostOd(uowEcosun)
                Dim ZoznamPriemerovNaNahradu As New List(Of tPamPriemeryNaNahradu)
                ' Only averages flagged Importovane are removed, so manually entered averages
                ' survive a re-import.
                Dim xpcPriemery = New XPCollectionSun(uowEcosun, GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse($"{NameOf(tPamPriemeryNaNahradu.Importovane)}=?", True))
                If xpcPriemery IsNot Nothing Then
                    ' The matches are copied into a list first, so that deleting does not change
                    ' the collection while it is being enumerated.
                    For Each zam As tPamPriemeryNaNahradu In xpcPriemery
                        ZoznamPriemerovNaNahradu.Add(zam)
                    Next
                    For Each Priemer In ZoznamPriemerovNaNahradu
                        Priemer.Delete()
                        RaiseEvent Informuj("Mazanie priemerov na náhradu", String.Empty, String.Empty, -3, 0)
                    Next
                    ' Deletions are committed before any inserts, so the lookups below cannot find
                    ' averages from the previous import.
                    uowEcosun.CommitChanges()
                End If
                Dim NumRec = 0
                Dim PercentRead = 0
                For Each riadok As DataRow In table.Rows
                    Dim deletedRecord As Boolean = riadok("del_zaznam")
                    If deletedRecord Then
                    Else
                        ' These assignments rely on implicit string conversion; text that is not
                        ' numeric throws InvalidCastException and stops the step. Rows committed
                        ' before that point stay saved.
                        Dim OSC As Integer = riadok("zmluva").ToString.Trim
                        Dim priemer As Decimal = riadok("priemer").ToString.Trim
                        Dim kvartal As Integer = riadok("stvrtrok").ToString.Trim
                        Dim rok As Integer = riadok("rok").ToString.Trim
                        ' A zero average is treated as no data and creates no record.
                        If priemer = 0 Then Continue For
                        Dim PracPomer = uowEcosun.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", OSC))
                        If PracPomer Is Nothing Then Continue For
                        Dim Zamestnanec = riadok("meno").ToString.Trim
                        NumRec += 1
                        RaiseEvent Informuj($"{Zamestnanec}", String.Empty, String.Empty, -3, NumRec)
                        ' Imported averages were deleted above, so a match here is either a
                        ' manually entered average or a row from this same file with the same
                        ' contract, quarter and year. In both cases its Priemer is overwritten,
                        ' and Importovane keeps its old value.
                        Dim Nahrada = uowEcosun.FindObject(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse($"{NameOf(tPamPriemeryNaNahradu.PracPomer)}=? And {NameOf(tPamPriemeryNaNahradu.Kvartal)}=? And {NameOf(tPamPriemeryNaNahradu.Rok)}=?", PracPomer.Oid, kvartal, rok))
                        If Nahrada Is Nothing Then
                            Nahrada = New tPamPriemeryNaNahradu(uowEcosun) With {
                                                                                .PracPomer = PracPomer,
                                                                                .PlatnostOd = datumOd,
                                                                                .Importovane = True,
                                                                                .Rok = rok,
                                                                                .Kvartal = kvartal
                                                                               }
                        End If
                        Nahrada.Priemer = priemer
                        Nahrada.Save()
                        ' Committing per row lets the FindObject above see rows saved earlier in
                        ' the same loop, so duplicate source rows update one object instead of
                        ' creating two.
                        uowEcosun.CommitChanges()
                    End If

                Next

                RaiseEvent Informuj("Import priemerov na náhrady - OK", String.Empty, String.Empty, -2, 0)

            End Using
        End Using
        ' The DataSet is released only after both the unit of work and the connection are closed.
        JRSNahrady.Dispose()
    End Sub

    ''' <summary>
    ''' Replaces all pay components with those from b_zlozka.dbf, mapping each BWSoft component code
    ''' to an EcoSun pay item code. A missing file returns silently and sends no event.
    ''' </summary>
    Private Sub importMzdovychPoloziekBWSoft(ByVal lAdresaWinPAM As String)
        Dim zdrojovaCesta As String
        Dim JRSZlozkySubor As String
        zdrojovaCesta = AddBs(lAdresaWinPAM) & "PAM\"
        JRSZlozkySubor = "b_zlozka.dbf"

        If Not My.Computer.FileSystem.FileExists(zdrojovaCesta & JRSZlozkySubor) Then

            Return
        End If

        Dim oleDBconnString As String = "Provider=VFPOLEDB.1;Data Source=" & zdrojovaCesta
        Dim selectString As String = String.Empty
        Using oleDbConn As New OleDbConnection(oleDBconnString)
            oleDbConn.Open()
            Dim delOff = New OleDbCommand("Set Deleted Off", oleDbConn)
            delOff.ExecuteNonQuery()
            Dim nullOn = New OleDbCommand("Set Null On", oleDbConn)
            nullOn.ExecuteNonQuery()
            selectString = String.Format("Select deleted() As del_zaznam, b_zlozka.* From {0}{1}", zdrojovaCesta, JRSZlozkySubor)
            Dim datumOd As Date = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
            adapter = New OleDbDataAdapter(selectString, oleDbConn)
            JRSKmen = New DataSet
            adapter.Fill(JRSKmen, JRSZlozkySubor)
            Dim table = JRSKmen.Tables(JRSZlozkySubor)
            Dim NumRecs = table.Rows.Count

            Using uowEcosun = New UnitOfWorkEcoSun(AplikaciaData)
                Dim zoznamZlozkeNaVymazanie As New List(Of tPamMzdove)
                ' The collection has no criteria, so every tPamMzdove is deleted, whether or not
                ' it came from an import.
                Dim xpc_tMzdove = New XPCollectionSun(uowEcosun, GetType(tPamMzdove))
                If xpc_tMzdove IsNot Nothing Then
                    For Each zam As tPamMzdove In xpc_tMzdove
                        zoznamZlozkeNaVymazanie.Add(zam)

                    Next
                    For Each zlozka In zoznamZlozkeNaVymazanie
                        zlozka.Delete()
                        RaiseEvent Informuj("Mazanie mzdových zložiek", String.Empty, String.Empty, -3, 0)
                    Next
                    uowEcosun.CommitChanges()
                End If
                Dim zmluva As Integer
                Dim PracPomer As tPamPracovnyPomer
                Dim MzdovaZlozka As tPamMzdove
                Dim typOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim VlastnaOrganizacia = uowEcosun.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                Dim NumRec = 0
                Dim PercentRead = 0
                RaiseEvent Informuj("Import základným mzdových údajov", String.Empty, String.Empty, -1, table.Rows.Count)
                For Each riadok As DataRow In table.Rows
                    Dim deletedRecord As Boolean = riadok("del_zaznam")
                    If deletedRecord Then
                        Continue For
                    Else
                        zmluva = riadok("zmluva").ToString.Trim

                        Dim mzdovyKoddBw = riadok("zlozka").ToString.Trim
                        Dim mzdovaJednoka = riadok("jedn").ToString.Trim
                        PercentRead += 1
                        ' A row is skipped when its component code is empty, its code is 532, its
                        ' contract number is 0 or no employment contract has that number.
                        If String.IsNullOrEmpty(mzdovyKoddBw) Then Continue For
                        If mzdovyKoddBw = "532" Then Continue For
                        If zmluva = 0 Then Continue For
                        ' The contract number from the DBF must equal tPamPracovnyPomer.Cislo; the
                        ' family step matches tPamKmen.OSC instead.
                        PracPomer = uowEcosun.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", zmluva))
                        If PracPomer Is Nothing Then Continue For
                        Dim mzdovyKodNovy As String = String.Empty
                        ' The code is chosen from the component code and, for some codes, the unit
                        ' text. For example, code 531 with unit "€ / mesiac" maps to M0187, and
                        ' any other unit maps to M0187S. Codes not listed are handled like 132:
                        ' M005 for the monthly unit, otherwise M0052. The unit must match the
                        ' trimmed text exactly, including spaces and the euro sign.
                        Select Case mzdovyKoddBw
                            Case "1"
                                mzdovyKodNovy = "M002"
                            Case "5"
                                mzdovyKodNovy = "M003"
                            Case "531", "533"
                                If mzdovaJednoka = "€ / mesiac" Then
                                    mzdovyKodNovy = "M0187"
                                Else
                                    mzdovyKodNovy = "M0187S"
                                End If
                            Case "532"
                            Case "132"
                                If mzdovaJednoka = "€ / mesiac" Then
                                    mzdovyKodNovy = "M005"
                                Else
                                    mzdovyKodNovy = "M0052"
                                End If
                            Case "133"
                                mzdovyKodNovy = "M064"
                            Case Else
                                If mzdovaJednoka = "€ / mesiac" Then
                                    mzdovyKodNovy = "M005"
                                Else
                                    mzdovyKodNovy = "M0052"
                                End If

                        End Select

                        ' FindObject returns Nothing when no pay item definition has this code,
                        ' and the component is then saved without a pay item.
                        Dim newMzdovaPolozka = uowEcosun.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse($"{NameOf(tMzdovePolozky.Kod)}=?", mzdovyKodNovy))

                        MzdovaZlozka = New tPamMzdove(uowEcosun) With {
                                                                       .PamPracovnyPomer = PracPomer
                                                                      }
                        ' tarif is converted implicitly from text; a value that cannot be read as
                        ' a number throws.
                        MzdovaZlozka.Ciastka = riadok("tarif").ToString.Trim
                        ' Dates are parsed with the Slovak culture (day.month.year). A year before
                        ' 1900 is treated as no date and cleared, while text that cannot be parsed
                        ' throws FormatException.
                        MzdovaZlozka.PlatnostOd = Date.Parse(riadok("dat_od").ToString.Trim, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                        If MzdovaZlozka.PlatnostOd.Year < 1900 Then
                            MzdovaZlozka.PlatnostOd = Nothing
                        End If
                        MzdovaZlozka.PlatnostDo = Date.Parse(riadok("dat_do").ToString.Trim, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                        If MzdovaZlozka.PlatnostDo.Year < 1900 Then
                            MzdovaZlozka.PlatnostDo = Nothing
                        End If
                        MzdovaZlozka.MzdovaPolozka = newMzdovaPolozka
                        MzdovaZlozka.Save()
                        ' Each component is committed separately, so a failure partway leaves the
                        ' earlier rows imported and the deleted old components gone.
                        uowEcosun.CommitChanges()


                    End If
                Next
                RaiseEvent Informuj("Import základných mzdových údajov ukončený - OK", String.Empty, String.Empty, -2, 0)

            End Using
        End Using
        JRSKmen = Nothing
        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the family members of employees from DETI.DBF. Each row is attached to the employee
    ''' whose OSC equals the OSOBA column.
    ''' </summary>
    Private Sub ImportRodinnyPrislusnikBWSOft(ByVal lAdresaWinPAM As String)
        Dim zdrojovaCesta As String
        Dim JRSRodinaSubor As String
        zdrojovaCesta = AddBs(lAdresaWinPAM) & "PAM\"
        JRSRodinaSubor = "DETI.DBF"

        If Not My.Computer.FileSystem.FileExists(zdrojovaCesta & JRSRodinaSubor) Then
            Return
        End If

        Dim oleDBconnString As String = "Provider=VFPOLEDB.1;Data Source=" & zdrojovaCesta
        Dim selectString As String = String.Empty
        Using oleDbConn As New OleDbConnection(oleDBconnString)
            oleDbConn.Open()
            ' Unlike the other steps, Deleted is on here, so VFP itself filters out deleted rows
            ' and del_zaznam comes back false for every row returned.
            Dim delOn = New OleDbCommand("Set Deleted on", oleDbConn)
            delOn.ExecuteNonQuery()
            ' The aliases rename the DBF columns to the names the loop reads, e.g. OSOBA to OSC
            ' and odp_dane to rnadan.
            selectString = String.Format("SELECT deleted() as del_zaznam,OSOBA as OSC,MENO as rmeno,DAT_NAR as rdatnar,RODNE_C as rrodcis,PRIEZVI as rpriez,VZTAH as rpomer,ZDR_POST,odp_dane as rnadan,POZNAMKA,DBON_OD,DBON_DO FROM {0}{1}", zdrojovaCesta, JRSRodinaSubor)
            adapter = New OleDbDataAdapter(selectString, oleDbConn)
            JRSKmen = New DataSet
            adapter.Fill(JRSKmen, JRSRodinaSubor)
            Dim table = JRSKmen.Tables(JRSRodinaSubor)
            Dim NumRecs As Integer
            RaiseEvent Informuj("Import rodinných príslušníkov", String.Empty, String.Empty, -1, table.Rows.Count)
            NumRecs = table.Rows.Count

            Using uowEcosun = New UnitOfWorkEcoSun(AplikaciaData)
                Dim zoznamRodinyNaVymazanie As New List(Of tPamRodina)
                ' All family members are deleted, not only imported ones, before the file is read.
                Dim xpc_tRodina = New XPCollectionSun(uowEcosun, GetType(tPamRodina))
                Dim Rodina As tPamRodina
                If xpc_tRodina IsNot Nothing Then
                    For Each clen As tPamRodina In xpc_tRodina
                        zoznamRodinyNaVymazanie.Add(clen)
                    Next
                    For Each clen In zoznamRodinyNaVymazanie
                        clen.Delete()
                        RaiseEvent Informuj("Mazanie rodinných príslušníkov", String.Empty, String.Empty, -3, 0)
                    Next
                    uowEcosun.CommitChanges()
                End If
                Dim NumRec = 0
                Dim PercentRead = 0
                For Each riadok As DataRow In table.Rows
                    Dim deletedRecord As Boolean = riadok("del_zaznam")
                    If deletedRecord Then
                    Else
                        Dim OSC As Integer = riadok("osc").ToString.Trim
                        Dim Kmen = uowEcosun.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.OSC)}=?", OSC))
                        ' Rows whose OSC matches no employee are skipped without a progress event.
                        If Kmen Is Nothing Then Continue For
                        Dim Meno = riadok("rmeno").ToString.Trim
                        Dim Priezvisko = riadok("rpriez").ToString.Trim
                        Dim RodneCislo = IbaCisla(riadok("rrodcis").ToString.Trim)
                        Dim Vztah = "syn"
                        Dim DatumNarodenia = riadok("rdatnar").ToString.Trim
                        Dim DanovyBonus = False
                        Dim ZdravotnePostihnutie = False
                        ' Only the exact value "A" sets the tax bonus or disability flag; anything
                        ' else, including an empty value, leaves it False.
                        If riadok("rnadan").ToString.Trim = "A" Then DanovyBonus = True
                        If riadok("zdr_post").ToString.Trim = "A" Then ZdravotnePostihnutie = True
                        PercentRead += 1
                        RaiseEvent Informuj(Priezvisko & " " & Meno, String.Empty, String.Empty, -3, PercentRead)
                        Dim existujuciClen As tPamRodina = Nothing
                        Dim kmenRodiny As tPamKmen = Kmen
                        If kmenRodiny IsNot Nothing Then
                            ' The match uses the birth number alone, across all employees. Because
                            ' every member was deleted above, a hit can only be an earlier row of
                            ' this file with the same number, including an empty number. That
                            ' row's object is then overwritten and may be moved to another
                            ' employee at PamKmen below.
                            existujuciClen = uowEcosun.FindObject(Of tPamRodina)(CriteriaOperator.Parse($"{NameOf(tPamRodina.RodneCislo)}=?", RodneCislo))
                            If existujuciClen Is Nothing Then
                                Rodina = New tPamRodina(uowEcosun) With {
                                                                         .PamKmen = Kmen,
                                                                         .RodneCislo = RodneCislo
                                                                        }
                            Else
                                Rodina = existujuciClen
                            End If
                            Rodina.DanovyBonus = DanovyBonus
                            Rodina.ZdravotnePostihnutie = ZdravotnePostihnutie
                            ' Bonus dates and the birth date are parsed with the Slovak culture; a
                            ' year before 1900 means no date, and text that cannot be parsed
                            ' throws.
                            Rodina.BonusOd = Date.Parse(riadok("DBON_OD").ToString.Trim, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            If Rodina.BonusOd.Year < 1900 Then Rodina.BonusOd = Nothing
                            Rodina.BonusDo = Date.Parse(riadok("DBON_DO").ToString.Trim, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            If Rodina.BonusDo.Year < 1900 Then Rodina.BonusDo = Nothing
                            Rodina.Meno = Meno
                            Rodina.Priezvisko = Priezvisko
                            Rodina.PamKmen = kmenRodiny
                            Rodina.DatumNarodenia = Date.Parse(DatumNarodenia, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            If Rodina.DatumNarodenia.Year < 1900 Then Rodina.DatumNarodenia = Nothing
                            ' Maps the relationship text to a person type: son and daughter
                            ' spellings become Dieťa, "manžel(ka)" becomes spouse, "druh" and
                            ' "družka" become partner, and any other value falls back to Dieťa.
                            Select Case Vztah
                                Case "dcéra", "DCERA", "Dcera"
                                    Rodina.TypOsoby = enumTypOsoby.Dieťa
                                Case "syn", "Syn", "SYN"
                                    Rodina.TypOsoby = enumTypOsoby.Dieťa
                                Case "manžel(ka)"
                                    Rodina.TypOsoby = enumTypOsoby.Manžel_Manželka
                                Case "druh"
                                    Rodina.TypOsoby = enumTypOsoby.Druh_Družka
                                Case "družka"
                                    Rodina.TypOsoby = enumTypOsoby.Druh_Družka
                                Case Else
                                    Rodina.TypOsoby = enumTypOsoby.Dieťa
                            End Select
                            Rodina.Save()
                        End If
                        ' Committed per row so the birth number lookup above can find members
                        ' saved earlier in this loop.
                        uowEcosun.CommitChanges()
                    End If
                Next

                RaiseEvent Informuj("Import rodinných príslušníkov - OK", String.Empty, String.Empty, -2, 0)

            End Using
        End Using
        JRSKmen.Dispose()
    End Sub


#Region "IDisposable Support"
    ''' <summary>
    ''' Meant to stop repeated Dispose calls from running cleanup twice.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls


#End Region



End Class
