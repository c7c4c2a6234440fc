' Builds SQL text in the dialect of the current Engine: paged selects, object definitions, CREATE
' TABLE and DML templates, diagnostic queries, explain wrappers and value literals. Each method of
' the nested SqlDbNastroje branches on Engine, so one request yields MSSQL, MySQL, PostgreSQL or
' SQLite syntax. Definicia reads catalog data through the session's Nacitat and, for MSSQL and
' PostgreSQL tables, rebuilds DDL with CreateTableSql from the column metadata returned by Stlpce.
' CreateTableSql, Sablona and SqlEditData.Kluc all read the same metadata columns (Nazov, Typ,
' Nullable, Predvolene, Generovane, Kluc), with "PRI" marking primary-key columns.
Partial Public Class SqlManager
    Inherits bXtraForm

    Partial Public Class SqlDbNastroje

        Public Function SelectSql(o As SqlDbObjekt, pocet As Integer, Optional od As Integer = 0, Optional poradie As IEnumerable(Of String) = Nothing) As String
            ' Comma-joined ORDER BY list, empty when poradie is Nothing or has no items; e.g.
            ' {"a","b"} becomes Identifikator("a") & "," & Identifikator("b").
            Dim cast As String = If(poradie Is Nothing, "", String.Join(",", poradie.Select(Function(s) Identifikator(s))))
            Dim select_ As String = "SELECT * FROM " & CeleMeno(o)

            Select Case Engine

                Case ObneDor.Fw.Data.eSQLEngineType.MSSQL
                    ' For the first MSSQL page TOP is enough; pocet=50, od=0 gives "SELECT TOP
                    ' (50) * FROM ...", with ORDER BY only when an order was given.
                    If od = 0 Then Return "SELECT TOP (" & pocet & ") * FROM " & CeleMeno(o) & If(cast = "", "", " ORDER BY " & cast)
                    ' T-SQL allows OFFSET/FETCH only after ORDER BY, so "(SELECT NULL)" stands in
                    ' when no order is given; od=100, pocet=50 adds " OFFSET 100 ROWS FETCH NEXT
                    ' 50 ROWS ONLY".
                    Return select_ & " ORDER BY " & If(cast = "", "(SELECT NULL)", cast) & String.Format(" OFFSET {0} ROWS FETCH NEXT {1} ROWS ONLY", od, pocet)

                Case ObneDor.Fw.Data.eSQLEngineType.MySQL, ObneDor.Fw.Data.eSQLEngineType.PostgreSQL, ObneDor.Fw.Data.eSQLEngineType.SQLite
                    ' LIMIT comes before OFFSET, and OFFSET 0 is still written when od is 0.
                    Return select_ & If(cast = "", "", " ORDER BY " & cast) & String.Format(" LIMIT {0} OFFSET {1}", pocet, od)

                Case Else

                    ' Any other engine gets an unpaged select; pocet, od and poradie are ignored.
                    Return select_

            End Select

        End Function

        ''' <summary>
        ''' Returns the object's DDL ending in ";", or a Slovak SQL comment line when the catalog
        ''' gives nothing usable.
        ''' </summary>
        Public Function Definicia(session As SqlPracovnaSession, o As SqlDbObjekt) As String
            Select Case Engine

                Case ObneDor.Fw.Data.eSQLEngineType.MySQL
                    With session.Nacitat("SHOW CREATE " & o.Druh & " " & CeleMeno(o), 100000, Nothing)
                        ' The DDL column's name depends on the object kind, so it is found by
                        ' name: any column starting with "Create " or one named "SQL Original
                        ' Statement".
                        Dim sql_bunka = .Columns.Cast(Of DataColumn)().FirstOrDefault(Function(c) c.ColumnName.StartsWith("Create ", StringComparison.OrdinalIgnoreCase) OrElse c.ColumnName = "SQL Original Statement")
                        If sql_bunka Is Nothing Then Return "-- Definícia nie je dostupná s aktuálnymi oprávneniami."
                        Return CStr(.Rows(0)(sql_bunka)) & ";"
                    End With

                Case ObneDor.Fw.Data.eSQLEngineType.SQLite
                    ' sqlite_master stores type in lowercase, hence ToLowerInvariant on Druh; the
                    ' match uses the bare Nazov, not CeleMeno.
                    With session.Nacitat("SELECT sql FROM sqlite_master WHERE name=" & Literal(o.Nazov) & " AND type=" & Literal(o.Druh.ToLowerInvariant), 100000, Nothing)
                        ' A NULL sql value means SQLite keeps no source text for the object, so
                        ' the fallback message is returned.
                        If .Rows.Count = 0 OrElse IsDBNull(.Rows(0)(0)) Then Return "-- Definícia nie je dostupná s aktuálnymi oprávneniami."
                        Return Convert.ToString(.Rows(0)(0)) & ";"
                    End With

                Case ObneDor.Fw.Data.eSQLEngineType.MSSQL
                    ' OBJECT_DEFINITION returns nothing for tables, so table DDL is rebuilt from
                    ' column metadata instead.
                    If o.Druh = "TABLE" Then Return CreateTableSql(o, Stlpce(session, o))
                    With session.Nacitat("SELECT OBJECT_DEFINITION(OBJECT_ID(" & Literal(CeleMeno(o)) & "))", 100000, Nothing)
                        If .Rows.Count = 0 OrElse IsDBNull(.Rows(0)(0)) Then Return "-- Definícia nie je dostupná s aktuálnymi oprávneniami."
                        Return Convert.ToString(.Rows(0)(0)) & ";"
                    End With

                Case ObneDor.Fw.Data.eSQLEngineType.PostgreSQL
                    If o.Druh = "TABLE" Then Return CreateTableSql(o, Stlpce(session, o))
                    ' The ::regclass cast resolves the qualified name and true asks for
                    ' pretty-printed output; only the SELECT body comes back, so it is wrapped in
                    ' CREATE VIEW.
                    With session.Nacitat("SELECT pg_get_viewdef(" & Literal(CeleMeno(o)) & "::regclass, true)", 100000, Nothing)
                        If .Rows.Count > 0 Then Return "CREATE VIEW " & CeleMeno(o) & " AS " & Convert.ToString(.Rows(0)(0)) & ";"
                    End With

                Case Else
                    ' Engines outside the four handled above throw instead of returning the
                    ' fallback text.
                    Throw New NotSupportedException
            End Select

            ' Reached only from the PostgreSQL branch when the query returned no rows.
            Return "-- Definícia nie je dostupná s aktuálnymi oprávneniami."

        End Function

        ''' <summary>
        ''' Produces a table template from column metadata; indexes and foreign keys are not
        ''' emitted, as its leading comment states.
        ''' </summary>
        Public Function CreateTableSql(o As SqlDbObjekt, stlpce As DataTable) As String
            Dim riadky As New List(Of String)
            For Each r As DataRow In stlpce.Rows
                Dim generovane As String = CStr(r("Generovane"))
                ' Computed columns become comment lines in place of definitions because their
                ' expression is not in the metadata.
                If generovane = "computed" Then
                    riadky.Add("    -- Vypočítaný stĺpec " & Identifikator(CStr(r("Nazov"))) & ": doplňte výraz podľa katalógu databázy.")
                    Continue For
                End If

                ' Row Nazov=id, Typ=int, Generovane=identity, Nullable=NO, Predvolene=DBNull on
                ' MSSQL gives "    " & Identifikator("id") & " int IDENTITY(1,1) NOT NULL";
                ' Nullable other than "NO" gives " NULL".
                riadky.Add("    " & Identifikator(CStr(r("Nazov"))) & " " & CStr(r("Typ")) &
                    If(generovane = "identity" AndAlso Engine = ObneDor.Fw.Data.eSQLEngineType.MSSQL, " IDENTITY(1,1)", "") &
                    If(CStr(r("Nullable")) = "NO", " NOT NULL", " NULL") &
                    If(IsDBNull(r("Predvolene")), "", " DEFAULT " & CStr(r("Predvolene"))))
            Next

            ' Primary-key columns keep metadata row order, so a composite key lists them as the
            ' catalog returned them.
            Dim pk = stlpce.Rows.Cast(Of DataRow).Where(Function(r) CStr(r("Kluc")) = "PRI").Select(Function(r) Identifikator(CStr(r("Nazov"))))
            If pk.Any Then riadky.Add("    PRIMARY KEY (" & String.Join(",", pk) & ")")
            ' Column lines are joined with "," plus CRLF, so no separator follows the last line.
            Dim text = "-- Šablóna tabuľky; indexy, FK a špeciálne vlastnosti overte v metadátach." & vbCrLf &
                       "CREATE TABLE " & CeleMeno(o) & " (" & vbCrLf &
                       String.Join("," & vbCrLf, riadky) & vbCrLf & ");"
            Return text
        End Function

        ''' <summary>
        ''' druh picks INSERT, UPDATE or DELETE; any other value yields a select of the first 1000
        ''' rows.
        ''' </summary>
        Public Function Sablona(o As SqlDbObjekt, stlpce As DataTable, druh As String) As String
            Dim text As String
            ' Only columns with empty Generovane are listed, so identity and computed columns
            ' never get values in INSERT or UPDATE.
            Dim stlpce_bez_generovanych = stlpce.Rows.Cast(Of DataRow).Where(Function(r) String.IsNullOrEmpty(CStr(r("Generovane")))).Select(Function(r) Identifikator(CStr(r("Nazov")))).ToArray
            Dim kluc = stlpce.Rows.Cast(Of DataRow).Where(Function(r) CStr(r("Kluc")) = "PRI").Select(Function(r) Identifikator(CStr(r("Nazov"))) & " = NULL /* doplňte kľúč */").ToArray
            ' Without a primary key the WHERE becomes "1 = 0", so the generated UPDATE or DELETE
            ' touches no rows until edited.
            Dim kluc_where = If(kluc.Length = 0, "1 = 0 /* tabuľka nemá primárny kľúč */", String.Join(" AND ", kluc))
            Select Case druh
                Case "INSERT"
                    text = "INSERT INTO " & CeleMeno(o) & " (" & String.Join(", ", stlpce_bez_generovanych) & ")" & vbCrLf &
                            "VALUES (" & String.Join(", ", stlpce_bez_generovanych.Select(Function(c) "NULL /* " & c & " */")) & ");"

                Case "UPDATE"
                    text = "UPDATE " & CeleMeno(o) & vbCrLf &
                           "SET " & String.Join("," & vbCrLf & "    ", stlpce_bez_generovanych.Select(Function(c) c & " = NULL")) & vbCrLf &
                           "WHERE " & kluc_where & ";"

                Case "DELETE"
                    text = "DELETE FROM " & CeleMeno(o) & vbCrLf &
                           "WHERE " & kluc_where & ";"
                Case Else

                    ' Uses SelectSql with no order, so on MSSQL this is a TOP (1000) select.
                    text = SelectSql(o, 1000, 0, Nothing) & ";"
            End Select

            Return text
        End Function

        ''' <summary>
        ''' druh is a Slovak label; an unknown label falls to each engine's general version/login
        ''' query, and SQLite has only size and lock queries besides that.
        ''' </summary>
        Public Function Diagnostika(druh As String) As String
            Select Case Engine
                Case ObneDor.Fw.Data.eSQLEngineType.MySQL
                    Select Case druh
                        Case "Relácie"
                            Return "SHOW FULL PROCESSLIST;"
                        Case "Zámky"
                            Return "SHOW ENGINE INNODB STATUS;"
                        Case "Veľkosti"
                            Return "SELECT TABLE_NAME,TABLE_ROWS,DATA_LENGTH,INDEX_LENGTH FROM information_schema.TABLES WHERE TABLE_SCHEMA=DATABASE() ORDER BY DATA_LENGTH+INDEX_LENGTH DESC;"
                        Case "Oprávnenia"
                            Return "SHOW GRANTS FOR CURRENT_USER;"
                        Case Else
                            Return "SELECT VERSION() AS Version,DATABASE() AS Db,CURRENT_USER() AS Login; SHOW VARIABLES;"
                    End Select

                Case ObneDor.Fw.Data.eSQLEngineType.MSSQL
                    Select Case druh
                        Case "Relácie"
                            Return "SELECT session_id,login_name,host_name,program_name,status,open_transaction_count FROM sys.dm_exec_sessions;"
                        Case "Zámky"
                            Return "SELECT session_id,blocking_session_id,status,wait_type,wait_time,command FROM sys.dm_exec_requests WHERE session_id<>@@SPID;"
                        Case "Veľkosti"
                            ' Pages are 8 KB, hence total_pages*8 for KB; index_id 0 or 1 (heap or
                            ' clustered) keeps rows from being counted once per index.
                            Return "SELECT SCHEMA_NAME(t.schema_id) AS SchemaName,t.name,SUM(p.rows) AS Rows,SUM(a.total_pages)*8 AS TotalKB FROM sys.tables t JOIN sys.indexes i ON t.object_id=i.object_id JOIN sys.partitions p ON i.object_id=p.object_id AND i.index_id=p.index_id JOIN sys.allocation_units a ON p.partition_id=a.container_id WHERE i.index_id IN (0,1) GROUP BY t.schema_id,t.name ORDER BY TotalKB DESC;"
                        Case "Oprávnenia"
                            ' principal_id above 4 skips the built-in principals dbo, guest,
                            ' INFORMATION_SCHEMA and sys.
                            Return "SELECT * FROM fn_my_permissions(NULL,'DATABASE'); SELECT name,type_desc FROM sys.database_principals WHERE principal_id>4;"
                        Case Else
                            Return "SELECT @@VERSION AS Version,DB_NAME() AS Db,SUSER_SNAME() AS Login,@@SPID AS SessionId;"
                    End Select

                Case ObneDor.Fw.Data.eSQLEngineType.SQLite
                    Select Case druh
                        Case "Veľkosti"
                            ' Database size in bytes is page_count times page_size; freelist_count
                            ' gives the unused pages.
                            Return "PRAGMA page_count; PRAGMA page_size; PRAGMA freelist_count;"
                        Case "Zámky"
                            Return "PRAGMA locking_mode; PRAGMA journal_mode; PRAGMA busy_timeout;"
                        Case Else
                            Return "SELECT sqlite_version(); PRAGMA database_list; PRAGMA compile_options;"
                    End Select

                Case ObneDor.Fw.Data.eSQLEngineType.PostgreSQL
                    Select Case druh
                        Case "Relácie"
                            Return "SELECT pid,usename,application_name,state,query_start,query FROM pg_stat_activity WHERE datname=current_database();"
                        Case "Zámky"
                            Return "SELECT * FROM pg_locks WHERE NOT granted;"
                        Case "Veľkosti"
                            Return "SELECT schemaname,relname,pg_total_relation_size(relid) AS Bytes FROM pg_catalog.pg_statio_user_tables ORDER BY Bytes DESC;"
                        Case "Oprávnenia"
                            Return "SELECT * FROM information_schema.role_table_grants WHERE grantee=current_user;"
                        Case Else
                            Return "SELECT version(),current_database(),current_user,pg_backend_pid();"
                    End Select
            End Select
            ' Reached only for engines outside the four handled branches.
            Throw New NotSupportedException("Diagnostika pre tento engine nie je pripravená.")
        End Function

        ''' <summary>
        ''' Wraps sql so the engine returns its plan instead of running the statement's result.
        ''' </summary>
        Public Function ExplainSql(sql As String) As String
            Select Case Engine
                Case ObneDor.Fw.Data.eSQLEngineType.MySQL, ObneDor.Fw.Data.eSQLEngineType.PostgreSQL
                    Return "EXPLAIN " & sql
                Case ObneDor.Fw.Data.eSQLEngineType.SQLite
                    Return "EXPLAIN QUERY PLAN " & sql
                Case ObneDor.Fw.Data.eSQLEngineType.MSSQL
                    ' SET SHOWPLAN_XML must be alone in its batch, so GO lines separate it; GO is
                    ' a client batch separator, so this text must be run by something that splits
                    ' batches on GO.
                    Return "SET SHOWPLAN_XML ON;" & vbCrLf & "GO" & vbCrLf & sql & vbCrLf & "GO" & vbCrLf & "SET SHOWPLAN_XML OFF;"
                Case Else
                    Throw New NotSupportedException
            End Select
        End Function

        ''' <summary>
        ''' Turns a .NET value into literal SQL text for the current Engine; Nothing and DBNull both
        ''' become NULL.
        ''' </summary>
        Public Function SqlHodnota(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return "NULL"
            If TypeOf value Is Byte() Then
                ' Bytes {&H0A, &HFF} give "0AFF": MSSQL 0x0AFF, PostgreSQL decode('0AFF','hex'),
                ' others X'0AFF'.
                Dim hex = BitConverter.ToString(CType(value, Byte())).Replace("-", "")
                Return If(Engine = ObneDor.Fw.Data.eSQLEngineType.PostgreSQL, "decode('" & hex & "','hex')", If(Engine = ObneDor.Fw.Data.eSQLEngineType.MSSQL, "0x" & hex, "X'" & hex & "'"))
            ElseIf TypeOf value Is Boolean Then
                ' PostgreSQL booleans need TRUE/FALSE; the other engines get 1 or 0.
                Return If(Engine = ObneDor.Fw.Data.eSQLEngineType.PostgreSQL, If(CBool(value), "TRUE", "FALSE"), If(CBool(value), "1", "0"))
            ElseIf TypeOf value Is Date Then
                Dim d = CDate(value)
                ' MySQL gets a space separator and six fraction digits; the others get ISO form
                ' with "T" and seven digits.
                Return Literal(d.ToString(If(Engine = ObneDor.Fw.Data.eSQLEngineType.MySQL, "yyyy-MM-dd HH:mm:ss.ffffff", "yyyy-MM-ddTHH:mm:ss.fffffff"), Globalization.CultureInfo.InvariantCulture))
            ElseIf TypeOf value Is DateTimeOffset Then
                ' The zzz suffix keeps the offset, e.g. "+02:00".
                Return Literal(CType(value, DateTimeOffset).ToString("yyyy-MM-ddTHH:mm:ss.fffffffzzz", Globalization.CultureInfo.InvariantCulture))
            ElseIf TypeOf value Is TimeSpan Then
                ' The "c" format is culture-invariant, e.g. 1.02:03:04 for one day, two hours,
                ' three minutes, four seconds.
                Return Literal(CType(value, TimeSpan).ToString("c", Globalization.CultureInfo.InvariantCulture))
            ElseIf TypeOf value Is String OrElse TypeOf value Is Guid OrElse TypeOf value Is Char Then
                Dim text = Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
                If Engine = ObneDor.Fw.Data.eSQLEngineType.MySQL Then
                    ' MySQL text is sent as UTF-8 hex and converted to utf8mb4, so no character of
                    ' the text appears raw in the statement; "ab" becomes CONVERT(X'6162' USING
                    ' utf8mb4).
                    Return "CONVERT(X'" & BitConverter.ToString(System.Text.Encoding.UTF8.GetBytes(text)).Replace("-", "") & "' USING utf8mb4)"

                ElseIf text.IndexOf(ChrW(0)) >= 0 AndAlso Engine = ObneDor.Fw.Data.eSQLEngineType.SQLite Then
                    ' Text containing a NUL character is written as a UTF-8 hex blob cast to TEXT.
                    Return "CAST(X'" & BitConverter.ToString(System.Text.Encoding.UTF8.GetBytes(text)).Replace("-", "") & "' AS TEXT)"
                ElseIf text.IndexOf(ChrW(0)) >= 0 AndAlso Engine = ObneDor.Fw.Data.eSQLEngineType.MSSQL Then
                    ' nvarchar is UTF-16LE, so Encoding.Unicode bytes are used for the 0x form.
                    Return "CONVERT(nvarchar(max),0x" & BitConverter.ToString(System.Text.Encoding.Unicode.GetBytes(text)).Replace("-", "") & ")"
                Else
                    ' MSSQL gets the N prefix so the literal is treated as Unicode.
                    Return If(Engine = ObneDor.Fw.Data.eSQLEngineType.MSSQL, "N", "") & Literal(text)

                End If
            Else
                ' Numbers and other types use invariant culture, so the decimal separator is
                ' always ".".
                Return Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)

            End If

        End Function

    End Class

    ''' <summary>
    ''' Bundles an object with its column metadata and a table of its data.
    ''' </summary>
    Public Class SqlEditData
        Public Property Objekt As SqlDbObjekt

        Public Property Stlpce As DataTable

        Public Property Tabulka As DataTable

        Public ReadOnly Property Kluc As String()
            Get
                ' Returns raw key column names from Stlpce, not passed through Identifikator as
                ' Sablona does.
                Return Stlpce.Rows.Cast(Of DataRow).Where(Function(r) CStr(r("Kluc")) = "PRI").Select(Function(r) CStr(r("Nazov"))).ToArray
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Holds an SQL statement together with lists of values and their types.
    ''' </summary>
    Public Class SqlZmena
        Public Property Sql As String
        ''' <summary>
        ''' Hodnoty and Typy both start as empty lists, so callers can add to them without creating
        ''' them first.
        ''' </summary>
        Public Property Hodnoty As List(Of Object) = New List(Of Object)
        Public Property Typy As List(Of Type) = New List(Of Type)
    End Class

    Partial Public NotInheritable Class SqlSubory

    End Class

End Class
