' Writes the current MySQL database to a SQL script file and builds helper SQL for listing and
' creating server databases. ExportMySql checks the selection against the objects returned by
' SqlDbNastroje.NacitatExportObjekty. It then streams table definitions and INSERT batches into a
' temporary file, followed by routines, views, triggers and events, each in its own DELIMITER
' block. Finally it swaps the finished file into place. The whole run holds the session lock and
' uses the session's own connection. An optional repeatable-read transaction is ended and the
' temporary file removed in Finally blocks.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.NacitajUdaje


Partial Public Class SqlManager
    Inherits bXtraForm

    Public Partial Class SqlPracovnaSession
        Implements IDisposable

        ''' <summary>
        ''' Requires a MySQL session with no open transaction and at least one of structure or data
        ''' selected. Progress counts each table and each non-table object as one step out of
        ''' objekty.Count.
        ''' </summary>
        Public Sub ExportMySql(ByVal cesta As String,
                                ByVal token As Threading.CancellationToken,
                                Optional ByVal nastavenia As SqlDumpNastavenia = Nothing,
                                Optional ByVal priebeh As IProgress(Of SqlPrenosPriebeh) = Nothing)
            SyncLock zamok
                Otvor()
                If Engine <> eSQLEngineType.MySql Then Throw New NotSupportedException("Tento SQL export je určený pre MySQL.")
                ' The export assigns the session's transakcia field itself when JednaTransakcia is
                ' set, so a caller's transaction would be overwritten.
                If MaTransakciu Then Throw New InvalidOperationException("SQL export vyžaduje samostatné spojenie bez transakcie.")
                Dim nast = If(nastavenia, New SqlDumpNastavenia)
                If Not nast.Struktura AndAlso Not nast.Data Then Throw New ArgumentException("Vyberte štruktúru alebo dáta.")
                Dim nastroje As New SqlDbNastroje(Engine)
                Dim vsetkyObjekty = nastroje.NacitatExportObjekty(Me)
                ' When no selection is passed, every object loaded from the current database is
                ' exported.
                Dim objekty = If(nast.Objekty, vsetkyObjekty)
                If objekty.Count = 0 Then Throw New ArgumentException("Nie je vybraný žiadny objekt.")
                ' A data-only export needs a table, so a selection of only views with Struktura
                ' off is rejected.
                If Not nast.Struktura AndAlso objekty.All(Function(o) o.Druh <> "TABLE") Then Throw New ArgumentException("Pre export dát vyberte tabuľku.")
                ' Each selected object must belong to AktualnaDatabaza and match a freshly loaded
                ' object on schema, name and kind. This stops a stale or hand-built selection from
                ' putting other names into the script.
                If objekty.Any(Function(o) o.Schema <> AktualnaDatabaza OrElse Not vsetkyObjekty.Any(Function(v) v.Schema = o.Schema AndAlso v.Nazov = o.Nazov AndAlso v.Druh = o.Druh)) Then Throw _
                    New ArgumentException("Výber obsahuje objekt z inej databázy alebo neexistujúci objekt.")
                ' Writing to a uniquely named sibling file keeps any existing target intact until
                ' the export has fully succeeded.
                Dim docasnySubor = cesta & ".partial-" & Guid.NewGuid.ToString("N")
                Dim transakciaAktivna As Boolean = False
                Try
                    ' UTF8Encoding(True) writes a byte order mark at the start of the script.
                    Using writer As New IO.StreamWriter(docasnySubor, False, New UTF8Encoding(True))
                        ' Carriage returns and line feeds are replaced so the database name cannot
                        ' end the SQL comment line.
                        writer.WriteLine("-- SQL manager: MySQL export " & AktualnaDatabaza.Replace(vbCr, " ").Replace(vbLf, " ") & " | " & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                        writer.WriteLine("-- Serveroví používatelia a oprávnenia nie sú súčasťou exportu.")
                        ' The old SQL_MODE is kept in a user variable and restored at the end.
                        ' NO_AUTO_VALUE_ON_ZERO makes a stored 0 in an auto-increment column load
                        ' as 0 instead of a new value.
                        writer.WriteLine("SET @SQLM_OLD_SQL_MODE=@@SQL_MODE;")
                        writer.WriteLine("SET SQL_MODE='NO_AUTO_VALUE_ON_ZERO';")
                        writer.WriteLine("SET NAMES utf8mb4;")
                        ' Disabling foreign key checks lets the tables and their rows load in any
                        ' order.
                        If nast.ForeignKeyChecks Then writer.WriteLine("SET @SQLM_OLD_FK=@@FOREIGN_KEY_CHECKS; SET FOREIGN_KEY_CHECKS=0;")
                        ' The regex is anchored at the start, so only a leading CREATE DATABASE is
                        ' rewritten to the IF NOT EXISTS form.
                        If nast.CreateDatabaza Then writer.WriteLine(Regex.Replace(nastroje.Definicia(Me, New SqlDbObjekt With {.Nazov = AktualnaDatabaza, .Druh = "DATABASE"}), "^CREATE DATABASE\s+", "CREATE DATABASE IF NOT EXISTS ", RegexOptions.IgnoreCase))
                        If nast.UseDatabaza Then writer.WriteLine("USE " & nastroje.Identifikator(AktualnaDatabaza) & ";")
                        If nast.JednaTransakcia AndAlso nast.Data Then
                            ' Opened only when data is exported, so every table's SELECT reads
                            ' from one consistent snapshot.
                            transakcia = pripojenie.BeginTransaction(IsolationLevel.RepeatableRead)
                            transakciaAktivna = True
                        End If
                        Dim hotovo As Integer = 0
                        For Each tabulka In objekty.Where(Function(x) x.Druh = "TABLE")
                            token.ThrowIfCancellationRequested()
                            Dim vyraz As String = nastroje.Identifikator(tabulka.Nazov)
                            If nast.Struktura Then
                                If nast.DropObjekty Then writer.WriteLine("DROP TABLE IF EXISTS " & vyraz & ";")
                                writer.WriteLine(nastroje.Definicia(Me, tabulka))
                            End If
                            If nast.Data Then
                                Dim stlpce = nastroje.Stlpce(Me, tabulka)
                                ' Computed columns are left out of the INSERTs because MySQL
                                ' rejects explicit values for generated columns.
                                Dim generovane = stlpce.Rows.Cast(Of DataRow).Where(Function(r) CStr(r("Generovane")).Equals("computed", StringComparison.OrdinalIgnoreCase)).Select(Function(r) CStr(r("Nazov"))).ToArray
                                Using cmd As IDbCommand = NovyPrikaz("SELECT * FROM " & nastroje.CeleMeno(tabulka), 3600)
                                    ' Registering the running command lets Zrusit, triggered by
                                    ' the token below, cancel a long SELECT or read.
                                    NastavAktivny(cmd)
                                    Using reg As Threading.CancellationTokenRegistration = token.Register(Sub() Zrusit())
                                        Using reader As IDataReader = cmd.ExecuteReader
                                            ' Holds the reader ordinals of the columns to write.
                                            ' Names are compared with the array's default,
                                            ' case-sensitive equality.
                                            Dim pouzite() As Integer = Enumerable.Range(0, reader.FieldCount).Where(Function(i) Not generovane.Contains(reader.GetName(i))).ToArray
                                            Dim prefix As String = "INSERT INTO " & vyraz & " (" & String.Join(",", pouzite.Select(Function(i) nastroje.Identifikator(reader.GetName(i)))) & ") VALUES "
                                            Dim batch As New Text.StringBuilder(prefix)
                                            Dim riadky As Long = 0
                                            Do While reader.Read
                                                token.ThrowIfCancellationRequested()
                                                ' A separator is added only when the batch already
                                                ' holds a row after the prefix.
                                                If batch.Length > prefix.Length Then batch.Append("," & vbCrLf)
                                                batch.Append("(" & String.Join(",", pouzite.Select(Function(i) nastroje.SqlHodnota(reader.GetValue(i)))) & ")")
                                                riadky += 1
                                                ' Without BulkInsert every row becomes its own
                                                ' statement. With it, rows accumulate until the
                                                ' buffer reaches 262144 characters, so rows of about
                                                ' 1000 characters give roughly 262 rows per INSERT.
                                                ' The last row appended may push a batch past the
                                                ' limit.
                                                If Not nast.BulkInsert OrElse batch.Length >= 262144 Then
                                                    writer.WriteLine(batch.ToString & ";")
                                                    batch.Clear.Append(prefix)
                                                End If
                                                ' Reported every 5000 rows; the percentage reflects
                                                ' only finished objects, so it stays fixed within
                                                ' one table.
                                                If riadky Mod 5000 = 0 Then priebeh?.Report(New SqlPrenosPriebeh With {.Percent = CInt(hotovo * 100R / objekty.Count), .Text = tabulka.Nazov & String.Format(": {0:N0} riadkov", riadky)})
                                            Loop
                                            ' Flushes the rows left over after the last full
                                            ' batch.
                                            If batch.Length > prefix.Length Then writer.WriteLine(batch.ToString & ";")
                                        End Using
                                    End Using
                                    NastavAktivny(Nothing)
                                End Using
                            End If
                            hotovo += 1
                            priebeh?.Report(New SqlPrenosPriebeh With {.Percent = CInt(hotovo * 100R / objekty.Count), .Text = "Export: " & tabulka.Nazov})
                        Next
                        If nast.Struktura Then
                            ' Orders kinds as functions, procedures, views, triggers, events. A
                            ' kind missing from the array gets index -1 and sorts first; ties keep
                            ' their loaded order.
                            Dim definovatelneObjekty = objekty.Where(Function(x) x.Druh <> "TABLE") _
                                                              .OrderBy(Function(x) Array.IndexOf({"FUNCTION", "PROCEDURE", "VIEW", "TRIGGER", "EVENT"}, x.Druh)).ToList
                            ' Each definition is fetched once and shared by the dependency
                            ' ordering and the writing loop.
                            Dim definicie = definovatelneObjekty.ToDictionary(Function(o) o, Function(o) nastroje.Definicia(Me, o))
                            For Each objekt In nastroje.ZoraditDefinicie(definovatelneObjekty, definicie)
                                token.ThrowIfCancellationRequested()
                                Dim def As String = SqlDbNastroje.MySqlDefiniciaPreExport(definicie(objekt), nast.BezDefiner)
                                ' A blank definition or one that starts with a comment is treated
                                ' as unavailable, and the export aborts instead of writing an
                                ' incomplete script.
                                If String.IsNullOrWhiteSpace(def) OrElse def.StartsWith("--", StringComparison.Ordinal) Then Throw New InvalidOperationException("Definícia nie je dostupná: " & objekt.ToString)
                                If nast.DropObjekty Then writer.WriteLine("DROP " & objekt.Druh & " IF EXISTS " & nastroje.Identifikator(objekt.Nazov) & ";")
                                ' A fresh random delimiter cannot appear inside a routine or
                                ' trigger body, so semicolons in the body never end the block
                                ' early.
                                Dim oddelovac As String = "//SqlManager" & Guid.NewGuid.ToString("N")
                                writer.WriteLine("DELIMITER " & oddelovac)
                                ' Trailing semicolons are trimmed so the statement ends only with
                                ' the custom delimiter.
                                writer.WriteLine(def.TrimEnd(";"c) & oddelovac)
                                writer.WriteLine("DELIMITER ;")
                                hotovo += 1
                                priebeh?.Report(New SqlPrenosPriebeh With {.Percent = CInt(hotovo * 100R / objekty.Count), .Text = "Export: " & objekt.Nazov})
                            Next
                        End If
                        If nast.ForeignKeyChecks Then writer.WriteLine("SET FOREIGN_KEY_CHECKS=@SQLM_OLD_FK;")
                        writer.WriteLine("SET SQL_MODE=@SQLM_OLD_SQL_MODE;")
                    End Using
                    ' Checked again here so a cancellation that arrives during the last writes
                    ' never overwrites the target file.
                    token.ThrowIfCancellationRequested()
                    ' File.Replace is used when the target exists, File.Move when it does not.
                    ' Either way the temporary file is gone afterwards, so the Finally block skips
                    ' deleting it.
                    If IO.File.Exists(cesta) Then IO.File.Replace(docasnySubor, cesta, Nothing) Else IO.File.Move(docasnySubor, cesta)
                Finally
                    NastavAktivny(Nothing)
                    ' The nested Try still deletes the temporary file if ending the transaction
                    ' throws.
                    Try
                        If transakciaAktivna Then UkoncitTransakciu(False)
                    Finally
                        If IO.File.Exists(docasnySubor) Then IO.File.Delete(docasnySubor)
                    End Try
                End Try
                ' Reached only when no exception occurred, so 100 percent means the file was
                ' written.
                priebeh?.Report(New SqlPrenosPriebeh With {.Percent = 100, .Text = "SQL export dokončený."})
            End SyncLock
        End Sub

    End Class

    ''' <summary>
    ''' Plain holder for an object's schema, name and kind. The kind strings used here are TABLE,
    ''' FUNCTION, PROCEDURE, VIEW, TRIGGER, EVENT and DATABASE.
    ''' </summary>
    Public Class SqlDbObjekt
        Public Property Schema As String
        Public Property Nazov As String
        Public Property Druh As String

        Public Overrides Function ToString() As String
            ' Used in error messages; without a schema only the name is shown.
            Return If(String.IsNullOrEmpty(Schema), Nazov, Schema & "." & Nazov)
        End Function
    End Class

    Partial Public Class SqlDbNastroje
        Public ReadOnly Property Engine As eSQLEngineType
        Public Sub New(pEngine As eSQLEngineType)
            Engine = pEngine
        End Sub

        ''' <summary>
        ''' Both queries alias their columns to Nazov and Porovnavanie so callers can read either
        ''' engine's result the same way. The SQL Server query lists only databases the login can
        ''' access.
        ''' </summary>
        Public Function DatabazySql() As String
            Select Case Engine
                Case eSQLEngineType.MySql
                    Return "SELECT SCHEMA_NAME AS Nazov,DEFAULT_CHARACTER_SET_NAME AS ZnakovaSada,DEFAULT_COLLATION_NAME AS Porovnavanie" _
                         & " FROM information_schema.SCHEMATA ORDER BY SCHEMA_NAME"
                Case eSQLEngineType.MsSql
                    Return "SELECT name AS Nazov,state_desc AS Stav,collation_name AS Porovnavanie" _
                         & " FROM sys.databases WHERE HAS_DBACCESS(name)=1 ORDER BY name"
                Case Else
                    Throw New NotSupportedException("Prehľad serverových databáz je pripravený pre MySQL a SQL Server.")
            End Select
        End Function

        Public Function CreateDatabazaSql(nazov As String) As String
            ' So serverovou databázou pracujeme zámerne konzervatívne: jeden identifikátor,
            ' žiadne voľne spájané SQL a žiadna automatická zmena kódovania.
            Dim limit As Integer = If(Engine = eSQLEngineType.MySql, 64, 128)
            ' For example, "data " fails because of its trailing space, and a 65-character name
            ' fails under MySQL's 64-character limit.
            If String.IsNullOrWhiteSpace(nazov) OrElse nazov.Length > limit OrElse nazov.Any(AddressOf Char.IsControl) OrElse nazov.EndsWith(" ", StringComparison.Ordinal) Then Throw _
                New ArgumentException(String.Format("Názov databázy musí mať 1 až {0} znakov bez riadiacich znakov a koncovej medzery.", limit))
            If Engine <> eSQLEngineType.MySql AndAlso Engine <> eSQLEngineType.MsSql Then Throw New NotSupportedException("Vytvorenie databázy na serveri je pripravené pre MySQL a SQL Server.")
            ' Dots and slashes are refused for MySQL database names.
            If Engine = eSQLEngineType.MySql AndAlso nazov.IndexOfAny({"/"c, "\"c, "."c}) >= 0 Then Throw New ArgumentException("MySQL názov databázy nesmie obsahovať bodku ani lomku.")
            ' The name goes in only through Identifikator, never as raw text.
            Return "CREATE DATABASE " & Identifikator(nazov) & ";"
        End Function

        ''' <summary>
        ''' Returns the loaded objects plus, for MySQL, the events of the current database. The
        ''' event query is limited to 100000 rows.
        ''' </summary>
        Public Function NacitatExportObjekty(ByVal session As SqlPracovnaSession) As List(Of SqlDbObjekt)
            Dim objekty = NacitatObjekty(session)
            If Engine = eSQLEngineType.MySql Then
                For Each udalost As DataRow In session.Nacitat("SELECT EVENT_SCHEMA,EVENT_NAME FROM information_schema.EVENTS WHERE EVENT_SCHEMA=DATABASE()", 100000, Nothing).Rows
                    objekty.Add(New SqlDbObjekt With {.Schema = CStr(udalost(0)), .Nazov = CStr(udalost(1)), .Druh = "EVENT"})
                Next
            End If
            Return objekty
        End Function

    End Class

End Class
