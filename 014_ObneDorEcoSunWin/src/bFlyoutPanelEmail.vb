' Shows the details of one email token from a token editor and lets the user act on it. ObnovUdaje
' must run before the panel is shown: it stores the clicked contact, enables only the buttons
' whose linked record exists and copies the token description into the text box. The send button
' hands that text to the shell as a mailto address. The other buttons close the panel and pass the
' contact, or one of its linked records, to FuncAktualizujUI.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class bFlyoutPanelEmail
    Inherits FlyoutPanel

    ''' <summary>
    ''' Callback set by the owner, which receives the record to open; its return value is ignored
    ''' here.
    ''' </summary>
    Public FuncAktualizujUI As Func(Of XPObjectObneDor, Boolean) = Nothing

    Dim contact As tKomunikacneCislo
    Dim oAplikWin As ObneDor.Fw.Win.AplikaciaWin

    Public Sub New()
        InitializeComponent()
        ' Keeps a long address on one line instead of wrapping it.
        BTextEdit1.Properties.Appearance.TextOptions.WordWrap = WordWrap.NoWrap
        BTextEdit1.Properties.AutoHeight = True
    End Sub

    Public Sub ObnovUdaje(ByVal e As TokenEditBeforeShowPopupPanelEventArgs, ByVal aplikwin As AplikaciaWin)
        oAplikWin = aplikwin
        ' Every navigation button starts disabled, so enablement from an earlier token does not
        ' carry over; each one is enabled below only when its link is present.
        BtnOrgan.Enabled = False
        BtnPrevazd.Enabled = False
        BtnOsoba.Enabled = False
        btnKontakt.Enabled = False

        If e.Value IsNot Nothing AndAlso TypeOf e.Value Is tKomunikacneCislo Then
            contact = TryCast(e.Value, tKomunikacneCislo)
            If contact.Organizacia IsNot Nothing Then
                BtnOrgan.Enabled = True
                BtnOrgan.ToolTip = contact.Organizacia.Nazov
            End If
            If contact.Prevadzka IsNot Nothing Then
                BtnPrevazd.Enabled = True
                BtnPrevazd.ToolTip = contact.Prevadzka.Nazov
            End If
            If contact.Osoba IsNot Nothing Then
                BtnOsoba.Enabled = True
                BtnOsoba.ToolTip = contact.Osoba.CeleMeno
            End If
            btnKontakt.Enabled = True
            btnKontakt.Image = My.Resources.Mail_Members
        Else
            btnKontakt.Image = My.Resources.None_clip
        End If

        BTextEdit1.Text = e.Description
    End Sub

    Private Sub PosliEmil()
        Dim mailto As String = String.Empty
        ' Reads the box's current text, so if the user edits the address, the edited one is
        ' mailed.
        Dim email As String = BTextEdit1.Text
        mailto = "mailto:" & email

        ' The shell opens the default mail client for the mailto URI.
        Process.Start(mailto)
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        PosliEmil()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles btnKontakt.Click
        ' The panel closes before the callback runs.
        Me.HideBeakForm()
        If FuncAktualizujUI IsNot Nothing Then
            FuncAktualizujUI.Invoke(contact)
        End If
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BtnOrgan.Click
        Me.HideBeakForm()
        If FuncAktualizujUI IsNot Nothing Then
            FuncAktualizujUI.Invoke(contact.Organizacia)
        End If
    End Sub

    Private Sub BtnPrevazd_Click(sender As Object, e As EventArgs) Handles BtnPrevazd.Click
        Me.HideBeakForm()
        If FuncAktualizujUI IsNot Nothing Then
            FuncAktualizujUI.Invoke(contact.Prevadzka)
        End If
    End Sub

    Private Sub BtnOsoba_Click(sender As Object, e As EventArgs) Handles BtnOsoba.Click
        Me.HideBeakForm()
        If FuncAktualizujUI IsNot Nothing Then
            FuncAktualizujUI.Invoke(contact.Osoba)
        End If
    End Sub

End Class
