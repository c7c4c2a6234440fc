''' <summary>
''' The user's signature for printing (tUzivatel.PodpisObrazok), opened from the users' list: the picture
''' is loaded from a file or cleared; OK keeps the change on the user, which the list then saves.
''' </summary>
Public Class UzivatelPodpis
    Inherits bXtraForm

    Private ReadOnly oUzivatel As tUzivatel
    ''' <summary>
    ''' The working copy of the signature: loading a file replaces it, Vymazať sets it to Nothing,
    ''' and only OK copies it to the user, so Zrušiť leaves the user's picture unchanged.
    ''' </summary>
    Private oPodpis As Byte()

    Public ReadOnly Obrazok As New PictureBox With {.Name = "Obrazok", .Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .BorderStyle = BorderStyle.FixedSingle}
    Public ReadOnly ButtonNacitat As New Button With {.Name = "ButtonNacitat", .Text = "Načítať..."}
    Public ReadOnly ButtonVymazat As New Button With {.Name = "ButtonVymazat", .Text = "Vymazať"}
    Public ReadOnly ButtonOK As New Button With {.Name = "ButtonOK", .Text = "OK", .DialogResult = DialogResult.OK}
    Public ReadOnly ButtonZrusit As New Button With {.Name = "ButtonZrusit", .Text = "Zrušiť", .DialogResult = DialogResult.Cancel}

    Public Sub New(lAplikaciaWin As AplikaciaWin, lUzivatel As tUzivatel)
        MyBase.New(lAplikaciaWin)
        oUzivatel = lUzivatel
        oPodpis = lUzivatel.PodpisObrazok
        Text = "Podpis pre tlač: " & lUzivatel.LoginMeno
        ClientSize = New Size(420, 240)
        StartPosition = FormStartPosition.CenterParent
        Dim tlacidla As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        ' The panel flows right to left, so the first button added, Zrušiť, ends up rightmost.
        tlacidla.Controls.AddRange(New Control() {ButtonZrusit, ButtonOK, ButtonVymazat, ButtonNacitat})
        ' The picture is added before the button panel so that the panel docks to the bottom first
        ' and the picture fills only the space left.
        Controls.Add(Obrazok)
        Controls.Add(tlacidla)
        AcceptButton = ButtonOK
        CancelButton = ButtonZrusit
        AddHandler ButtonNacitat.Click, Sub() Nacitaj()
        AddHandler ButtonVymazat.Click, Sub()
                                            oPodpis = Nothing
                                            Ukaz()
                                        End Sub
        AddHandler ButtonOK.Click, Sub() oUzivatel.PodpisObrazok = oPodpis
        Ukaz()
    End Sub

    ''' <summary>Loads the signature picture from a file.</summary>
    Public Sub Nacitaj(Optional subor As String = Nothing)
        If subor Is Nothing Then
            Using d As New OpenFileDialog With {.Filter = "Obrázky|*.png;*.jpg;*.jpeg;*.bmp;*.gif"}
                ' Cancelling the file dialog leaves the current signature as it was.
                If d.ShowDialog(Me) <> DialogResult.OK Then Return
                subor = d.FileName
            End Using
        End If
        ' The file's bytes are kept as read; Ukaz decodes them only for display.
        oPodpis = IO.File.ReadAllBytes(subor)
        Ukaz()
    End Sub

    Private Sub Ukaz()
        ' Each call makes a new Image, so the previous one is disposed first.
        Obrazok.Image?.Dispose()
        ' Nothing or zero bytes show an empty box.
        Obrazok.Image = If(oPodpis Is Nothing OrElse oPodpis.Length = 0, Nothing, Image.FromStream(New IO.MemoryStream(oPodpis)))
    End Sub
End Class
