''' <summary>SQL tools (issue 5): the SQL manager's session on the program's SQLite data environment.</summary>
Public Class ToolsSqlManagerTesty

    ''' <summary>
    ''' A tab's session runs the statements on the environment's database: a table made, a row
    ''' written and read back as the result table the tab shows.
    ''' </summary>
    <Fact>
    Public Sub SqlPracovnaSession_NaSQLiteProstredi_VykonaDotazy()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(sprava.AutoStart(True, "", "", False))
            Assert.True(sprava.NastavDefaultDataLayer(sprava))
            Systemove.VyvojarskyMod = True
            Using s As New SqlManager.SqlPracovnaSession(p.AppWin)
                Assert.Equal(eSQLEngineType.SQLite, s.Engine)
                Dim v = s.Vykonat("CREATE TABLE skuska (id INTEGER, meno TEXT); INSERT INTO skuska VALUES (1, 'Jano'); SELECT meno FROM skuska WHERE id = 1;", 30, 100, Threading.CancellationToken.None)
                Assert.Null(v.Chyba)
                Assert.Equal("Jano", CStr(v.Tabulky.Last().Rows(0)(0)))
            End Using
        End Using
    End Sub

    ''' <summary>An error names the line of the statement that failed.</summary>
    <Fact>
    Public Sub SqlPracovnaSession_ChybaUvedieRiadok()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(sprava.AutoStart(True, "", "", False))
            Assert.True(sprava.NastavDefaultDataLayer(sprava))
            Systemove.VyvojarskyMod = True
            Using s As New SqlManager.SqlPracovnaSession(p.AppWin)
                Dim v = s.Vykonat("SELECT 1;" & vbLf & "SELECT * FROM neexistuje;", 30, 100, Threading.CancellationToken.None)
                Assert.NotNull(v.Chyba)
                Assert.Equal(2, v.ChybaRiadok)
            End Using
        End Using
    End Sub

    ''' <summary>Two people in a table of the environment's database, written through the manager's tab.</summary>
    Private Const Osoby As String = "CREATE TABLE osoba (id INTEGER PRIMARY KEY, meno TEXT);" & vbLf & "INSERT INTO osoba (id, meno) VALUES (1, 'Jano'), (2, 'Fero');"

    Private Shared Function Prostredie(p As ShellProstredie) As ShellProstredie
        Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
        Assert.True(sprava.AutoStart(True, "", "", False))
        Assert.True(sprava.NastavDefaultDataLayer(sprava))
        ' The manager is a window of the running program: a user is logged in.
        Assert.True(p.AppWin.PrihlasenieUzivatela(p.AppWin, True))
        Return p
    End Function

    ''' <summary>The list box's double click, as the user gives it.</summary>
    Private Shared Sub Dvojklik(c As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The manager opens with the grid's SQL in a tab; a script run in the tab shows its last result in the
    ''' tab's grid and is kept in the history, which the manager opened again still lists and opens in a new tab.
    ''' </summary>
    <Fact>
    Public Sub SqlManager_SkriptVZalozke_VysledokAHistoria()
        Using p = Prostredie(New ShellProstredie())
            Dim skript = Osoby & vbLf & "SELECT meno FROM osoba ORDER BY id;"
            Using m As New SqlManagerOkno(p, "SELECT * FROM tUzivatelBase")
                Assert.Equal("SELECT * FROM tUzivatelBase", m.Editor.Sql)
                Dim v = m.Spusti(skript)
                Assert.Null(v.Chyba)
                Dim grid = m.Dokument.AktualnyGrid()
                Assert.Equal(2, grid.RowCount)
                Assert.Equal("Fero", grid.GetRowCellValue(1, "meno"))
            End Using
            Using m As New SqlManagerOkno(p)
                Dim historia = Prvok(Of bListBox)(m.Okno, "Historia")
                Dim polozka = historia.Items.Cast(Of SqlManager.SqlHistoriaPolozka)().Single()
                Assert.Equal(skript, polozka.Sql)
                historia.SelectedItem = polozka
                Dvojklik(historia)
                Assert.Equal(skript, m.Editor.Sql)
            End Using
        End Using
    End Sub

    ''' <summary>The selected text saved as a snippet is listed under its name and opens in a new tab.</summary>
    <Fact>
    Public Sub SqlManager_UryvokUlozenyAVlozeny()
        Using p = Prostredie(New ShellProstredie())
            Using m As New SqlManagerOkno(p)
                m.Editor.Sql = "SELECT 1;" & vbLf & "SELECT COUNT(*) FROM tUzivatelBase;"
                Dim text = m.Editor.Controls.Find("TextSql", True).OfType(Of RichTextBox)().First()
                text.Select(10, text.TextLength - 10)
                Using KedSaOtvori(Of frmDialogZadajText)(Sub(f)
                                                             f.TextZadany.Text = "pocet"
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                    m.Klikni("MenuSnippet")
                End Using
                Dim uryvky = Prvok(Of bListBox)(m.Okno, "Snippety")
                Assert.Equal({"pocet"}, uryvky.Items.Cast(Of String)())
                uryvky.SelectedIndex = 0
                Dvojklik(uryvky)
                Assert.Equal("SELECT COUNT(*) FROM tUzivatelBase;", m.Editor.Sql)
            End Using
        End Using
    End Sub

    ''' <summary>The plan button shows the engine's query plan of the statement, not its rows.</summary>
    <Fact>
    Public Sub SqlManager_PlanDotazu()
        Using p = Prostredie(New ShellProstredie())
            Using m As New SqlManagerOkno(p)
                m.Spusti(Osoby)
                m.Editor.Sql = "SELECT meno FROM osoba WHERE id = 2"
                m.Klikni("btnExplain")
                Dim t = m.Dokument.PoslednyVysledok.Tabulky.Single()
                Assert.Contains("detail", t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
                Assert.Contains("osoba", CStr(t.Rows(0)("detail")))
            End Using
        End Using
    End Sub

    ''' <summary>Begin, a delete, Rollback: the tab's transaction is undone and the rows are all there.</summary>
    <Fact>
    Public Sub SqlManager_TransakciaVratenaSpat()
        Using p = Prostredie(New ShellProstredie())
            Using m As New SqlManagerOkno(p)
                m.Spusti(Osoby)
                m.Klikni("btnBegin")
                Assert.True(m.Dokument.Session.MaTransakciu)
                Assert.Null(m.Spusti("DELETE FROM osoba;").Chyba)
                Assert.Equal(0L, CLng(m.Spusti("SELECT COUNT(*) FROM osoba;").Tabulky(0).Rows(0)(0)))
                m.Klikni("btnRollback")
                Assert.False(m.Dokument.Session.MaTransakciu)
                Assert.Equal(2L, CLng(m.Spusti("SELECT COUNT(*) FROM osoba;").Tabulky(0).Rows(0)(0)))
            End Using
        End Using
    End Sub

    ''' <summary>The object tree's node of a table.</summary>
    Private Shared Function UzolTabulky(m As SqlManagerOkno, nazov As String) As TreeNode
        Return m.Strom.Nodes.Cast(Of TreeNode)().Where(Function(n) n.Text = "TABLE").SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()).FirstOrDefault(Function(n) n.Text = nazov)
    End Function

    ''' <summary>
    ''' The object tree lists the tables (the environment's and one made in the tab); the table opened from it is
    ''' shown for editing, a CSV file imported into it adds its rows, and "Apply" writes them to the database.
    ''' </summary>
    <Fact>
    Public Sub SqlManager_StromObjektov_CsvImportDoTabulky()
        Using p = Prostredie(New ShellProstredie())
            Dim csv = Path.Combine(p.Adresar, "osoby.csv")
            File.WriteAllText(csv, "id;meno" & vbLf & "3;Ivan" & vbLf & "4;Mara" & vbLf)
            Using m As New SqlManagerOkno(p)
                m.Spusti(Osoby)
                m.ObnovExplorer()
                Assert.NotNull(UzolTabulky(m, "tUzivatelBase"))
                m.Strom.SelectedNode = UzolTabulky(m, "osoba")
                m.Klikni("MenuPrezerat")
                Assert.Empty(m.Hlasky)
                Assert.Equal({"Jano", "Fero"}, m.Dokument.DataEdit.Tabulka.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("meno"))))

                Dim subor = SqlManagerOkno.KedSaPytaSubor(csv)
                Dim oddelovac = KedSaOtvori(Of frmDialogZadajText)(Sub(f) f.cmdOK.PerformClick())
                Dim mapovanie = KedSaOtvori(Of SqlManager.SqlCsvImport)(Sub(f) Prvok(Of Button)(f, "btnOk").PerformClick())
                m.Klikni("MenuImport")
                m.Cakaj(Function() m.Dokument.DataEdit.Tabulka.Rows.Count = 4)
                subor.Dispose() : oddelovac.Dispose() : mapovanie.Dispose()
                m.Klikni("MenuPouzit")
                Assert.Equal({"Jano", "Fero", "Ivan", "Mara"}, m.Spusti("SELECT meno FROM osoba ORDER BY id;").Tabulky(0).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
            End Using
        End Using
    End Sub

    ''' <summary>The backup of the SQLite database is written to the file chosen: a database holding the tables and their rows.</summary>
    <Fact>
    Public Sub SqlManager_ZalohaZapiseTabulky()
        Using p = Prostredie(New ShellProstredie())
            Dim subor = Path.Combine(p.Adresar, "zaloha.sqlite")
            Using m As New SqlManagerOkno(p)
                m.Spusti(Osoby)
                Using SqlManagerOkno.KedSaPytaSubor(subor)
                    m.Klikni("MenuZaloha")
                    m.Cakaj(Function() m.Editor.Sql.Contains(subor))
                End Using
            End Using
            Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & subor)
                c.Open()
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "SELECT group_concat(meno) FROM osoba"
                    Assert.Equal("Jano,Fero", CStr(cmd.ExecuteScalar()))
                    cmd.CommandText = "SELECT COUNT(*) FROM tUzivatelBase"
                    Assert.True(CLng(cmd.ExecuteScalar()) >= 1)
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The SQL monitor opened from the main window's System menu lists the SQL the data layer runs while it is
    ''' open: records read through a unit of work show as their SELECT.
    ''' </summary>
    <Fact>
    Public Sub SqlMonitor_ZobraziDotazDatovejVrstvy()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         okno.BarManagerMdi.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = "BarButtonItemSQLMonitor").PerformClick()
                         Using monitor = DirectCast(okno.lListenForm, SQLMonitorForm)
                             Application.DoEvents()
                             Using uow As New UnitOfWorkSun(p.AppData)
                                 Assert.NotNull(uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "Administrátor")))
                             End Using
                             Application.DoEvents()
                             Dim zoznam = DirectCast(Prvok(Of DevExpress.XtraGrid.GridControl)(monitor, "GridControlSql").DataSource, DataTable)
                             Assert.Contains(zoznam.Rows.Cast(Of DataRow)(), Function(r) CStr(r("Sql")).StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) AndAlso CStr(r("Sql")).Contains("tUzivatel"))
                             monitor.Close()
                         End Using
                     End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' A trace of the data layer's SQL analysed: each executed statement is a row, closed by its result line
    ''' with the time it took and the rows it returned.
    ''' </summary>
    <Fact>
    Public Sub AnalyzaSql_PrikazyStopy()
        Using p = Prostredie(New ShellProstredie())
            Dim stopa = "14.12.2026 10:00:00.000" & vbTab & "Executing sql 'select N0.""Oid"" from ""tUzivatelBase"" N0' with parameters {}" & vbLf &
                        "14.12.2026 10:00:00.250" & vbTab & "Result: rowcount = 3, total = 120" & vbLf &
                        "14.12.2026 10:00:01.000" & vbTab & "Executing sql 'update ""tZamok"" set ""PocetInstancii""=?p0' with parameters {2}" & vbLf &
                        "14.12.2026 10:00:01.100" & vbTab & "Result: rowcount = 1" & vbLf
            Using okno As New AnalyzaSql(p.AppWin, New MemoryStream(Text.Encoding.UTF8.GetBytes(stopa)))
                okno.Show()
                Application.DoEvents()
                Dim panel = Prvok(Of uPanelGridAnalyzaSql)(okno, "UPanelGridAnalyzaSql1")
                Dim prikazy = DirectCast(panel.GridControl.DataSource, List(Of tAnalyzaSql))
                Assert.Equal({3, 1}, prikazy.Select(Function(x) x.RowCount))
                Assert.Equal(0.25, prikazy(0).TrvanieSek, 3)
                Assert.StartsWith("update ""tZamok""", prikazy(1).ExecuteSql)
                okno.Close()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The editor: F9 runs only the statement under the caret; keywords formatted, lines commented out, a word
    ''' replaced everywhere through the find bar, undone and redone.
    ''' </summary>
    <Fact>
    Public Sub SqlManager_Editor_PrikazPodKurzoromAUpravy()
        Using p = Prostredie(New ShellProstredie())
            Using m As New SqlManagerOkno(p)
                Dim text = m.Editor.Controls.Find("TextSql", True).OfType(Of RichTextBox)().First()
                m.Editor.Sql = "SELECT 1 AS prvy;" & vbLf & "SELECT 2 AS druhy;"
                text.Select(text.TextLength - 3, 0)
                m.Klikni("btnRun")
                Assert.Equal("druhy", m.Dokument.PoslednyVysledok.Tabulky.Single().Columns(0).ColumnName)

                m.Editor.Sql = "select meno from osoba where meno = 'select'"
                m.Klikni("MenuFormat")
                Assert.Equal("SELECT meno FROM osoba WHERE meno = 'select'", m.Editor.Sql)
                text.Select(0, 0)
                m.Klikni("MenuKomentar")
                Assert.Equal("-- SELECT meno FROM osoba WHERE meno = 'select'", m.Editor.Sql)

                m.Klikni("MenuHladat")
                Dim hladanie = m.Editor.Controls.Find("Hladanie", True).OfType(Of ToolStrip)().First()
                hladanie.Items("NajstText").Text = "MENO"
                hladanie.Items("NahraditText").Text = "priezvisko"
                hladanie.Items("NahraditVsetko").PerformClick()
                Assert.Equal("-- SELECT priezvisko FROM osoba WHERE priezvisko = 'select'", m.Editor.Sql)
                ' Edits less than a second apart are one step: undo gives the text as it was set, redo the result.
                m.Editor.VratitUpravu(False)
                Assert.Equal("select meno from osoba where meno = 'select'", m.Editor.Sql)
                m.Editor.VratitUpravu(True)
                Assert.Equal("-- SELECT priezvisko FROM osoba WHERE priezvisko = 'select'", m.Editor.Sql)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' On a MariaDB environment the backup is the SQL dump: the dialog lists the database's objects and the
    ''' script written creates the tables and inserts their rows.
    ''' </summary>
    <Fact(Skip:="Open: on a MariaDB environment tUzivatelBase gets no column for tUzivatel's members (ParentTable inheritance; no Skupina column), so the user's group is Nothing and closing the dump dialog stops in LayFormulara.JeMozneUkladatRozlozenie")>
    Public Sub SqlManager_MariaDb_DumpZapiseTabulky()
        Using server = ServerDatabazy.MariaDb(), p As New ShellProstredie()
            ' The environment record names the server, as the user enters it; the application opens it and logs in.
            Dim dp = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(Path.Combine(p.Adresar, "DatoveProstredia.db"))
            Dim appDP As New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData())
            appDP.NastavDefaultDataLayerSun(dp, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
            Dim uowDP As New UnitOfWorkSun(appDP)
            Dim zaznam As New tDatoveProstredie(uowDP) With {.Nazov = "Firma", .XpoProvider = eXPOProviders.MySQL, .Server = "127.0.0.1", .Databaza = "firma",
                .DbUzivatel = "root", .DbHeslo = "", .DalsieNastavenie = $"port={server.Port}"}
            uowDP.CommitChanges()
            p.AppData.AktualneDatoveProstredie = zaznam
            p.AppData.AktualneSDatoveProstredie.ConnectionStringPreDatoveProstredie = dp
            p.AppData.SpolocneAppData.ConnectStringSun = ConnectionSun.DajConnectionString(zaznam)
            p.AppData.NastavDefaultDataLayerSun(p.AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
            ' A new environment's first data (the administrators' group and users), as the environments' manager makes it.
            Inicializacia.DataVytvor(p.AppData)
            p.AppData.AktualnyUzivatel = Inicializacia.VratUzivatelPodlaLoginMena(New UnitOfWorkSun(p.AppData), "Administrátor")

            Dim subor = Path.Combine(p.Adresar, "firma.sql")
            Dim objekty As New List(Of String)
            Using m As New SqlManagerOkno(p)
                Assert.Null(m.Spusti(Osoby).Chyba)
                Using KedSaOtvori(Of SqlManager.SqlDumpDialog)(Sub(f)
                                                                   Dim strom = Prvok(Of TreeView)(f, "Objekty")
                                                                   objekty.AddRange(strom.Nodes.Cast(Of TreeNode)().SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()).Select(Function(n) n.Text))
                                                                   Prvok(Of Control)(f, "Cesta").Text = subor
                                                                   Prvok(Of Button)(f, "btnExport").PerformClick()
                                                                   ' A refused export leaves the dialog open (its reason is in Hlasky).
                                                                   If f.Visible Then f.Close()
                                                               End Sub)
                    m.Klikni("MenuZaloha")
                    m.Cakaj(Function() File.Exists(subor) AndAlso Not m.Dokument.Bezi OrElse m.Hlasky.Count > 0)
                End Using
                Assert.Empty(m.Hlasky)
            End Using
            Assert.Contains("osoba", objekty)
            Assert.Contains("tUzivatelBase", objekty)
            Dim dump = File.ReadAllText(subor)
            Assert.Contains("CREATE TABLE `osoba`", dump)
            Assert.Contains("INSERT INTO `osoba` (`id`,`meno`) VALUES (1,'Jano')," & vbCrLf & "(2,'Fero');", dump)
        End Using
    End Sub

    ''' <summary>
    ''' From a grid panel (the code list of regions) "Execute SQL query" opens the manager with the SQL of the
    ''' grid's records; run, it lists the regions stored.
    ''' </summary>
    <Fact>
    Public Sub SqlManager_ZGridu_SqlZaznamovGridu()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim k1 As New tKraj(uow) With {.Kraj = "Bratislavský", .KrajKod = "BA"}
                Dim k2 As New tKraj(uow) With {.Kraj = "Košický", .KrajKod = "KE"}
                uow.CommitChanges()
            End Using
            Dim sql As String = Nothing
            Dim kraje As New List(Of String)
            Using KedSaOtvori(Of frmVyberZGridu)(
                Sub(f)
                    Dim panel = Prvok(Of uPanelGrid)(f, "UPanelGridVyber")
                    Using m As New SqlManagerOkno(p, Sub() panel.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = "BarButtonItemExecuteSqlQuery").PerformClick())
                        sql = m.Editor.Sql
                        Dim v = m.Spusti(sql)
                        If v.Chyba Is Nothing Then kraje.AddRange(v.Tabulky(0).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Kraj"))))
                    End Using
                    f.Close()
                End Sub)
                AplikaciaWin.ZobrazGridZaTypTabuly(p.AppWin, GetType(tKraj), EditMod.Oprava)
            End Using
            Assert.Contains("tKraj", sql)
            Assert.Equal({"Bratislavský", "Košický"}, kraje.OrderBy(Function(x) x).ToArray())
        End Using
    End Sub
End Class
