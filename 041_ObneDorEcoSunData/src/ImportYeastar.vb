' Imports call-detail records from a Yeastar PBX's MySQL "cdr" database into EcoSun tHovor
' objects, and can also test that connection. ImportHovorov takes a MySQL named lock on its own
' non-pooled EcoSun connection and reads CDR rows starting 15 minutes before the last stored time.
' It maps new rows through NamapujHovor and PriradCislo, then saves them and the advanced
' timestamp in one explicit transaction. Before committing, it re-checks lock ownership, every
' call id and the stored time. YeastarImportMySqlProvider stops that connection from reconnecting,
' because a new session would not hold the lock.
Option Strict Off

Imports System.Data
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data

Public Class ImportYeastar

    Private oAplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Minutes re-read before the last stored record time; calls already imported in that window
    ''' are skipped by call id, so a stored time of 10:30 makes the next run read from 10:15.
    ''' </summary>
    Private Const PrekryvImportuMinuty As Integer = 15
    Private Const NazovZamkuSql As String = "CONCAT('EcoSun.YeastarImport.', SHA1(LOWER(DATABASE())))"
    ''' <summary>
    ''' Joins uniqueid, destination and timestamp into the call id built in NacitajRiadok.
    ''' </summary>
    Private Const YEASTAR_ID_ODDELOVAC As String = "|"

    Public Sub New(AplikaciaData As AplikaciaDataEcosun)

        oAplikaciaData = AplikaciaData

    End Sub

    ''' <summary>
    ''' Leaves oAplikaciaData unset; ImportHovorov assigns it, but OtestujPripojenie needs the other
    ''' constructor because ZostavConnectionString reads the field.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Otestuje pripojenie na CDR databázu Yeastar z Nastavení (údaje z Global).
    ''' </summary>
    Public Function OtestujPripojenie(ByRef chybaText As String) As Boolean

        ' Cleared first so a True result always comes with an empty message.
        chybaText = String.Empty

        Dim connStr As String = ZostavConnectionString()
        ' An empty string means no Yeastar URL is configured.
        If String.IsNullOrEmpty(connStr) Then

            chybaText = "Nie sú vyplnené prihlasovacie údaje k Yeastar CDR databáze."

            Return False

        End If

        Try

            Dim dataLayer As IDataLayer = XpoDefault.GetDataLayer(connStr, AutoCreateOption.SchemaAlreadyExists)
            Using uow As UnitOfWork = New UnitOfWork(dataLayer)

                ' A trivial query forces a real round trip, so a bad host, port or credentials
                ' surface here as an exception whose message is returned.
                uow.ExecuteQuery("SELECT 1")

            End Using

            Return True

        Catch ex As Exception

            chybaText = ex.Message

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Načíta nové záznamy hovorov z Yeastar ústredne a vytvorí tHovor objekty v EcoSun databáze.
    ''' </summary>
    Public Sub ImportHovorov(lAplikaciaData As AplikaciaDataEcosun, splashVisibility As Boolean)

        ' Stored for the helper methods, which all read the field.
        oAplikaciaData = lAplikaciaData

        Dim connStr As String = ZostavConnectionString()
        If String.IsNullOrEmpty(connStr) Then

            ' Without a configured Yeastar URL the import is skipped silently.
            Return

        End If

        ' The data layer wraps one open connection; the named lock belongs to that MySQL session,
        ' so every lock query and every write below must go through it.
        Using importDataLayer As SimpleDataLayerSun = VytvorImportDataLayer()
            Dim connection As IDbConnection = importDataLayer.ConnectionSun
            Dim lockAcquired As Boolean = False
            Dim splashInitialized As Boolean = False
            ' Set when an exception leaves the Try; cleanup then swallows its own errors so the
            ' original exception propagates, while on success cleanup errors still surface.
            Dim upspesnyImportLockGuard As Boolean = False

            Try

                ' Timeout 0 means no waiting: 1 is acquired, 0 means another session is importing
                ' into the same database, and NULL means an error.
                Dim lockResultRaw As Object = VykonajZamokSql(connection, "SELECT GET_LOCK(CONCAT('EcoSun.YeastarImport.', SHA1(LOWER(DATABASE()))), 0)")
                If lockResultRaw Is Nothing OrElse Convert.IsDBNull(lockResultRaw) Then
                    Throw New InvalidOperationException("Nepodarilo sa získať zámok importu Yeastar.")
                End If
                Select Case Convert.ToInt32(lockResultRaw)
                    Case 0
                        ' Another import is running; returning here still runs Finally, which
                        ' skips the release because lockAcquired is False.
                        Return
                    Case 1
                        lockAcquired = True
                    Case Else
                        Throw New InvalidOperationException("Neočakávaný výsledok zámku importu Yeastar.")
                End Select

                Dim nacitavacUow = New UnitOfWorkEcoSun(importDataLayer)
                nacitavacUow.AplikaciaData = oAplikaciaData
                ' Optimistic locking with exceptions makes a concurrent change to the settings
                ' record fail this import instead of being overwritten.
                nacitavacUow.LockingOption = LockingOption.Optimistic
                nacitavacUow.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.ThrowException
                nacitavacUow.OdmietnutZlucenieKonfliktov = True
                Using uow As UnitOfWorkEcoSun = nacitavacUow

                    ' Načítanie nastavení
                    Dim nastaveniaGlobal As tNastaveniaEcoSunGlobal = uow.FindObjectByOid(Of tNastaveniaEcoSunGlobal)(oAplikaciaData.Nastavenia.Global.Oid, False)
                    ' The settings are reloaded into this unit of work so the timestamp is saved
                    ' through the import session; a missing record ends the import, and Finally
                    ' still releases the lock.
                    If nastaveniaGlobal Is Nothing Then Return

                    Dim posledny As Date = nastaveniaGlobal.YeastarCdrPoslednyNacitanyZaznam

                    ' Guards against underflow: for a never-set timestamp AddMinutes would throw,
                    ' so the whole table is read from Date.MinValue.
                    Dim odDatumu As Date = If(posledny < Date.MinValue.AddMinutes(PrekryvImportuMinuty), Date.MinValue, posledny.AddMinutes(-PrekryvImportuMinuty))

                    ' Načítanie nových záznamov z Yeastar CDR DB
                    Dim zoznamHovorov As List(Of YeastarCdrZaznam) = NacitajZaznamyZYeastara(connStr, odDatumu)

                    ' Nothing to import; no splash or transaction is started.
                    If zoznamHovorov.Count = 0 Then Return

                    ' Vytvorenie tHovor objektov v EcoSun databáze
                    If splashVisibility Then

                        oAplikaciaData.odkazAplikaciaWin.SplashInit(zoznamHovorov.Count, "Import histórie hovorov z ústredne Yeastar", "Import hovorov", String.Empty)

                        ' Remembered so Finally closes the splash only when it was opened.
                        splashInitialized = True

                    End If

                    ' One explicit transaction spans the new calls and the timestamp; the
                    ' CommitChanges calls below only flush into it until
                    ' ExplicitCommitTransaction.
                    uow.ExplicitBeginTransaction(IsolationLevel.ReadCommitted)
                    Try

                        ' Returns the latest call time among newly created calls, never earlier
                        ' than posledny.
                        Dim najnovsiDatum As Date = UlozNoveHovory(uow, zoznamHovorov, posledny, splashVisibility)

                        Dim lockOwnershipRaw As Object = VykonajZamokSql(connection, "SELECT IS_USED_LOCK(CONCAT('EcoSun.YeastarImport.', SHA1(LOWER(DATABASE())))) = CONNECTION_ID()")
                        ' IS_USED_LOCK(...) = CONNECTION_ID() yields 1 only while this session
                        ' holds the lock; NULL (lock free) or 0 (held elsewhere) aborts before
                        ' anything is flushed.
                        If lockOwnershipRaw Is Nothing OrElse Convert.IsDBNull(lockOwnershipRaw) OrElse Convert.ToInt32(lockOwnershipRaw) <> 1 Then
                            Throw New InvalidOperationException("Spojenie stratilo zámok importu Yeastar. Import nebol uložený.")
                        End If

                        ' Flushes the new tHovor rows into the open transaction.
                        uow.CommitChanges()

                        ' Obojsmerné overenie pred posunom času: každý hovor aj aktuálny
                        ' globálny čas v čerstvých UoW.
                        Dim overovaciUow As New UnitOfWorkEcoSun(importDataLayer)
                        ' The checking units of work use the same data layer and connection, so
                        ' they read rows flushed inside the still-open transaction.
                        overovaciUow.AplikaciaData = oAplikaciaData
                        Using overenie As UnitOfWorkEcoSun = overovaciUow

                            ' Each distinct call id must be found, deleted objects included; one
                            ' missing id rolls back the whole import.
                            For Each callId As String In zoznamHovorov.Select(Function(z) z.CallId).Distinct(StringComparer.Ordinal)

                                If overenie.FindObject(Of tHovor)(CriteriaOperator.Parse("YeastarCallId = ?", callId), True) Is Nothing Then

                                    Throw New InvalidOperationException("Nie všetky hovory importu Yeastar boli uložené.")

                                End If

                            Next

                        End Using

                        ' The timestamp advances only after every call was confirmed, so a failed
                        ' import leaves it unchanged and the rows are read again next time.
                        AktualizujPosledneNacitanie(uow, nastaveniaGlobal, najnovsiDatum)

                        ' Po commite: nastavenia potvrdené
                        Dim overNastavenieUow As New UnitOfWorkEcoSun(importDataLayer)
                        overNastavenieUow.AplikaciaData = oAplikaciaData
                        Using overenieNastavenia As UnitOfWorkEcoSun = overNastavenieUow

                            Dim ulozeneNastavenia As tNastaveniaEcoSunGlobal = overenieNastavenia.FindObjectByOid(Of tNastaveniaEcoSunGlobal) _
                                (nastaveniaGlobal.Oid, False)

                            ' The stored value must equal najnovsiDatum; since UlozNoveHovory
                            ' never returns an earlier time, an unchanged timestamp also passes.
                            If ulozeneNastavenia Is Nothing OrElse ulozeneNastavenia.YeastarCdrPoslednyNacitanyZaznam <> najnovsiDatum Then

                                Throw New InvalidOperationException("Čas posledného importu Yeastar nebol uložený.")

                            End If

                        End Using

                        ' Makes the calls and the timestamp durable together.
                        uow.ExplicitCommitTransaction()

                    Catch
                        Try
                            ' Rollback errors are ignored so the original exception is rethrown.
                            uow.ExplicitRollbackTransaction()
                        Catch
                        End Try
                        Throw
                    End Try

                End Using

            Catch
                upspesnyImportLockGuard = True
                Throw
            Finally
                Try

                    ' Splash errors are swallowed only when the import already failed.
                    If splashInitialized Then oAplikaciaData.odkazAplikaciaWin.SplashClose()

                Catch ex As Exception When upspesnyImportLockGuard

                Finally
                    Try

                        ' Released only if this session acquired it and is still open, because
                        ' VykonajZamokSql throws on a closed connection.
                        If lockAcquired AndAlso connection.State = ConnectionState.Open Then
                            Try
                                VykonajZamokSql(connection, "SELECT RELEASE_LOCK(CONCAT('EcoSun.YeastarImport.', SHA1(LOWER(DATABASE()))))")
                            Catch ex As Exception When upspesnyImportLockGuard
                            End Try
                        End If

                    Finally
                        ' Closing the non-pooled connection ends the MySQL session, which also
                        ' frees the named lock if the release did not run.
                        connection.Dispose()
                    End Try
                End Try
            End Try

        End Using

    End Sub

    ''' <summary>
    ''' Overridable so another data layer can be supplied; this version requires a MySQL target
    ''' because the import relies on GET_LOCK.
    ''' </summary>
    Protected Overridable Function VytvorImportDataLayer() As SimpleDataLayerSun

        If oAplikaciaData.SQLEngine <> eSQLEngineType.MySQL Then

            Throw New NotSupportedException("Súbežný import Yeastar vyžaduje cieľovú databázu MySQL.")

        End If

        Dim builder As New DbConnectionStringBuilder With {
            .ConnectionString = oAplikaciaData.SpolocneAppData.ConnectStringSun
        }
        ' XpoProvider is an XPO-only key that the MySQL driver's connection string does not take.
        builder.Remove("XpoProvider")
        ' Without pooling each import gets its own session, and disposing the connection ends it
        ' instead of returning it to a pool with the lock still held.
        builder("Pooling") = False

        Dim connection As IDbConnection = MySqlConnectionProvider.CreateConnection(builder.ConnectionString)
        Try

            connection.Open()

            Return New SimpleDataLayerSun(oAplikaciaData.DictionarySun, New YeastarImportMySqlProvider(connection))

        Catch

            ' A failed Open or provider construction must not leak the connection; on success the
            ' data layer owns it.
            connection.Dispose()

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Vykoná príkaz zámku na spojení, s ktorým bol získaný zámok; spojenie musí byť stále otvorené.
    ''' </summary>
    Private Shared Function VykonajZamokSql(spojenie As IDbConnection, sql As String) As Object

        ' Lock statements run directly on the raw connection, outside XPO; a closed connection
        ' means the session and its lock are gone, so it fails instead of reopening.
        If spojenie.State <> ConnectionState.Open Then

            Throw New InvalidOperationException("Spojenie importu Yeastar bolo prerušené.")

        End If

        Using command As IDbCommand = spojenie.CreateCommand

            command.CommandText = sql

            ' Each lock query returns one scalar, such as 1 or 0 from GET_LOCK, or NULL.
            Return command.ExecuteScalar()

        End Using

    End Function

    ''' <summary>
    ''' Overridable so the CDR source can be replaced; it opens its own XPO data layer on the
    ''' Yeastar database, separate from the import connection.
    ''' </summary>
    Protected Overridable Function NacitajZaznamyZYeastara(connStr As String, odDatumu As Date) As List(Of YeastarCdrZaznam)

        Dim result As New List(Of YeastarCdrZaznam)

        Using dataLayer As IDataLayer = XpoDefault.GetDataLayer(connStr, AutoCreateOption.SchemaAlreadyExists)

            Using uow As UnitOfWork = New UnitOfWork(dataLayer)

                ' Column order must match the indexes read in NacitajRiadok; ascending time order
                ' puts the newest record last.
                Dim sql As String = "SELECT uniqueid, datetime, src, dst, calltype, disposition, duration, billable " & _
                                    "FROM cdr " & _
                                    "WHERE datetime >= ? " & _
                                    "ORDER BY datetime ASC"

                ' datetime >= odDatumu includes the overlap window, so already imported rows come
                ' back and are filtered by call id later.
                Dim data As SelectedData = uow.ExecuteQuery(sql, New QueryParameterCollection(New OperandValue(odDatumu)))

                For Each row As SelectStatementResultRow In data.ResultSet(0).Rows

                    result.Add(NacitajRiadok(row))

                Next

            End Using

        End Using

        Return result

    End Function

    ''' <summary>
    ''' Creates a tHovor for each record whose call id is neither repeated in the batch nor already
    ''' stored, and returns the latest call time among the created ones, starting from posledny.
    ''' </summary>
    Private Function UlozNoveHovory(uow As UnitOfWorkEcoSun, zoznamHovorov As List(Of YeastarCdrZaznam),
                                    posledny As Date, splashVisibility As Boolean) As Date

        Dim novyPosledny As Date = posledny
        Dim spracovaneId As New HashSet(Of String)(StringComparer.Ordinal)
        Dim pocet As Integer = 0

        For Each zaznam As YeastarCdrZaznam In zoznamHovorov

            ' Counts every record, skipped ones too, so the progress bar reaches the total.
            pocet += 1

            If splashVisibility Then

                oAplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format("Hovor zo dňa {0} ({1} z {2})", zaznam.CallTime.ToString(), pocet, zoznamHovorov.Count), String.Empty, pocet)

            End If

            ' Drops repeats within this batch, which are not stored yet and so cannot be found by
            ' the lookup below.
            If Not spracovaneId.Add(zaznam.CallId) Then Continue For

            ' Already imported, for example from the overlap window; such a record does not move
            ' the timestamp.
            If uow.FindObject(Of tHovor)(CriteriaOperator.Parse("YeastarCallId = ?", zaznam.CallId)) IsNot Nothing Then
                Continue For
            Else

                Dim hovor As New tHovor(uow)

                If uow.DajOpravnenieAgendaN(hovor, GetType(tHovor)) = eOpravnenieAgendaUzivatelPZ.Pridat Then

                    Throw New InvalidOperationException("Nemáte oprávnenie importovať nové hovory Yeastar.")

                End If

                ' Mapping must run before PriradCislo because it sets SooLine.
                NamapujHovor(hovor, zaznam)
                PriradCislo(uow, hovor.SooLine, hovor)

            End If

            ' Example: posledny 10:30 and new calls at 10:35 and 10:32 give 10:35.
            If zaznam.CallTime > novyPosledny Then

                novyPosledny = zaznam.CallTime

            End If

        Next

        Return novyPosledny

    End Function

    ''' <summary>
    ''' Moves the stored timestamp only forward and flushes the settings, with the settings change
    ''' log suppressed.
    ''' </summary>
    Private Sub AktualizujPosledneNacitanie(uow As UnitOfWorkEcoSun, nastavenia As tNastaveniaEcoSunGlobal, najnovsiDatum As Date)

        If najnovsiDatum > nastavenia.YeastarCdrPoslednyNacitanyZaznam Then

            ' Checked only when the value would change.
            If nastavenia.ZakazanySave Then

                Throw New InvalidOperationException("Nemáte oprávnenie uložiť čas posledného importu Yeastar.")

            End If

            nastavenia.YeastarCdrPoslednyNacitanyZaznam = najnovsiDatum

        End If

        Dim povodnyWriteLog As Boolean = nastavenia.WriteLog
        Try

            ' Disabled for this commit and restored in Finally even if the commit throws.
            nastavenia.WriteLog = False
            uow.CommitChanges()

        Finally

            nastavenia.WriteLog = povodnyWriteLog

        End Try

    End Sub

    ''' <summary>
    ''' An empty result means no Yeastar URL is set, and callers treat it as not configured; port 0
    ''' selects the overload without a port, and the database is always cdr.
    ''' </summary>
    Private Function ZostavConnectionString() As String

        Dim nastaveniaGlobal As tNastaveniaEcoSunGlobal = oAplikaciaData.Nastavenia.Global

        If String.IsNullOrEmpty(nastaveniaGlobal.YeastarCdrUrl) Then Return String.Empty

        If nastaveniaGlobal.YeastarCdrPort = 0 Then
            Return MySqlConnectionProvider.GetConnectionString(nastaveniaGlobal.YeastarCdrUrl,
                                                               nastaveniaGlobal.YeastarCdrMeno,
                                                               nastaveniaGlobal.YeastarCdrHeslo,
                                                               "cdr")
        End If

        Return MySqlConnectionProvider.GetConnectionString(nastaveniaGlobal.YeastarCdrUrl,
                                                           CInt(nastaveniaGlobal.YeastarCdrPort),
                                                           nastaveniaGlobal.YeastarCdrMeno,
                                                           nastaveniaGlobal.YeastarCdrHeslo,
                                                           "cdr")

    End Function

    Private Function NacitajRiadok(row As SelectStatementResultRow) As YeastarCdrZaznam

        ' TryCast to Object with ?. turns a Nothing value into an empty string; the date and the
        ' two integers have no such fallback, so a NULL there makes CDate or CInt throw and the
        ' import fails.
        Dim uniqueId As String = If(TryCast(row.Values(0), Object)?.ToString(), String.Empty)
        Dim zaznam As New YeastarCdrZaznam With {
            .CallTime = CDate(row.Values(1)),
            .Src = If(TryCast(row.Values(2), Object)?.ToString(), String.Empty),
            .Dst = If(TryCast(row.Values(3), Object)?.ToString(), String.Empty),
            .CallType = If(TryCast(row.Values(4), Object)?.ToString(), String.Empty),
            .Disposition = If(TryCast(row.Values(5), Object)?.ToString(), String.Empty),
            .Duration = CInt(row.Values(6)),
            .Billable = CInt(row.Values(7))
        }
        ' The id adds destination and a 14-digit yyyyMMddHHmmss timestamp to uniqueid, for example
        ' "U1|101|" plus the timestamp, so rows sharing a uniqueid but differing in destination or
        ' time stay distinct.
        zaznam.CallId = String.Join(YEASTAR_ID_ODDELOVAC, uniqueId, zaznam.Dst, zaznam.CallTime.ToString("yyyyMMddHHmmss"))

        Return zaznam

    End Function

    ''' <summary>
    ''' Line is the local extension side and SooLine the other party, chosen per call type; Way gets
    ''' a short code per type, and "INE" covers unknown types.
    ''' </summary>
    Private Sub NamapujHovor(hovor As tHovor, zaznam As YeastarCdrZaznam)

        hovor.WriteLog = False

        hovor.YeastarCallId = zaznam.CallId
        hovor.Datum = zaznam.CallTime
        ' Billable seconds become talk time and the rest of Duration becomes ring time, clamped at
        ' zero; duration 45 and billable 30 give 30 s talk and 15 s ring.
        hovor.CallTime = TimeSpan.FromSeconds(zaznam.Billable)
        hovor.RingTime = TimeSpan.FromSeconds(Math.Max(0, zaznam.Duration - zaznam.Billable))

        Select Case zaznam.CallType.ToUpper()

            Case "OUTBOUND"

                hovor.Way = "OUT"
                hovor.Line = zaznam.Src
                hovor.SooLine = VytiahniKlapku(zaznam.Dst)

            Case "INBOUND"

                hovor.Way = "IN"
                hovor.Line = VytiahniKlapku(zaznam.Dst)
                hovor.SooLine = zaznam.Src

            Case "INTERNAL"

                hovor.Way = "INT"
                ' Decides which side is the local extension; with a short source the destination
                ' is also reduced to its digits.
                If JeKlapka(zaznam.Src) Then

                    hovor.Line = VytiahniKlapku(zaznam.Src)
                    hovor.SooLine = VytiahniKlapku(zaznam.Dst)

                Else

                    hovor.Line = VytiahniKlapku(zaznam.Dst)
                    hovor.SooLine = zaznam.Src

                End If

            Case "TRANSFER"

                hovor.Way = "TRA"
                ' For transfers the destination carries the "(from ...)" note, so
                ' VytiahniKlapkuTransferu picks the receiving extension.
                If JeKlapka(zaznam.Src) Then

                    hovor.Line = zaznam.Src
                    hovor.SooLine = VytiahniKlapkuTransferu(zaznam.Dst)

                Else

                    hovor.Line = VytiahniKlapkuTransferu(zaznam.Dst)
                    hovor.SooLine = zaznam.Src

                End If

            Case Else

                hovor.Way = "INE"
                hovor.Line = zaznam.Src
                hovor.SooLine = VytiahniKlapku(zaznam.Dst)

        End Select

        ' Odstránenie predvoľby vonkajšej linky z externého čísla.
        hovor.SooLine = NormalizujExterneCislo(hovor.SooLine)

        ' Only ANSWERED, in any letter case, counts as received; every other disposition is
        ' missed.
        hovor.Typ = CType(If(zaznam.Disposition.ToUpper() = "ANSWERED", eTypHovoru.Prijaté, eTypHovoru.Zmeškané), eTypHovoru)

    End Sub

    ''' <summary> True, ak sa pole javí ako klapka (krátke číslo s najviac 4 ciframi). </summary>
    Private Function JeKlapka(pole As String) As Boolean

        ' Uses the last digit run, so "Office <101>" gives "101" and counts as an extension; text
        ' with no digits is measured whole.
        Dim klapka As String = VytiahniKlapku(pole)

        Return klapka.Length <= 4

    End Function

    ''' <summary>
    ''' Odstráni úvodnú 9 (predvoľbu vonkajšej linky) z dlhšieho čísla v tvare 90..., aby SooLine
    ''' zodpovedalo uloženým číslam pri párovaní kontaktu.
    ''' </summary>
    Private Function NormalizujExterneCislo(cislo As String) As String

        If String.IsNullOrEmpty(cislo) Then Return cislo

        Dim result As String = cislo.Trim()

        ' Example: "90212345678" becomes "0212345678"; short numbers, numbers with non-digits such
        ' as a leading plus, and numbers not starting with 90 stay unchanged.
        If result.Length > 4 AndAlso result.StartsWith("90", StringComparison.Ordinal) AndAlso Regex.IsMatch(result, "^\d+$") Then result = result.Substring(1)

        Return result

    End Function

    Private Function VytiahniKlapku(pole As String) As String

        ' Returns the last run of digits, so "Name <102>" gives "102"; without digits the input is
        ' returned unchanged.
        Dim matches As MatchCollection = Regex.Matches(pole, "\d+")

        If matches.Count = 0 Then Return pole

        Return matches(matches.Count - 1).Value

    End Function

    Private Function VytiahniKlapkuTransferu(pole As String) As String

        ' Pre transfery formát môže byť "102(from 122)" alebo "151 (from 122) [in FR_Integration]"
        ' Vždy vrátiť klapku pred zátvorkou "from"
        Dim match As Match = Regex.Match(pole, "^\s*(\d+)\s*\(\s*from\s*\d+", RegexOptions.IgnoreCase)

        ' "151 (from 122) [in X]" gives "151"; anything not matching falls back to the last digit
        ' run.
        If match.Success Then Return match.Groups(1).Value

        Return VytiahniKlapku(pole)

    End Function

    ''' <summary>
    ''' Párovanie SooLine na komunikačné číslo + organizáciu (Kontakt) na základe normovanej
    ''' tabuľky <c>tKomunikacneCislo</c> (vyhľadanie cez <c>CisloNormal</c>).
    ''' Pri vnútornej linke (najviac 4 cifry) párovanie nemá zmysel.
    ''' </summary>
    Private Sub PriradCislo(uow As ObneDor.Fw.Data.UnitOfWorkSun, SooLine As String, hovor As Object)

        ' Extensions of at most 4 characters are skipped.
        If SooLine.Length <= 4 Then Return

        Dim cislo As tKomunikacneCislo = TryCast(uow.FindObject(GetType(tKomunikacneCislo), DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                            "CisloNormal=?", SooLine)), tKomunikacneCislo)

        If cislo Is Nothing Then

            ' Second lookup after rewriting the prefixes 00421 and +421 to 0, so "00421903123456"
            ' becomes "0903123456".
            Dim cisloAlternativa As String = SooLine.Replace("00421", "0")
            cisloAlternativa = cisloAlternativa.Replace("+421", "0")

            cislo = TryCast(uow.FindObject(GetType(tKomunikacneCislo), DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                "CisloNormal=?", cisloAlternativa)), tKomunikacneCislo)

        End If

        If cislo IsNot Nothing Then

            ' hovor is typed Object, so these assignments are late-bound under Option Strict Off.
            hovor.Kontakt = cislo.Organizacia
            hovor.APrevadzka = cislo.Prevadzka
            hovor.Osoba = cislo.Osoba

        End If

    End Sub

End Class

''' <summary>
''' Holds one CDR row as read by NacitajRiadok, with CallId built from it; Duration and Billable are
''' in seconds.
''' </summary>
Public Class YeastarCdrZaznam

    Public Property CallId As String
    Public Property CallTime As DateTime
    Public Property Src As String
    Public Property Dst As String
    Public Property CallType As String
    Public Property Disposition As String
    Public Property Duration As Integer
    Public Property Billable As Integer

End Class

''' <summary>
''' Vyhradený provider pre importný pracovný priestor. Po zaniknutí spojenia sa nesmie sám
''' obnoviť, lebo nové spojenie by zámok importu nedržalo.
''' </summary>
Friend NotInheritable Class YeastarImportMySqlProvider

    Inherits MySqlConnectionProviderSun

    Public Sub New(spojenie As IDbConnection)

        MyBase.New(spojenie, AutoCreateOption.SchemaAlreadyExists)

    End Sub

    ''' <summary>
    ''' Reporting no error as a broken connection keeps the base provider from treating failures as
    ''' a reason to reconnect, so the error reaches the import and its transaction is rolled back.
    ''' </summary>
    Protected Overrides Function IsConnectionBroken(e As Exception) As Boolean

        Return False

    End Function

    Protected Overrides Sub OnReconnected()

        Throw New InvalidOperationException("Obnovenie spojenia importu Yeastar nie je povolené; databázový zámok by už neplatil.")

    End Sub

    Public Overrides Function CreateCommand() As IDbCommand

        ' Each command checks the connection first, so a dropped session fails at once instead of
        ' running on a connection that no longer holds the lock.
        If Connection.State <> ConnectionState.Open Then

            Throw New InvalidOperationException("Spojenie importu Yeastar bolo prerušené.")

        End If

        Return MyBase.CreateCommand()

    End Function

End Class
