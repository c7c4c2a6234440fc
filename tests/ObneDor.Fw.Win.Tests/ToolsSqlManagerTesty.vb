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
End Class
