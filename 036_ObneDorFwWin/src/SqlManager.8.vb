' Runs SQL text on one session connection and gathers result tables, server messages, affected-row
' counts, timing and errors into a SqlVysledok. It also streams one result to CSV, loads table
' pages for editing, and turns edited DataRows into parameterised INSERT, UPDATE and DELETE
' statements. Vykonat and ExportCsv hold zamok, so calls on one session run one at a time. While a
' command runs, it is stored through NastavAktivny, and Zrusit is registered on the cancellation
' token. Transaction state is kept in transakcia and skriptovaTransakcia; AktualizovatTransakciu
' refreshes the flag after each batch, and Dispose rolls back whichever one is open before it
' releases the connection.
Option Strict On
Imports System.Collections.Concurrent
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Threading
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Partial Public Class SqlManager
    Inherits bXtraForm

    Partial Public Class SqlPracovnaSession
        Implements IDisposable

        ''' <summary>
        ''' Failures are reported in the result's Chyba and ChybaRiadok fields, not thrown. Batches
        ''' run in order and stop at the first failure. Batches that ran before the failure stay
        ''' executed.
        ''' </summary>
        Public Function Vykonat(sql As String, timeout As Integer, limit As Integer, token As CancellationToken, Optional jednaDavka As Boolean = False) As SqlVysledok
            SyncLock zamok
                Dim vysledok As New SqlVysledok()
                Dim sw = Stopwatch.StartNew()
                Dim davka As SqlDavka = Nothing
                Dim bajty As Long
                Dim sqlConnection As SqlConnection = Nothing
                ' The delegate is kept in a variable so that the Finally block can detach this
                ' same instance from the connection.
                Dim infoHandler As New SqlInfoMessageEventHandler(Sub(o, a) vysledok.Spravy.Add(a.Message))

                Try
                    token.ThrowIfCancellationRequested()
                    Otvor()
                    ' While planNeisty is set, no batch is sent at all.
                    If planNeisty Then Throw New InvalidOperationException("Neistý stav SHOWPLAN. Zatvorte SQL záložku.")
                    ' Only SqlConnection exposes InfoMessage, so other engines add no server
                    ' messages to Spravy.
                    sqlConnection = TryCast(pripojenie, SqlConnection)
                    If sqlConnection IsNot Nothing Then AddHandler sqlConnection.InfoMessage, infoHandler

                    Dim davky As List(Of SqlDavka)
                    If jednaDavka Then
                        davky = New List(Of SqlDavka)
                        davky.Add(New SqlDavka With {.Text = sql, .Riadok = 1})
                    Else
                        davky = SqlScript.Davky(sql, Engine)
                    End If

                    For Each batch In davky
                        ' The current batch is kept outside the loop so that the Catch block can
                        ' map an error back to the script line where that batch starts.
                        davka = batch
                        token.ThrowIfCancellationRequested()

                        ' prve joins the batch's tokens, without comments, whitespace and
                        ' semicolons, with single spaces and then uppercases them. For example,
                        ' "begin  tran; -- x" becomes "BEGIN TRAN". This lets a whole-batch
                        ' transaction statement be recognised however it is laid out.
                        Dim prve = String.Join(" ", SqlScript.Tokeny(batch.Text, Engine).Where(Function(t) t.Druh <> eSqlToken.Komentar AndAlso t.Druh <> eSqlToken.Medzera AndAlso t.Text <> ";").Select(Function(t) t.Text)).ToUpperInvariant()

                        ' On MSSQL a bare BEGIN is excluded, so it is executed as ordinary SQL.
                        ' Matched statements are not sent as text; ZacatTransakciu handles them
                        ' instead.
                        If {"BEGIN", "BEGIN TRAN", "BEGIN TRANSACTION", "START TRANSACTION"}.Contains(prve) AndAlso (Engine <> eSQLEngineType.MSSQL OrElse prve <> "BEGIN") Then
                            ZacatTransakciu()
                            vysledok.Spravy.Add("Transakcia otvorená.")
                        ElseIf {"COMMIT", "COMMIT WORK", "COMMIT TRAN", "COMMIT TRANSACTION", "ROLLBACK", "ROLLBACK WORK", "ROLLBACK TRAN", "ROLLBACK TRANSACTION"}.Contains(prve) Then
                            ' Any COMMIT form passes True, and any ROLLBACK form passes False.
                            UkoncitTransakciu(prve.StartsWith("COMMIT", StringComparison.Ordinal))
                            vysledok.Spravy.Add("Transakcia ukončená.")
                        Else
                            Dim autocommit = transakcia IsNot Nothing AndAlso Engine = eSQLEngineType.MySQL AndAlso SqlScript.Tokeny(batch.Text, Engine).Any(Function(t) (t.Druh = eSqlToken.Identifikator AndAlso t.Text.Equals("AUTOCOMMIT", StringComparison.OrdinalIgnoreCase)) OrElse (t.Druh = eSqlToken.Komentar AndAlso t.Text.StartsWith("/*!", StringComparison.Ordinal)))
                            If autocommit Then Throw New InvalidOperationException("MySQL nastavenie autocommit alebo executable komentár môže ukončiť transakciu. Najprv zvoľte Commit alebo Rollback.")
                            ' The same guard checks the batch's first word against this list of
                            ' statements.
                            If transakcia IsNot Nothing AndAlso Engine = eSQLEngineType.MySQL AndAlso {"CREATE", "ALTER", "DROP", "TRUNCATE", "GRANT", "REVOKE", "LOCK", "UNLOCK"}.Contains(SqlScript.PrveSlovo(batch.Text, Engine)) Then Throw New InvalidOperationException("Tento MySQL príkaz môže implicitne commitnúť transakciu. Najprv zvoľte Commit alebo Rollback.")
                            ' A COMMIT or ROLLBACK identifier anywhere inside a larger batch is
                            ' refused while transakcia is open. This leaves the whole-batch forms
                            ' matched above as the only accepted way to end it.
                            Dim control = transakcia IsNot Nothing AndAlso SqlScript.Tokeny(batch.Text, Engine).Any(Function(t) t.Druh = eSqlToken.Identifikator AndAlso {"COMMIT", "ROLLBACK"}.Contains(t.Text.ToUpperInvariant()))
                            If control Then Throw New InvalidOperationException("Otvorenú transakciu ukončite tlačidlom Commit alebo Rollback.")

                            Using cmd = NovyPrikaz(batch.Text, timeout)
                                NastavAktivny(cmd)
                                ' The registration is disposed after the reader closes, so
                                ' cancelling later does not reach this command.
                                Using registracia = token.Register(AddressOf Zrusit)
                                    Using reader = cmd.ExecuteReader()
                                        ' The Do…Loop While NextResult shape processes the first
                                        ' result set before advancing. Result sets with no columns
                                        ' produce no table.
                                        Do
                                            token.ThrowIfCancellationRequested()
                                            If reader.FieldCount > 0 Then
                                                Dim tabulka = VytvorTabulku(reader)
                                                Dim pocet As Long = 0
                                                Dim bajtyRiadku As Long = 0
                                                ' Every row is read and counted even when it is not
                                                ' stored, so pocet holds the full row count of the
                                                ' set.
                                                Do While reader.Read()
                                                    token.ThrowIfCancellationRequested()
                                                    pocet += 1
                                                    ' A row is stored only while all three hold: fewer
                                                    ' than 100 tables are kept, the table has fewer than
                                                    ' limit rows, and the measured bytes are under
                                                    ' 67108864 (64 × 1024 × 1024).
                                                    If vysledok.Tabulky.Count < 100 AndAlso tabulka.Rows.Count < limit AndAlso bajty + bajtyRiadku < 67108864 Then
                                                        Dim hodnoty(reader.FieldCount - 1) As Object
                                                        reader.GetValues(hodnoty)
                                                        For Each hodnota In hodnoty
                                                            ' Only byte arrays (their length) and strings (2
                                                            ' bytes per char) are measured; other values add
                                                            ' nothing. bajtyRiadku accumulates over the whole
                                                            ' set, and the size of a rejected row stays in it.
                                                            ' For example, with bajty at 60,000,000, a
                                                            ' 3,000,000-char string adds 6,000,000. That row is
                                                            ' dropped, and the check above then keeps rejecting
                                                            ' every later row.
                                                            If TypeOf hodnota Is Byte() Then bajtyRiadku += CType(hodnota, Byte()).Length
                                                            If TypeOf hodnota Is String Then bajtyRiadku += CStr(hodnota).Length * 2L
                                                        Next
                                                        If bajty + bajtyRiadku < 67108864 Then
                                                            tabulka.Rows.Add(hodnoty)
                                                        End If
                                                    End If
                                                Loop
                                                ' AcceptChanges marks the loaded rows Unchanged, so
                                                ' PripravitZmeny later sees only the user's edits.
                                                tabulka.AcceptChanges()
                                                tabulka.ExtendedProperties("Pocet") = pocet
                                                ' Example: with limit 1000 and 5000 rows, Rows.Count
                                                ' is 1000, Pocet is 5000, and both Skratene flags
                                                ' become True.
                                                tabulka.ExtendedProperties("Skratene") = pocet > tabulka.Rows.Count
                                                vysledok.Skratene = vysledok.Skratene OrElse pocet > tabulka.Rows.Count
                                                bajty += bajtyRiadku
                                                ' After 100 tables, later sets are still read and
                                                ' counted but not kept. Their message then repeats
                                                ' the number 100.
                                                If vysledok.Tabulky.Count < 100 Then vysledok.Tabulky.Add(tabulka)
                                                vysledok.Spravy.Add($"Výsledok {vysledok.Tabulky.Count}: {tabulka.Rows.Count:N0} z {pocet:N0} riadkov.")
                                            End If
                                        Loop While reader.NextResult()
                                        ' RecordsAffected is read once, after all sets are
                                        ' consumed. A negative value is skipped.
                                        If reader.RecordsAffected >= 0 Then
                                            vysledok.ZmeneneRiadky += reader.RecordsAffected
                                            vysledok.Spravy.Add($"Zmenené riadky: {reader.RecordsAffected:N0}.")
                                        End If
                                    End Using
                                End Using
                                NastavAktivny(Nothing)
                            End Using
                            ' Runs after each executed batch, so that a transaction opened or
                            ' closed by the script's own SQL is reflected in skriptovaTransakcia.
                            AktualizovatTransakciu()
                        End If
                    Next
                Catch ex As Exception
                    ' The run counts as cancelled if the token fired or the exception is an
                    ' OperationCanceledException, which ThrowIfCancellationRequested throws.
                    vysledok.Zrusene = token.IsCancellationRequested OrElse TypeOf ex Is OperationCanceledException
                    vysledok.Chyba = If(vysledok.Zrusene, "Vykonávanie bolo zrušené. Už vykonané príkazy môžu zostať platné.", ex.Message)
                    Dim riadok = ex.GetType().GetProperty("LineNumber")
                    vysledok.ChybaRiadok = If(davka Is Nothing, 1, davka.Riadok)
                    If riadok IsNot Nothing Then vysledok.ChybaRiadok += Math.Max(0, Convert.ToInt32(riadok.GetValue(ex, Nothing)) - 1)
                Finally
                    ' Repeated here because an exception skips the reset after the command's Using
                    ' block.
                    NastavAktivny(Nothing)
                    If sqlConnection IsNot Nothing Then RemoveHandler sqlConnection.InfoMessage, infoHandler
                    ' A failure while checking transaction state only adds a message, so it does
                    ' not replace the original error in Chyba.
                    Try
                        AktualizovatTransakciu()
                    Catch
                        vysledok.Spravy.Add("Stav transakcie sa nepodarilo overiť. Zatvorte záložku, ak je spojenie prerušené.")
                    End Try
                    sw.Stop()
                    vysledok.Trvanie = sw.Elapsed
                End Try

                Return vysledok
            End SyncLock
        End Function

        Private Sub AktualizovatTransakciu()
            If pripojenie Is Nothing OrElse pripojenie.State <> ConnectionState.Open Then Return
            AktualnaDatabaza = pripojenie.Database
            If transakcia IsNot Nothing Then Return
            If Engine = eSQLEngineType.SQLite Then
                ' The check compares the full type name and reads the property by reflection, so
                ' the System.Data.SQLite provider is needed only at run time. Other SQLite
                ' connection types leave the flag as it was.
                Dim c As IDbConnection = If(pripojenie.GetType().FullName = "System.Data.SQLite.SQLiteConnection", pripojenie, Nothing)
                If c IsNot Nothing Then skriptovaTransakcia = Not CBool(c.GetType().GetProperty("AutoCommit").GetValue(c, Nothing))
            ElseIf Engine = eSQLEngineType.MySQL Then
                Using cmd = NovyPrikaz("SELECT @@session.autocommit", 5)
                    skriptovaTransakcia = Convert.ToInt32(cmd.ExecuteScalar()) = 0
                End Using
            ElseIf Engine = eSQLEngineType.MSSQL AndAlso Not odhadPlanu Then
                Using cmd = NovyPrikaz("SELECT @@TRANCOUNT", 5)
                    skriptovaTransakcia = Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End If
        End Sub

        ''' <summary>
        ''' Accepts only a System.Data.SQLite connection and returns the "Data Source" value parsed
        ''' from its connection string.
        ''' </summary>
        Public Shared Function SqliteCesta(connection As IDbConnection) As String
            Dim c As IDbConnection = If(connection.GetType().FullName = "System.Data.SQLite.SQLiteConnection", connection, Nothing)
            If c Is Nothing Then Throw New NotSupportedException("Vyžaduje sa System.Data.SQLite.")
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = c.ConnectionString}
            Return Convert.ToString(builder("Data Source"))
        End Function

        ''' <summary>
        ''' Empty column names become "Stĺpec" plus the 1-based ordinal. Duplicate names get the
        ''' suffixes _2, _3 and so on; for example, two "id" columns become "id" and "id_2". Caption
        ''' keeps the name as the server sent it. A missing or DBNull field type falls back to
        ''' Object.
        ''' </summary>
        Private Shared Function VytvorTabulku(reader As IDataReader) As DataTable
            Dim tabulka As New DataTable()
            For i = 0 To reader.FieldCount - 1
                Dim nazov = reader.GetName(i)
                If String.IsNullOrEmpty(nazov) Then nazov = "Stĺpec" + CStr(i + 1)
                Dim uniq = nazov
                Dim x = 1
                Do While tabulka.Columns.Contains(uniq)
                    x += 1
                    uniq = nazov + "_" + CStr(x)
                Loop
                Dim typ = reader.GetFieldType(i)
                If typ Is Nothing OrElse typ Is GetType(DBNull) Then typ = GetType(Object)
                tabulka.Columns.Add(uniq, typ).Caption = nazov
            Next
            Return tabulka
        End Function

        ''' <summary>
        ''' Every command is given transakcia, so while it is open each batch and each state query
        ''' runs inside it.
        ''' </summary>
        Private Function NovyPrikaz(sql As String, timeout As Integer) As IDbCommand
            Dim cmd = pripojenie.CreateCommand()
            cmd.CommandText = sql
            cmd.CommandTimeout = timeout
            cmd.Transaction = transakcia
            Return cmd
        End Function

        ''' <summary>
        ''' aktivnyPrikaz is guarded by its own lock, zamokPrikazu, rather than zamok, which Vykonat
        ''' and ExportCsv hold for their whole run.
        ''' </summary>
        Private Sub NastavAktivny(cmd As IDbCommand)
            SyncLock zamokPrikazu
                aktivnyPrikaz = cmd
            End SyncLock
        End Sub

        ''' <summary>
        ''' Uses a 60-second timeout and returns only the first result table, with limit capping its
        ''' stored rows. An error becomes an InvalidOperationException. When no result set has
        ''' columns, an empty DataTable is returned.
        ''' </summary>
        Public Function Nacitat(sql As String, Optional limit As Integer = 100000, Optional token As CancellationToken = Nothing) As DataTable
            Dim vysledok = Vykonat(sql, 60, limit, token)
            If vysledok.Chyba IsNot Nothing Then Throw New InvalidOperationException(vysledok.Chyba)
            If vysledok.Tabulky.Count = 0 Then Return New DataTable()
            Return vysledok.Tabulky(0)
        End Function

        ''' <summary>
        ''' Writes every row of the first result set with no row, byte or table limits. The output
        ''' is a header and then the rows, separated by semicolons, in UTF-8 with a BOM, overwriting
        ''' any existing file. The text must split into exactly one batch. The file is already open
        ''' for writing when the no-columns error is thrown.
        ''' </summary>
        Public Sub ExportCsv(sql As String, cesta As String, timeout As Integer, token As CancellationToken)
            SyncLock zamok
                token.ThrowIfCancellationRequested()
                Otvor()
                Dim davky = SqlScript.Davky(sql, Engine)
                If davky.Count <> 1 Then Throw New ArgumentException("Úplný CSV export vyžaduje jeden SQL batch s jedným výsledkom.")

                Using cmd = NovyPrikaz(davky(0).Text, timeout)
                    NastavAktivny(cmd)
                    Try
                        Using registracia = token.Register(AddressOf Zrusit)
                            Using reader = cmd.ExecuteReader()
                                Using writer As New IO.StreamWriter(cesta, False, New System.Text.UTF8Encoding(True))
                                    If reader.FieldCount = 0 Then Throw New InvalidOperationException("SQL nevrátil tabuľku.")
                                    writer.WriteLine(String.Join(";", Enumerable.Range(0, reader.FieldCount).Select(Function(i) CsvHodnota(reader.GetName(i)))))
                                    Do While reader.Read()
                                        token.ThrowIfCancellationRequested()
                                        writer.WriteLine(String.Join(";", Enumerable.Range(0, reader.FieldCount).Select(Function(i) CsvHodnota(reader(i)))))
                                    Loop
                                End Using
                            End Using
                        End Using
                    Finally
                        NastavAktivny(Nothing)
                    End Try
                End Using
            End SyncLock
        End Sub

        ''' <summary>
        ''' Null and DBNull become an unquoted \N. Byte arrays become 0x followed by hex digits.
        ''' Dates use an invariant format with seven fraction digits, and other values use invariant
        ''' culture. Everything except \N is wrapped in quotes, with inner quotes doubled, so He
        ''' said "hi" becomes "He said ""hi""".
        ''' </summary>
        Public Shared Function CsvHodnota(value As Object) As String
            If value Is Nothing OrElse Convert.IsDBNull(value) Then Return "\N"
            Dim text As String
            If TypeOf value Is Byte() Then
                text = "0x" + BitConverter.ToString(CType(value, Byte())).Replace("-", "")
            ElseIf TypeOf value Is Date Then
                text = CDate(value).ToString("yyyy-MM-dd HH:mm:ss.fffffff", Globalization.CultureInfo.InvariantCulture)
            Else
                text = Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
            End If
            Return """" + text.Replace("""", """""") + """"
        End Function

        ''' <summary>
        ''' A second call does nothing because zrusena is set. An open transakcia is rolled back;
        ''' otherwise, if the script opened a transaction, a ROLLBACK statement is sent. If the
        ''' rollback fails, StavNeisty is set, but the transaction and connection are still
        ''' disposed.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            SyncLock zamok
                If zrusena Then Return
                Try
                    If transakcia IsNot Nothing Then
                        transakcia.Rollback()
                    ElseIf skriptovaTransakcia AndAlso pripojenie IsNot Nothing AndAlso pripojenie.State = ConnectionState.Open Then
                        Using cmd = NovyPrikaz("ROLLBACK", 10)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                Catch ex As Exception
                    StavNeisty = True
                Finally
                    If transakcia IsNot Nothing Then transakcia.Dispose()
                    transakcia = Nothing
                    If pripojenie IsNot Nothing Then pripojenie.Dispose()
                    pripojenie = Nothing
                    zrusena = True
                End Try
            End SyncLock
        End Sub

        ''' <summary>
        ''' Reads column metadata, then loads up to pocet rows from offset od through SelectSql and
        ''' Nacitat. For a TABLE with a key, generated columns become read-only and every column
        ''' allows nulls, so new rows may leave columns empty.
        ''' </summary>
        Public Function NacitatTabulku(o As SqlDbObjekt, od As Integer, pocet As Integer, Optional token As CancellationToken = Nothing) As SqlEditData
            Dim nastroje As New SqlDbNastroje(Engine)
            Dim data As New SqlEditData With {.Objekt = o, .Stlpce = nastroje.Stlpce(Me, o)}
            data.Tabulka = Nacitat(nastroje.SelectSql(o, pocet, od, data.Kluc), pocet, token)
            If o.Druh = "TABLE" AndAlso data.Kluc.Length > 0 Then
                For Each r As DataRow In data.Stlpce.Rows
                    Dim c = data.Tabulka.Columns(CStr(r("Nazov")))
                    If c Is Nothing Then Continue For
                    ' A non-empty Generovane value marks the column read-only, and PripravitZmeny
                    ' then never writes it.
                    c.ReadOnly = Not String.IsNullOrEmpty(CStr(r("Generovane")))
                    c.AllowDBNull = True
                Next
            End If
            Return data
        End Function

        ''' <summary>
        ''' Builds, without executing anything, one SqlZmena per inserted, edited or deleted row,
        ''' with every value passed as a parameter.
        ''' </summary>
        Public Function PripravitZmeny(data As SqlEditData) As List(Of SqlZmena)
            If data.Objekt.Druh <> "TABLE" OrElse data.Kluc.Length = 0 Then Throw New InvalidOperationException("Editácia vyžaduje tabuľku s primárnym kľúčom.")
            Dim nastroje As New SqlDbNastroje(Engine)
            Dim zmeny As New List(Of SqlZmena)
            For Each row As DataRow In data.Tabulka.Rows
                ' Unchanged and Detached rows yield no statement.
                If row.RowState = DataRowState.Unchanged OrElse row.RowState = DataRowState.Detached Then Continue For
                Dim zmena As New SqlZmena()
                ' Each value becomes a parameter (@p0, @p1, ...) that UlozitZmeny binds with its type.
                Dim format = Function(v As Object, t As Type) As String
                                 ' DBNull is stored as Nothing. Each call appends to the list, so
                                 ' numbering runs on from the SET values into the WHERE values.
                                 ' For example, two changed columns and three WHERE columns give
                                 ' @p0 and @p1 in SET and @p2 through @p4 in WHERE.
                                 zmena.Hodnoty.Add(If(Convert.IsDBNull(v), Nothing, v))
                                 zmena.Typy.Add(t)
                                 Return "@p" & (zmena.Hodnoty.Count - 1)
                             End Function
                Dim stlpce As New List(Of String)
                Dim hodnoty As New List(Of String)
                ' Deleted rows need only WHERE conditions, so their column list stays empty.
                If row.RowState <> DataRowState.Deleted Then
                    For Each r As DataRow In data.Stlpce.Rows
                        Dim c = data.Tabulka.Columns(CStr(r("Nazov")))
                        If c Is Nothing OrElse c.ReadOnly Then Continue For
                        ' A new row's null value is left out when the column has a default, so the
                        ' server fills it in.
                        If row.RowState = DataRowState.Added AndAlso Convert.IsDBNull(row(c)) AndAlso Not Convert.IsDBNull(r("Predvolene")) Then Continue For
                        ' For an edited row, only columns whose value differs from the originally
                        ' loaded one are written.
                        If row.RowState = DataRowState.Modified AndAlso Object.Equals(row(c, DataRowVersion.Original), row(c)) Then Continue For
                        stlpce.Add(nastroje.Identifikator(c.ColumnName))
                        hodnoty.Add(format(row(c), c.DataType))
                    Next
                End If
                If row.RowState = DataRowState.Added Then
                    ' An insert with no columns uses "() VALUES ()" on MySQL and "DEFAULT VALUES"
                    ' on other engines.
                    zmena.Sql = If(stlpce.Count = 0, If(Engine = eSQLEngineType.MySQL, "INSERT INTO " + nastroje.CeleMeno(data.Objekt) + " () VALUES ()", "INSERT INTO " + nastroje.CeleMeno(data.Objekt) + " DEFAULT VALUES"), "INSERT INTO " + nastroje.CeleMeno(data.Objekt) + " (" + String.Join(",", stlpce) + ") VALUES (" + String.Join(",", hodnoty) + ")")
                ElseIf row.RowState = DataRowState.Modified AndAlso stlpce.Count = 0 Then
                    ' An edited row whose values all match their originals produces no statement.
                    Continue For
                Else
                    Dim podmienky As New List(Of String)
                    ' The WHERE clause compares every column with its original value, so the
                    ' statement touches only a row that is unchanged since it was loaded. Original
                    ' nulls use IS NULL.
                    For Each c As DataColumn In data.Tabulka.Columns
                        Dim nazov = nastroje.Identifikator(c.ColumnName)
                        Dim hodnota = row(c, DataRowVersion.Original)
                        If Convert.IsDBNull(hodnota) Then
                            podmienky.Add(nazov + " IS NULL")
                        Else
                            Dim stlpec = data.Stlpce.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) CStr(r("Nazov")) = c.ColumnName)
                            Dim typ = If(stlpec Is Nothing, "", CStr(stlpec("Typ")).ToLowerInvariant())
                            ' These casts make columns of types that cannot be compared with "="
                            ' (MSSQL text, ntext, xml and image; PostgreSQL json and xml)
                            ' comparable as text or binary.
                            If Engine = eSQLEngineType.MSSQL AndAlso {"text", "ntext", "xml"}.Contains(typ) Then nazov = "CAST(" + nazov + " AS nvarchar(max))"
                            If Engine = eSQLEngineType.MSSQL AndAlso typ = "image" Then nazov = "CAST(" + nazov + " AS varbinary(max))"
                            If Engine = eSQLEngineType.PostgreSQL AndAlso (typ = "json" OrElse typ = "xml") Then nazov = "CAST(" + nazov + " AS text)"
                            podmienky.Add(nazov + " = " + format(hodnota, c.DataType))
                        End If
                    Next
                    ' Each SET pair joins a column with the placeholder at the same index in
                    ' hodnoty.
                    zmena.Sql = If(row.RowState = DataRowState.Deleted, "DELETE FROM " + nastroje.CeleMeno(data.Objekt), "UPDATE " + nastroje.CeleMeno(data.Objekt) + " SET " + String.Join(",", stlpce.Select(Function(s, i) s + "=" + hodnoty(i))))
                    zmena.Sql += " WHERE " + String.Join(" AND ", podmienky)
                End If
                zmeny.Add(zmena)
            Next
            Return zmeny
        End Function
    End Class

End Class
