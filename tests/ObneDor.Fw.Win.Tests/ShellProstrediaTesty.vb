''' <summary>Data environments (issue 4, item 2): SpravaDatovehoProstredia.AutoStart and the environments' list.</summary>
Public Class ShellProstrediaTesty

    ''' <summary>On a fresh folder AutoStart creates the list of environments with the default SQLite environment and logs in its administrator.</summary>
    <Fact>
    Public Sub AutoStart_NaCistomAdresari_VytvoriSQLiteProstredieAPrihlasi()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(sprava.AutoStart(True, "", "", False))
            Assert.True(sprava.NastavDefaultDataLayer(sprava))
            Dim prostredia = New XPCollectionSun(sprava.UowDP, GetType(tDatoveProstredie)).Cast(Of tDatoveProstredie)().ToList()
            Assert.Single(prostredia)
            Assert.Equal(eXPOProviders.SQLite, prostredia(0).XpoProvider)
            Assert.Equal(prostredia(0).Oid, sprava.PrihlaseneDatoveProstredie.DatoveProstredie.Oid)
            Assert.Equal("Administrátor", sprava.PrihlasenyUzivatelMeno)
        End Using
    End Sub

    ''' <summary>The list opened from the login dialog offers the environments; the one picked (Vybrať) comes back to the login.</summary>
    <Fact(Skip:="Open: the list is opened with nobody logged in (from the login dialog; the System menu's Správa DP opens it on a fresh AplikaciaData), and its grid panel reads the current user's rights and settings on the way (uPanelGrid.5.vb:512, SpravcaRozlozeniPohlad.vb:395, StlpceHelper.vb:416 throw on no user; past them the grid has no XpoProvider column for GridDatoveProstredia.vb:46)")>
    Public Sub ZoznamProstredi_VybraneProstredieSaVrati()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(sprava.AutoStart(True, "", "", False))
            Dim druhe As New tDatoveProstredie(sprava.UowDP) With {.Nazov = "Druhe", .XpoProvider = eXPOProviders.SQLite, .Databaza = Path.Combine(p.Adresar, "druhe.db")}
            sprava.UowDP.CommitChanges()
            Using KedSaUkaze(Of GridDatoveProstrediaN)(
                Sub(f)
                    Dim panel = Prvok(Of uPanelGridDatoveProstredia)(f, "UPanelGridDatoveProstredia1")
                    Dim view = panel.GridView
                    For i = 0 To view.RowCount - 1
                        If DirectCast(view.GetRow(i), tDatoveProstredie).Nazov = "Druhe" Then view.FocusedRowHandle = i
                    Next
                    panel.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = "BarButtonVyber2").PerformClick()
                End Sub)
                sprava.SpravujDatoveProstredia(sprava.PrihlaseneDatoveProstredie.DatoveProstredie)
            End Using
            Assert.Equal("Druhe", sprava.Vybrany.Nazov)
        End Using
    End Sub
End Class
