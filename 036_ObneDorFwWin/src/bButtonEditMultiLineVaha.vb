' A multi-line button edit that helps the user mark text bold with <b> and </b> tags. At runtime
' it replaces any inherited buttons with three editor buttons and routes their clicks through the
' ButtonClick handler to overridable methods; Ctrl+B wraps the current selection in tags. The
' first two buttons type a tag at the caret through simulated keystrokes, and the third opens a
' preview dialog for the current text. The button fields stay Nothing until OnCreateControl runs
' outside design mode.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base

<ToolboxBitmap(GetType(DevExpress.XtraEditors.MemoEdit))>
<ToolboxItem(True)>
Public Class bButtonEditMultiLineVaha
    Inherits bButtonEditMultiLine

    Public ButtonZaciatok As EditorButton
    Public ButtonKoniec As EditorButton
    Public ButtonNahlad As EditorButton

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Skipped in the designer so the designer never gets runtime buttons.
        If Systemove.IsDesignMode Then Exit Sub
        TlacitkaPridaj()

    End Sub
    Private Sub TlacitkaPridaj()

        ButtonZaciatok = New EditorButton
        ButtonKoniec = New EditorButton
        ButtonNahlad = New EditorButton

        ButtonZaciatok.Kind = ButtonPredefines.BoldText
        ButtonZaciatok.ToolTip = "Vložiť znaky pre začiatok tučného písma"
        ButtonKoniec.Kind = ButtonPredefines.BoldText1
        ButtonKoniec.ToolTip = "Vložiť znaky pre koniec tučného písma"
        ButtonNahlad.Kind = ButtonPredefines.Search
        ButtonNahlad.ToolTip = "Náhlad textu s formátovaním"


        ' Inherited buttons are dropped so only these three remain, at indices 0, 1 and 2.
        Me.Properties.Buttons.Clear()
        Me.Properties.Buttons.Add(ButtonZaciatok)
        Me.Properties.Buttons.Add(ButtonKoniec)
        Me.Properties.Buttons.Add(ButtonNahlad)

    End Sub
    Private Sub bButtonEditMultiLineVaha_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Me.ButtonClick
        If e.Button Is Me.ButtonZaciatok Then Me.KlikNaZaciatok()
        If e.Button Is Me.ButtonKoniec Then Me.KlikNaKoniec()
        If e.Button Is Me.ButtonNahlad Then Me.KlikNaNahlad()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim resetKey As Boolean = False
        Select Case keyData
            ' Matches only the exact Ctrl+B combination; Ctrl+Shift+B falls through.
            Case (Keys.Control Or Keys.B)
                BoloStlaceneCtrl_B(resetKey)

        End Select
        If resetKey Then
            msg = Nothing
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub BoloStlaceneCtrl_B(ByRef pResetKey As Boolean)
        pResetKey = True
        ' Example: text "abcdef", selection start 2, length 3 gives izac=2, iweb=5. The closing
        ' tag goes in first so index 2 stays valid, giving "ab<b>cde</b>f". The caret ends at 5,
        ' just after "<b>".
        Dim izac As Integer = Me.SelectionStart, iweb As Integer = izac + Me.SelectionLength
        ' An empty selection inserts nothing.
        If izac = iweb Then Exit Sub
        Dim txt As String = Me.Text
        txt = txt.Insert(iweb, "</b>")
        txt = txt.Insert(izac, "<b>")
        Me.Text = txt
        Me.SelectionStart = izac + 3
    End Sub
    Private Sub VlozText(ByVal pText As String)
        ' SendKeys types into whichever control has focus, so the tag goes there. "<b>" and "</b>"
        ' contain none of SendKeys' special characters.
        SendKeys.Send(pText)
    End Sub
    Public Overridable Sub KlikNaZaciatok()
        VlozText("<b>")
    End Sub
    Public Overridable Sub KlikNaKoniec()
        VlozText("</b>")
    End Sub
    Public Overridable Sub KlikNaNahlad()
        ' The preview needs the host form's AplikaciaWin, so nothing happens on any other form
        ' type.
        If TypeOf Me.FindForm Is bXtraForm Then
            Dim F As bXtraForm = Me.FindForm
            Dim m As New ButtonEditMultiLineVahaNahlad(F.AplikaciaWin, Me.Text)
            m.ShowDialog()
        End If
    End Sub
End Class
