''' <summary>Data environments (issue 4, item 2): SpravaDatovehoProstredia.AutoStart and the environments' list.</summary>
Public Class ShellProstrediaTesty

    ''' <summary>On a fresh folder AutoStart creates the list of environments with the default SQLite environment and logs in its administrator.</summary>
    <Fact>
    Public Sub AutoStart_NaCistomAdresari_VytvoriSQLiteProstredieAPrihlasi()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            ' AutoStart must report True, meaning the environments' list exists and a user is
            ' logged in, before anything below reads sprava.
            Assert.True(sprava.AutoStart(True, "", "", False))
            Assert.True(sprava.NastavDefaultDataLayer(sprava))
            ' The collection over UowDP reads the list of environments; a fresh folder yields
            ' exactly one, the default SQLite one.
            Dim prostredia = New XPCollectionSun(sprava.UowDP, GetType(tDatoveProstredie)).Cast(Of tDatoveProstredie)().ToList()
            Assert.Single(prostredia)
            Assert.Equal(eXPOProviders.SQLite, prostredia(0).XpoProvider)
            ' Compared by Oid, so the check does not depend on both being the same object
            ' instance.
            Assert.Equal(prostredia(0).Oid, sprava.PrihlaseneDatoveProstredie.DatoveProstredie.Oid)
            Assert.Equal("Administrátor", sprava.PrihlasenyUzivatelMeno)
        End Using
    End Sub

    ''' <summary>The login dialog's Dátové prostredia opens the list of environments; the one picked there (Vybrať) is offered by the login, which logs into it.</summary>
    <Fact>
    Public Sub ZoznamProstredi_VybraneProstredieSaVrati()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(sprava.AutoStart(True, "", "", False))
            ' A second environment, its database a file in the test folder; it is committed so the
            ' list form can show it.
            Dim druhe As New tDatoveProstredie(sprava.UowDP) With {.Nazov = "Druhe", .XpoProvider = eXPOProviders.SQLite, .Databaza = Path.Combine(p.Adresar, "druhe.db")}
            sprava.UowDP.CommitChanges()
            ' With AutoLogin off, the login goes through PrihlasovaciForm, which the second
            ' watcher below handles.
            p.AppData.AplikaciaCfg.AutoLogin = False
            Dim ponuknute As String = Nothing
            ' Both watchers are registered before the login starts. The login form's handler
            ' presses ButtonProstredia, which opens the list; the list's handler picks "Druhe" and
            ' presses BarButtonVyber2.
            Using zoznam = KedSaUkaze(Of GridDatoveProstrediaN)(
                Sub(f)
                    Dim panel = Prvok(Of uPanelGridDatoveProstredia)(f, "UPanelGridDatoveProstredia1")
                    Dim view = panel.GridView
                    ' Every row is scanned and the one named "Druhe" gets the focus;
                    ' BarButtonVyber2 then acts on the focused row.
                    For i = 0 To view.RowCount - 1
                        If DirectCast(view.GetRow(i), tDatoveProstredie).Nazov = "Druhe" Then view.FocusedRowHandle = i
                    Next
                    p.TlacidloPanela(panel, "BarButtonVyber2").PerformClick()
                End Sub),
                  prihlasenie = KedSaUkaze(Of PrihlasovaciForm)(
                Sub(f)
                    f.ButtonProstredia.PerformClick()
                    ' Read right after the list closes, so ponuknute is the environment the list
                    ' handed back to the login form.
                    ponuknute = f.ComboProstredie.Text
                    f.TextMeno.Text = "Administrátor"
                    f.ButtonPrihlasit.PerformClick()
                End Sub)
                ' True only once the login succeeds in the environment offered by the combo.
                Assert.True(p.AppWin.PrihlasenieUzivatela(p.AppWin, False))
            End Using
            Assert.Equal("Druhe", ponuknute)
            ' The current environment confirms the login went to "Druhe", not to the default one.
            Assert.Equal("Druhe", p.AppData.AktualneDatoveProstredie.Nazov)
        End Using
    End Sub

    ''' <summary>
    ''' The list's Nový opens EditDatoveProstredieN, where SQLite is picked for a new environment; saved, it is in the list of
    ''' environments. Its Oprava opens the same form on the focused environment and a changed name is kept.
    ''' </summary>
    <Fact>
    Public Sub ZoznamProstredi_NoveAOpraveneProstredie()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(sprava.AutoStart(True, "", "", False))
            ' Finds a bar item of the panel's BarManager by its Name; First throws if no item has
            ' that name.
            Dim tlacidlo = Function(f As Form, meno As String) Prvok(Of uPanelGridDatoveProstredia)(f, "UPanelGridDatoveProstredia1").BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = meno)
            ' Two rounds over the same list: Nový creates "Nove", then Oprava on the focused
            ' "Nove" renames it to "Premenovane".
            For Each krok In {"BarButtonItemNovy", "BarButtonItemOprava"}
                Dim nazov = If(krok = "BarButtonItemNovy", "Nove", "Premenovane")
                ' The editor's watcher is set up before the list's, because the list's handler
                ' opens the editor by pressing the button.
                Using editor = KedSaUkaze(Of EditDatoveProstredieN)(Sub(e)
                                                                 If krok = "BarButtonItemNovy" Then Prvok(Of DevExpress.XtraEditors.BaseEdit)(e, "BLookUpEditXPOProvider").EditValue = e.lProvidre.First(Function(x) x.XpoProvider = eXPOProviders.SQLite)
                                                                 Prvok(Of Control)(e, "BTextNazov").Text = nazov
                                                                 Prvok(Of Control)(e, "BTextDatabaseName").Text = Path.Combine(p.Adresar, "nove.db")
                                                                 e.ValidateChildren() ' the user leaves the fields for the OK button
                                                                 Prvok(Of Button)(e, "BSimpleButton5").PerformClick()
                                                             End Sub),
                      zoznam = KedSaUkaze(Of GridDatoveProstrediaN)(Sub(f)
                                                                        Dim view = Prvok(Of uPanelGridDatoveProstredia)(f, "UPanelGridDatoveProstredia1").GridView
                                                                        For i = 0 To view.RowCount - 1
                                                                            ' In the first round no row is named "Nove" yet, so
                                                                            ' nothing is focused; only Oprava in the second
                                                                            ' round needs the focus.
                                                                            If DirectCast(view.GetRow(i), tDatoveProstredie).Nazov = "Nove" Then view.FocusedRowHandle = i
                                                                        Next
                                                                        tlacidlo(f, krok).PerformClick()
                                                                        ' Closing the list lets SpravujDatoveProstredia
                                                                        ' return, ending the round.
                                                                        f.Close()
                                                                    End Sub)
                    sprava.SpravujDatoveProstredia(sprava.PrihlaseneDatoveProstredie.DatoveProstredie)
                End Using
            Next
            ' Dropping the identity map makes the collection below load the rows anew from the
            ' database instead of reusing objects UowDP already holds.
            sprava.UowDP.DropIdentityMap()
            Dim prostredia = New XPCollectionSun(sprava.UowDP, GetType(tDatoveProstredie)).Cast(Of tDatoveProstredie)().ToList()
            ' Two means the default plus the single environment that was created and then renamed;
            ' an Oprava that added a record instead would give three.
            Assert.Equal(2, prostredia.Count)
            Assert.Equal(eXPOProviders.SQLite, prostredia.Single(Function(d) d.Nazov = "Premenovane").XpoProvider)
        End Using
    End Sub

    ''' <summary>The main window's System > Správa DP opens the same list (on an application of its own) with the logged-in environment in it.</summary>
    <Fact>
    Public Sub SystemSpravaDP_OtvoriZoznamProstredi()
        Using p As New ShellProstredie()
            Dim nazvy As New List(Of String)
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         ' The first action presses the System item; the second handles the list
                         ' form that it opens, reading every row's name before closing it.
                         p.ObsluzFormu(Of GridDatoveProstrediaN)(Sub() p.PolozkaSystemu(okno, "BarSYSTEMSystemSpravaDP").PerformClick(),
                                                                 Sub(f)
                                                                     Dim view = Prvok(Of uPanelGridDatoveProstredia)(f, "UPanelGridDatoveProstredia1").GridView
                                                                     For i = 0 To view.RowCount - 1
                                                                         nazvy.Add(DirectCast(view.GetRow(i), tDatoveProstredie).Nazov)
                                                                     Next
                                                                     f.Close()
                                                                 End Sub)
                     End Sub)
            ' Contains instead of Equal, as the list may hold other environments too.
            Assert.Contains(p.AppData.AktualneDatoveProstredie.Nazov, nazvy)
        End Using
    End Sub
End Class
