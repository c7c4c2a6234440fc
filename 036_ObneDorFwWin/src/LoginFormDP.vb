' Shows a password prompt that closes with DialogResult OK only when the typed text matches an
' expected password, and otherwise with None. The three-argument constructor picks the mode: with
' menimInym set, the input is compared with the supplied password; otherwise it is compared with
' two fixed control passwords, and a warning is shown on a mismatch. Enter and Escape call the two
' button handlers.
Imports DevExpress.XtraEditors
Public Class LoginFormDP
    Inherits bXtraForm
    Dim oSpravaDatovehoProstredia As SpravaDatovehoProstredia
    Dim zInimheslom As String = ""
    Dim menimInym As Boolean = False
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lzInimheslom As String, ByVal lmenimInym As Boolean)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' Upper-casing here matches the upper-cased input in the click handler; a null or empty
        ' password becomes "", so an empty entry then matches.
        zInimheslom = (IIf(String.IsNullOrEmpty(lzInimheslom), "", lzInimheslom.ToUpper())).ToString
        menimInym = lmenimInym
    End Sub
    Private Sub BSimpleButtonPrihlasit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPrihlasit.Click

        Dim zadaneHeslo As String
        If BTextEditZadaneHeslo.EditValue Is Nothing Then
            zadaneHeslo = ""
        Else
            ' The input is upper-cased and trimmed, so " abc " matches a stored "ABC".
            zadaneHeslo = BTextEditZadaneHeslo.EditValue.ToString.ToUpper.Trim
        End If

        If menimInym Then
            If zadaneHeslo.Equals(zInimheslom) Then
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                DialogResult = Windows.Forms.DialogResult.None
            End If
        Else
            If zadaneHeslo.Equals("CONTROL_PASSWORD_1".ToUpper.Trim) Or zadaneHeslo.Equals("CONTROL_PASSWORD_2".ToUpper) Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Info.Vystraha(My.Resources.Nesprávne_zadané_kontrolné_hes)
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If
        ' The form closes on a mismatch too, so callers must check DialogResult.
        Me.Close()
    End Sub

    Private Sub BSimpleButtonKoniec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonKoniec.Click
        Me.DialogResult = Windows.Forms.DialogResult.None
        Me.Close()
    End Sub

    Private Sub LoginFormDP_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            BSimpleButtonPrihlasit_Click(sender, Nothing)
        ElseIf (e.KeyCode = Windows.Forms.Keys.Escape) Then
            BSimpleButtonKoniec_Click(sender, Nothing)
        End If
    End Sub
End Class
