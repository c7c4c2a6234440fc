' Shows a note in a memo editor and keeps every line within a character limit. The constructor
' stores the starting note and the limit, and Load copies the note into the memo and focuses it.
' Edits are checked line by line as they are made, and OK checks again before it saves the text
' into Poznamka and closes with DialogResult.OK. Ctrl+Enter triggers the same OK path.
Namespace EcoSun.Win.Fenrevel
Public Class ShopParagonPoznamka
    Inherits Fw.Win.bXtraForm

    Private ReadOnly PocetZnakovNaRiadok As Integer
    Public ReadOnly Property Poznamka As String


    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, pParentForm As Form, pPoznamka As String, pPocetZnakovNaRiadok As Integer)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()


        Icon = pParentForm.Icon
        ' Writes the backing field directly, because the auto-property is ReadOnly.
        _Poznamka = pPoznamka
        Me.PocetZnakovNaRiadok = pPocetZnakovNaRiadok
    End Sub

    Private Function Validator() As Boolean
        ' A line fails only when it is longer than the limit, so a line of exactly
        ' PocetZnakovNaRiadok characters passes.
        For Each lRiadok As String In BMemoEditPoznamka.Lines
            If lRiadok.Length > PocetZnakovNaRiadok Then
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub BoloStlaceneCtrlEnter(ByRef VyprazdnitBuffer As Boolean)
        Fw.Win.SpolFun.DebugPrint("Poznámka Ctrl+Enter")
        VyprazdnitBuffer = True

        BSimpleButtonOK.PerformClick()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim lVyprazdnitBuffer As Boolean = False
        Select Case keyData
            ' Ctrl+Enter clicks OK, and the message is cleared before it is passed on to the base
            ' handler.
            Case Keys.Control Or Keys.Enter
                BoloStlaceneCtrlEnter(lVyprazdnitBuffer)
        End Select
        If lVyprazdnitBuffer Then
            msg = Nothing
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub ShopParagonPoznamka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode Then Return

        BMemoEditPoznamka.Text = Poznamka
        BMemoEditPoznamka.Select()
    End Sub

    Private Sub BMemoEditPoznamka_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles BMemoEditPoznamka.EditValueChanging
        If e.NewValue Is Nothing Then Return
        If Not Validator() Then
            e.Cancel = True
        End If
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Not Validator() Then
            Fw.Win.Info.Vystraha("Niektorý z riadkov má viac znakov ako je povolený limit!")
            Return
        End If
        ' Poznamka changes only on a valid OK, so Cancel keeps the note passed in.
        _Poznamka = BMemoEditPoznamka.Text
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub
End Class
End Namespace
