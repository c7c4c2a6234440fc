''' <summary>
''' Dialog for entering a new password twice; OK closes it with DialogResult.OK only when both
''' entries match and, if the shared setting Melvavel is on, Heslo.JePlatneHeslo accepts the new
''' password. NedovolMenit must be set before the form loads: Load then makes the new-password
''' editor read-only, disables the repeat field and OK, and shows the notice item. UzNabehol turns
''' True only at the end of Load, so Preverzhodu fails before that. Pressing the new-password
''' editor's button unmasks its text until ButtonClick fires or the mouse leaves; with Alt held it
''' instead shows the stored password of VybranyUzivatel once a LoginFormDP dialog returns OK.
''' </summary>
Public Class frmZmenaHesla
    Inherits bXtraForm

    ''' <summary>
    ''' Set at the end of Load; Preverzhodu returns False while this is still False.
    ''' </summary>
    Private UzNabehol As Boolean = False
    Public NedovolMenit As Boolean = False
    Public VybranyUzivatel As ObneDor.Fw.Data.tUzivatel
    ''' <summary>
    ''' True while the new-password text is shown unmasked, so MouseLeave knows it must restore the
    ''' mask.
    ''' </summary>
    Private VartilPassworchar As Boolean = False

    Private Sub frmZmenaHesla_Load(sender As Object, e As EventArgs) Handles Me.Load
        If NedovolMenit Then
            Me.BTextEditNoveHeslo.Properties.ReadOnly = True
            Me.BTextEditOpakovaneHeslo.Enabled = False
            Me.BSimpleButtonOK.Enabled = False
            Me.LayoutControlItemZakaz.ContentVisible = True
        Else
            Me.LayoutControlItemZakaz.ContentVisible = False
        End If
        Me.BTextEditNoveHeslo.Select()
        UzNabehol = True
    End Sub

    Private Sub LayoutControlItem1_Click(sender As Object, e As EventArgs) Handles LayoutControlItem1.Click
        If Control.ModifierKeys.HasFlag(Keys.Control) Then
            Dim frm1 As New LoginFormDP(Me.AplikaciaWin)
            If frm1.ShowDialog = DialogResult.OK Then
            End If
        End If
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub UkazHesloAktaualnehoUzivatela()
        Dim frm1 As New LoginFormDP(Me.AplikaciaWin)
        If frm1.ShowDialog = DialogResult.OK Then
            ' VybranyUzivatel must be assigned before Alt+button is used, since it is read here
            ' without a Nothing check.
            If Not String.IsNullOrEmpty(VybranyUzivatel.Heslo) Then
                Info.Oznam(String.Format(My.Resources.Používateľ_1_ID_2_staré_heslo_, VybranyUzivatel.Heslo, VybranyUzivatel.LoginMeno, VybranyUzivatel.Id))
                Me.BTextEditNoveHeslo.Focus()
            Else
                Info.Oznam(String.Format(My.Resources.Používateľ_0_ID_1_nemá_heslo, VybranyUzivatel.LoginMeno, VybranyUzivatel.Id))
            End If

        End If
    End Sub

    Private Sub BTextEditZadaneHeslo_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditNoveHeslo.ButtonPressed
        If Control.ModifierKeys.HasFlag(Keys.Alt) Then
            UkazHesloAktaualnehoUzivatela()
        Else
            ' A null PasswordChar with UseSystemPasswordChar off shows the typed characters
            ' plainly.
            Me.BTextEditNoveHeslo.Properties.PasswordChar = vbNullChar
            Me.BTextEditNoveHeslo.Properties.UseSystemPasswordChar = False
            VartilPassworchar = True
        End If
    End Sub

    Private Sub BTextEditZadaneHeslo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditNoveHeslo.ButtonClick
        SetVartilPassworchar()
    End Sub

    ''' <summary>
    ''' Restores masking; shared by ButtonClick and MouseLeave so both paths reset the flag the same
    ''' way.
    ''' </summary>
    Private Sub SetVartilPassworchar()
        Me.BTextEditNoveHeslo.Properties.PasswordChar = "*"c
        Me.BTextEditNoveHeslo.Properties.UseSystemPasswordChar = True
        VartilPassworchar = False

    End Sub

    Private Sub BTextEditZadaneHeslo_MouseLeave(sender As Object, e As EventArgs) Handles BTextEditNoveHeslo.MouseLeave
        If VartilPassworchar Then
            SetVartilPassworchar()
        End If
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If NedovolMenit Then Return

        ' And does not short-circuit, so PlatnostHesla still runs and may show its own warning
        ' even when the two entries already differ.
        If Me.Preverzhodu() And Me.PlatnostHesla() Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            Me.BTextEditOpakovaneHeslo.Select()
        End If

    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function PlatnostHesla() As Boolean
        PlatnostHesla = True
        ' With Melvavel off, any new password is accepted by this check.
        If AplikaciaData.SpolocneAppData.Melvavel Then
            PlatnostHesla = ObneDor.Fw.Base.Heslo.JePlatneHeslo(CStr(Me.BTextEditNoveHeslo.EditValue))
            If Not PlatnostHesla Then Info.Vystraha(My.Resources.PravidlaPrePlatneHeslo)
        End If

    End Function

    Private Function Preverzhodu() As Boolean
        Preverzhodu = False
        If UzNabehol Then
            If Not NedovolMenit Then
                ' Compares the two EditValue objects directly, so identical entries pass
                ' regardless of content.
                If Me.BTextEditOpakovaneHeslo.EditValue = Me.BTextEditNoveHeslo.EditValue Then
                    Preverzhodu = True
                Else
                    Info.Vystraha(My.Resources.Heslá_sa_nezhodujú)
                    Preverzhodu = False
                End If
            Else
                Info.Vystraha(My.Resources.Heslá_sa_nezhodujú)
                Preverzhodu = False
            End If
        Else
            Preverzhodu = False
        End If
    End Function

    ''' <summary>
    ''' Releasing Escape while the form receives KeyUp cancels through the cancel button's handler;
    ''' e is passed as Nothing, which that handler never reads.
    ''' </summary>
    Private Sub LoginFormDP_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            BSimpleButtonZrus_Click(sender, Nothing)
        End If
    End Sub
End Class
