' Part of the SQL manager form: it opens SQL documents as tabs, keeps toolbar and menu state in
' step with the selected tab, builds the object tree with its history and snippet lists, and saves
' and restores the workspace on disk. Each tab holds a query panel with its own session, created
' by the stored session factory and optionally pointed at a database when it opens. The Load
' handler restores the saved workspace before it creates any default tab. Only after that does it
' set the initialized flag and start the autosave timer. Any change to a document sets the dirty
' flag, and the timer tick writes workspace.json while that flag is set.
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports Newtonsoft.Json

Imports Formatting = Newtonsoft.Json.Formatting

Partial Public Class SqlManager
	Inherits bXtraForm

	''' <summary>
	''' Takes the application object and builds the form.
	''' </summary>
	Public Sub New(pAplikaciaWin As AplikaciaWin)
		MyBase.New(pAplikaciaWin)
		' Refuses construction outside developer mode before any control or session is created.
		If Not Systemove.VyvojarskyMod Then Throw New UnauthorizedAccessException("SQL manager vyžaduje vývojársky režim.")
		InitializeComponent()
		' Each document later gets its own session from this factory.
		vytvorSession = Function() New SqlPracovnaSession(pAplikaciaWin)
		' A temporary session is opened only to read the engine type and connection name, then
		' disposed.
		Using session = vytvorSession()
			nastrojeDb = New SqlDbNastroje(session.Engine)
			nazovSpojenia = session.Nazov
		End Using
		' Must run after the connection name is known, because the workspace folder key includes
		' it.
		InicializovatUlozisko()
	End Sub

	Private Sub NacitatOkno(sender As Object, e As EventArgs) Handles MyBase.Load
		' Skipped in the designer, where no session factory exists.
		If Systemove.IsDesignMode OrElse vytvorSession Is Nothing Then Return
		If AplikaciaWin.MainForm IsNot Nothing Then Icon = AplikaciaWin.MainForm.Icon
		Text = $"SQL manager | {nastrojeDb.Engine.ToString()} | {nazovSpojenia}"
		For Each polozka In MenuSprava.DropDownItems.OfType(Of ToolStripMenuItem)()
			If polozka.Tag IsNot Nothing Then AddHandler polozka.Click, AddressOf DiagnostikaKlik
		Next
		' Restoring first means the default empty tab below is only added when nothing was
		' restored.
		ObnovitWorkspace()
		If Not String.IsNullOrWhiteSpace(SqlNaOtvorenie) Then NovyDokument(SqlNaOtvorenie, "EcoSun grid")
		If Dokumenty.TabPages.Count = 0 Then NovyDokument()
		' Set after the restore so AktualizovatStav does not trigger explorer refreshes for every
		' restored tab.
		inicializovane = True
		CasovacUlozenia.Start()
		ObnovitExplorer()
		ObnovitDatabazy(Nothing, Nothing)
		AktualizovatStav()
	End Sub

	Public Sub PridatSqlZGridu(sql As String)
		' Opens the SQL in a new tab bound to the default data layer's database, or with no
		' database when application data is missing.
		NovyDokument(sql, "EcoSun grid", If(AplikaciaData Is Nothing, Nothing, AplikaciaData.DefaultDataLayerSun.ConnectionSun.Database))
	End Sub

	Private Function Aktualny() As SqlQueryPanel
		Return TryCast(Dokumenty.SelectedTabPage?.Tag, SqlQueryPanel)
	End Function

	''' <summary>
	''' Returns a new session preset to the selected tab's database; the caller receives a session
	''' separate from the tab's own.
	''' </summary>
	Private Function SessionPreAktualnuDatabazu() As SqlPracovnaSession
		Dim session = vytvorSession()
		Dim databaza = Aktualny()?.Session.AktualnaDatabaza
		If Not String.IsNullOrEmpty(databaza) Then session.NastavitDatabazuPriOtvoreni(databaza)
		Return session
	End Function

	''' <summary>
	''' Tabs whose Tag is not a query panel are left out.
	''' </summary>
	Private Function VsetkyDokumenty() As List(Of SqlQueryPanel)
		Return Dokumenty.TabPages.Cast(Of XtraTabPage)().
			Select(Function(p) TryCast(p.Tag, SqlQueryPanel)).
			Where(Function(d) d IsNot Nothing).ToList()
	End Function

	''' <summary>
	''' With no database given, the new tab inherits the selected tab's database. The tab title
	''' defaults to "SQL n", where n is the count before adding, so with two tabs open the third is
	''' titled "SQL 3".
	''' </summary>
	Private Function NovyDokument(Optional sql As String = "", Optional nazov As String = Nothing, Optional databaza As String = Nothing) As SqlQueryPanel
		Dim databazaNovehoDokumentu = If(databaza, Aktualny()?.Session.AktualnaDatabaza)
		Dim doc As New SqlQueryPanel With {.Dock = DockStyle.Fill, .Name = "SqlDokument" & Guid.NewGuid.ToString("N"), .Session = vytvorSession()}
		If Not String.IsNullOrEmpty(databazaNovehoDokumentu) Then doc.Session.NastavitDatabazuPriOtvoreni(databazaNovehoDokumentu)
		doc.Editor.Engine = nastrojeDb.Engine
		' The editor's completion suggestions are the names of the objects loaded for the tree.
		doc.Editor.Navrhy = objekty.Select(Function(o) o.Nazov).ToList()
		doc.Editor.Sql = sql
		' Reset after loading text so a fresh tab starts unmodified whatever text it received.
		doc.Zmeneny = False
		Dim strana = New bXtraTabPage With {.Text = If(nazov, "SQL " & Dokumenty.TabPages.Count + 1), .Tag = doc, .Name = doc.Name & "Strana"}
		strana.Controls.Add(doc)
		Dokumenty.TabPages.Add(strana)
		Dokumenty.SelectedTabPage = strana
		AddHandler doc.StavZmeneny, AddressOf DokumentZmeneny
		AddHandler doc.Editor.DoplnaniePozadovane, AddressOf DoplnanieSql
		doc.Editor.TextSql.Focus()
		dirtyWorkspace = True
		Return doc
	End Function

	''' <summary>
	''' Keeps the tab title's trailing " *" marker in step with the document's modified flag. For
	''' example, "SQL 1 *" is trimmed to "SQL 1" and gets " *" back only while the document is still
	''' modified.
	''' </summary>
	Private Sub DokumentZmeneny(sender As Object, e As EventArgs)
		Dim doc = DirectCast(sender, SqlQueryPanel)
		Dim page = Dokumenty.TabPages.Cast(Of XtraTabPage)().FirstOrDefault(Function(p) TypeOf p.Tag Is SqlQueryPanel AndAlso ReferenceEquals(p.Tag, doc))
		If page IsNot Nothing Then page.Text = page.Text.TrimEnd("*"c, " "c) & If(doc.Zmeneny, " *", "")
		dirtyWorkspace = True
		AktualizovatStav()
	End Sub

	''' <summary>
	''' Parses a bounded integer from a text box and throws ArgumentException with a readable
	''' message when it fails; for example "0" with a minimum of 1 throws "Riadky: zadajte číslo 1
	''' až 100000."
	''' </summary>
	Private Function Cislo(text As String, min As Integer, max As Integer, nazov As String) As Integer
		Dim hodnota As Integer
		If Not Integer.TryParse(text, hodnota) OrElse hodnota < min OrElse hodnota > max Then Throw New ArgumentException($"{nazov}: zadajte číslo {min} až {max}.")
		Return hodnota
	End Function

	Private Function LimitRiadkov() As Integer
		Return Cislo(txtLimit.Text, 1, 100000, "Riadky")
	End Function

	Private Function TimeoutSql() As Integer
		Return Cislo(txtTimeout.Text, 1, 86400, "Timeout")
	End Function

	''' <summary>
	''' True when the grid has no pending data edits or when the user confirms discarding them.
	''' </summary>
	Private Function MoznoNahraditData(doc As SqlQueryPanel) As Boolean
		Return Not doc.MaZmenyDat() OrElse Info.Yn("Zahodiť neuložené zmeny tabuľky?")
	End Function

	Private Sub Zastavit(sender As Object, e As EventArgs) Handles btnStop.Click
		Dim token = Aktualny()?.Rusenie
		If token Is Nothing Then Return
		' Cancel runs the token's registered callbacks on the calling thread, so it is moved to
		' the thread pool to keep the UI responsive.
		Task.Run(Sub() token.Cancel())
	End Sub

	Private Sub AktualizovatStav() Handles Dokumenty.SelectedPageChanged
		Dim doc = Aktualny()
		' Guards VybratDatabazu against treating this programmatic text change as a user choice of
		' another database.
		nastavujemDatabazu = True
		Try
			Databazy.Enabled = ServeroveDatabazy()
			Databazy.Text = If(doc?.Session.AktualnaDatabaza, "")
		Finally
			nastavujemDatabazu = False
		End Try
		Dim moze = doc IsNot Nothing AndAlso Not doc.Bezi
		btnRun.Enabled = moze
		btnRunAll.Enabled = moze
		btnStop.Enabled = doc IsNot Nothing AndAlso doc.Bezi
		btnExplain.Enabled = moze
		btnZavriet.Enabled = moze
		btnBegin.Enabled = moze AndAlso Not doc.Session.MaTransakciu
		btnCommit.Enabled = moze AndAlso doc.Session.MaTransakciu
		btnRollback.Enabled = btnCommit.Enabled
		' Data editing is offered only when the result came from an object of kind TABLE and a key
		' is known for it.
		Dim edit = moze AndAlso doc.DataEdit IsNot Nothing AndAlso doc.DataEdit.Kluc.Length > 0 AndAlso doc.DataEdit.Objekt.Druh = "TABLE"
		For Each polozka In New ToolStripMenuItem() {MenuPouzit, MenuZahodit, MenuNahlad, MenuVymazat, MenuNull, MenuImport}
			polozka.Enabled = edit
		Next
		MenuPredosle.Enabled = moze AndAlso doc.DataEdit IsNot Nothing AndAlso doc.OdZaznamu > 0
		MenuDalsie.Enabled = moze AndAlso doc.DataEdit IsNot Nothing
		MenuRefreshGrid.Enabled = ZdrojovyGrid IsNot Nothing AndAlso Not ZdrojovyGrid.IsDisposed
		PopisStavu.Text = nazovSpojenia & If(doc Is Nothing, "", " | Databáza: " & doc.Session.AktualnaDatabaza & " | " & If(doc.Bezi, "Vykonáva sa…", "Pripravené") & " | " & If(doc.Session.MaTransakciu, "OTVORENÁ TRANSAKCIA", "Auto commit") & " | F9: výber/príkaz, F5: celý skript")
		' Reloads the object explorer when the selected tab's database differs from the one the
		' explorer shows. This is skipped during startup, while metadata is loading, and while the
		' form is closing.
		If inicializovane AndAlso Not metadataBezia AndAlso Not pripravujemZatvorenie AndAlso doc IsNot Nothing AndAlso doc.Session.AktualnaDatabaza <> explorerDatabaza Then ObnovitExplorer()
	End Sub

	''' <summary>
	''' Only MSSQL and PostgreSQL connections get a database picker.
	''' </summary>
	Private Function ServeroveDatabazy() As Boolean
		Return nastrojeDb IsNot Nothing AndAlso (nastrojeDb.Engine = eSQLEngineType.MSSQL OrElse nastrojeDb.Engine = eSQLEngineType.PostgreSQL)
	End Function

	Private Sub DatabazyRozbalit(sender As Object, e As EventArgs) Handles Databazy.DropDown
		' The list is filled lazily on the first drop-down if it is still empty.
		If Databazy.Items.Count = 0 Then ObnovitDatabazy(Nothing, Nothing)
	End Sub

	Private Sub VybratDatabazu(sender As Object, e As EventArgs) Handles Databazy.SelectedIndexChanged
		If nastavujemDatabazu OrElse vytvorSession Is Nothing OrElse Not ServeroveDatabazy() Then Return
		Dim databaza = Convert.ToString(Databazy.SelectedItem)
		If String.IsNullOrEmpty(databaza) OrElse String.Equals(databaza, Aktualny()?.Session.AktualnaDatabaza, StringComparison.OrdinalIgnoreCase) Then Return
		' Picking another database opens a new tab for it instead of switching the current tab;
		' picking the database already in use, compared case-insensitively, does nothing.
		NovyDokument(databaza:=databaza, nazov:=databaza)
	End Sub

	Private Sub OtvoritDatabazu(sender As Object, e As EventArgs) Handles ViewDatabazy.DoubleClick
		Dim databaza = Convert.ToString(ViewDatabazy.GetFocusedRowCellValue("Nazov"))
		If Not String.IsNullOrEmpty(databaza) Then NovyDokument(databaza:=databaza, nazov:=databaza)
	End Sub

	''' <summary>
	''' Shows the progress bar reset to 0 and returns a reporter. A Progress instance created on the
	''' UI thread posts its callback back to that thread, so the controls can be set directly.
	''' </summary>
	Private Function PriebehPrenosu(doc As SqlQueryPanel) As IProgress(Of SqlPrenosPriebeh)
		Priebeh.Visible = True
		Priebeh.Value = 0
		Return New Progress(Of SqlPrenosPriebeh)(
			Sub(p)
				' The bar shows the percent the transfer reports (clamped to 0..100) and the status its text.
				Priebeh.Maximum = 100
				' A reported 120 shows as 100 and a reported -5 shows as 0.
				Priebeh.Value = Math.Max(0, Math.Min(100, p.Percent))
				PopisStavu.Text = p.Text
			End Sub)
	End Function

	''' <summary>
	''' Rebuilds the tree from the loaded objects that match the filter text in name or schema,
	''' grouped by object kind. An empty filter keeps every object.
	''' </summary>
	Private Sub NaplnitNavigaciu() Handles FilterObjektov.EditValueChanged
		Dim hladany = FilterObjektov.Text
		Strom.BeginUpdate()
		Try
			Strom.Nodes.Clear()
			For Each grupa In objekty.Where(Function(o) hladany.Length = 0 OrElse o.Nazov.IndexOf(hladany, StringComparison.OrdinalIgnoreCase) >= 0 OrElse o.Schema.IndexOf(hladany, StringComparison.OrdinalIgnoreCase) >= 0).GroupBy(Function(o) o.Druh)
				Dim vetva = Strom.Nodes.Add(grupa.Key)
				For Each objekt In grupa
					vetva.Nodes.Add(New TreeNode(objekt.ToString()) With {.Tag = objekt})
				Next
				' Groups under 50 items are expanded, and all groups are expanded while a filter
				' is active.
				If grupa.Count() < 50 OrElse hladany.Length > 0 Then vetva.Expand()
			Next
		Finally
			Strom.EndUpdate()
		End Try
		' The history and snippet lists share the same filter text.
		NaplnitHistoriu()
		NaplnitSnippety()
	End Sub

	''' <summary>
	''' Selects the node on any click, including a right click, so context-menu actions work on the
	''' clicked node.
	''' </summary>
	Private Sub VybratPravyKlik(sender As Object, e As TreeNodeMouseClickEventArgs) Handles Strom.NodeMouseClick
		Strom.SelectedNode = e.Node
	End Sub

	Private Function VybranyObjekt() As SqlDbObjekt
		Return TryCast(Strom.SelectedNode?.Tag, SqlDbObjekt)
	End Function

	Private Sub NovyKlik(sender As Object, e As EventArgs) Handles btnNovy.Click
		NovyDokument()
	End Sub

	Private Sub EditorKlik(sender As Object, e As EventArgs) Handles MenuZbalit.Click, MenuZatvorka.Click, MenuFormat.Click, MenuKomentar.Click, MenuHladat.Click, MenuDoplnit.Click
		Dim doc = Aktualny()
		' Editor commands are ignored while the tab is running a statement.
		If doc Is Nothing OrElse doc.Bezi Then Return
		If sender Is MenuFormat Then doc.Editor.Formatovat()
		If sender Is MenuKomentar Then doc.Editor.Komentar(True)
		If sender Is MenuHladat Then doc.Editor.ZobrazHladanie()
		If sender Is MenuDoplnit Then DoplnanieSql(doc.Editor, EventArgs.Empty)
		If sender Is MenuZbalit Then doc.Editor.ZbalitRozbalit()
		If sender Is MenuZatvorka Then doc.Editor.NajstParovuZatvorku()
	End Sub

	Private Sub RefreshZdroj(sender As Object, e As EventArgs) Handles MenuRefreshGrid.Click
		If ZdrojovyGrid IsNot Nothing AndAlso Not ZdrojovyGrid.IsDisposed Then ZdrojovyGrid.RefreshGrid()
	End Sub

	''' <summary>
	''' Keyboard shortcuts for the form; returning True marks the key as handled so the focused
	''' control does not also see it.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
		Select Case keyData
			Case Keys.F9, Keys.Control Or Keys.Enter
				If btnRun.Enabled Then Spustit(btnRun, EventArgs.Empty)
			Case Keys.F5
				If btnRunAll.Enabled Then Spustit(btnRunAll, EventArgs.Empty)
			Case Keys.Control Or Keys.N
				NovyDokument()
			Case Keys.Control Or Keys.O
				OtvoritSubor(Me, EventArgs.Empty)
			Case Keys.Control Or Keys.S
				UlozitKlik(btnUlozit, EventArgs.Empty)
			Case Keys.Control Or Keys.W
				ZavrietKlik(Me, EventArgs.Empty)
			Case Keys.Escape
				' Escape stops a running statement when possible and otherwise keeps its default
				' handling.
				If btnStop.Enabled Then Zastavit(Me, EventArgs.Empty) Else Return MyBase.ProcessCmdKey(msg, keyData)
			Case Else
				Return MyBase.ProcessCmdKey(msg, keyData)
		End Select
		Return True
	End Function

	Private Sub InicializovatUlozisko()
		' The storage key combines the environment id, the server and the connection name, so each
		' target gets its own workspace folder.
		Dim zdroj = AplikaciaData.AktualneSDatoveProstredie.Oid.ToString() & "|" & AplikaciaData.AktualneSDatoveProstredie.Server & "|" & nazovSpojenia
		Using sha = SHA256.Create()
			' The SHA-256 hex string is cut to its first 24 characters (12 bytes), giving a
			' fixed-length, path-safe folder name.
			zdroj = BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(zdroj))).Replace("-", "").Substring(0, 24)
		End Using
		adresarWorkspace = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ObneDor", "EcoSun", "SqlManager", zdroj)
	End Sub

	Private Sub ObnovitWorkspace()
		If adresarWorkspace Is Nothing Then Return
		Try
			Directory.CreateDirectory(adresarWorkspace)
			' Remembering is on unless the remember.disabled marker file exists.
			MenuPamatat.Checked = Not File.Exists(Path.Combine(adresarWorkspace, "remember.disabled"))
			If Not MenuPamatat.Checked Then Return
			Dim subor = Path.Combine(adresarWorkspace, "workspace.json")
			If Not File.Exists(subor) Then Return
			' The file size is checked before reading, so an oversized file is never loaded into
			' memory.
			If New FileInfo(subor).Length > 32L * 1024 * 1024 Then Throw New InvalidDataException("Uložený workspace presahuje 32 MB.")
			Dim stav = JsonConvert.DeserializeObject(Of SqlWorkspaceStav)(File.ReadAllText(subor, Encoding.UTF8))
			' Any version other than 1 is ignored and the form starts empty.
			If stav Is Nothing OrElse stav.Verzia <> 1 Then Return
			historiaSql = If(stav.Historia, New List(Of SqlHistoriaPolozka))
			' Restored limits are clamped to the same ranges that Cislo enforces.
			txtTimeout.Text = Math.Max(1, Math.Min(86400, stav.Timeout)).ToString()
			txtLimit.Text = Math.Max(1, Math.Min(100000, stav.Limit)).ToString()
			' At most 30 tabs are restored.
			For Each ulozeny In stav.Dokumenty.Take(30)
				Dim doc = NovyDokument(If(ulozeny.Sql, ""), ulozeny.Nazov, ulozeny.Databaza)
				doc.Subor = ulozeny.Subor
				doc.Zmeneny = ulozeny.Zmeneny
				' The caret position is clamped to the restored text's length.
				doc.Editor.TextSql.SelectionStart = Math.Min(doc.Editor.Sql.Length, Math.Max(0, ulozeny.Pozicia))
				' Called directly to refresh the tab's " *" marker from the restored flag.
				DokumentZmeneny(doc, EventArgs.Empty)
			Next
			NaplnitNavigaciu()
		Catch ex As Exception
			' Any failure stops the restore at that point, shows a warning and keeps the tabs
			' already opened.
			Info.Vystraha("Obnova SQL workspace: " & ex.Message)
		End Try
	End Sub

	Private Sub UlozitWorkspace()
		If adresarWorkspace Is Nothing Then Return
		Directory.CreateDirectory(adresarWorkspace)
		Dim subor = Path.Combine(adresarWorkspace, "workspace.json"), vypnuty = Path.Combine(adresarWorkspace, "remember.disabled")
		' With remembering off, the marker is written and the saved workspace and any leftover
		' temp file are deleted.
		If Not MenuPamatat.Checked Then
			File.WriteAllText(vypnuty, "1", Encoding.ASCII)
			If File.Exists(subor) Then File.Delete(subor)
			If File.Exists(subor & ".tmp") Then File.Delete(subor & ".tmp")
			Return
		End If
		If File.Exists(vypnuty) Then File.Delete(vypnuty)
		' TimeoutSql and LimitRiadkov throw on invalid field text, which stops the save before
		' anything is written.
		Dim stav As New SqlWorkspaceStav With {.Historia = historiaSql.Take(200).ToList(), .Timeout = TimeoutSql(), .Limit = LimitRiadkov()}
		For Each strana As XtraTabPage In Dokumenty.TabPages
			Dim doc = TryCast(strana.Tag, SqlQueryPanel)
			If doc Is Nothing Then Continue For
			stav.Dokumenty.Add(New SqlUlozenyDokument With {.Nazov = strana.Text.TrimEnd("*"c, " "c), .Sql = doc.Editor.Sql, .Subor = doc.Subor, .Zmeneny = doc.Zmeneny, .Pozicia = doc.Editor.TextSql.SelectionStart, .Databaza = doc.Session.AktualnaDatabaza})
		Next
		Dim json = JsonConvert.SerializeObject(stav, Formatting.Indented)
		' The cap counts characters of the JSON text, not bytes.
		If json.Length > 16 * 1024 * 1024 Then Throw New InvalidDataException("Workspace je príliš veľký. Uložte veľké skripty do .sql súborov a zatvorte ich záložky.")
		Dim docasny = subor & ".tmp"
		' The full JSON goes to a .tmp file first, so workspace.json is replaced only once the new
		' content has been completely written.
		File.WriteAllText(docasny, json, New UTF8Encoding(False))
		If File.Exists(subor) Then
			File.Replace(docasny, subor, Nothing)
		Else
			File.Move(docasny, subor)
		End If
		' Cleared only after a successful write, so after a failed save the next timer tick tries
		' again.
		dirtyWorkspace = False
	End Sub

	Private Sub AutomatickeUlozenie(sender As Object, e As EventArgs) Handles CasovacUlozenia.Tick
		' The flag blocks a second save from starting while one is still running.
		If Not dirtyWorkspace OrElse workspaceUkladam Then Return
		workspaceUkladam = True
		Try
			UlozitWorkspace()
		Catch ex As Exception
			' Autosave errors appear in the status bar instead of a dialog.
			PopisStavu.Text = "Automatické uloženie SQL: " & ex.Message
		Finally
			workspaceUkladam = False
		End Try
	End Sub

	Private Sub PridatHistoriu(sql As String, stav As String, sekundy As Double)
		' Nothing is recorded while remembering is off.
		If Not MenuPamatat.Checked Then Return
		historiaSql.Insert(0, New SqlHistoriaPolozka With {.Sql = sql, .Stav = stav, .Sekundy = sekundy, .Cas = DateTime.Now, .Databaza = Aktualny()?.Session.AktualnaDatabaza})
		' Keeps the new entry plus the following entries up to the first older entry with the same
		' text (compared case-insensitively), with at most 200 entries in total.
		historiaSql = historiaSql.Take(200).TakeWhile(Function(x, i) i = 0 OrElse Not String.Equals(x.Sql, sql, StringComparison.OrdinalIgnoreCase)).ToList()
		dirtyWorkspace = True
		NaplnitHistoriu()
	End Sub

	Private Sub NaplnitHistoriu()
		Historia.Items.Clear()
		' An empty filter matches every entry, because IndexOf of an empty string returns 0.
		For Each polozka In historiaSql.Where(Function(x) x.Sql.IndexOf(FilterObjektov.Text, StringComparison.OrdinalIgnoreCase) >= 0)
			Historia.Items.Add(polozka)
		Next
	End Sub

	Private Sub NaplnitSnippety()
		Snippety.Items.Clear()
		If adresarWorkspace Is Nothing Then Return
		Dim adresar = Path.Combine(adresarWorkspace, "Snippety")
		If Not Directory.Exists(adresar) Then Return
		' Snippets are the .sql files in the workspace's Snippety folder, filtered by file name.
		For Each subor In Directory.GetFiles(adresar, "*.sql").Where(Function(p) Path.GetFileName(p).IndexOf(FilterObjektov.Text, StringComparison.OrdinalIgnoreCase) >= 0)
			Snippety.Items.Add(Path.GetFileNameWithoutExtension(subor))
		Next
	End Sub

	Private Sub HistoriaKlik(sender As Object, e As EventArgs) Handles Historia.DoubleClick
		Dim polozka = TryCast(Historia.SelectedItem, SqlHistoriaPolozka)
		If polozka Is Nothing Then Return
		' Reopens the entry in a new tab on its recorded database and shows its time, status and
		' duration in the messages area.
		Dim doc = NovyDokument(polozka.Sql, "História", polozka.Databaza)
		doc.Spravy.Text = polozka.Cas.ToString("G") & " | " & polozka.Stav & " | " & polozka.Sekundy.ToString("N3") & " s"
	End Sub

	Private Sub SnippetKlik(sender As Object, e As EventArgs) Handles Snippety.DoubleClick
		If Snippety.SelectedItem Is Nothing Then Return
		' The path is rebuilt from the listed name by adding the .sql extension back.
		OtvoritCestu(Path.Combine(adresarWorkspace, "Snippety", Snippety.SelectedItem.ToString() & ".sql"))
	End Sub

	Private Sub VymazatHistoriu(sender As Object, e As EventArgs) Handles MenuVymazatHistoriu.Click
		If Not Info.Yn("Vymazať uloženú SQL históriu tohto prostredia?") Then Return
		historiaSql.Clear()
		NaplnitHistoriu()
		dirtyWorkspace = True
		' Saved immediately instead of waiting for the timer.
		UlozitWorkspace()
	End Sub

	Private Sub PamatatKlik(sender As Object, e As EventArgs) Handles MenuPamatat.Click
		dirtyWorkspace = True
		' When the item reads unchecked, history is wiped and the save runs at once, which writes
		' the marker and deletes the stored workspace.
		If Not MenuPamatat.Checked Then
			historiaSql.Clear()
			NaplnitHistoriu()
			UlozitWorkspace()
		End If
	End Sub

	Private Sub OtvoritSubor(sender As Object, e As EventArgs) Handles btnOtvorit.Click
		' Several files can be chosen, and each one is opened through OtvoritCestu.
		Using okno As New OpenFileDialog() With {.Filter = "SQL skript (*.sql)|*.sql|Text (*.txt)|*.txt|Všetky súbory (*.*)|*.*", .Multiselect = True}
			If okno.ShowDialog(Me) <> DialogResult.OK Then Return
			For Each subor In okno.FileNames
				OtvoritCestu(subor)
			Next
		End Using
	End Sub

End Class
