' Handles the keyboard for the SQL text editor before the inner rich text box sees it, so that
' shortcuts can change the text first. Keys pass through a fixed order: read-only pass-through,
' then the inline suggestion, then the open completion list, then editor shortcuts for search,
' completion, undo, comments, formatting, bookmarks, indentation, folding and bracket matching.
' Bookmarks live in a sorted set of zero-based line numbers that the line-number panel repaints
' from. A native character-format structure is also declared here for rich-edit formatting calls.
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Partial Public Class SqlManager
    Inherits bXtraForm

    Partial Public Class SqlTextEditor
        Inherits System.Windows.Forms.UserControl

        Friend WithEvents TextSql As SqlRichTextBox
        Friend WithEvents CislaRiadkov As System.Windows.Forms.Panel
        Friend WithEvents Doplnanie As System.Windows.Forms.ListBox

        '''<summary>
        ''' Obradovanie klávesov. Na rozdiel od ProceccDialogKey dostaneme všetky klávesy, aj šípky.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

            'Odchytenie už pri prvých úkonoch, ešte pred zmenou textu.
            If TextSql.ReadOnly AndAlso (keyData = Keys.Tab OrElse keyData = (Keys.Shift Or Keys.Tab) OrElse keyData = Keys.Return) _
                Then Return MyBase.ProcessCmdKey(msg, keyData)

            ' Tab first tries to accept an inline suggestion; only when PrijmiInline reports that
            ' nothing was accepted does Tab go on to the list or indentation handling below.
            If keyData = Keys.Tab AndAlso PrijmiInline() Then Return True

            ' Escape with a visible inline suffix records the current text and caret position as
            ' rejected, hides the suggestion and consumes the key.
            If keyData = Keys.Escape AndAlso Me.PriponaNavrhu.Length > 0 Then
                odmietnutyText = Me.Sql
                odmietnutaPozicia = TextSql.SelectionStart
                SkrytInline()
                Return True
            End If

            'Pri otvorenom zozname. 
            If Doplnanie.Visible Then
                ' While the list is open, Escape closes it and records the rejection as in the
                ' inline case, and Up and Down move the selection. Tab or Enter accept the
                ' selected item. Any other key closes the list and continues to the normal
                ' shortcuts below.
                Select Case keyData
                    Case Keys.Escape
                        Doplnanie.Visible = False : zoznamPozadovany = False
                        odmietnutyText = Me.Sql
                        odmietnutaPozicia = TextSql.SelectionStart
                        Return True
                    Case Keys.Up, Keys.Down
                        ' The selection is clamped to the list bounds. Example: with 5 items and
                        ' index 4, Down gives Min(4, 5) = 4, so the last item stays selected; Up
                        ' at index 0 stays at 0.
                        Doplnanie.SelectedIndex = Math.Max(0, Math.Min(Doplnanie.Items.Count - 1, Doplnanie.SelectedIndex + If(keyData = Keys.Down, 1, -1)))
                        Return True
                    Case Keys.Tab, Keys.Enter
                        PrijmiDoplnenie(Me, System.EventArgs.Empty)
                        Return True
                End Select
                Doplnanie.Visible = False : zoznamPozadovany = False
            End If

            Select Case keyData
                Case Keys.Control Or Keys.F
                    ZobrazHladanie()
                Case Keys.Control Or Keys.Space
                    Doplnit()
                Case Keys.Control Or Keys.Z
                    VratitUpravu(False)
                Case Keys.Control Or Keys.Y, Keys.Control Or Keys.Shift Or Keys.Z
                    VratitUpravu(True)
                Case Keys.Control Or Keys.OemQuestion
                    Komentar(True)
                Case Keys.Control Or Keys.K
                    Formatovat()
                Case Keys.Control Or Keys.F2
                    Dim riadok As Integer = TextSql.GetLineFromCharIndex(TextSql.SelectionStart)
                    ' Toggles a bookmark on the caret line: Remove returns False when the line is
                    ' not bookmarked, and only then is the line added.
                    If Not zalozky.Remove(riadok) Then zalozky.Add(riadok)
                    CislaRiadkov.Invalidate()
                Case Keys.F2
                    If zalozky.Count > 0 Then VyberRiadok(If(zalozky.Any(Function(n) n > TextSql.GetLineFromCharIndex(TextSql.SelectionStart)), zalozky.First(Function(n) n > TextSql.GetLineFromCharIndex(TextSql.SelectionStart)), zalozky.Min) + 1)
                Case Keys.Tab, Keys.Shift Or Keys.Tab
                    ' Plain Tab without a selection inserts four spaces. A selection or Shift+Tab
                    ' reindents whole lines, either adding four spaces or removing four leading
                    ' spaces, or else trimming leading tab characters.
                    If TextSql.SelectionLength = 0 AndAlso keyData = Keys.Tab Then
                        TextSql.SelectedText = "    "
                    Else
                        UpravRiadky(Function(t) If(keyData = Keys.Tab, "    " & t, If(t.StartsWith("    "), t.Substring(4), t.TrimStart(ControlChars.Tab))))
                    End If
                Case Keys.Return
                    ' Auto-indent copies the leading whitespace of the text before the caret on
                    ' the current line and adds four spaces after a trailing "(" or BEGIN in any
                    ' letter case. Example: "  SELECT (" starts the new line with six spaces. Only
                    ' a line feed is inserted, not CR LF.
                    Dim zaciatokRadku As Integer = TextSql.GetFirstCharIndexOfCurrentLine()
                    Dim predchadzajuceText As String = Sql.Substring(zaciatokRadku, Math.Max(0, TextSql.SelectionStart - zaciatokRadku))
                    Dim odsadenie As String = Regex.Match(predchadzajuceText, "^\s*").Value
                    If predchadzajuceText.TrimEnd.EndsWith("(", StringComparison.Ordinal) OrElse predchadzajuceText.TrimEnd.EndsWith("BEGIN", StringComparison.OrdinalIgnoreCase) Then odsadenie &= "    "
                    TextSql.SelectedText = vbLf & odsadenie
                Case Keys.Shift Or Keys.Control Or Keys.O
                    ZbalitRozbalit()
                Case Keys.Control Or Keys.OemCloseBrackets
                    NajstParovuZatvorku()
                Case Else
                    ' Unhandled keys go to the base class; every handled branch ends at Return
                    ' True, so the text box never also processes the key.
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
            Return True
        End Function

        ' (declared in SqlTextEditor.vb) Private zoznamPozadovany As Boolean
        ' (declared in SqlTextEditor.vb) Private odmietnutyText As String
        ' (declared in SqlTextEditor.vb) Private odmietnutaPozicia As Integer
        ''' <summary>
        ''' Kept sorted so that First and Min in the F2 handler give the next bookmark and the wrap
        ''' target.
        ''' </summary>
        Private ReadOnly zalozky As SortedSet(Of Integer)

        ''' <summary>
        ''' The sequential Unicode layout follows the Win32 CHARFORMAT structure for native
        ''' rich-edit calls. cbSize has to hold the structure's marshalled size, and szFaceName is
        ''' marshalled as a fixed buffer of 32 characters.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Private Structure CharFormat
            Public cbSize As Integer
            Public dwMask As UInteger
            Public dwEffects As UInteger
            Public yHeight As Integer
            Public yOffset As Integer
            Public crTextColor As Integer
            Public bCharSet As Byte
            Public bPitchAndFamily As Byte
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)>
            Public szFaceName As String
        End Structure
    End Class

End Class
