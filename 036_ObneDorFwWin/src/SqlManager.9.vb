' Holds the work session's operations that touch data directly: saving grid edits, producing
' execution plans, backing up and restoring SQLite files, and importing SQL script files. The
' instance methods take the shared lock zamok, so they never overlap on one session. UlozitZmeny
' turns edited rows into parameterized statements and runs them atomically, either in its own
' transaction or under a savepoint of the caller's transaction. VykonatPlan and ImportSql route
' their SQL through Vykonat. The SQLite backup reaches System.Data.SQLite through reflection, and
' its progress callback reads the Shared fields zalohaToken and zalohaDeadline, which SqliteBackup
' sets first and clears afterwards.
Imports System.Threading
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class SqlManager
    Inherits bXtraForm

    Partial Public Class SqlPracovnaSession
        Implements IDisposable

        ''' <summary>
        ''' Returns how many change statements ran. Each one must affect exactly one row, and any
        ''' failure undoes all the changes from this call while leaving earlier work in an outer
        ''' transaction intact.
        ''' </summary>
        Public Function UlozitZmeny(ByVal data As SqlEditData, ByVal timeout As Integer,
                                    ByVal token As CancellationToken) As Integer
            SyncLock zamok
                Otvor()
                ' While a script transaction is open, grid edits are refused so they are not mixed
                ' into it; the user must first finish it with Commit or Rollback.
                If skriptovaTransakcia Then _
                    Throw New InvalidOperationException("Pred editáciou dokončite skriptovú transakciu cez Commit alebo Rollback.")
                ' A non-transactional MySQL engine would keep partial changes after a rollback.
                ' The lookup must therefore return exactly one row naming one of the listed
                ' engines, and zero rows, meaning the table was not found, is refused as well.
                If Engine = eSQLEngineType.MySQL Then
                    Dim engineTabulky = Nacitat("SELECT ENGINE FROM information_schema.TABLES WHERE TABLE_SCHEMA=" & SqlDbNastroje.Literal(data.Objekt.Schema) & " AND TABLE_NAME=" & SqlDbNastroje.Literal(data.Objekt.Nazov), 100000, Nothing)
                    If engineTabulky.Rows.Count <> 1 OrElse
                       Not {"INNODB", "XTRADB", "NDBCLUSTER"}.Contains(Convert.ToString(engineTabulky.Rows(0)(0)).ToUpperInvariant) Then _
                        Throw New InvalidOperationException("Editácia v gride vyžaduje transakčný MySQL storage engine. Ostatné tabuľky upravte explicitným SQL.")
                End If
                Dim zmeny = PripravitZmeny(data)
                ' When nothing changed, no transaction or savepoint is opened.
                If zmeny.Count = 0 Then Return 0

                ' With no open transaction this call owns a new one. Otherwise it nests under a
                ' savepoint whose name is made unique by a 32-hex-digit GUID, so repeated saves
                ' never collide.
                Dim lokalnaTransakcia = transakcia Is Nothing
                Dim savepoint = "SqlManager_" & Guid.NewGuid.ToString("N")
                If lokalnaTransakcia Then
                    transakcia = pripojenie.BeginTransaction
                Else
                    Using prikaz = NovyPrikaz(If(Engine = eSQLEngineType.SqlServer, "SAVE TRANSACTION ", "SAVEPOINT ") & savepoint, timeout)
                        prikaz.ExecuteNonQuery()
                    End Using
                End If

                Try
                    For Each zmena In zmeny
                        token.ThrowIfCancellationRequested()
                        Using prikaz = NovyPrikaz(zmena.Sql, timeout)
                            ' Values bind positionally as @p0, @p1 and so on, and Hodnoty and Typy
                            ' are read in parallel by index. A Nothing value is sent as DBNull.
                            For index = 0 To zmena.Hodnoty.Count - 1
                                Dim parameter = prikaz.CreateParameter
                                parameter.ParameterName = "@p" & index
                                parameter.Value = If(zmena.Hodnoty(index), DBNull.Value)
                                parameter.DbType = ParameterTyp(zmena.Typy(index))
                                prikaz.Parameters.Add(parameter)
                            Next
                            ' Registering the command as active and hooking the token to Zrusit
                            ' lets a cancellation interrupt the running statement. The
                            ' registration is disposed as soon as the statement returns.
                            NastavAktivny(prikaz)
                            Using registracia = token.Register(AddressOf Zrusit)
                                Dim pocet = prikaz.ExecuteNonQuery
                                ' Zero rows means the row was changed or deleted since it was
                                ' loaded, and more than one means the key matched several rows.
                                ' Either way the exception rolls back the whole save.
                                If pocet <> 1 Then _
                                    Throw New DBConcurrencyException($"Očakávaný jeden riadok, zmenených {pocet}. Dáta sa mohli zmeniť; obnovte tabuľku.")
                            End Using
                            NastavAktivny(Nothing)
                        End Using
                    Next
                    ' Clearing transakcia after the commit lets later calls see that no
                    ' transaction is open.
                    If lokalnaTransakcia Then
                        transakcia.Commit()
                        transakcia.Dispose()
                        transakcia = Nothing
                    ElseIf Engine <> eSQLEngineType.SqlServer Then
                        Using prikaz = NovyPrikaz("RELEASE SAVEPOINT " & savepoint, timeout)
                            prikaz.ExecuteNonQuery()
                        End Using
                    End If
                    ' Rows are marked unchanged only after the database work has succeeded. After
                    ' a failure the DataTable still holds the pending edits, so the user can
                    ' retry.
                    data.Tabulka.AcceptChanges()
                    Return zmeny.Count
                Catch
                    If lokalnaTransakcia Then
                        ' The Try/Finally disposes and clears the owned transaction even if
                        ' Rollback itself throws.
                        Try : transakcia.Rollback : Finally : transakcia.Dispose : transakcia = Nothing : End Try
                    Else
                        ' Rolling back to the savepoint undoes only this save and keeps the
                        ' caller's transaction open.
                        Using prikaz = NovyPrikaz(If(Engine = eSQLEngineType.SqlServer, "ROLLBACK TRANSACTION ", "ROLLBACK TO SAVEPOINT ") & savepoint, timeout)
                            prikaz.ExecuteNonQuery()
                        End Using
                    End If
                    Throw
                Finally
                    ' Clears the active command even when an exception skipped the reset after
                    ' execution.
                    NastavAktivny(Nothing)
                End Try
            End SyncLock
        End Function

        ''' <summary>
        ''' Matches by exact type identity. Any type not listed here, such as String or Char, falls
        ''' through to DbType.String.
        ''' </summary>
        Private Shared Function ParameterTyp(ByVal t As Type) As DbType
            If t Is GetType(Byte()) Then Return DbType.Binary
            If t Is GetType(Guid) Then Return DbType.Guid
            If t Is GetType(Date) Then Return DbType.DateTime
            If t Is GetType(DateTimeOffset) Then Return DbType.DateTimeOffset
            If t Is GetType(TimeSpan) Then Return DbType.Time
            If t Is GetType(Boolean) Then Return DbType.Boolean
            If t Is GetType(Short) Then Return DbType.Int16
            If t Is GetType(Integer) Then Return DbType.Int32
            If t Is GetType(Long) Then Return DbType.Int64
            If t Is GetType(UShort) Then Return DbType.UInt16
            If t Is GetType(UInteger) Then Return DbType.UInt32
            If t Is GetType(ULong) Then Return DbType.UInt64
            If t Is GetType(Byte) Then Return DbType.Byte
            If t Is GetType(Decimal) Then Return DbType.Decimal
            If t Is GetType(Double) Then Return DbType.Double
            If t Is GetType(Single) Then Return DbType.Single
            Return DbType.String
        End Function

        ''' <summary>
        ''' Needs exactly one statement or batch. Other engines run the explain form of the SQL from
        ''' SqlDbNastroje, while SQL Server wraps the query in SHOWPLAN_XML.
        ''' </summary>
        Public Function VykonatPlan(ByVal sql As String, ByVal timeout As Integer,
                                    ByVal limit As Integer, ByVal token As CancellationToken) As SqlVysledok
            SyncLock zamok
                Dim davky = SqlScript.Davky(sql, Engine)
                If davky.Count <> 1 Then _
                    Throw New ArgumentException("Pre plán vyberte jeden príkaz alebo SQL Server batch.")

                If Engine <> eSQLEngineType.SqlServer Then Return Vykonat(New SqlDbNastroje(Engine).ExplainSql(sql), timeout, limit, token, False)
                Dim tokeny = SqlScript.Tokeny(sql, Engine)
                ' Word tokens are upper-cased before the checks, so lowercase "exec" is rejected
                ' too. The first word must be SELECT or WITH.
                Dim prikazy = tokeny.Where(Function(x) x.Druh = eSqlToken.Slovo).Select(Function(x) x.Text.ToUpperInvariant).ToArray
                If prikazy.Length = 0 OrElse Not {"SELECT", "WITH"}.Contains(prikazy(0)) OrElse
                   prikazy.Contains("SET") OrElse prikazy.Contains("EXEC") OrElse prikazy.Contains("EXECUTE") Then _
                    Throw New ArgumentException("Pre SQL Server plán vyberte SELECT alebo CTE bez SET/EXEC.")

                ' odhadPlanu is set only while SHOWPLAN is meant to be on and is cleared on every
                ' exit path. If switching it on fails, that error is returned unchanged.
                odhadPlanu = True
                Dim zapis = Vykonat("SET SHOWPLAN_XML ON", timeout, limit, token, False)
                If zapis.Chyba IsNot Nothing Then
                    odhadPlanu = False
                    Return zapis
                End If

                Dim vysledok As SqlVysledok = Nothing
                Try
                    vysledok = Vykonat(sql, timeout, limit, token, False)
                Finally
                    ' Runs with CancellationToken.None so that a cancelled plan request still
                    ' switches SHOWPLAN off. If switching it off fails, planNeisty is set and the
                    ' error replaces the result's error, telling the user to close the tab.
                    Dim vypnutie = Vykonat("SET SHOWPLAN_XML OFF", timeout, limit, CancellationToken.None, False)
                    odhadPlanu = False
                    If vypnutie.Chyba IsNot Nothing Then
                        planNeisty = True
                        If vysledok Is Nothing Then vysledok = New SqlVysledok
                        vysledok.Chyba = "Nepodarilo sa vypnúť SHOWPLAN. Zatvorte túto SQL záložku. " & vypnutie.Chyba
                    End If
                End Try
                Return vysledok
            End SyncLock
        End Function

        ''' <summary>
        ''' Works only when the live connection's runtime type is
        ''' System.Data.SQLite.SQLiteConnection. Both paths are expanded and compared without regard
        ''' to case, so "db.sqlite" and ".\DB.SQLITE" count as the same file and the backup is
        ''' refused.
        ''' </summary>
        Public Sub SqliteZaloha(ByVal cesta As String, Optional ByVal timeout As Integer = 60,
                                Optional ByVal token As CancellationToken = Nothing)
            SyncLock zamok
                Otvor()
                If MaTransakciu Then Throw New InvalidOperationException("Najprv dokončite otvorenú transakciu.")
                Dim zdroj = If(pripojenie.GetType.FullName = "System.Data.SQLite.SQLiteConnection", pripojenie, Nothing)
                If zdroj Is Nothing Then Throw New NotSupportedException("Záloha vyžaduje existujúci provider System.Data.SQLite.")
                If String.Equals(IO.Path.GetFullPath(SqliteCesta(zdroj)), IO.Path.GetFullPath(cesta), StringComparison.OrdinalIgnoreCase) Then Throw New ArgumentException("Záloha musí mať inú cestu než otvorená databáza.")
                Using ciel = NoveSqlitePripojenie(cesta, False)
                    ciel.Open()
                    SqliteBackup(zdroj, ciel, timeout, token)
                End Using
            End SyncLock
        End Sub

        ''' <summary>
        ''' Restores only into a path that does not exist yet. The backup file is opened read-only,
        ''' and because this method is Shared it takes no session lock.
        ''' </summary>
        Public Shared Sub SqliteObnovitAkoNova(ByVal zaloha As String, ByVal ciel As String,
                                               Optional ByVal timeout As Integer = 60,
                                               Optional ByVal token As CancellationToken = Nothing)
            If IO.File.Exists(ciel) Then Throw New ArgumentException("Obnova vyžaduje novú cieľovú cestu; existujúcu databázu neprepisuje.")
            If String.Equals(IO.Path.GetFullPath(zaloha), IO.Path.GetFullPath(ciel), StringComparison.OrdinalIgnoreCase) Then Throw New ArgumentException("Zdroj a cieľ obnovy musia byť odlišné.")
            Using zdroj = NoveSqlitePripojenie(zaloha, True), cielPripojenie = NoveSqlitePripojenie(ciel, False)
                zdroj.Open()
                cielPripojenie.Open()
                SqliteBackup(zdroj, cielPripojenie, timeout, token)
            End Using
        End Sub

        ''' <summary>
        ''' The provider type is loaded by name, and throwOnError True makes the call throw if the
        ''' assembly is missing. The connection-string builder quotes a path that contains
        ''' characters such as ';'.
        ''' </summary>
        Private Shared Function NoveSqlitePripojenie(ByVal cesta As String, ByVal readOnlyMode As Boolean) As IDbConnection
            Dim typ = Type.GetType("System.Data.SQLite.SQLiteConnection, System.Data.SQLite", True)
            Dim result = DirectCast(Activator.CreateInstance(typ), IDbConnection)
            Dim builder As New Common.DbConnectionStringBuilder
            builder("Data Source") = cesta
            builder("Read Only") = readOnlyMode
            result.ConnectionString = builder.ConnectionString
            Return result
        End Function

        ''' <summary>
        ''' Its signature must match the provider's progress callback type so that CreateDelegate
        ''' can bind it. Returning False stops the backup once the token is cancelled or the
        ''' deadline has passed; since a shared method captures nothing, it reads the Shared fields.
        ''' </summary>
        Private Shared Function PokracovatZalohu(ByVal source As Object, ByVal sourceName As String,
                                                 ByVal destination As Object, ByVal destinationName As String,
                                                 ByVal pages As Integer, ByVal remainingPages As Integer,
                                                 ByVal totalPages As Integer, ByVal retry As Boolean) As Boolean
            Return Not zalohaToken.IsCancellationRequested AndAlso DateTime.UtcNow < zalohaDeadline
        End Function

        Private Shared Sub SqliteBackup(ByVal source As IDbConnection, ByVal target As IDbConnection,
                                        ByVal timeout As Integer, ByVal token As CancellationToken)
            token.ThrowIfCancellationRequested()
            zalohaToken = token
            ' For example, timeout 60 sets the deadline to the current UTC time plus 60 seconds.
            zalohaDeadline = DateTime.UtcNow.AddSeconds(timeout)
            Try
                Dim metoda = source.GetType.GetMethod("BackupDatabase")
                ' Parameter 4 of BackupDatabase is the callback, so its declared type decides the
                ' delegate type.
                Dim pokrok = [Delegate].CreateDelegate(metoda.GetParameters(4).ParameterType, GetType(SqlPracovnaSession).GetMethod(NameOf(PokracovatZalohu), Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic))
                Try
                    ' The arguments copy the "main" database into "main" in steps of 256 pages,
                    ' with 50 as the retry argument.
                    metoda.Invoke(source, New Object() {target, "main", "main", 256, pokrok, 50})
                    ' A callback that returned False ends the backup without an exception. The
                    ' token and the deadline are therefore checked again so the caller learns that
                    ' the copy stopped early.
                    token.ThrowIfCancellationRequested()
                    If DateTime.UtcNow >= zalohaDeadline Then Throw New TimeoutException("SQLite záloha bola zastavená po uplynutí timeoutu.")
                Catch ex As Reflection.TargetInvocationException
                    ' Reflection wraps provider errors in TargetInvocationException. A
                    ' cancellation takes priority; otherwise the inner error is unwrapped into a
                    ' clearer message.
                    token.ThrowIfCancellationRequested()
                    Throw New InvalidOperationException("SQLite záloha: " & ex.InnerException.Message, ex.InnerException)
                End Try
            Finally
                ' Resets the Shared fields whether the backup succeeded or failed.
                zalohaToken = Nothing
                zalohaDeadline = Nothing
            End Try
        End Sub

        ''' <summary>
        ''' Reads the file as a stream of batches and runs each one through Vykonat. Errors are
        ''' counted rather than thrown, and a summary with at most 200 messages is returned.
        ''' </summary>
        Public Function ImportSql(ByVal cesta As String, ByVal timeout As Integer,
                                  ByVal zastavitPriChybe As Boolean, ByVal respektovatDatabazu As Boolean,
                                  ByVal kodovanie As Text.Encoding, ByVal token As CancellationToken,
                                  Optional ByVal priebeh As IProgress(Of SqlPrenosPriebeh) = Nothing) As SqlImportVysledok
            SyncLock zamok
                Otvor()
                If MaTransakciu Then Throw New InvalidOperationException("Import vyžaduje samostatné spojenie bez otvorenej transakcie.")
                Dim result As New SqlImportVysledok
                Dim nastroje As New SqlDbNastroje(Engine)
                Dim pracovnaDatabaza = AktualnaDatabaza
                Dim odkazovanaDatabaza As String = Nothing
                Dim posledneHlasenie = Stopwatch.StartNew()
                Dim aktualnyRiadok = 1
                Try
                    Using stream As New IO.FileStream(cesta, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                        ' Because BOM detection is on, a byte-order mark overrides the given
                        ' encoding, and UTF-8 is used when none is passed.
                        Using reader As New IO.StreamReader(stream, If(kodovanie, System.Text.Encoding.UTF8), True, 65536)
                            For Each davka In SqlImportReader.Citat(reader, Engine, token, 16777216)
                                aktualnyRiadok = davka.Riadok
                                token.ThrowIfCancellationRequested()
                                ' Unless the file's own database references are kept, each batch
                                ' is rewritten with PresmerovatImport against the database that
                                ' was current when the import started.
                                Dim textPrikazu = If(respektovatDatabazu, davka.Text, nastroje.PresmerovatImport(davka.Text, pracovnaDatabaza, odkazovanaDatabaza))
                                If String.IsNullOrWhiteSpace(textPrikazu) Then Continue For
                                Dim vysledok = Vykonat(textPrikazu, timeout, 1, token, True)
                                result.Prikazy += 1
                                result.ZmeneneRiadky += vysledok.ZmeneneRiadky
                                If vysledok.Chyba IsNot Nothing Then
                                    result.PocetChyb += 1
                                    If result.Chyby.Count < 200 Then result.Chyby.Add($"Riadok {davka.Riadok + Math.Max(0, vysledok.ChybaRiadok - 1)}: {vysledok.Chyba}")
                                    If vysledok.Zrusene Then result.Zrusene = True
                                    If zastavitPriChybe OrElse vysledok.Zrusene Then Exit For
                                End If
                                ' Progress is reported at most about every 200 ms. The percent
                                ' comes from the byte position and is capped at 99 until the end:
                                ' position 5,000,000 of 20,000,000 gives 25, and an empty file
                                ' gives 0.
                                If posledneHlasenie.ElapsedMilliseconds < 200 OrElse priebeh Is Nothing Then Continue For
                                priebeh.Report(New SqlPrenosPriebeh With {.Percent = If(stream.Length = 0, 0, CInt(Math.Min(99R, 100 * stream.Position / stream.Length))), .Text = $"Import: {result.Prikazy:N0} príkazov, riadok {davka.Riadok:N0}, chýb {result.PocetChyb:N0}"})
                                posledneHlasenie.Restart()
                            Next
                        End Using
                    End Using
                Catch ex As OperationCanceledException
                    result.Zrusene = True
                Catch ex As Exception
                    result.PocetChyb += 1
                    If result.Chyby.Count < 200 Then result.Chyby.Add($"Riadok {aktualnyRiadok}: {ex.Message}")
                Finally
                    ' A transaction that imported statements left open is ended with
                    ' UkoncitTransakciu(False), and the result records that this happened.
                    If MaTransakciu Then
                        UkoncitTransakciu(False)
                        result.VratenaTransakcia = True
                    End If
                End Try
                ' The final report shows 100 only for a run with no errors that was not cancelled,
                ' and 0 otherwise.
                If priebeh IsNot Nothing Then priebeh.Report(New SqlPrenosPriebeh With {.Percent = If(result.Zrusene OrElse result.PocetChyb > 0, 0, 100), .Text = $"Import: {result.Prikazy:N0} príkazov, chýb {result.PocetChyb:N0}"})
                Return result
            End SyncLock
        End Function

    End Class

End Class
