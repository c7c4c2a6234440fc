''' <summary>
''' The login dialog SpravaDatovehoProstredia opens: the data environment (the one this computer's
''' user logged into last is offered), the login name and the password. Prihlásiť checks the user
''' through SpravaDatovehoProstredia (KolekciaUzivatelov, ZistiCiJeHesloOK) and stores the login on it;
''' Dátové prostredia opens the environments' list, where one can be created, edited and picked.
''' </summary>
Public Class PrihlasovaciForm
    Inherits bXtraForm

    ''' <summary>
    ''' The login manager. Lookups go through it (UowDP, users, password check), and a successful
    ''' login writes its results back onto it (PrihlasenyUzivatel…, Vybrany, JeVporiadku).
    ''' </summary>
    Private ReadOnly oSprava As SpravaDatovehoProstredia
    ''' <summary>
    ''' The stored last login on this computer, passed to InicializujDatoveProstredia in
    ''' NacitajProstredia. It supplies the offered environment and name, and Prihlasit overwrites
    ''' and saves it so the next dialog offers the new choice.
    ''' </summary>
    Private oPrihlasene As tPrihlaseneDatoveProstredie
    ''' <summary>
    ''' Rebuilt on each NacitajProstredia, so an environment created or edited in the environments'
    ''' list shows up after it closes.
    ''' </summary>
    Private oProstredia As XPCollectionSun

    ''' <summary>The unit of work over the chosen environment's users; the caller closes it.</summary>
    Public UzivatellUow As UnitOfWorkSun

    ''' <summary>
    ''' Items are PolozkaProstredia wrappers. DropDownList lets only a listed environment be chosen,
    ''' never typed text.
    ''' </summary>
    Public ReadOnly ComboProstredie As New ComboBox With {.Name = "ComboProstredie", .DropDownStyle = ComboBoxStyle.DropDownList, .Width = 260}
    Public ReadOnly TextMeno As New TextBox With {.Name = "TextMeno", .Width = 260}
    Public ReadOnly TextHeslo As New TextBox With {.Name = "TextHeslo", .Width = 260, .UseSystemPasswordChar = True}
    Public ReadOnly ButtonPrihlasit As New Button With {.Name = "ButtonPrihlasit", .Text = "Prihlásiť", .Width = 100}
    Public ReadOnly ButtonProstredia As New Button With {.Name = "ButtonProstredia", .Text = "Dátové prostredia", .Width = 130}
    Public ReadOnly ButtonKoniec As New Button With {.Name = "ButtonKoniec", .Text = "Koniec", .Width = 100}

    Public Sub New(lSprava As SpravaDatovehoProstredia)
        MyBase.New(lSprava.oAplikaciaWin)
        oSprava = lSprava
        Text = "Prihlásenie"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(400, 190)
        Dim riadky As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 4, .Padding = New Padding(10)}
        riadky.Controls.Add(New Label With {.Text = "Dátové prostredie", .AutoSize = True}, 0, 0)
        riadky.Controls.Add(ComboProstredie, 1, 0)
        riadky.Controls.Add(New Label With {.Text = "Používateľ", .AutoSize = True}, 0, 1)
        riadky.Controls.Add(TextMeno, 1, 1)
        riadky.Controls.Add(New Label With {.Text = "Heslo", .AutoSize = True}, 0, 2)
        riadky.Controls.Add(TextHeslo, 1, 2)
        Dim tlacidla As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.RightToLeft}
        ' RightToLeft flow puts the first control added at the right edge: Koniec rightmost, then
        ' Prihlásiť, then Dátové prostredia on the left.
        tlacidla.Controls.AddRange(New Control() {ButtonKoniec, ButtonPrihlasit, ButtonProstredia})
        riadky.Controls.Add(tlacidla, 0, 3)
        riadky.SetColumnSpan(tlacidla, 2)
        Controls.Add(riadky)
        ' Enter runs Prihlasit and Esc closes like Koniec. Only Prihlasit sets JeVporiadku, so the
        ' caller can tell a login from a plain close.
        AcceptButton = ButtonPrihlasit
        CancelButton = ButtonKoniec
        AddHandler ButtonPrihlasit.Click, Sub() Prihlasit()
        AddHandler ButtonProstredia.Click, Sub() SpravovatProstredia()
        AddHandler ButtonKoniec.Click, Sub() Close()
        NacitajProstredia()
    End Sub

    ''' <summary>Fills the list of environments and offers the one logged into last.</summary>
    Private Sub NacitajProstredia(Optional vybrane As tDatoveProstredie = Nothing)
        Dim zoznam As XPCollectionSun = Nothing
        ' oPrihlasene is passed in here. After the call it gives the environment to preselect and
        ' the login name.
        oSprava.InicializujDatoveProstredia(oSprava.UowDP, zoznam, oPrihlasene, Nothing)
        oProstredia = New XPCollectionSun(oSprava.UowDP, GetType(tDatoveProstredie))
        ComboProstredie.Items.Clear()
        For Each dp As tDatoveProstredie In oProstredia
            ComboProstredie.Items.Add(New PolozkaProstredia(dp))
        Next
        ' An explicit vybrane (from SpravovatProstredia) wins over the last login's environment.
        ' Items are compared by Oid, so a match holds even if vybrane is another object for the
        ' same record.
        If vybrane Is Nothing Then vybrane = oPrihlasene?.DatoveProstredie
        For Each p As PolozkaProstredia In ComboProstredie.Items
            If vybrane IsNot Nothing AndAlso p.Prostredie.Oid = vybrane.Oid Then ComboProstredie.SelectedItem = p
        Next
        ' With no match (none stored, or it is no longer listed) the first environment is taken.
        ' An empty list leaves nothing selected, and Prihlasit then returns without acting.
        If ComboProstredie.SelectedIndex < 0 AndAlso ComboProstredie.Items.Count > 0 Then ComboProstredie.SelectedIndex = 0
        ' The name is filled only when the box is empty, so a reload after managing environments
        ' keeps what the user typed.
        If String.IsNullOrEmpty(TextMeno.Text) Then TextMeno.Text = oPrihlasene?.LoginMeno
    End Sub

    Private Sub SpravovatProstredia()
        Dim dp = TryCast(ComboProstredie.SelectedItem, PolozkaProstredia)?.Prostredie
        oSprava.SpravujDatoveProstredia(dp)
        ' After the list dialog, the environment oSprava.Vybrany points to is selected; if it is
        ' Nothing, the previously selected one is kept.
        NacitajProstredia(If(oSprava.Vybrany, dp))
    End Sub

    Private Sub Prihlasit()
        Dim dp = TryCast(ComboProstredie.SelectedItem, PolozkaProstredia)?.Prostredie
        If dp Is Nothing Then Return
        Dim uzivatel As tUzivatelBase = Nothing
        Dim najdeny As Boolean = False
        ' Looks the login name up among the users of environment dp. The call fills uzivatel and
        ' najdeny and gives UzivatellUow to the caller.
        Dim uzivatelia = oSprava.KolekciaUzivatelov(uzivatel, TextMeno.Text, dp, UzivatellUow, najdeny, True)
        ' An unknown user gets a refusal and the dialog stays open. Nothing is stored on oSprava
        ' or saved.
        If uzivatelia Is Nothing OrElse Not najdeny Then
            Info.Zakaz(My.Resources.Zadané_heslo_nie_je_správne)
            Return
        End If
        ' A failed password check returns quietly, leaving the dialog open for another try.
        If Not oSprava.ZistiCiJeHesloOK(True, TextHeslo.Text, uzivatel) Then Return
        oSprava.PrihlasenyUzivatel = uzivatel.Oid.ToString
        oSprava.PrihlasenyUzivatelMeno = uzivatel.LoginMeno
        oSprava.PrihlasenyUzivatelHeslo = TextHeslo.Text
        ' The environment and name are saved and UowDP committed before oSprava is marked, so the
        ' next start offers this login.
        oPrihlasene.DatoveProstredie = dp
        oPrihlasene.LoginMeno = uzivatel.LoginMeno
        oPrihlasene.Save()
        oSprava.UowDP.CommitChanges()
        oSprava.PrihlaseneDatoveProstredie = oPrihlasene
        oSprava.Vybrany = dp
        oSprava.JeVporiadku = True
        Close()
    End Sub

    ''' <summary>
    ''' Lets the combo show Nazov while keeping the record for Prihlasit and SpravovatProstredia.
    ''' </summary>
    Private Class PolozkaProstredia
        Public ReadOnly Prostredie As tDatoveProstredie
        Public Sub New(p As tDatoveProstredie)
            Prostredie = p
        End Sub
        Public Overrides Function ToString() As String
            Return Prostredie.Nazov
        End Function
    End Class
End Class
