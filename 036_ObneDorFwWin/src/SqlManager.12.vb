' Loads, converts and exports tabular data as CSV or SQL INSERT text, draws a gray inline
' suggestion in the SQL editor, and runs SQL on a background task. NacitatCsv pulls one record at
' a time from CsvRiadok and fills a DataTable of string columns whose values Konvertovat can later
' turn into typed values. Spustit picks the SQL to run and hands it to Pracovat, which locks the
' panel, runs the work off the UI thread and passes the result back on the UI thread.
' SqlRichTextBox keeps the suggestion text and its caret index, and repaints it after the base
' control paints.
#Region "Imports"

Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Data
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports System.Threading.Tasks
Imports System.Windows.Forms

#End Region

Partial Public Class SqlManager
    Inherits bXtraForm

#Region "Nástroje"

    Partial Public NotInheritable Class SqlSubory

#Region "Verejné"

        ''' <summary>
        ''' Every column is typed String. An unquoted \N cell becomes DBNull, while a quoted "\N"
        ''' stays literal text. Size limits are checked before and during the read, so an oversized
        ''' file fails without building the whole table.
        ''' </summary>
        Public Shared Function NacitatCsv(ByVal cesta As String, ByVal delimiter As Char, Optional ByVal maxRiadkov As Integer = 100000) As System.Data.DataTable
            Select Case delimiter
                Case ControlChars.Quote, ControlChars.Cr, ControlChars.Lf
                    Throw New ArgumentException("Neplatný CSV oddeľovač.")
            End Select
            If delimiter = ControlChars.NullChar Then Throw New ArgumentException("Neplatný CSV oddeľovač.")
            If New FileInfo(cesta).Length > 64L * 1024L * 1024L Then Throw New InvalidDataException("CSV presahuje 64 MB pre interaktívny import.")
            Dim tabuľka = New DataTable
            Using reader = New StreamReader(cesta, Encoding.UTF8, detectEncodingFromByteOrderMarks:=True)
                Dim hlavicka = CsvRiadok(reader, delimiter)
                If hlavicka Is Nothing Then Throw New InvalidDataException("CSV je prázdne.")
                If hlavicka.Length > 10000 Then Throw New InvalidDataException("CSV má príliš veľa stĺpcov.")
                For Each hodnota In hlavicka
                    ' Header names must be unique and non-blank because they become DataColumn
                    ' names, and a duplicate name would make Columns.Add throw anyway.
                    If String.IsNullOrWhiteSpace(hodnota) OrElse tabuľka.Columns.Contains(hodnota) Then Throw New InvalidDataException("CSV obsahuje prázdne alebo duplicitné názvy stĺpcov.")
                    tabuľka.Columns.Add(hodnota, GetType(String))
                Next

                While Not reader.EndOfStream
                    Dim hodnoty = CsvRiadok(reader, delimiter)
                    If hodnoty Is Nothing Then Exit While
                    If hodnoty.Length <> tabuľka.Columns.Count Then Throw New InvalidDataException($"CSV riadok {tabuľka.Rows.Count + 2}: očakáva sa {tabuľka.Columns.Count} hodnôt, našlo sa {hodnoty.Length}.")
                    ' CLng keeps the product from overflowing Integer. With 10 columns and 200000
                    ' rows already loaded, 200001 * 10 exceeds the two-million limit and the next
                    ' row is refused.
                    If CLng(tabuľka.Rows.Count + 1) * tabuľka.Columns.Count > 2000000 Then Throw New InvalidDataException("CSV presahuje dva milióny buniek pre interaktívny import.")
                    If tabuľka.Rows.Count >= maxRiadkov Then Throw New InvalidDataException($"CSV presahuje limit {maxRiadkov:N0} riadkov pre interaktívny import.")
                    tabuľka.Rows.Add(hodnoty.Cast(Of Object).Select(Function(v) If(v Is Nothing, DBNull.Value, v)).ToArray)
                End While
            End Using
            Return tabuľka
        End Function

        ''' <summary>
        ''' Null and DBNull both give DBNull. Other values go through invariant-culture text first.
        ''' An empty string converts to String or to an empty byte array, but Convert.ChangeType
        ''' fails on it for numeric types.
        ''' </summary>
        Public Shared Function Konvertovat(value As Object, typ As Type) As Object
            If value Is Nothing OrElse Convert.IsDBNull(value) Then Return DBNull.Value
            Dim text = Convert.ToString(value, CultureInfo.InvariantCulture) : If typ Is GetType(String) OrElse typ Is GetType(Object) Then Return text
            If typ Is GetType(Guid) Then Return Guid.Parse(text)
            If typ Is GetType(TimeSpan) Then Return TimeSpan.Parse(text, CultureInfo.InvariantCulture)
            If typ Is GetType(Byte()) Then
                ' The hex prefix is optional, so "0x1A2B" and "1a2b" both give the bytes 0x1A and
                ' 0x2B, two characters per byte.
                If text.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then text = text.Substring(2)
                If text.Length Mod 2 <> 0 Then Throw New FormatException("Binárna hodnota musí byť hexadecimálna.")
                Return Enumerable.Range(0, text.Length \ 2).Select(Function(i) Byte.Parse(text.Substring(i * 2, 2), NumberStyles.HexNumber, CultureInfo.InvariantCulture)).ToArray()
            End If

            ' Only "1" and "0" are handled here. Text such as "True" falls through to ChangeType.
            If typ Is GetType(Boolean) AndAlso (text = "1" OrElse text = "0") Then Return text = "1"
            Return Convert.ChangeType(text, typ, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Writes semicolon-separated text with a UTF-8 byte order mark and formats each value
        ''' through SqlPracovnaSession.CsvHodnota.
        ''' </summary>
        Public Shared Sub ExportCsv(ByVal dt As System.Data.DataTable, ByVal cesta As String)
            Using w = New StreamWriter(cesta, False, New UTF8Encoding(True))
                w.WriteLine(String.Join(";", dt.Columns.Cast(Of DataColumn).Select(Function(c) SqlPracovnaSession.CsvHodnota(c.ColumnName))))
                For Each r As DataRow In dt.Rows
                    ' Values of a deleted DataRow cannot be read through ItemArray, so deleted
                    ' rows are skipped rather than exported.
                    If r.RowState <> DataRowState.Deleted Then
                        w.WriteLine(String.Join(";", r.ItemArray.Select(Function(v) SqlPracovnaSession.CsvHodnota(v))))
                    End If
                Next
            End Using
        End Sub

        Public Shared Function InsertSql(ByVal dt As DataTable, ByVal nastroje As SqlDbNastroje, ByVal ciel As SqlDbObjekt) As String
            Dim vystup = New StringBuilder
            ' Read-only columns are left out of both the column list and each VALUES list, so the
            ' two always line up. A table with no live rows yields an empty string.
            Dim zoznamStlpcov = String.Join(",", dt.Columns.Cast(Of DataColumn).Where(Function(c) Not c.ReadOnly).Select(Function(c) nastroje.Identifikator(c.ColumnName)))
            For Each riadok As DataRow In dt.Rows
                If riadok.RowState <> DataRowState.Deleted Then
                    vystup.AppendLine($"INSERT INTO {nastroje.CeleMeno(ciel)} ({zoznamStlpcov}) VALUES ({String.Join(",", dt.Columns.Cast(Of DataColumn).Where(Function(c) Not c.ReadOnly).Select(Function(c) nastroje.SqlHodnota(riadok(c))))});")
                End If
            Next
            Return vystup.ToString
        End Function

#End Region

#Region "Súkromné"

        ''' <summary>
        ''' Reads one CSV record character by character and returns Nothing only when the stream is
        ''' already at its end. A CR, an LF or a CRLF outside quotes ends the record, while inside
        ''' quotes these characters stay in the cell. For example, "a""b",\N,"\N" gives a"b, Nothing
        ''' and \N.
        ''' </summary>
        Private Shared Function CsvRiadok(ByVal reader As StreamReader, ByVal delimiter As Char) As String()
            If reader.EndOfStream Then Return Nothing
            Dim hodnoty = New List(Of String)
            Dim bunka = New StringBuilder
            ' vUvodzovkach means the reader is inside a quoted cell. zaUvodzovkou means a closing
            ' quote was just read, and then only a delimiter or line end may follow. citovana
            ' remembers that the current cell was quoted, so a quoted \N stays text.
            Dim vUvodzovkach = False, zaUvodzovkou = False, citovana = False
            Do
                Dim kod = reader.Read()
                If kod < 0 Then
                    If vUvodzovkach Then Throw New InvalidDataException("CSV obsahuje neukončený úvodzovkový literál.")
                    hodnoty.Add(If(Not citovana AndAlso bunka.ToString() = "\N", Nothing, bunka.ToString()))
                    Return hodnoty.ToArray()
                End If
                Dim znak = ChrW(kod)
                If vUvodzovkach Then
                    If znak = """"c Then
                        ' A doubled quote inside a quoted cell is an escaped quote. Peek value 34
                        ' is the quote character.
                        If reader.Peek() = 34 Then
                            reader.Read() : bunka.Append(""""c)
                        Else
                            vUvodzovkach = False : zaUvodzovkou = True
                        End If
                    Else
                        bunka.Append(znak)
                    End If
                ElseIf znak = delimiter OrElse znak = ControlChars.Cr OrElse znak = ControlChars.Lf Then
                    hodnoty.Add(If(Not citovana AndAlso bunka.ToString() = "\N", Nothing, bunka.ToString()))
                    bunka.Clear() : citovana = False : zaUvodzovkou = False
                    If znak <> delimiter Then
                        ' The LF of a CRLF pair is consumed here, so the next call does not see an
                        ' empty record.
                        If znak = ControlChars.Cr AndAlso reader.Peek() = 10 Then reader.Read()
                        Return hodnoty.ToArray()
                    End If
                ElseIf znak = """"c AndAlso bunka.Length = 0 AndAlso Not zaUvodzovkou Then
                    vUvodzovkach = True : citovana = True
                Else
                    If zaUvodzovkou Then Throw New InvalidDataException("CSV obsahuje znak za uzavretou úvodzovkou.")
                    bunka.Append(znak)
                End If
                If bunka.Length > 16 * 1024 * 1024 Then Throw New InvalidDataException("CSV bunka presahuje 16 MB.")
            Loop
        End Function

#End Region

    End Class

#End Region

#Region "Typy"

    Public Class SqlRichTextBox
        Inherits RichTextBox

#Region "Zobrazenie návrhu"

        Private navrh As String = ""
        Private poziciaNavrhu As Integer = -1

        <DllImport("user32.dll")>
        Private Shared Function GetCaretPos(ByRef point As Point) As Boolean
        End Function

        ''' <summary>
        ''' Invalidates only when the text or the position actually changes, which avoids repainting
        ''' on every keystroke that leaves the suggestion the same.
        ''' </summary>
        Friend Sub NastavitNavrh(ByVal text As String, ByVal pozicia As Integer)
            text = If(text, "")
            If navrh = text AndAlso poziciaNavrhu = pozicia Then Return
            navrh = text : poziciaNavrhu = pozicia
            If Me.IsHandleCreated Then Me.Invalidate()
        End Sub

        Public ReadOnly Property PriponaNavrhu As String
            Get
                Return Me.navrh
            End Get
        End Property

        Private Sub VykreslitNavrh(ByVal g As Graphics)
            ' The suggestion is drawn only when the caret sits exactly at the index it was
            ' computed for, with no selection, focus present, the editor editable and no
            ' input-method composition running.
            If Me.navrh.Length = 0 OrElse Not Me.Focused OrElse Me.ReadOnly OrElse Me.JeKompozicia OrElse Me.SelectionLength <> 0 OrElse Me.SelectionStart <> Me.poziciaNavrhu Then Return
            Dim pozicia = Me.GetPositionFromCharIndex(Me.SelectionStart)
            ' The system caret position replaces the character-index position when it can be read.
            ' The X value then moves one pixel right so the text does not cover the caret.
            Dim pozicia2 As Point : If GetCaretPos(pozicia2) Then pozicia = pozicia2
            pozicia.X += 1 : If pozicia.X < 0 OrElse pozicia.Y < 0 OrElse pozicia.X >= Me.ClientSize.Width OrElse pozicia.Y >= Me.ClientSize.Height Then Return
            ' The height is limited to one zoomed line plus 4 pixels and to the remaining client
            ' height, so only a single line of ghost text is drawn.
            Dim rect = New Rectangle(pozicia, New Size(Me.ClientSize.Width - pozicia.X, Math.Min(Me.ClientSize.Height - pozicia.Y, CInt(Me.Font.Height * Me.ZoomFactor) + 4)))
            Using pismo = New Font(Me.Font.FontFamily, Me.Font.Size * Me.ZoomFactor, Me.Font.Style, GraphicsUnit.Point)
                ' The graphics state is saved and restored because SetClip changes it, and the
                ' same Graphics may be in use by the caller.
                Dim stav = g.Save()
                Try
                    g.SetClip(Me.ClientRectangle)
                    TextRenderer.DrawText(g, Me.navrh, pismo, rect, Color.Gray, TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine Or TextFormatFlags.PreserveGraphicsClipping Or TextFormatFlags.NoPadding)
                Finally
                    g.Restore(stav)
                End Try
            End Using
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            ' Starting a composition clears the suggestion before the base control handles the
            ' message, so ghost text never overlaps text being composed.
            If m.Msg = &H10D Then kompozicia = True : NastavitNavrh("", -1)
            MyBase.WndProc(m)
            If m.Msg = &H10E Then kompozicia = False : RaiseEvent KompoziciaZmenena(Me, EventArgs.Empty)
            If Me.IsDisposed OrElse Not Me.IsHandleCreated OrElse Me.navrh.Length = 0 Then Return
            ' These paint cases run after MyBase.WndProc, so the gray text is drawn over what the
            ' RichTextBox has just painted.
            If m.Msg = &HF Then
                Using g = Graphics.FromHwnd(Me.Handle) : VykreslitNavrh(g) : End Using
            ElseIf m.Msg = &H318 AndAlso m.WParam <> IntPtr.Zero Then
                Using g = Graphics.FromHdc(m.WParam) : VykreslitNavrh(g) : End Using
            ElseIf (m.Msg = &H114 OrElse m.Msg = &H115 OrElse m.Msg = &H20A OrElse m.Msg = &H20E OrElse m.Msg = 5) AndAlso Me.navrh.Length > 0 Then
                Me.Invalidate()
            End If
        End Sub

#End Region

#Region "Kompozície"

        Private kompozicia As Boolean

        Public ReadOnly Property JeKompozicia As Boolean
            Get
                Return Me.kompozicia
            End Get
        End Property

        Public Event KompoziciaZmenena As EventHandler

#End Region

    End Class

#End Region

#Region "SQL"

    ''' <summary>
    ''' The CancellationTokenSource is created before Task.Run, so work that reads doc.Rusenie.Token
    ''' sees a live token. Finally disposes it and clears it in all cases. Bezi blocks a second run
    ''' on the same panel.
    ''' </summary>
    Private Async Function Pracovat(ByVal doc As SqlQueryPanel, ByVal praca As Func(Of Object), ByVal hotovo As Action(Of Object)) As Task
        If doc Is Nothing OrElse doc.Bezi OrElse Me.ukoncujem Then Return
        If Not Systemove.VyvojarskyMod Then Info.Vystraha("SQL manager vyžaduje vývojársky režim.") : Return
        doc.Bezi = True : doc.Rusenie = New CancellationTokenSource
        doc.Editor.TextSql.ReadOnly = True : doc.Vysledky.Enabled = False : Me.AktualizovatStav()
        Try
            Dim vysledok = Await Task.Run(praca)
            ' The result is dropped if the form or the panel was disposed during the wait, because
            ' hotovo touches their controls.
            If Not Me.IsDisposed AndAlso Not doc.IsDisposed Then hotovo(vysledok)
        Catch ex As Exception
            ' Errors from the work or from hotovo are appended to the messages tab and shown to
            ' the user. They are not rethrown.
            doc.Spravy.Text &= vbCrLf & ex.Message : doc.Vysledky.SelectedTabPage = doc.StranaSpravy : Info.Vystraha(ex.Message)
        Finally
            doc.Bezi = False : doc.Editor.TextSql.ReadOnly = False : doc.Vysledky.Enabled = True
            doc.Rusenie.Dispose() : doc.Rusenie = Nothing : Me.AktualizovatStav()
        End Try
    End Function

    ''' <summary>
    ''' Run All executes the whole script. Otherwise it runs the selection, or when nothing is
    ''' selected, the batch at the caret as found by SqlScript.AktualnaDavka for the current engine.
    ''' </summary>
    Private Async Sub Spustit(sender As Object, e As EventArgs) Handles btnRun.Click, btnRunAll.Click
        Dim doc = Me.Aktualny() : If doc Is Nothing OrElse doc.Bezi Then Return
        Try
            If Not Me.MoznoNahraditData(doc) Then Return
            Dim sql As String, začiatokRiadku = 0
            If sender Is Me.btnRunAll Then
                sql = doc.Editor.Sql
            ElseIf doc.Editor.TextSql.SelectionLength > 0 Then
                ' GetLineFromCharIndex is zero-based, so a selection starting on the first editor
                ' line gives an offset of 0.
                sql = doc.Editor.TextSql.SelectedText : začiatokRiadku = doc.Editor.TextSql.GetLineFromCharIndex(doc.Editor.TextSql.SelectionStart)
            Else
                Dim davka = SqlScript.AktualnaDavka(doc.Editor.Sql, doc.Editor.TextSql.SelectionStart, Me.nastrojeDb.Engine)
                If davka Is Nothing Then Return
                sql = davka.Text : začiatokRiadku = davka.Riadok - 1
            End If
            If String.IsNullOrWhiteSpace(sql) Then Return
            ' Timeout and row limit are read on the UI thread before the background work starts.
            ' The lambda then only uses these captured values.
            Dim timeout = Me.TimeoutSql(), limit = Me.LimitRiadkov() : doc.PoslednySql = sql
            Await Me.Pracovat(doc, Function() doc.Session.Vykonat(sql, timeout, limit, doc.Rusenie.Token),
                              Sub(result As Object)
                                  Dim v = DirectCast(result, SqlVysledok)
                                  ' The error line counts from the start of the block that ran.
                                  If v.Chyba IsNot Nothing Then v.ChybaRiadok += začiatokRiadku
                                  doc.PoslednySql = sql : doc.ZobrazitVysledok(v)
                                  ' The history entry stores the error text, or "OK" on success,
                                  ' together with the duration in seconds.
                                  Me.PridatHistoriu(sql, If(v.Chyba, "OK"), v.Trvanie.TotalSeconds)
                              End Sub)
        Catch ex As Exception
            ' This catches failures raised before Pracovat starts, such as in MoznoNahraditData or
            ' batch detection, because an Async Sub cannot pass exceptions to its caller.
            Info.Vystraha(ex.Message)
        End Try
    End Sub

#End Region

End Class
