''' <summary>
''' The one-line text prompt of Info.ZadajText: a caption, a label, the text (hidden for a password) and
''' OK/Zrušiť. Navrat is the text entered; callers read it only after OK.
''' </summary>
Public Class frmDialogZadajText
    Inherits _frmDialog

    Public ReadOnly TextZadany As New TextBox With {.Name = "TextZadany", .Dock = DockStyle.Top}
    Public ReadOnly cmdOK As New Button With {.Name = "cmdOK", .Text = "OK", .DialogResult = DialogResult.OK}
    Public ReadOnly cmdZrusit As New Button With {.Name = "cmdZrusit", .Text = "Zrušiť", .DialogResult = DialogResult.Cancel}

    ReadOnly Property Navrat As String
        Get
            Return Me.TextZadany.Text
        End Get
    End Property

    Public Sub New(ByVal NadpisOkna As String, ByVal Popis As String, ByVal DefaultText As String, ByVal Password As Boolean)
        Me.Text = NadpisOkna
        ' A prompt has no application object: it takes no module lock.
        Me.ModulLock = ObneDor.Fw.Base.eAplikaciaTyp.Nedefinovany
        Me.ClientSize = New Size(360, 110)
        Me.StartPosition = FormStartPosition.CenterScreen
        TextZadany.Text = DefaultText
        TextZadany.UseSystemPasswordChar = Password
        Dim tlacidla As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
        tlacidla.Controls.AddRange(New Control() {cmdZrusit, cmdOK})
        Dim obsah As New Panel With {.Dock = DockStyle.Fill, .Padding = New Padding(10)}
        obsah.Controls.Add(TextZadany)
        obsah.Controls.Add(New Label With {.Text = Popis, .Dock = DockStyle.Top, .AutoSize = True})
        Me.Controls.Add(obsah)
        Me.Controls.Add(tlacidla)
        Me.AcceptButton = cmdOK
        Me.CancelButton = cmdZrusit
    End Sub
End Class
