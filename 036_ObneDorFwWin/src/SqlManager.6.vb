' Splits SQL scripts into executable batches according to each engine's rules, and provides
' character-level helpers for streaming script readers. Davky runs the script through Tokeny once
' and jumps over string, identifier and comment tokens. It recognizes MSSQL GO lines, MySQL
' DELIMITER lines and SQLite trigger bodies, and hands each span to Pridaj. Pridaj trims the span,
' drops spans with no real SQL, and records the span's offset and 1-based line. AktualnaDavka,
' PrveSlovo and Formatovat reuse the same tokenizer. On the reader side, Znaky buffers input so
' callers can look ahead without consuming, alongside helpers for trigger nesting and comment-only
' text.
Imports DevExpress.Office.Utils
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Linq
Imports ObneDor.Fw.Data

Partial Public Class SqlManager
    Inherits bXtraForm

    Partial Public NotInheritable Class SqlScript

        ''' <summary>
        '''   Rozdelí SQL skript na dávky podľa pravidiel databázového enginu.
        ''' </summary>
        Public Shared Function Davky(pSql As String, pEngine As eSQLEngineType) As List(Of SqlDavka)
            Dim vrat As New List(Of SqlDavka)
            Dim zoznam = Tokeny(pSql, pEngine)
            ' Only these token kinds are collected, so a delimiter, GO or keyword inside a string,
            ' quoted name or comment is never acted on; the scan below relies on them being
            ' ordered by start offset.
            Dim chranene = zoznam.Where(Function(t) t.Druh = eSqlToken.Retazec OrElse t.Druh = eSqlToken.Identifikator OrElse t.Druh = eSqlToken.Komentar).ToList()
            Dim zaciatok = 0
            ' Starts as ";" and is replaced by each MySQL DELIMITER line; it is compared
            ' ordinally, so a custom delimiter such as "$$" must match exactly.
            Dim oddelovac = ";"
            Dim pozicia = 0
            ' Set once CREATE ... TRIGGER is seen in the current SQLite statement and cleared at
            ' the next split, so BEGIN/END counting applies only inside trigger definitions.
            Dim trigger = False
            Dim hlbka = 0
            Dim indexTokenu = 0
            While pozicia < pSql.Length
                ' Advances past protected tokens that end at or before the scan position; because
                ' the position only moves forward, each token is passed over once.
                While indexTokenu < chranene.Count AndAlso chranene(indexTokenu).Zaciatok + chranene(indexTokenu).Dlzka <= pozicia
                    indexTokenu += 1
                End While
                ' The position lies inside a protected token, so the whole token is skipped; a
                ' line start inside a multi-line string is therefore never checked for GO or
                ' DELIMITER.
                If indexTokenu < chranene.Count AndAlso chranene(indexTokenu).Zaciatok <= pozicia Then
                    pozicia = chranene(indexTokenu).Zaciatok + chranene(indexTokenu).Dlzka
                Else
                    ' Directives are checked only at the start of the script or right after a line
                    ' feed, with the line trimmed of surrounding whitespace.
                    If pozicia = 0 OrElse pSql(pozicia - 1) = ChrW(10) Then
                        Dim koniecRiadka = pSql.IndexOf(ChrW(10), pozicia)
                        If koniecRiadka < 0 Then koniecRiadka = pSql.Length
                        Dim riadok = pSql.Substring(pozicia, koniecRiadka - pozicia).Trim()
                        If pEngine = eSQLEngineType.MSSQL Then
                            riadok = String.Concat(Tokeny(riadok, pEngine).Where(Function(t) t.Druh <> eSqlToken.Komentar).Select(Function(t) t.Text)).Trim()
                        End If
                        If pEngine = eSQLEngineType.MSSQL Then
                            Dim zhoda = Regex.Match(riadok, "^GO(?:\s+(\d+))?\s*(?:--.*)?$", RegexOptions.IgnoreCase)
                            If zhoda.Success Then
                                ' A bare GO counts as 1; "GO 3" repeats the batch before it, so
                                ' Pridaj adds the same span three times.
                                Dim pocet = If(zhoda.Groups(1).Success, Integer.Parse(zhoda.Groups(1).Value), 1)
                                If pocet < 1 OrElse pocet > 1000 Then Throw New ArgumentException("GO počet musí byť 1 až 1000.")
                                For j = 1 To pocet
                                    Pridaj(vrat, pSql, zaciatok, pozicia, pEngine)
                                Next
                                ' The next batch starts after the GO line's line feed, so the
                                ' directive text belongs to no batch; at end of input the start is
                                ' clamped to the length.
                                zaciatok = Math.Min(koniecRiadka + 1, pSql.Length)
                                pozicia = zaciatok
                                Continue While
                            End If
                        ElseIf pEngine = eSQLEngineType.MySQL AndAlso Regex.IsMatch(riadok, "^DELIMITER\s+\S+\s*$", RegexOptions.IgnoreCase) Then
                            Pridaj(vrat, pSql, zaciatok, pozicia, pEngine)
                            ' The text before the DELIMITER line is closed with the old delimiter,
                            ' and only then is the new delimiter taken from the line.
                            oddelovac = Regex.Match(riadok, "^DELIMITER\s+(\S+)", RegexOptions.IgnoreCase).Groups(1).Value
                            zaciatok = Math.Min(koniecRiadka + 1, pSql.Length)
                            pozicia = zaciatok
                            Continue While
                        End If
                    End If
                    ' For SQLite, whole words are consumed at once, so a delimiter check never
                    ' happens mid-word and keywords are compared in upper case.
                    If pEngine = eSQLEngineType.SQLite AndAlso (Char.IsLetter(pSql(pozicia)) OrElse pSql(pozicia) = "_"c) Then
                        Dim koniecSlova = pozicia + 1
                        While koniecSlova < pSql.Length AndAlso (Char.IsLetterOrDigit(pSql(koniecSlova)) OrElse pSql(koniecSlova) = "_"c)
                            koniecSlova += 1
                        End While
                        Dim slovo = pSql.Substring(pozicia, koniecSlova - pozicia).ToUpperInvariant()
                        ' TRIGGER counts only if CREATE appears earlier in the current statement,
                        ' so a column named trigger does not start nesting.
                        If slovo = "TRIGGER" AndAlso Regex.IsMatch(pSql.Substring(zaciatok, pozicia - zaciatok), "\bCREATE\b", RegexOptions.IgnoreCase) Then trigger = True
                        ' BEGIN and CASE both open a level closed by END; for "CASE ... END"
                        ' inside "BEGIN ... END" the depth goes 1, 2, 1, 0, and only depth 0
                        ' allows a split.
                        If trigger AndAlso (slovo = "BEGIN" OrElse slovo = "CASE") Then hlbka += 1
                        If trigger AndAlso slovo = "END" Then hlbka = Math.Max(0, hlbka - 1)
                        pozicia = koniecSlova
                    ElseIf pEngine <> eSQLEngineType.MSSQL AndAlso hlbka = 0 AndAlso pozicia + oddelovac.Length <= pSql.Length AndAlso String.CompareOrdinal(pSql, pozicia, oddelovac, 0, oddelovac.Length) = 0 Then
                        Pridaj(vrat, pSql, zaciatok, pozicia, pEngine)
                        pozicia += oddelovac.Length
                        zaciatok = pozicia
                        trigger = False
                    Else
                        pozicia += 1
                    End If
                End If
            End While
            ' Whatever follows the last separator becomes the final batch, subject to the same
            ' emptiness filter in Pridaj.
            Pridaj(vrat, pSql, zaciatok, pSql.Length, pEngine)
            Return vrat
        End Function

        ''' <summary>
        ''' Adds one batch for the span from zac up to koniec, storing its text, start offset and
        ''' line number.
        ''' </summary>
        Private Shared Sub Pridaj(vrat As List(Of SqlDavka), sql As String, zac As Integer, koniec As Integer, engine As eSQLEngineType)
            ' Leading whitespace is skipped so Zaciatok and Riadok point at the first real
            ' character; for zac after two line feeds, Riadok is 3.
            While zac < koniec AndAlso Char.IsWhiteSpace(sql(zac))
                zac += 1
            End While
            Dim prikaz = sql.Substring(zac, koniec - zac)
            If Not Tokeny(prikaz, engine).Any(Function(t) t.Druh <> eSqlToken.Medzera AndAlso (t.Druh <> eSqlToken.Komentar OrElse engine = eSQLEngineType.MySQL AndAlso t.Text.StartsWith("/*!", StringComparison.Ordinal)) AndAlso t.Text <> ";") Then Return
            vrat.Add(New SqlDavka With {
                .Text = prikaz,
                .Zaciatok = zac,
                .Riadok = 1 + sql.Take(zac).Count(Function(c) c = ChrW(10))
            })
        End Sub

        ''' <summary>
        '''   Vráti dávku skriptu, do ktorej patrí zadaná pozícia.
        ''' </summary>
        Public Shared Function AktualnaDavka(sql As String, pozicia As Integer, engine As eSQLEngineType) As SqlDavka
            ' The whole script is re-split on every call, so the cost grows with script length.
            Dim zoznam = Davky(sql, engine)
            ' The end bound is inclusive, and a position in the gap before a batch maps to that
            ' following batch. With batches at 0–10 and 15–20, position 12 returns the second
            ' batch, and a position past the last batch returns Nothing.
            Return zoznam.FirstOrDefault(Function(d) pozicia < d.Zaciatok OrElse pozicia <= d.Zaciatok + d.Text.Length)
        End Function

        ''' <summary>
        ''' Returns the first word token in upper case, or an empty string when the text has no word
        ''' token, such as text that is only comments.
        ''' </summary>
        Public Shared Function PrveSlovo(sql As String, Optional engine As eSQLEngineType = eSQLEngineType.Other) As String
            Dim token = Tokeny(sql, engine).FirstOrDefault(Function(x) x.Druh = eSqlToken.Slovo)
            Return If(token Is Nothing, "", token.Text.ToUpperInvariant())
        End Function

        ''' <summary>
        ''' Upper-cases words found in KlucoveSlova and appends every other token's text unchanged;
        ''' spacing and line breaks are not altered.
        ''' </summary>
        Public Shared Function Formatovat(sql As String, Optional engine As eSQLEngineType = eSQLEngineType.Other) As String
            Dim sb As New StringBuilder
            Dim slova As New HashSet(Of String)(KlucoveSlova, StringComparer.OrdinalIgnoreCase)
            For Each token In Tokeny(sql, engine)
                If token.Druh = eSqlToken.Slovo AndAlso slova.Contains(token.Text) Then
                    sb.Append(token.Text.ToUpperInvariant())
                Else
                    sb.Append(token.Text)
                End If
            Next
            Return sb.ToString()
        End Function

    End Class

    ''' <summary>
    ''' Progress report holding a percentage and a status text.
    ''' </summary>
    Public Class SqlPrenosPriebeh
        Public Property Percent As Integer
        Public Property Text As String
    End Class

    ''' <summary>
    ''' Import totals: executed statements, affected rows, collected error texts with their count,
    ''' and flags for cancellation and a rolled-back transaction.
    ''' </summary>
    Public Class SqlImportVysledok
        Public Property Prikazy As Long
        Public Property ZmeneneRiadky As Long
        Public Property Chyby As New List(Of String)
        Public Property PocetChyb As Long
        Public Property Zrusene As Boolean
        Public Property VratenaTransakcia As Boolean
    End Class

    ''' <summary>
    ''' Dump options; every flag defaults to True except DropObjekty, and Objekty starts as Nothing.
    ''' </summary>
    Public Class SqlDumpNastavenia
        Public Property Struktura As Boolean = True
        Public Property Data As Boolean = True
        Public Property CreateDatabaza As Boolean = True
        Public Property UseDatabaza As Boolean = True
        Public Property DropObjekty As Boolean
        Public Property BezDefiner As Boolean = True
        Public Property ForeignKeyChecks As Boolean = True
        Public Property JednaTransakcia As Boolean = True
        Public Property BulkInsert As Boolean = True
        Public Property Objekty As List(Of SqlDbObjekt)
    End Class

    Partial Public Class SqlImportReader
        ''' <summary>
        ''' Called with each completed word from the reader; the word is upper-cased, updates the
        ''' CREATE/TRIGGER flags and BEGIN/CASE/END depth exactly as in Davky, and then the builder
        ''' is cleared for the next word.
        ''' </summary>
        Private Shared Sub SQLiteSlovo(slovo As StringBuilder, ByRef trigger As Boolean, ByRef create As Boolean, ByRef hlbka As Integer)
            If slovo.Length = 0 Then Exit Sub
            Dim s = slovo.ToString.ToUpperInvariant()
            If s = "CREATE" Then create = True
            If create AndAlso s = "TRIGGER" Then trigger = True
            If trigger AndAlso (s = "BEGIN" OrElse s = "CASE") Then hlbka += 1
            If trigger AndAlso s = "END" Then hlbka = Math.Max(0, hlbka - 1)
            slovo.Clear()
        End Sub

        ''' <summary>
        '''   Je obsahom reťazca niečo iné než medzery a komentáre?
        ''' </summary>
        Private Shared Function MaSql(text As String, engine As eSQLEngineType) As Boolean
            ' Walks the text skipping whitespace and comments, returning True at the first
            ' character that is neither.
            Dim i = 0
            While i < text.Length
                If Char.IsWhiteSpace(text(i)) Then
                    i += 1
                ElseIf i + 1 < text.Length AndAlso text.Substring(i, 2) = "/*" Then
                    If engine = eSQLEngineType.MySQL AndAlso i + 2 < text.Length AndAlso text(i + 2) = "!"c Then Return True
                    Dim ksKon = text.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    If ksKon < 0 Then Return False
                    i = ksKon + 2
                ElseIf Not (i + 1 >= text.Length OrElse text.Substring(i, 2) <> "--" OrElse
                            engine = eSQLEngineType.MySQL AndAlso i + 2 <> text.Length AndAlso Not Char.IsWhiteSpace(text(i + 2))) OrElse
                       engine = eSQLEngineType.MySQL AndAlso text(i) = "#"c Then
                    ' The branch covers "--" line comments and MySQL "#" comments. For MySQL, "--"
                    ' must be followed by whitespace or the end of the text, so "--1" counts as
                    ' SQL, while other engines treat any "--" as a comment. A comment with no
                    ' following line feed ends the text.
                    Dim nl = text.IndexOf(ChrW(10), i)
                    If nl < 0 Then Return False
                    i = nl + 1
                Else
                    Return True
                End If
            End While
            Return False
        End Function

        ''' <summary>
        '''   Čítač vstupných znakov.
        ''' </summary>
        Private Class Znaky
            Private ReadOnly reader As IO.TextReader
            ''' <summary>
            ''' Holds characters read ahead; entries before index are already consumed, and -1 is
            ''' stored when the reader hits end of input.
            ''' </summary>
            Private cache As New List(Of Integer)
            Private index As Integer
            Public Riadok As Integer = 1
            ''' <summary>
            ''' Stays True while only spaces, tabs and carriage returns have been read since the
            ''' last line feed, letting callers detect directives at line start.
            ''' </summary>
            Public ZaciatokRiadka As Boolean = True

            Public Sub New(source As IO.TextReader)
                reader = source
            End Sub

            ''' <summary>
            ''' Looks od characters past the current position without consuming, reading from the
            ''' source as needed; returns -1 at end of input.
            ''' </summary>
            Public Function Peek(Optional od As Integer = 0) As Integer
                While cache.Count <= index + od
                    Dim v = reader.Read()
                    cache.Add(v)
                    If v < 0 Then Return -1
                End While
                Return cache(index + od)
            End Function

            Public Function Citat() As Char
                Dim v = ChrW(Peek())
                index += 1
                ' Once 4096 characters are consumed, the consumed prefix is dropped and the index
                ' reset, so the buffer does not grow with the input.
                If index >= 4096 Then
                    cache.RemoveRange(0, index)
                    index = 0
                End If
                If v = ChrW(10) Then
                    Riadok += 1
                    ZaciatokRiadka = True
                ElseIf v <> " "c AndAlso v <> ChrW(9) AndAlso v <> ChrW(13) Then
                    ZaciatokRiadka = False
                End If
                Return v
            End Function

            ''' <summary>
            ''' Checks whether the upcoming characters equal text, without consuming any.
            ''' </summary>
            Public Function JeText(text As String) As Boolean
                For i = 0 To text.Length - 1
                    If Peek(i) <> AscW(text(i)) Then Return False
                Next
                Return True
            End Function

            ''' <summary>
            ''' Peeks at up to 11 consecutive letters without consuming, stopping at the first
            ''' non-letter or end of input.
            ''' </summary>
            Public Function Slovo() As String
                Dim bsv As New StringBuilder
                Dim i = 0
                Do While i <= 10
                    Dim v = Peek(i)
                    If v < 0 OrElse Not Char.IsLetter(ChrW(v)) Then Exit Do
                    bsv.Append(ChrW(v))
                    i += 1
                Loop
                Return bsv.ToString()
            End Function

            ''' <summary>
            ''' Peeks at the rest of the current line up to, but not including, the line feed.
            ''' </summary>
            Public Function RiadokText() As String
                Dim bsv As New StringBuilder, i = 0
                While i < 4096
                    Dim v = Peek(i)
                    If v < 0 OrElse v = 10 Then Exit While
                    bsv.Append(ChrW(v))
                    i += 1
                End While
                ' Reaching 4096 characters without a line feed or end of input is treated as
                ' invalid data, which bounds the lookahead.
                If i >= 4096 Then Throw New IO.InvalidDataException("Direktíva DELIMITER/GO presahuje 4096 znakov.")
                Return bsv.ToString()
            End Function

            ''' <summary>
            ''' Consumes characters through the next line feed, or to end of input if none follows;
            ''' the Peek check stops the loop at end of input.
            ''' </summary>
            Public Sub PreskocRiadok()
                While Peek() >= 0 AndAlso Citat() <> ChrW(10)
                End While
            End Sub
        End Class

    End Class

End Class
