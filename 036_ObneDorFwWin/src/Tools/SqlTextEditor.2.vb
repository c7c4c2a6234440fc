Imports System.Text.RegularExpressions

Partial Public Class SqlManager

    ''' <summary>
    ''' The SQL editor's behaviour: text, undo/redo, colouring on a timer, line numbers and
    ''' bookmarks, code completion (list and inline grey suggestion), find/replace, comment,
    ''' format, fold, bracket matching.
    ''' </summary>
    Partial Public Class SqlTextEditor

        Public Sub New()
            undoText = New List(Of Tuple(Of String, Integer))
            redoText = New List(Of Tuple(Of String, Integer))
            zbalene = New List(Of Tuple(Of Integer, Integer))
            zalozky = New SortedSet(Of Integer)
            StlpceTabuliek = New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
            navrhyEditor = New List(Of String)
            predoslyText = ""
            InitializeComponent()
        End Sub

        ''' <summary>The whole text; setting it starts a new undo history.</summary>
        Public Property Sql As String
            Get
                Return TextSql.Text
            End Get
            Set(value As String)
                obnovujemText = True
                TextSql.Text = If(value, "")
                obnovujemText = False
                predoslyText = TextSql.Text
                undoText.Clear() : redoText.Clear() : zbalene.Clear()
                Zafarbit()
            End Set
        End Property

        Public ReadOnly Property PriponaNavrhu As String
            Get
                Return TextSql.PriponaNavrhu
            End Get
        End Property

#Region "Úpravy"

        Private Sub TextSql_TextChanged(sender As Object, e As EventArgs) Handles TextSql.TextChanged
            If farbim Then Exit Sub
            If Not obnovujemText Then
                ' Edits less than a second apart make one undo step.
                If (Now - poslednaUprava).TotalSeconds > 1 OrElse undoText.Count = 0 Then undoText.Add(Tuple.Create(predoslyText, TextSql.SelectionStart))
                poslednaUprava = Now
                redoText.Clear()
            End If
            predoslyText = TextSql.Text
            CislaRiadkov.Invalidate()
            Casovac.Stop() : Casovac.Start()
            RaiseEvent ZmenaTextu(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Undo (or redo) one step, caret back where it was.</summary>
        Public Sub VratitUpravu(znova As Boolean)
            Dim zdroj = If(znova, redoText, undoText), ciel = If(znova, undoText, redoText)
            If zdroj.Count = 0 Then Exit Sub
            Dim krok = zdroj(zdroj.Count - 1) : zdroj.RemoveAt(zdroj.Count - 1)
            ciel.Add(Tuple.Create(TextSql.Text, TextSql.SelectionStart))
            obnovujemText = True
            TextSql.Text = krok.Item1
            obnovujemText = False
            TextSql.SelectionStart = Math.Min(krok.Item2, TextSql.TextLength)
            poslednaUprava = Date.MinValue
            Zafarbit()
        End Sub

        ''' <summary>Applies uprava to each whole line of the selection and keeps those lines selected.</summary>
        Public Sub UpravRiadky(uprava As Func(Of String, String))
            Dim prvy = TextSql.GetLineFromCharIndex(TextSql.SelectionStart)
            Dim posledny = TextSql.GetLineFromCharIndex(TextSql.SelectionStart + Math.Max(0, TextSql.SelectionLength - 1))
            Dim zaciatok = TextSql.GetFirstCharIndexFromLine(prvy)
            Dim koniec = If(posledny + 1 < TextSql.Lines.Length, TextSql.GetFirstCharIndexFromLine(posledny + 1) - 1, TextSql.TextLength)
            Dim riadky = TextSql.Text.Substring(zaciatok, koniec - zaciatok).Split(ControlChars.Lf)
            Dim novy = String.Join(vbLf, riadky.Select(uprava))
            TextSql.Select(zaciatok, koniec - zaciatok)
            TextSql.SelectedText = novy
            TextSql.Select(zaciatok, novy.Length)
        End Sub

        ''' <summary>
        ''' Comments the selected lines out with "-- ", or, when all already are, back in
        ''' (prepnut False only comments out).
        ''' </summary>
        Public Sub Komentar(prepnut As Boolean)
            Dim prvy = TextSql.GetLineFromCharIndex(TextSql.SelectionStart)
            Dim posledny = TextSql.GetLineFromCharIndex(TextSql.SelectionStart + Math.Max(0, TextSql.SelectionLength - 1))
            Dim vsetky = Enumerable.Range(prvy, posledny - prvy + 1).Where(Function(i) i < TextSql.Lines.Length AndAlso TextSql.Lines(i).Trim.Length > 0).All(Function(i) TextSql.Lines(i).TrimStart.StartsWith("--"))
            If prepnut AndAlso vsetky Then
                UpravRiadky(Function(t) Regex.Replace(t, "^(\s*)-- ?", "$1"))
            Else
                UpravRiadky(Function(t) If(t.Trim.Length = 0, t, "-- " & t))
            End If
        End Sub

        ''' <summary>Formats the selection, or the whole text, with the SQL formatter.</summary>
        Public Sub Formatovat()
            If TextSql.SelectionLength > 0 Then
                TextSql.SelectedText = SqlScript.Formatovat(TextSql.SelectedText, Engine)
            Else
                TextSql.Text = SqlScript.Formatovat(TextSql.Text, Engine)
            End If
        End Sub

        ''' <summary>Selects line cislo (1-based) and scrolls to it.</summary>
        Public Sub VyberRiadok(cislo As Integer)
            If cislo < 1 OrElse cislo > Math.Max(1, TextSql.Lines.Length) Then Exit Sub
            Dim zaciatok = TextSql.GetFirstCharIndexFromLine(cislo - 1)
            If zaciatok < 0 Then Exit Sub
            TextSql.Select(zaciatok, If(cislo - 1 < TextSql.Lines.Length, TextSql.Lines(cislo - 1).Length, 0))
            TextSql.ScrollToCaret()
            TextSql.Focus()
        End Sub

        ''' <summary>Moves the caret to the bracket paired with the one at (or just before) it.</summary>
        Public Sub NajstParovuZatvorku()
            Dim t = TextSql.Text, p = TextSql.SelectionStart
            Const Otvaracie = "([{", Zatvaracie = ")]}"
            If p < t.Length AndAlso (Otvaracie & Zatvaracie).IndexOf(t(p)) < 0 AndAlso p > 0 Then p -= 1
            If p >= t.Length OrElse p < 0 Then Exit Sub
            Dim o = Otvaracie.IndexOf(t(p)), z = Zatvaracie.IndexOf(t(p))
            If o < 0 AndAlso z < 0 Then Exit Sub
            Dim krok = If(o >= 0, 1, -1), hlbka = 0
            Dim ja = t(p), par = If(o >= 0, Zatvaracie(o), Otvaracie(z))
            Dim i = p
            While i >= 0 AndAlso i < t.Length
                If t(i) = ja Then hlbka += 1
                If t(i) = par Then hlbka -= 1
                If hlbka = 0 Then TextSql.Select(i, 0) : TextSql.ScrollToCaret() : Exit Sub
                i += krok
            End While
        End Sub

        ''' <summary>
        ''' Folds the selected lines (all but the first are hidden in a tiny font); on a folded
        ''' block it unfolds it.
        ''' </summary>
        Public Sub ZbalitRozbalit()
            Dim riadok = TextSql.GetLineFromCharIndex(TextSql.SelectionStart)
            Dim blok = zbalene.FirstOrDefault(Function(b) riadok >= b.Item1 AndAlso riadok <= b.Item2)
            If blok IsNot Nothing Then
                zbalene.Remove(blok)
            Else
                Dim posledny = TextSql.GetLineFromCharIndex(TextSql.SelectionStart + TextSql.SelectionLength)
                If posledny <= riadok Then Exit Sub
                zbalene.Add(Tuple.Create(riadok, posledny))
            End If
            Zafarbit()
        End Sub
#End Region

#Region "Farbenie a čísla riadkov"

        Private Sub Casovac_Tick(sender As Object, e As EventArgs) Handles Casovac.Tick
            Casovac.Stop()
            Zafarbit()
            If TextSql.Focused Then ObnovitDoplnanie()
        End Sub

        ''' <summary>Keywords blue, strings dark red, comments green; folded lines hidden.</summary>
        Private Sub Zafarbit()
            If TextSql Is Nothing OrElse TextSql.TextLength = 0 Then Exit Sub
            farbim = True
            Dim vyber = TextSql.SelectionStart, dlzka = TextSql.SelectionLength
            Try
                TextSql.SelectAll() : TextSql.SelectionColor = TextSql.ForeColor : TextSql.SelectionFont = TextSql.Font
                Dim slova As New HashSet(Of String)(SqlScript.KlucoveSlova, StringComparer.OrdinalIgnoreCase)
                For Each t In SqlScript.Tokeny(TextSql.Text, Engine)
                    Dim farba = Color.Empty
                    If t.Druh = eSqlToken.Komentar Then farba = Color.Green
                    If t.Druh = eSqlToken.Retazec Then farba = Color.DarkRed
                    If t.Druh = eSqlToken.Slovo AndAlso slova.Contains(t.Text) Then farba = Color.Blue
                    If farba <> Color.Empty Then TextSql.Select(t.Zaciatok, t.Dlzka) : TextSql.SelectionColor = farba
                Next
                For Each b In zbalene
                    If b.Item1 + 1 >= TextSql.Lines.Length Then Continue For
                    Dim od = TextSql.GetFirstCharIndexFromLine(b.Item1 + 1)
                    Dim po = If(b.Item2 + 1 < TextSql.Lines.Length, TextSql.GetFirstCharIndexFromLine(b.Item2 + 1), TextSql.TextLength)
                    TextSql.Select(od, po - od) : TextSql.SelectionFont = New Font(TextSql.Font.FontFamily, 1) : TextSql.SelectionColor = TextSql.BackColor
                Next
            Finally
                TextSql.Select(vyber, dlzka)
                farbim = False
            End Try
            CislaRiadkov.Invalidate()
        End Sub

        ''' <summary>Line numbers of the visible lines; a bookmarked line gets a blue mark, a folded block a "+".</summary>
        Private Sub CislaRiadkov_Paint(sender As Object, e As PaintEventArgs) Handles CislaRiadkov.Paint
            If TextSql Is Nothing Then Exit Sub
            Dim prvy = TextSql.GetLineFromCharIndex(TextSql.GetCharIndexFromPosition(New Point(0, 0)))
            Dim posledny = TextSql.GetLineFromCharIndex(TextSql.GetCharIndexFromPosition(New Point(0, TextSql.ClientSize.Height)))
            For riadok = prvy To Math.Min(posledny, Math.Max(0, TextSql.Lines.Length - 1))
                Dim index = TextSql.GetFirstCharIndexFromLine(riadok)
                If index < 0 Then Continue For
                Dim y = TextSql.GetPositionFromCharIndex(index).Y
                If zalozky.Contains(riadok) Then e.Graphics.FillEllipse(Brushes.SteelBlue, 2, y + 3, 8, 8)
                If zbalene.Any(Function(b) b.Item1 = riadok) Then e.Graphics.DrawString("+", TextSql.Font, Brushes.Gray, 10, y)
                TextRenderer.DrawText(e.Graphics, (riadok + 1).ToString, TextSql.Font, New Rectangle(0, y, CislaRiadkov.Width - 4, TextSql.Font.Height), Color.Gray, TextFormatFlags.Right)
            Next
        End Sub

        Private Sub TextSql_Resize(sender As Object, e As EventArgs) Handles TextSql.Resize
            CislaRiadkov.Invalidate()
        End Sub

        Private Sub TextSql_SelectionChanged(sender As Object, e As EventArgs) Handles TextSql.SelectionChanged
            If farbim Then Exit Sub
            ' The grey suggestion belongs to one caret position only.
            If TextSql.SelectionStart <> inlinePozicia Then SkrytInline()
            CislaRiadkov.Invalidate()
        End Sub

        Private Sub TextSql_GotFocus(sender As Object, e As EventArgs) Handles TextSql.GotFocus
            CislaRiadkov.Invalidate()
        End Sub

        Private Sub TextSql_LostFocus(sender As Object, e As EventArgs) Handles TextSql.LostFocus
            SkrytInline()
            If Not Doplnanie.Focused Then Doplnanie.Visible = False : zoznamPozadovany = False
        End Sub

        Private Sub TextSql_KompoziciaZmenena(sender As Object, e As EventArgs) Handles TextSql.KompoziciaZmenena
            ObnovitDoplnanie()
        End Sub
#End Region

#Region "Dopĺňanie"

        ''' <summary>Opens the completion list at the caret and asks the owner for the tables' columns.</summary>
        Public Sub Doplnit()
            zoznamPozadovany = True
            odmietnutyText = Nothing
            ObnovitDoplnanie()
            RaiseEvent DoplnaniePozadovane(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Offers keywords, suggestions and columns (after "alias.", the columns of all known
        ''' tables) starting with the word before the caret: the list when asked for, and the first
        ''' match's rest as an inline grey suggestion unless it was just refused at this place.
        ''' </summary>
        Public Sub ObnovitDoplnanie()
            If TextSql Is Nothing OrElse TextSql.ReadOnly OrElse TextSql.SelectionLength > 0 Then SkrytInline() : Exit Sub
            Dim p = TextSql.SelectionStart, t = TextSql.Text
            Dim od = p
            While od > 0 AndAlso (Char.IsLetterOrDigit(t(od - 1)) OrElse t(od - 1) = "_"c)
                od -= 1
            End While
            doplnanieOd = od
            Dim slovo = t.Substring(od, p - od)
            Dim poBodke = od > 0 AndAlso t(od - 1) = "."c
            Dim kandidati As IEnumerable(Of String) = If(poBodke, StlpceTabuliek.Values.SelectMany(Function(s) s), SqlScript.KlucoveSlova.Concat(Navrhy))
            Dim zhoda = kandidati.Where(Function(k) k.StartsWith(slovo, StringComparison.OrdinalIgnoreCase) AndAlso Not k.Equals(slovo, StringComparison.OrdinalIgnoreCase)) _
                                 .Distinct(StringComparer.OrdinalIgnoreCase).OrderBy(Function(k) k, StringComparer.OrdinalIgnoreCase).ToList()
            Doplnanie.Items.Clear()
            Doplnanie.Items.AddRange(zhoda.Cast(Of Object).ToArray())
            If zoznamPozadovany AndAlso zhoda.Count > 0 Then
                Dim miesto = TextSql.GetPositionFromCharIndex(od)
                Doplnanie.Location = New Point(TextSql.Left + miesto.X, TextSql.Top + miesto.Y + TextSql.Font.Height + 2)
                Doplnanie.SelectedIndex = 0
                Doplnanie.Visible = True
            Else
                Doplnanie.Visible = False
            End If
            If slovo.Length >= 2 AndAlso zhoda.Count > 0 AndAlso Not (odmietnutyText = t AndAlso odmietnutaPozicia = p) Then
                inlineOd = od : inlinePozicia = p : inlineHodnota = zhoda(0)
                TextSql.NastavitNavrh(zhoda(0).Substring(slovo.Length), p)
            Else
                SkrytInline()
            End If
        End Sub

        ''' <summary>Puts the chosen list item in place of the word before the caret.</summary>
        Private Sub PrijmiDoplnenie(sender As Object, e As EventArgs) Handles Doplnanie.DoubleClick
            If Doplnanie.SelectedItem Is Nothing Then Exit Sub
            Dim hodnota = Doplnanie.SelectedItem.ToString
            TextSql.Select(doplnanieOd, TextSql.SelectionStart - doplnanieOd)
            TextSql.SelectedText = hodnota
            Doplnanie.Visible = False : zoznamPozadovany = False
            SkrytInline()
            TextSql.Focus()
        End Sub

        ''' <summary>Takes the grey suggestion when the caret is still where it was shown.</summary>
        Private Function PrijmiInline() As Boolean
            If PriponaNavrhu.Length = 0 OrElse TextSql.SelectionStart <> inlinePozicia Then Return False
            Dim pripona = PriponaNavrhu
            SkrytInline()
            TextSql.SelectedText = pripona
            Return True
        End Function

        Private Sub SkrytInline()
            inlineHodnota = ""
            inlinePozicia = -1
            TextSql?.NastavitNavrh("", -1)
        End Sub
#End Region

#Region "Hľadanie"

        Public Sub ZobrazHladanie()
            Hladanie.Visible = True
            If TextSql.SelectionLength > 0 AndAlso Not TextSql.SelectedText.Contains(vbLf) Then NajstText.Text = TextSql.SelectedText
            NajstText.Focus()
        End Sub

        ''' <summary>Selects the next occurrence (case-insensitive) after the selection, wrapping to the start.</summary>
        Private Function Najst() As Boolean
            If NajstText.Text.Length = 0 Then Return False
            Dim i = TextSql.Text.IndexOf(NajstText.Text, Math.Min(TextSql.TextLength, TextSql.SelectionStart + TextSql.SelectionLength), StringComparison.OrdinalIgnoreCase)
            If i < 0 Then i = TextSql.Text.IndexOf(NajstText.Text, StringComparison.OrdinalIgnoreCase)
            If i < 0 Then Return False
            TextSql.Select(i, NajstText.Text.Length)
            TextSql.ScrollToCaret()
            Return True
        End Function

        Private Sub NajstDalej_Click(sender As Object, e As EventArgs) Handles NajstDalej.Click
            Najst()
        End Sub

        ''' <summary>Replaces the selected occurrence, then goes to the next.</summary>
        Private Sub Nahradit_Click(sender As Object, e As EventArgs) Handles Nahradit.Click
            If TextSql.SelectedText.Equals(NajstText.Text, StringComparison.OrdinalIgnoreCase) AndAlso NajstText.Text.Length > 0 Then TextSql.SelectedText = NahraditText.Text
            Najst()
        End Sub

        Private Sub NahraditVsetko_Click(sender As Object, e As EventArgs) Handles NahraditVsetko.Click
            If NajstText.Text.Length = 0 Then Exit Sub
            TextSql.SelectAll()
            TextSql.SelectedText = Regex.Replace(TextSql.Text, Regex.Escape(NajstText.Text), NahraditText.Text.Replace("$", "$$"), RegexOptions.IgnoreCase)
        End Sub

        Private Sub ZavrietHladanie_Click(sender As Object, e As EventArgs) Handles ZavrietHladanie.Click
            Hladanie.Visible = False
            TextSql.Focus()
        End Sub
#End Region

    End Class
End Class
