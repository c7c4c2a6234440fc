' Shows a login dialog whose three editors are data-bound to the name, password and project-ID
' properties of a tWebObchod, so edits land in that object. Enter or the login button just closes
' the form, while Escape or the exit button close it with DialogResult None.
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormLogin
    Inherits Fw.Win.bXtraForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, webObchod As tWebObchod)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Init(webObchod)
    End Sub

    ''' <summary>
    ''' Call this once per form, because binding the same EditValue property a second time raises an
    ''' error.
    ''' </summary>
    Public Sub Init(webObchod As tWebObchod)
        BTextEditMeno.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", webObchod, "ClickEshopMeno", True))
        BTextEditHeslo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", webObchod, "ClickEshopHeslo", True))
        BTextEdIdProjekt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", webObchod, "ClickEshopIdProjektu", True))
    End Sub

    Private Sub BSimpleButtonPrihlasit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrihlasit.Click
        ' Entered values reach webObchod through the bindings, not through this handler.
        Me.Close()
    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.DialogResult = Windows.Forms.DialogResult.None
        Me.Close()
    End Sub

    Private Sub LoginFormDP_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        If e.KeyCode = Keys.Enter Then
            ' Nothing is passed as EventArgs because neither handler reads it.
            BSimpleButtonPrihlasit_Click(sender, Nothing)
        ElseIf e.KeyCode = Keys.Escape Then
            BSimpleButtonKoniec_Click(sender, Nothing)
        End If
    End Sub

    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit1.CheckedChanged
        ' A checked box shows the password as plain text.
        BTextEditHeslo.Properties.UseSystemPasswordChar = Not BCheckEdit1.Checked
    End Sub


End Class
End Namespace
