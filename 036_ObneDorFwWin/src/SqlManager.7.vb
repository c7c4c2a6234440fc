' Keeps one database connection per SQL workbench session, with locks around transaction control
' and command cancellation, and splits import scripts into executable statements. Both transaction
' methods call Otvor first. Otvor creates the connection lazily and refuses to continue once the
' session is disposed, marked uncertain, not permitted, or its connection has closed after the
' first open. A transaction is either an ADO transaction from ZacatTransakciu or one started by a
' script and flagged in skriptovaTransakcia, and UkoncitTransakciu ends whichever exists. Citat
' walks script text one character at a time, tracking quotes, comments, dollar tags and engine
' delimiters, and yields each finished statement with its starting line.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports ObneDor.Fw.Data

Partial Public Class SqlManager
    Inherits bXtraForm

    Partial Public Class SqlPracovnaSession
        Implements IDisposable

        ''' <summary>
        ''' Invoked only while pripojenie is Nothing, so a session normally creates its connection
        ''' once.
        ''' </summary>
        Private ReadOnly vytvorPripojenie As Func(Of IDbConnection)
        Private ReadOnly povolene As Func(Of Boolean)
        Private ReadOnly zamok As New Object()
        ''' <summary>
        ''' Zrusit takes only zamokPrikazu, so a cancel request never waits for zamok held by a
        ''' running transaction call.
        ''' </summary>
        Private ReadOnly zamokPrikazu As New Object()
        Private pripojenie As IDbConnection
        Private transakcia As IDbTransaction
        Private aktivnyPrikaz As IDbCommand
        ''' <summary>
        ''' Set when switching to the initial database fails; Otvor then throws
        ''' ObjectDisposedException on every later call.
        ''' </summary>
        Private zrusena As Boolean
        Private skriptovaTransakcia As Boolean
        Private odhadPlanu As Boolean
        ''' <summary>
        ''' Separates the first open from a connection that closed afterwards, which Otvor rejects
        ''' instead of silently reopening.
        ''' </summary>
        Private boloOtvorene As Boolean

        ''' <summary>
        ''' Set when commit or rollback throws; Otvor then rejects all further work in this session.
        ''' </summary>
        Public Property StavNeisty As Boolean
        Public ReadOnly Property Engine As eSQLEngineType
        Public ReadOnly Property Nazov As String
        Public Property AktualnaDatabaza As String
        Private pociatocnaDatabaza As String
        Private planNeisty As Boolean
        ''' <summary>
        ''' ThreadStatic gives each thread its own value, shared by all sessions used on that
        ''' thread.
        ''' </summary>
        <ThreadStatic> Private Shared zalohaToken As System.Threading.CancellationToken
        <ThreadStatic> Private Shared zalohaDeadline As DateTime

        ''' <summary>
        ''' Without pPovolene every operation is permitted, because the default check always returns
        ''' True.
        ''' </summary>
        Public Sub New(pVytvorPripojenie As Func(Of IDbConnection), pEngine As eSQLEngineType, pNazov As String, Optional pPovolene As Func(Of Boolean) = Nothing)
            vytvorPripojenie = pVytvorPripojenie
            Engine = pEngine
            Nazov = pNazov
            AktualnaDatabaza = ""
            povolene = If(pPovolene, Function() True)
        End Sub

        ''' <summary>
        ''' Other engines return silently. This must run before the first Otvor, because the value
        ''' is applied only when the connection opens; Nothing is stored and shown as "".
        ''' </summary>
        Public Sub NastavitDatabazuPriOtvoreni(databaza As String)
            If Engine <> eSQLEngineType.MySQL AndAlso Engine <> eSQLEngineType.MSSQL Then Exit Sub
            If pripojenie IsNot Nothing Then Throw New InvalidOperationException("Databázu otvorenej session zmeňte SQL príkazom USE.")
            pociatocnaDatabaza = databaza
            AktualnaDatabaza = If(databaza, "")
        End Sub

        ''' <summary>
        ''' True for an ADO transaction and also for one a script started with its own statement.
        ''' </summary>
        Public ReadOnly Property MaTransakciu As Boolean
            Get
                Return transakcia IsNot Nothing OrElse skriptovaTransakcia
            End Get
        End Property

        ''' <summary>
        ''' The order matters: the disposed, uncertain and permission checks all run before any
        ''' connection is created or opened.
        ''' </summary>
        Private Sub Otvor()
            If zrusena Then Throw New ObjectDisposedException("SqlPracovnaSession")
            If StavNeisty Then
                Throw New InvalidOperationException("Výsledok predchádzajúcej SQL operácie je neistý. Zatvorte záložku a overte dáta pred opakovaním zápisu.")
            End If
            If Not povolene() Then Throw New UnauthorizedAccessException("SQL manager vyžaduje vývojársky režim.")
            If pripojenie Is Nothing Then pripojenie = vytvorPripojenie()
            If pripojenie.State = ConnectionState.Closed Then
                If boloOtvorene Then Throw New InvalidOperationException("SQL spojenie sa prerušilo. Otvorte novú záložku; stav dát a dočasné tabuľky treba overiť.")
                pripojenie.Open()
                boloOtvorene = True
                ' If the database switch fails, the connection is disposed and the session is
                ' marked disposed before rethrowing, so that connection is never reused.
                Try
                    ' The comparison ignores case, so a connection already on "Shop" with initial
                    ' database "shop" skips ChangeDatabase.
                    If Not String.IsNullOrEmpty(pociatocnaDatabaza) AndAlso
                       Not pripojenie.Database.Equals(pociatocnaDatabaza, StringComparison.OrdinalIgnoreCase) Then pripojenie.ChangeDatabase(pociatocnaDatabaza)
                Catch
                    pripojenie.Dispose()
                    pripojenie = Nothing
                    zrusena = True
                    Throw
                End Try
                ' Records the database the server actually reports after opening.
                AktualnaDatabaza = pripojenie.Database
            End If
            ' Also rejects an existing connection in a state such as Broken or Connecting.
            If pripojenie.State <> ConnectionState.Open Then Throw New InvalidOperationException("SQL spojenie nie je otvorené.")
        End Sub

        Public Sub ZacatTransakciu()
            SyncLock zamok
                Otvor()
                ' Nested transactions are refused, including when a script has already started
                ' one.
                If MaTransakciu Then Throw New InvalidOperationException("Transakcia už prebieha.")
                transakcia = pripojenie.BeginTransaction()
            End SyncLock
        End Sub

        Public Sub UkoncitTransakciu(commit As Boolean)
            SyncLock zamok
                Otvor()
                ' A script-started transaction has no ADO object, so it is ended with plain COMMIT
                ' or ROLLBACK text, and on MySQL autocommit is switched back on.
                If skriptovaTransakcia AndAlso transakcia Is Nothing Then
                    Using prikaz = NovyPrikaz(If(commit, "COMMIT", "ROLLBACK"), 60)
                        prikaz.ExecuteNonQuery()
                    End Using
                    If Engine = eSQLEngineType.MySQL Then
                        Using prikaz = NovyPrikaz("SET autocommit=1", 60)
                            prikaz.ExecuteNonQuery()
                        End Using
                    End If
                    AktualizovatTransakciu()
                    Exit Sub
                End If
                If transakcia Is Nothing Then Throw New InvalidOperationException("Nie je otvorená transakcia.")
                ' If Commit or Rollback throws, the outcome on the server is unknown. StavNeisty
                ' is set, and transakcia is left assigned on that path.
                Try
                    If commit Then transakcia.Commit() Else transakcia.Rollback()
                Catch ex As Exception
                    StavNeisty = True
                    Throw New InvalidOperationException("Výsledok ukončenia transakcie je neistý. Zatvorte záložku a overte dáta. " & ex.Message, ex)
                End Try
                transakcia.Dispose()
                transakcia = Nothing
            End SyncLock
        End Sub

        ''' <summary>
        ''' Takes no part in zamok, so it can run while another thread executes a command. The
        ''' NotSupportedException from either cancel is ignored.
        ''' </summary>
        Public Sub Zrusit()
            SyncLock zamokPrikazu
                If aktivnyPrikaz IsNot Nothing Then
                    Try
                        ' The System.Data.SQLite connection is recognised by its full type name,
                        ' and its parameterless Cancel is called through reflection before the
                        ' command is cancelled.
                        Dim pripojenieSQLite = If(pripojenie.GetType().FullName = "System.Data.SQLite.SQLiteConnection", pripojenie, Nothing)
                        If pripojenieSQLite IsNot Nothing Then pripojenieSQLite.GetType().GetMethod("Cancel", Type.EmptyTypes).Invoke(pripojenieSQLite, Nothing)
                        aktivnyPrikaz.Cancel()
                    Catch ex As NotSupportedException
                    End Try
                End If
            End SyncLock
        End Sub

    End Class

    ''' <summary>
    ''' Holds the outcome of one run: result tables, messages, duration, the error text and its
    ''' line, and the cancelled, truncated and affected-row figures.
    ''' </summary>
    Public Class SqlVysledok
        Public Property Tabulky As New List(Of DataTable)
        Public Property Spravy As New List(Of String)
        Public Property Trvanie As TimeSpan
        Public Property Chyba As String
        Public Property ChybaRiadok As Integer
        Public Property Zrusene As Boolean
        Public Property Skratene As Boolean
        Public Property ZmeneneRiadky As Long
    End Class

    Partial Public Class SqlImportReader
        ''' <summary>
        ''' An iterator, so input is read only as the caller enumerates it. maxDlzka defaults to
        ''' 16,777,216 characters (2^24) per statement.
        ''' </summary>
        Public Shared Iterator Function Citat(reader As TextReader, engine As eSQLEngineType, token As Threading.CancellationToken, Optional maxDlzka As Integer = 16777216) As IEnumerable(Of SqlDavka)
            Dim vstup As New Znaky(reader)
            Dim sql As New StringBuilder
            Dim delim As String = ";"
            ' ChrW(0) means no quote is open; otherwise it holds the opening quote character.
            Dim uvodzovka As Char = ChrW(0)
            ' Depth of nested block comments; 0 means outside any comment.
            Dim poznamka As Integer
            Dim poznRiadok As Boolean
            ' The open PostgreSQL dollar tag, such as "$body$", or Nothing outside one.
            Dim dolar As String = Nothing
            ' Line where the statement in the buffer began; it is reported with each yielded
            ' statement.
            Dim riadok As Integer = 1
            Dim cakaVysvetlenie As Boolean = False
            Dim vtelo As Boolean = False
            ' While this is above zero, the delimiter does not end a statement on SQLite.
            Dim sqliteZatvor As Integer = 0
            Dim slovo As New StringBuilder
            Do While vstup.Peek(0) >= 0
                ' Cancellation is checked whenever the buffer length is a multiple of 1024, for
                ' example at lengths 0, 1024 and 2048.
                If (sql.Length And 1023) = 0 Then token.ThrowIfCancellationRequested()
                If sql.Length > maxDlzka Then Throw New InvalidDataException($"Príkaz od riadku {riadok} presahuje {maxDlzka:N0} znakov.")
                ' Directive lines are recognised only at the start of a line and outside any
                ' quote, comment or dollar block.
                If vstup.ZaciatokRiadka AndAlso uvodzovka = ChrW(0) AndAlso poznamka = 0 AndAlso dolar Is Nothing AndAlso Not poznRiadok Then
                    Dim klucove As String = vstup.Slovo()
                    ' The whole line must match; for example, "DELIMITER $$" sets delim to "$$".
                    ' The directive line is dropped, and it is refused if unfinished SQL is
                    ' pending.
                    If engine = eSQLEngineType.MySQL AndAlso klucove.Equals("DELIMITER", StringComparison.OrdinalIgnoreCase) Then
                        Dim per As Match
                        per = System.Text.RegularExpressions.Regex.Match(vstup.RiadokText(), "^DELIMITER\s+(\S+)\s*$", RegexOptions.IgnoreCase)
                        If Not per.Success Then Throw New InvalidDataException($"Neplatný DELIMITER na riadku {vstup.Riadok}.")
                        If MaSql(sql.ToString(), engine) Then Throw New InvalidDataException($"Riadok {vstup.Riadok}: DELIMITER nasleduje po neukončenom príkaze.")
                        delim = per.Groups(1).Value
                        If delim.Length > 128 Then Throw New InvalidDataException("DELIMITER presahuje 128 znakov.")
                        sql.Clear() : vstup.PreskocRiadok() : riadok = vstup.Riadok : Continue Do
                    End If
                    ' "GO 3" yields the batch three times. A trailing comment is allowed, and a
                    ' line that does not match the pattern falls through to normal character
                    ' handling.
                    If engine = eSQLEngineType.MSSQL AndAlso klucove.Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                        Dim go As Match
                        go = System.Text.RegularExpressions.Regex.Match(vstup.RiadokText(), "^GO(?:\s+(\d+))?\s*(?:--.*|/\*.*\*/\s*)?$", RegexOptions.IgnoreCase)
                        If go.Success Then
                            Dim pocet As Integer = If(go.Groups(1).Success, Integer.Parse(go.Groups(1).Value), 1)
                            If pocet < 1 OrElse pocet > 1000 Then Throw New InvalidDataException("GO počet musí byť 1 až 1000.")
                            Dim prikaz As String = sql.ToString()
                            If MaSql(prikaz, engine) Then
                                For i As Integer = 1 To pocet
                                    Yield New SqlDavka With {.Text = prikaz, .Riadok = riadok}
                                Next
                            End If
                            ' A batch holding no SQL is skipped, but its GO line is still
                            ' consumed.
                            sql.Clear() : vstup.PreskocRiadok() : riadok = vstup.Riadok : Continue Do
                        End If
                    End If
                End If
                Dim znak As Char = ChrW(vstup.Peek(0))
                ' znak has already been consumed here, so Peek(0) is the next character. "["
                ' closes with "]". A doubled closer, as in 'it''s', stays inside the literal, and
                ' on MySQL a backslash escapes the next character.
                If uvodzovka <> ChrW(0) Then
                    sql.Append(vstup.Citat())
                    Dim uzaver As Char = If(uvodzovka = "["c, "]"c, uvodzovka)
                    If znak = "\"c AndAlso engine = eSQLEngineType.MySQL AndAlso vstup.Peek(0) >= 0 Then
                        sql.Append(vstup.Citat())
                    ElseIf znak = uzaver Then
                        If vstup.Peek(0) = AscW(uzaver) Then sql.Append(vstup.Citat()) Else uvodzovka = ChrW(0)
                    End If
                ElseIf dolar IsNot Nothing Then
                    ' The block ends only on the exact same tag, so "$a$" inside "$body$ ...
                    ' $body$" is ordinary text.
                    If vstup.JeText(dolar) Then
                        For i As Integer = 1 To dolar.Length : sql.Append(vstup.Citat()) : Next
                        dolar = Nothing
                    Else
                        sql.Append(vstup.Citat())
                    End If
                ElseIf poznRiadok Then
                    sql.Append(vstup.Citat())
                    If znak = ChrW(10) Then poznRiadok = False
                ElseIf poznamka > 0 Then
                    If vstup.JeText("*/") Then
                        sql.Append(vstup.Citat()).Append(vstup.Citat()) : poznamka -= 1
                    ElseIf vstup.JeText("/*") AndAlso (engine = eSQLEngineType.MSSQL OrElse engine = eSQLEngineType.PostgreSQL) Then
                        sql.Append(vstup.Citat()).Append(vstup.Citat()) : poznamka += 1
                    Else
                        sql.Append(vstup.Citat())
                    End If
                Else
                    ' On SQLite, the first non-word character hands the word collected so far to
                    ' SQLiteSlovo.
                    If engine = eSQLEngineType.SQLite AndAlso Not Char.IsLetterOrDigit(znak) AndAlso znak <> "_"c Then SQLiteSlovo(slovo, cakaVysvetlenie, vtelo, sqliteZatvor)
                    ' MSSQL never splits on the delimiter, only on GO lines. The delimiter is
                    ' consumed but not kept in the statement text.
                    If engine <> eSQLEngineType.MSSQL AndAlso sqliteZatvor = 0 AndAlso vstup.JeText(delim) Then
                        Dim prikaz As String = sql.ToString()
                        If MaSql(prikaz, engine) Then Yield New SqlDavka With {.Text = prikaz, .Riadok = riadok}
                        sql.Clear()
                        For i As Integer = 1 To delim.Length : vstup.Citat() : Next
                        ' The next statement starts clean: its line number and the SQLite word
                        ' state are reset.
                        riadok = vstup.Riadok : cakaVysvetlenie = False : vtelo = False : slovo.Clear() : Continue Do
                    ElseIf znak = "'"c OrElse znak = """"c OrElse znak = "`"c OrElse (znak = "["c AndAlso (engine = eSQLEngineType.MSSQL OrElse engine = eSQLEngineType.SQLite)) Then
                        uvodzovka = znak : sql.Append(vstup.Citat())
                    ElseIf vstup.JeText("--") AndAlso (engine <> eSQLEngineType.MySQL OrElse vstup.Peek(2) < 0 OrElse Char.IsWhiteSpace(ChrW(vstup.Peek(2)))) OrElse (znak = "#"c AndAlso engine = eSQLEngineType.MySQL) Then
                        poznRiadok = True : sql.Append(vstup.Citat())
                    ElseIf vstup.JeText("/*") Then
                        poznamka = 1 : sql.Append(vstup.Citat()).Append(vstup.Citat())
                    ElseIf znak = "$"c AndAlso engine = eSQLEngineType.PostgreSQL Then
                        Dim modul As New StringBuilder("$")
                        Dim pocet As Integer = 1
                        ' The tag scan stops after about 128 word characters.
                        Do While vstup.Peek(pocet) >= 0 AndAlso (Char.IsLetterOrDigit(ChrW(vstup.Peek(pocet))) OrElse vstup.Peek(pocet) = 95) AndAlso pocet <= 128
                            modul.Append(ChrW(vstup.Peek(pocet)))
                            pocet += 1
                        Loop
                        If vstup.Peek(pocet) = 36 AndAlso (modul.Length = 1 OrElse Not Char.IsDigit(modul(1))) Then
                            modul.Append("$")
                            dolar = modul.ToString()
                            For i As Integer = 1 To dolar.Length : sql.Append(vstup.Citat()) : Next
                        Else
                            sql.Append(vstup.Citat())
                        End If
                    Else
                        ' Word characters are collected so SQLiteSlovo can inspect whole keywords.
                        If engine = eSQLEngineType.SQLite AndAlso (Char.IsLetterOrDigit(znak) OrElse znak = "_"c) Then slovo.Append(znak)
                        sql.Append(vstup.Citat())
                    End If
                End If
            Loop
            ' After the input ends, the last SQLite word is flushed, and any unclosed quote,
            ' comment, dollar tag or SQLite block is an error. Remaining SQL is yielded even
            ' without a final delimiter.
            token.ThrowIfCancellationRequested()
            If engine = eSQLEngineType.SQLite Then SQLiteSlovo(slovo, cakaVysvetlenie, vtelo, sqliteZatvor)
            If sql.Length > maxDlzka Then Throw New InvalidDataException("SQL príkaz presahuje povolenú veľkosť.")
            If uvodzovka <> ChrW(0) OrElse poznamka > 0 OrElse dolar IsNot Nothing OrElse sqliteZatvor > 0 Then Throw New InvalidDataException($"Neukončený SQL blok alebo reťazec od riadku {riadok}.")
            If MaSql(sql.ToString(), engine) Then Yield New SqlDavka With {.Text = sql.ToString(), .Riadok = riadok}
        End Function
    End Class

End Class
