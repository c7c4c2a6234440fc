Imports System.Threading

''' <summary>
''' The SQL manager as the grid panel's "Execute SQL query" opens it (developer mode, a new SqlManager on the
''' application window, the grid's SQL given before Show), with its workspace (history, snippets) kept in the
''' test's folder; the user's clicks and the dialogs it asks are answered here. Dispose closes it as a user would.
''' </summary>
Public NotInheritable Class SqlManagerOkno
    Implements IDisposable

    Public ReadOnly Okno As SqlManager
    ''' <summary>The texts of the message boxes shown; each is answered Yes (or OK) as the user would.</summary>
    Public ReadOnly Hlasky As New List(Of String)
    Private ReadOnly povodnyKontext As SynchronizationContext
    Private ReadOnly povodnyMod As Boolean
    Private ReadOnly povodneData As String

    Public Sub New(p As ShellProstredie, Optional sql As String = Nothing)
        Me.New(p, Sub()
                      Dim m As New SqlManager(p.AppWin) With {.SqlNaOtvorenie = sql}
                      m.Show()
                  End Sub)
    End Sub

    ''' <summary>The manager that otvor opens (as a user's click in the program does).</summary>
    Public Sub New(p As ShellProstredie, otvor As Action)
        povodnyMod = Systemove.VyvojarskyMod
        povodneData = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        povodnyKontext = SynchronizationContext.Current
        ' The manager awaits its work: its continuations come back on this (the window's) thread.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(p.Adresar, "data"))
        Systemove.VyvojarskyMod = True
        DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                           Hlasky.Add(text)
                                                           Return If(buttons = MessageBoxButtons.OK, DialogResult.OK, DialogResult.Yes)
                                                       End Function
        otvor()
        Okno = Application.OpenForms.OfType(Of SqlManager)().Last()
        ' Loaded: the object tree lists the database's tables.
        Cakaj(Function() Strom.Nodes.Count > 0)
    End Sub

    ''' <summary>Pumps the window's messages until podmienka holds (at most 30 s).</summary>
    Public Sub Cakaj(podmienka As Func(Of Boolean))
        Dim koniec = DateTime.Now.AddSeconds(30)
        Do
            Application.DoEvents()
            If podmienka() Then Exit Do
            Assert.True(DateTime.Now < koniec, "the SQL manager did not finish in time; messages: " & String.Join(" | ", Hlasky))
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>The tab shown (its query panel).</summary>
    Public ReadOnly Property Dokument As SqlManager.SqlQueryPanel
        Get
            Return DirectCast(Prvok(Of bXtraTabControl)(Okno, "Dokumenty").SelectedTabPage.Tag, SqlManager.SqlQueryPanel)
        End Get
    End Property

    ''' <summary>The tab's SQL editor.</summary>
    Public ReadOnly Property Editor As SqlManager.SqlTextEditor
        Get
            Return Dokument.Controls.Find("Editor", True).OfType(Of SqlManager.SqlTextEditor)().First()
        End Get
    End Property

    Public ReadOnly Property Strom As TreeView
        Get
            Return Prvok(Of TreeView)(Okno, "Strom")
        End Get
    End Property

    ''' <summary>Clicks a toolbar button or menu item by its name and waits for the work it starts.</summary>
    Public Sub Klikni(meno As String)
        Dim polozka = Okno.Controls.OfType(Of ToolStrip)().Select(Function(t) t.Items).Concat({Strom.ContextMenuStrip.Items}).
            SelectMany(AddressOf Polozky).First(Function(x) x.Name = meno)
        polozka.PerformClick()
        Cakaj(Function() Not Dokument.Bezi)
    End Sub

    ''' <summary>Refreshes the object tree (Data, Refresh explorer) and waits until it is loaded.</summary>
    Public Sub ObnovExplorer()
        Dim stav = Prvok(Of StatusStrip)(Okno, "Stav").Items("PopisStavu")
        Klikni("MenuObnovit")
        Cakaj(Function() Not stav.Text.StartsWith("Načítavam"))
    End Sub

    ''' <summary>Types the SQL into the tab's editor and runs the whole script (F5).</summary>
    Public Function Spusti(sql As String) As SqlManager.SqlVysledok
        Editor.Sql = sql
        Klikni("btnRunAll")
        Return Dokument.PoslednyVysledok
    End Function

    ''' <summary>The next file dialog is answered with cesta (typed in as the file name, then Open/Save).</summary>
    Public Shared Function KedSaPytaSubor(cesta As String) As System.Windows.Forms.Timer
        ' Where the last folder used (kept by Mono between runs) is gone, Mono's dialog shows the Desktop and
        ' refuses a save while the folder shown is missing: a machine without a Desktop gets the file's folder.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.GetDirectoryName(cesta))
        Dim sledovac As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler sledovac.Tick,
            Sub()
                Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "DialogForm")
                If f Is Nothing Then Return
                sledovac.Stop()
                Dim meno = VsetkyPrvky(f).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                meno.Text = cesta
                DirectCast(f.AcceptButton, Button).PerformClick()
            End Sub
        sledovac.Start()
        Return sledovac
    End Function

    Private Shared Function Polozky(zoznam As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return zoznam.Cast(Of ToolStripItem)().SelectMany(Function(x) {x}.Concat(If(TypeOf x Is ToolStripDropDownItem, Polozky(DirectCast(x, ToolStripDropDownItem).DropDownItems), {})))
    End Function

    Private Shared Function VsetkyPrvky(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(VsetkyPrvky(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' A close is refused while work still runs (the user is told to wait): it is asked again.
            Dim poslednyPokus = DateTime.MinValue
            Cakaj(Function()
                      If Okno.IsDisposed Then Return True
                      If (DateTime.Now - poslednyPokus).TotalMilliseconds > 500 Then poslednyPokus = DateTime.Now : Okno.Close()
                      Return False
                  End Function)
        Finally
            DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            Systemove.VyvojarskyMod = povodnyMod
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", povodneData)
            SynchronizationContext.SetSynchronizationContext(povodnyKontext)
        End Try
    End Sub
End Class
