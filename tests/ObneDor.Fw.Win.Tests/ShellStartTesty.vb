''' <summary>The start of any program on the framework (issue 4, item 2: AplikaciaWin.Start and bMDIMain's System menu).</summary>
Public Class ShellStartTesty

    ''' <summary>
    ''' A fresh folder: the start creates the SQLite list of data environments with its default SQLite
    ''' environment, logs the default user in, shows the MDI window with the System menu; a screenshot of
    ''' it is written where SHELL_SCREENSHOT points (or beside the test assembly).
    ''' </summary>
    <Fact>
    Public Sub StartNaCistomAdresari_VytvoriProstredie_PrihlasiAUkazeSystemoveMenu()
        Using p As New ShellProstredie()
            Dim polozky As New List(Of String)
            p.Spusti(Sub(okno)
                         polozky.AddRange(okno.BarSYSTEMSystem.ItemLinks.Select(Function(l) l.Item.Name))
                         Dim obrazok As New Bitmap(okno.Width, okno.Height)
                         okno.Bounds = New Rectangle(0, 0, 1024, 700)
                         Application.DoEvents()
                         obrazok = New Bitmap(okno.Width, okno.Height)
                         Using g = Graphics.FromImage(obrazok)
                             g.CopyFromScreen(okno.Location, Point.Empty, okno.Size)
                         End Using
                         obrazok.Save(If(Environment.GetEnvironmentVariable("SHELL_SCREENSHOT"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "shell-start.png")), Imaging.ImageFormat.Png)
                     End Sub)
            Assert.True(File.Exists(Path.Combine(p.Adresar, "DatoveProstredia.db")))
            Assert.Equal(eXPOProviders.SQLite, p.AppData.AktualneDatoveProstredie.XpoProvider)
            Assert.NotNull(p.AppData.AktualnyUzivatel)
            Assert.Contains("BarSYSTEMSystemUzivatelia", polozky)
            Assert.Contains("BarSYSTEMSystemSkupiny", polozky)
            Assert.Contains("BarSYSTEMSystemDbFunkcie", polozky)
            Assert.Contains("BarSYSTEMSystemOdhlasenie", polozky)
            Assert.Contains("BarSYSTEMSystemKoniec", polozky)
        End Using
    End Sub

    ''' <summary>
    ''' A second start while one runs: Start's single-instance check (CheckMutex) opens the named mutex
    ''' without taking it, so it reports no running instance and a second start goes on (several instances
    ''' may run, as the first commit has it).
    ''' </summary>
    <Fact>
    Public Sub DruhyStartPocasBehu_KontrolaMutexuHoPusti()
        Using p As New ShellProstredie(), druhy As New ShellProstredie()
            Dim bezi As Boolean = True
            p.Spusti(Sub(okno)
                         druhy.AppWin.SpolocneAppWin.CheckMutex()
                         bezi = druhy.AppWin.SpolocneAppWin.AplicationIsRuning
                     End Sub)
            Assert.False(bezi)
        End Using
    End Sub
End Class
