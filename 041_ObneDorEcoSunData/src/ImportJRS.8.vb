' Imports payroll data from a folder of Visual FoxPro tables into the application's persistent
' objects. Each reader opens the folder through the VFP OLE DB provider and loads a whole table
' into a class-level DataSet using the shared adapter field. It then writes rows through a
' UnitOfWorkEcoSun, reporting progress with the Informuj event and committing after every row.
' VykonajImportJRS fixes the order: code lists first, then the employee steps, and only then the
' averages and daily assessment bases, which look up an existing tPamPracovnyPomer by number.
' KtorePole and KontrolaMinusovych translate payroll item codes into signed field-name
' expressions.
Imports VfpOleDb
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data

Partial Public Class ImportJRS
    Implements IDisposable

    ''' <summary>
    ''' Runs the whole import against one source folder in a fixed order. The averages and DVZ steps
    ''' only find employment records that exist by the time they run, so moving them before the
    ''' employee steps would make them skip those rows. The final Informuj call with code 1 is
    ''' raised after every step has returned.
    ''' </summary>
    Private Sub VykonajImportJRS(lAdresaWinPAM As String)
        '1. Import číselníkov z PAM1
        ImportCiselnikovPAMJRS(lAdresaWinPAM)
        '2. Import zamestnancov
        KontrolaTOsobaJRS(lAdresaWinPAM)
        ImportPersonalnychUdajovJRS(lAdresaWinPAM)
        ImportRodinnyPrislusnikJRS(lAdresaWinPAM)
        ImportPriemerNahradyJRS(lAdresaWinPAM)
        importDennyVymeriavaciZakladJRS(lAdresaWinPAM)
        RaiseEvent Informuj("Import ukončený!", String.Empty, String.Empty, 1, 0)
    End Sub

    Private Sub ImportCiselnikovPAMJRS(lAdresaPam As String)
        ImportPracovnychFunkciiJRS(lAdresaPam)
        ImportHospodarskyStrediskJRS(lAdresaPam)
    End Sub

    ''' <summary>
    ''' Loads nemoc.dbf and writes each employee's daily assessment base and related counts onto the
    ''' tPamMzdyVypocet record for the application's current period, creating that record when none
    ''' exists. A missing file is reported with code -1, and the method returns without touching
    ''' data.
    ''' </summary>
    Private Sub importDennyVymeriavaciZakladJRS(lAdresaPam As String)
        Dim lAdresa = AddBs(lAdresaPam)
        Dim DBFSubor As String = "nemoc.dbf"

        If Not My.Computer.FileSystem.FileExists(lAdresa & DBFSubor) Then
            RaiseEvent Informuj("Pozor, neexistuje súbor DVZ", lAdresa & DBFSubor, String.Empty, -1, 1)
            Exit Sub
        End If

        ' Data Source is the folder itself, so the provider opens the .dbf files in it as free
        ' tables; the query below still names the table by its full path.
        Dim lConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresa
        Dim lProgress As String = String.Empty

        Using myOleDbConnection As New OleDbConnection(lConnectionString)
            myOleDbConnection.Open()
            ' Set Deleted Off makes records marked as deleted visible to the query, so deleted()
            ' can be returned for each row and the loop decides for itself to skip them.
            Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", myOleDbConnection)
            command.ExecuteNonQuery()

            Dim sSQL As String = String.Format("SELECT deleted() as del_zaznam, OSC, PRIEZ, MENO, D1, D2, VZNEM, KALD, VDNI, DNI, RDNI, DVZ FROM {0}{1}", lAdresa, DBFSubor)
            ' adapter and JRSdvz are class fields shared with the other import methods; this
            ' DataSet is disposed only after both Using blocks have closed.
            adapter = New OleDbDataAdapter(sSQL, myOleDbConnection)
            JRSdvz = New DataSet
            adapter.Fill(JRSdvz, DBFSubor)

            Dim lDVZtable As DataTable = JRSdvz.Tables(DBFSubor)

            RaiseEvent Informuj("Import DVZ pre nemoc", String.Empty, String.Empty, -1, lDVZtable.Rows.Count)

            Dim lPocetVsetky As Integer = lDVZtable.Rows.Count

            Using lImpUOW As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lPocetPrac As Integer = 0
                Dim lAktual As Integer = 0
                Dim lRok As Integer = (lImpUOW.AplikaciaData.ROT.AppRok.Rok).ToInteger - 1
                Dim lRokAkt As Integer = (lImpUOW.AplikaciaData.ROT.AppRok.Rok).ToInteger
                ' The current period becomes Mesiac and lRokAkt becomes Rok of every
                ' tPamMzdyVypocet touched below.
                Dim lObdobie As Integer = lImpUOW.AplikaciaData.ROT.Obdobie

                For Each row As DataRow In lDVZtable.Rows
                    Dim lZmazane As Boolean = CBool(row.Item("del_zaznam"))

                    If lZmazane Then
                        Continue For
                    End If

                    Dim lOsobneCislo As Integer = 0

                    ' The personal number is whatever IbaCisla returns for the trimmed OSC text;
                    ' blank text leaves it at 0, and the next line skips the row.
                    If Not String.IsNullOrEmpty(row.Item("osc").ToString.Trim) Then lOsobneCislo = IbaCisla(row.Item("osc").ToString.Trim)

                    If lOsobneCislo = 0 Then Continue For

                    ' The trimmed DVZ text is converted implicitly to Decimal. A blank or
                    ' non-numeric value makes the conversion throw, which ends the import with the
                    ' earlier rows already committed; a zero base skips the row.
                    Dim lDVZ As Decimal = row.Item("dvz").ToString.Trim
                    If lDVZ = 0 Then Continue For

                    ' Rows are matched to an existing employment record by its Cislo. Rows whose
                    ' number has no record are skipped without a message and are not counted in
                    ' lAktual.
                    Dim pracPomer = lImpUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracovnyPomer.Cislo)), lOsobneCislo))
                    If pracPomer Is Nothing Then Continue For

                    Dim lMeno As String = row.Item("meno").ToString.Trim
                    Dim lPriezvisko As String = row.Item("priez").ToString.Trim
                    Dim lDatum1Text As String = row.Item("d1").ToString.Trim
                    Dim lDatum1 As Date = Date.MinValue

                    ' Dates are parsed with Slovak culture rules, with the day before the month;
                    ' text the parser rejects throws.
                    If Not String.IsNullOrEmpty(lDatum1Text) Then lDatum1 = Date.Parse(lDatum1Text, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                    Dim lDatum2Text As String = row.Item("d2").ToString.Trim
                    Dim lDatum2 As Date = Date.MinValue

                    If Not String.IsNullOrEmpty(lDatum2Text) Then lDatum2 = Date.Parse(lDatum2Text, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                    Dim lVZnem As Decimal = row.Item("vznem").ToString.Trim
                    Dim lKald As Integer = row.Item("kald").ToString.Trim.ToInteger
                    Dim lVdni As Integer = row.Item("vdni").ToString.Trim.ToInteger
                    Dim lDni As Integer = row.Item("dni").ToString.Trim.ToInteger
                    Dim lRdni As String = row.Item("rdni").ToString.Trim
                    ' lAktual counts only rows that passed every filter, so the last -3 progress
                    ' value can be lower than the -1 total announced earlier.
                    lAktual += 1

                    RaiseEvent Informuj(lPriezvisko & " " & lMeno, String.Empty, String.Empty, -3, lAktual)

                    ' Looks for this employment's calculation record in the current month and
                    ' year. When it is absent, a new one is created with those three keys, so the
                    ' values below always have a target. Running the import again overwrites the
                    ' same record instead of adding another.
                    Dim pamMzdyVypocet = lImpUOW.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Rok)), pracPomer.Oid, lObdobie, lRokAkt))
                    If pamMzdyVypocet Is Nothing Then
                        pamMzdyVypocet = New tPamMzdyVypocet(lImpUOW) With {.PracPomer = pracPomer, .Mesiac = lObdobie, .Rok = lRokAkt}
                    End If

                    ' Only four source columns reach the record: DVZ, KALD, VDNI and VZNEM.
                    pamMzdyVypocet.DennyVymeriavaciZaklad = lDVZ
                    pamMzdyVypocet.KalendarneDniCelkom2 = lKald
                    pamMzdyVypocet.VyluceneKalendarneDni2 = lVdni
                    pamMzdyVypocet.VymeriavaciZaklad2 = lVZnem

                    pamMzdyVypocet.Save()
                    ' Committing inside the loop persists each row on its own, so a failure on a
                    ' later row keeps all the earlier ones.
                    lImpUOW.CommitChanges()
                Next

                RaiseEvent Informuj("Import DVZ - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using

        JRSdvz.Dispose()
    End Sub

    ''' <summary>
    ''' Replaces previously imported tPamPriemeryNaNahradu records with values from dovolenka.dbf,
    ''' all dated by DajPlatnostOd to the first day of the current quarter. Records flagged by an
    ''' earlier import are deleted first. Then one record per matched employment is found or
    ''' created, and its Priemer is set from NAHR_HOD.
    ''' </summary>
    Public Sub ImportPriemerNahradyJRS(lAdresaPam As String)
        Dim lAdresa = AddBs(lAdresaPam)
        Dim DBFSubor As String = "dovolenka.dbf"

        If Not My.Computer.FileSystem.FileExists(lAdresa & DBFSubor) Then
            RaiseEvent Informuj("Pozor, neexistuje súbor priemerov na náhradu", lAdresa & DBFSubor, String.Empty, -1, 1)
            Exit Sub
        End If

        Dim lConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresa
        Dim lProgress As String = String.Empty

        Using myOleDbConnection As New OleDbConnection(lConnectionString)
            myOleDbConnection.Open()
            Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", myOleDbConnection)
            command.ExecuteNonQuery()

            Dim sSQL As String = String.Format("SELECT deleted() as del_zaznam, OSC, RR, PRIEZ, MENO, FMZDY, HMZDA, ODPRH, NAHR_HOD FROM {0}{1}", lAdresa, DBFSubor)
            adapter = New OleDbDataAdapter(sSQL, myOleDbConnection)
            JRSNahrady = New DataSet
            adapter.Fill(JRSNahrady, DBFSubor)

            Dim lPriemery As DataTable = JRSNahrady.Tables(DBFSubor)

            RaiseEvent Informuj("Import priemerov na náhradu", String.Empty, String.Empty, -1, lPriemery.Rows.Count)

            Dim lPocetPriemery As Integer = lPriemery.Rows.Count

            Using lImpUOW As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lPlatnostOd = DajPlatnostOd(lImpUOW)
                Dim lPriemeryImport As New List(Of tPamPriemeryNaNahradu)
                ' Selects every record flagged Importovane; records entered any other way keep the
                ' flag false and survive the deletion below.
                Dim pamPriemeryNaNahraduImportovane = New XPCollectionSun(lImpUOW, GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPriemeryNaNahradu.Importovane)), True))

                'Smazanie importovanych
                If pamPriemeryNaNahraduImportovane IsNot Nothing Then
                    ' The objects are copied into a list first, so deleting them does not change
                    ' the collection while it is being enumerated.
                    For Each pamPriemeryNaNahraduImportovana As tPamPriemeryNaNahradu In pamPriemeryNaNahraduImportovane
                        lPriemeryImport.Add(pamPriemeryNaNahraduImportovana)
                    Next

                    For Each pamPriemeryNaNahraduImportovana In lPriemeryImport
                        pamPriemeryNaNahraduImportovana.Delete()
                        RaiseEvent Informuj("Mazanie priemerov na náhradu", String.Empty, String.Empty, -3, 0)
                    Next
                    ' All deletions are committed together before any row of the file is imported.
                    lImpUOW.CommitChanges()
                End If

                Dim lPocetPrac As Integer = 0
                Dim lAktual As Integer = 0

                For Each row As DataRow In lPriemery.Rows
                    Dim lZmazane As Boolean = CBool(row.Item("del_zaznam"))

                    If lZmazane Then
                        Continue For
                    End If

                    Dim lOsobneCislo As Integer = 0

                    If Not String.IsNullOrEmpty(row.Item("osc").ToString.Trim) Then lOsobneCislo = IbaCisla(row.Item("osc").ToString.Trim)

                    If lOsobneCislo = 0 Then Continue For

                    ' NAHR_HOD is converted implicitly in the same way as DVZ. Rows with a zero
                    ' value are skipped, so their employees get no record for this quarter after
                    ' the deletion above.
                    Dim lNahradaHod As Decimal = row.Item("nahr_hod").ToString.Trim

                    If lNahradaHod = 0 Then Continue For

                    Dim pracPomer = lImpUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracovnyPomer.Cislo)), lOsobneCislo))
                    If pracPomer Is Nothing Then Continue For

                    Dim lMeno As String = row.Item("meno").ToString.Trim
                    Dim lPriezvisko As String = row.Item("priez").ToString.Trim
                    lAktual += 1

                    RaiseEvent Informuj(String.Format("{0} {1}", lPriezvisko, lMeno), String.Empty, String.Empty, -3, lAktual)

                    ' A row that repeats an employee number finds the record the earlier row
                    ' created and overwrites its Priemer, so the last row wins. An existing record
                    ' that was not imported is also updated in place and keeps its Importovane
                    ' value.
                    Dim pamPriemeryNaNahradu = lImpUOW.FindObject(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPamPriemeryNaNahradu.PracPomer), NameOf(tPamPriemeryNaNahradu.PlatnostOd)), pracPomer.Oid, lPlatnostOd))
                    If pamPriemeryNaNahradu Is Nothing Then
                        ' New records are flagged Importovane so the next run deletes them. Rok
                        ' and Kvartal come from the validity date: a date of 1 July gives that
                        ' year and the quarter DajKvartal returns for month 7.
                        pamPriemeryNaNahradu = New tPamPriemeryNaNahradu(lImpUOW) With {.PracPomer = pracPomer, .PlatnostOd = lPlatnostOd, .Importovane = True,
                        .Rok = lPlatnostOd.Year, .Kvartal = DatoveFunkciePAM.DajKvartal(lPlatnostOd.Month)}
                    End If

                    pamPriemeryNaNahradu.Priemer = lNahradaHod
                    pamPriemeryNaNahradu.Save()
                    lImpUOW.CommitChanges()
                Next

                RaiseEvent Informuj("Import priemerov na náhrady - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using

        JRSNahrady.Dispose()
    End Sub

    ''' <summary>
    ''' Vráti platnosť k
    ''' </summary>
    Private Function DajPlatnostOd(impuow As UnitOfWorkEcoSun) As Date
        ' Maps the quarter of the current period to the first day of that quarter in the
        ' application year. If DajKvartal returns 2, the result is 1 April of that year; any value
        ' outside 1 to 4 falls back to 1 January.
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
    ''' Turns a code expression split on '-' into a comma-separated list of signed field names: the
    ''' first part gets '+', each later part gets '-', and each is translated by KtorePole. For
    ''' example, 'M101-M102' gives '+_HrubaMzda, -_SpOdvodZamestnanec'.
    ''' </summary>
    Private Function KontrolaMinusovych(lPolozka As String) As String
        Dim lPlusPolozka As String = String.Empty
        Dim lPlusPolozky() As String = lPolozka.Split("-"c)

        ' Without a '-', Split returns a single element. 'M131' then gives '+_CistyPrijem', while
        ' an empty input or '0' gives just '+', because KtorePole returns an empty name for both.
        If lPlusPolozky.Count > 1 Then
            For i = 0 To lPlusPolozky.Count - 1
                If i = 0 Then
                    lPlusPolozka += "+" & KtorePole(lPlusPolozky(i))
                Else
                    lPlusPolozka += "-" & KtorePole(lPlusPolozky(i))
                End If

                If i < lPlusPolozky.Count - 1 Then lPlusPolozka += ", "
            Next
        Else
            lPlusPolozka += "+" & KtorePole(lPlusPolozky(0))
        End If

        Return lPlusPolozka
    End Function

    ''' <summary>
    ''' Translates a payroll item code into the name of its field, prefixed with an underscore.
    ''' Codes not listed are returned unchanged, and '0' or an empty string yield an empty name. The
    ''' input is not trimmed, so ' M101' with a leading space falls through to Case Else.
    ''' </summary>
    Private Function KtorePole(lPolozka As String) As String
        Dim lNazovPolozka As String = String.Empty

        Select Case lPolozka
            Case "0"
                lNazovPolozka = String.Empty
            Case "M101" 'Hrubá mzda
                lNazovPolozka = "_HrubaMzda"
            Case "M103" '  ' Zdravotné poistenie zamestnanec
                lNazovPolozka = "_ZdravotnePoistenieZamestnanec"
            Case String.Empty
                Exit Select
            Case "M104" '  ' NP odvod zamestnanec
                lNazovPolozka = "_NpOdvodZamestnanec"
            Case "M102" '  ' SP odvod zamestnanec
                lNazovPolozka = "_SpOdvodZamestnanec"
            Case "M1_1022"
                lNazovPolozka = "_IpOdvodZamestnanec"
            Case "M105" '  ' PvN odvod zamestnanec
                lNazovPolozka = "_PvnOdvodZamestnanec"
            Case "M123" '  ' Záloha na daň
                lNazovPolozka = "_Dan"
            Case "M2_123" '  ' Daňový bonus/1
                lNazovPolozka = "_DanovyBonus"
            Case "M2_923" '  ' Daňový bonus
                lNazovPolozka = "_DanOdvod"
            Case "M131" '  ' Čistý príjem
                lNazovPolozka = "_CistyPrijem"
            Case "VYSKADSS1" '  ' nový SOLLATRA zamestnanec
                lNazovPolozka = "_PrispevokSOLLATRA"
            ' Both codes of each such pair map to the same field, so a caller cannot tell from the
            ' result which one was given.
            Case "POIS_P", "POIS_P2"    'Zaplatené poistné
                lNazovPolozka = "_DDSZamestnanec"
            Case "M915" 'Zrážky spolu
                lNazovPolozka = "_ZrazkySpolu"
            Case "M1281" 'Na účet
                lNazovPolozka = "_NaUcet"
            Case "M128" 'Na výplatu
                lNazovPolozka = "_NaVyplatu"
            Case "M107" '  ' Zdravotné poistenie zamestnavateľ
                lNazovPolozka = "_ZdravotnePoistenieZamestnavatel"
            Case "M108" '  ' NP odvod zamestnavatel
                lNazovPolozka = "_NpOdvodZamestnavatel"
            Case "M106" '  ' SP odvod zamestnavatel
                lNazovPolozka = "_SpOdvodZamestnavatel"
            Case "M1_1062" '  ' IP odvod zamestnavatel
                lNazovPolozka = "_IpOdvodZamestnavatel"
            Case "M109" '  ' PvN odvod zamestnavatel
                lNazovPolozka = "_PvnOdvodZamestnavatel"
            Case "M1_1065"
                lNazovPolozka = "_UpOdvodZamestnavatel"
            Case "M1_1063"
                lNazovPolozka = "_GpOdvodZamestnavatel"
            Case "M1_1064"
                lNazovPolozka = "_RfsOdvodZamestnavatel"
            Case "POIS_Z", "POIS_Z2"    'Príspevok zamestnávateľa zmluvné poistné
                lNazovPolozka = "_DDSZamestnavatel"
            Case "M998" 'Vymeriav.láklad ZP pre výpoč. odvodu
                lNazovPolozka = "_VymeriavaciZakladZP"
            Case "M2_VZ197"
                lNazovPolozka = "_VymeriavaciZakladZPDividendy"
            Case "M996" 'Vymeriavací zaklad pre vypoč. odvodu NP
                lNazovPolozka = "_VymerZakladNPZamestnavatel"
            Case "M995" 'Vymeriav.zaklad pre výpoč.odvodu SP
                lNazovPolozka = "_VymerZakladSPZamestnavatel"
            Case "M1_992" 'Vymeriav.zaklad pre výpoč.odvodu IP
                lNazovPolozka = "_VymerZakladIPZamestnavatel"
            Case "M997" 'Vymeriav.zaklad pre výpoč.odvodu PvN
                lNazovPolozka = "_VymerZakladPvNZamestnavatel"
            Case "M1_994" 'Vymeriav.zaklad pre výpoč.odvodu UP
                lNazovPolozka = "_VymerZakladUPZamestnavatel"
            Case "M1_991" 'Vymeriav.zaklad pre výpoč.odvodu GP
                lNazovPolozka = "_VymerZakladGPZamestnavatel"
            Case "M1_993" 'Vymeriav.zaklad pre výpoč.odvodu RFS
                lNazovPolozka = "_VymerZakladRFSZamestnavatel"
            Case "M9123" 'Základ dane z mzdy
                lNazovPolozka = "_ZakladMesacnejDane"
            Case "M972" 'Stravné
                lNazovPolozka = "_Stravne"
            Case "M964" 'Ročné zuctovanie dane
                lNazovPolozka = "_RocneZuctovanieDane"
            Case "M2_964" 'Daňový bonus/1 za predch.rok,zrazane v rocnom ZD
                lNazovPolozka = "_DanovyBonusRZD"
            Case "M2_965" 'Zamestnanecka premia
                lNazovPolozka = "_ZamestnaneckaPremia"
            Case Else
                lNazovPolozka = lPolozka
        End Select

        Return lNazovPolozka
    End Function


    ''' <summary>
    ''' Adds work functions from c60prof.dbf in the MZDY subfolder to the tCisPracFunkciaPam code
    ''' list. Unlike the other readers here, it returns without raising Informuj when the file is
    ''' missing.
    ''' </summary>
    Public Sub ImportPracovnychFunkciiJRS(lAdresaPam As String)
        'importPozicia pri JRS
        Dim lAdresa = AddBs(lAdresaPam) & "MZDY\"

        Dim DBFSubor As String = "c60prof.dbf"

        If Not My.Computer.FileSystem.FileExists(lAdresa & DBFSubor) Then Exit Sub

        Dim lConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresa
        Dim lProgress As String = String.Empty

        Using myOleDbConnection As New OleDbConnection(lConnectionString)
            myOleDbConnection.Open()
            Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", myOleDbConnection)
            command.ExecuteNonQuery()

            Dim sSQL As String = String.Format("Select deleted() As del_zaznam, profesia As kod, popis As popis FROM {0}{1}", lAdresa, DBFSubor)
            adapter = New OleDbDataAdapter(sSQL, myOleDbConnection)
            JRSCiselnik = New DataSet
            adapter.Fill(JRSCiselnik, DBFSubor)

            Dim lFunkcie As DataTable = JRSCiselnik.Tables(DBFSubor)

            Dim lPocetFunkcie As Integer = lFunkcie.Rows.Count

            RaiseEvent Informuj("Import čísleníka pracovných funkcií", String.Empty, String.Empty, -1, lFunkcie.Rows.Count)


            Using lImpUOW As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lCiselnik As tCisPracFunkciaPam = Nothing
                Dim lPocetPrac As Integer = 0
                Dim lAktual As Integer = 0

                For Each row As DataRow In lFunkcie.Rows
                    Dim lKod As String = row.Item("kod").ToString.Trim
                    Dim lPopis As String = row.Item("popis").ToString.Trim
                    ' Every new function gets the THP_zamestnanci category, since the query reads
                    ' no column to derive it from.
                    Dim lKategoria As enumKategoriaCinnostPam = enumKategoriaCinnostPam.THP_zamestnanci

                    lAktual += 1

                    RaiseEvent Informuj("Import číselníka pracovných funkcií", String.Empty, String.Empty, -3, lAktual)

                    ' Only codes not yet present are added; an existing entry keeps its name and
                    ' category even when the file's description differs. Two rows with the same
                    ' code produce one entry, because the first is committed before the second is
                    ' looked up.
                    lCiselnik = lImpUOW.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse("Kod=?", lKod))

                    If lCiselnik Is Nothing Then
                        lCiselnik = New tCisPracFunkciaPam(lImpUOW) With {.Kod = lKod, .Nazov = lPopis, .Kategoria = lKategoria}
                        lCiselnik.Save()
                    End If
                    ' The commit runs for every row, including rows that created nothing.
                    lImpUOW.CommitChanges()
                Next

                RaiseEvent Informuj("Import číselníka pracovných funkcií - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using

        JRSCiselnik.Dispose()
    End Sub

End Class
