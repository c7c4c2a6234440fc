''' <summary>
''' The System menu's management of configuration files: the switch files (*.dat) and Aplikacia.cfg in the
''' program's folder are listed; one can be shown or deleted (after a question).
''' </summary>
Public Class FormSpravaKonfSuborov
    Inherits Form

    ''' <summary>
    ''' The folder whose files are listed and opened; the parameterless constructor uses the
    ''' program's startup folder.
    ''' </summary>
    Public ReadOnly Adresar As String
    Public ReadOnly ZoznamSuborov As New ListBox With {.Name = "ZoznamSuborov", .Dock = DockStyle.Fill}
    Public ReadOnly ButtonZobrazit As New Button With {.Name = "ButtonZobrazit", .Text = "Zobraziť"}
    Public ReadOnly ButtonVymazat As New Button With {.Name = "ButtonVymazat", .Text = "Vymazať"}
    Public ReadOnly ButtonZavriet As New Button With {.Name = "ButtonZavriet", .Text = "Zavrieť", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Me.New(Application.StartupPath)
    End Sub

    Public Sub New(lAdresar As String)
        Adresar = lAdresar
        Text = "Správa konfiguračných súborov"
        ClientSize = New Size(420, 300)
        StartPosition = FormStartPosition.CenterParent
        ' With RightToLeft flow the first control added sits rightmost, so the buttons read
        ' Zobraziť, Vymazať, Zavrieť from left to right.
        Dim tlacidla As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        tlacidla.Controls.AddRange(New Control() {ButtonZavriet, ButtonVymazat, ButtonZobrazit})
        ' The filling list is added before the bottom panel, so the panel is docked first and the
        ' list takes only the space above it.
        Controls.Add(ZoznamSuborov)
        Controls.Add(tlacidla)
        CancelButton = ButtonZavriet
        AddHandler ButtonZobrazit.Click, Sub() Zobraz()
        AddHandler ButtonVymazat.Click, Sub() Vymaz()
        Nacitaj()
    End Sub

    Public Sub Nacitaj()
        ' Clearing first lets Vymaz call this again after a delete without duplicating names, and
        ' a missing folder leaves the list empty. Sorting the full paths orders them by file name,
        ' since all share the folder.
        ZoznamSuborov.Items.Clear()
        If Not IO.Directory.Exists(Adresar) Then Return
        For Each subor In IO.Directory.GetFiles(Adresar, "*.dat").Concat(IO.Directory.GetFiles(Adresar, "*.cfg")).OrderBy(Function(s) s)
            ZoznamSuborov.Items.Add(IO.Path.GetFileName(subor))
        Next
    End Sub

    Private Function Vybrany() As String
        If ZoznamSuborov.SelectedItem Is Nothing Then Return Nothing
        Return IO.Path.Combine(Adresar, CStr(ZoznamSuborov.SelectedItem))
    End Function

    Private Sub Zobraz()
        Dim subor = Vybrany()
        If subor IsNot Nothing Then Info.ZobrazitText(IO.Path.GetFileName(subor), IO.File.ReadAllText(subor))
    End Sub

    Private Sub Vymaz()
        Dim subor = Vybrany()
        If subor Is Nothing Then Return
        ' Nothing is deleted unless the user answers yes; the list is then reloaded so the removed
        ' name disappears.
        If Info.Yn(True, String.Format("Vymazať súbor {0}?", IO.Path.GetFileName(subor))) Then
            IO.File.Delete(subor)
            Nacitaj()
        End If
    End Sub
End Class
