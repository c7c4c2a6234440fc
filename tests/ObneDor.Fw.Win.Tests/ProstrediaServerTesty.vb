''' <summary>Data environments on a database server (issue 4): made in the environments' list's form and opened as the login opens them.</summary>
Public Class ProstrediaServerTesty

    ''' <summary>
    ''' The list's Nový: in EditDatoveProstredieN the user picks the server's provider and enters its address,
    ''' database, login and port (a line of the further settings); the connection test answers and the record
    ''' is saved. The login then opens it: the database and its first data are made and its administrator found.
    ''' </summary>
    <Theory>
    <InlineData(eXPOProviders.MySQL)>
    <InlineData(eXPOProviders.PostgreSQL)>
    Public Sub NoveProstredieNaServeri_SaVytvoriAOtvori(provider As eXPOProviders)
        ' The provider picks the server: MySQL runs against MariaDB and PostgreSQL against
        ' PostgreSQL. The server and the shell environment are both disposed when the Using ends.
        Using server = If(provider = eXPOProviders.MySQL, ServerDatabazy.MariaDb(), ServerDatabazy.PostgreSql()), p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            ' AutoStart must succeed first, because SpravujDatoveProstredia is later called on
            ' sprava.PrihlaseneDatoveProstredie.
            Assert.True(sprava.AutoStart(True, "", "", False))
            Dim hlasky As New List(Of String)
            ' Every message box is answered OK and its text is recorded, so the connection test's
            ' message ends up in hlasky instead of blocking the run.
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                               hlasky.Add(text)
                                                               Return DialogResult.OK
                                                           End Function
            Try
                ' Both hooks are set up before the list is shown. zoznam clicks Nový and closes
                ' the list. editor fills the editor that Nový shows, then runs Test and OK. Ending
                ' the Using disposes both hooks.
                Using editor = KedSaUkaze(Of EditDatoveProstredieN)(
                    Sub(e)
                        Prvok(Of DevExpress.XtraEditors.BaseEdit)(e, "BLookUpEditXPOProvider").EditValue = e.lProvidre.First(Function(x) x.XpoProvider = provider)
                        Prvok(Of Control)(e, "BTextNazov").Text = "Server"
                        Prvok(Of Control)(e, "BTextServer").Text = "127.0.0.1"
                        Prvok(Of Control)(e, "BTextDatabaseName").Text = "firma"
                        ' The administrator login depends on the server (root for MariaDB,
                        ' postgres for PostgreSQL), and the password is left empty.
                        Prvok(Of Control)(e, "BTextUserId").Text = If(provider = eXPOProviders.MySQL, "root", "postgres")
                        Prvok(Of Control)(e, "BTextUserPassword").Text = ""
                        Dim dalsie = Prvok(Of Control)(e, "BMemoEdit1")
                        ' The port is appended to the text already in the further settings, so any
                        ' lines the form put there are kept.
                        dalsie.Text = dalsie.Text & "port=" & server.Port
                        e.ValidateChildren() ' the user leaves the fields for the buttons
                        Prvok(Of Button)(e, "BSimpleButton3").PerformClick() ' Test
                        Prvok(Of Button)(e, "BSimpleButton5").PerformClick() ' OK
                    End Sub),
                      zoznam = KedSaUkaze(Of GridDatoveProstrediaN)(
                    Sub(f)
                        p.TlacidloPanela(Prvok(Of uPanelGridDatoveProstredia)(f, "UPanelGridDatoveProstredia1"), "BarButtonItemNovy").PerformClick()
                        f.Close()
                    End Sub)
                    ' This call shows the list for the logged-in environment, and the hooks above
                    ' drive everything that follows.
                    sprava.SpravujDatoveProstredia(sprava.PrihlaseneDatoveProstredie.DatoveProstredie)
                End Using
            Finally
                ' The message-box answer is reset in Finally, so later code gets real message
                ' boxes even if this test fails.
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
            ' The connection test's answer: connected.
            Dim pripojene = New Resources.ResourceManager("ObneDor.Fw.Win.Resources", GetType(AplikaciaWin).Assembly).GetString("Pripojenie_na_dátové_prostredi0")
            ' Exactly one message is expected: the resource's format string with the environment
            ' name "Server" filled in.
            Assert.Equal({String.Format(pripojene, "Server")}, hlasky)
            ' Dropping the identity map makes the query read the saved record from the database
            ' rather than from objects cached in this unit of work.
            sprava.UowDP.DropIdentityMap()
            Dim dp = sprava.UowDP.FindObject(Of tDatoveProstredie)(CriteriaOperator.Parse("Nazov = ?", "Server"))
            Assert.Equal(provider, dp.XpoProvider)

            Dim uzivatel As tUzivatelBase = Nothing, uow As UnitOfWorkSun = Nothing, najdeny As Boolean = False
            ' KolekciaUzivatelov opens the new environment as the login does. It fills uzivatel,
            ' uow and najdeny through its parameters, and these are checked next.
            Assert.NotNull(sprava.KolekciaUzivatelov(uzivatel, "Administrátor", dp, uow, najdeny, True))
            Assert.True(najdeny)
            Assert.Equal("Administrátor", uzivatel.LoginMeno)
        End Using
    End Sub

    ''' <summary>A server that does not answer: the form's connection test says so with the driver's reason; Zrušiť leaves the list as it was.</summary>
    <Fact>
    Public Sub NoveProstredie_ServerNeodpoveda_TestOdmietneAZrusenieNeulozi()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(sprava.AutoStart(True, "", "", False))
            Dim port As Integer
            ' Port 0 lets the system choose a free loopback port. The listener is stopped at once,
            ' so nothing listens there and the connection is refused.
            Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            l.Start()
            port = DirectCast(l.LocalEndpoint, Net.IPEndPoint).Port
            l.Stop()
            Dim hlasky As New List(Of String)
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                               hlasky.Add(text)
                                                               Return DialogResult.OK
                                                           End Function
            Try
                Using editor = KedSaUkaze(Of EditDatoveProstredieN)(
                    Sub(e)
                        Prvok(Of DevExpress.XtraEditors.BaseEdit)(e, "BLookUpEditXPOProvider").EditValue = e.lProvidre.First(Function(x) x.XpoProvider = eXPOProviders.PostgreSQL)
                        Prvok(Of Control)(e, "BTextNazov").Text = "Server"
                        Prvok(Of Control)(e, "BTextServer").Text = "127.0.0.1"
                        Prvok(Of Control)(e, "BTextDatabaseName").Text = "firma"
                        ' Here the further settings are replaced by just the port line, and no
                        ' user name is entered.
                        Prvok(Of Control)(e, "BMemoEdit1").Text = "port=" & port
                        e.ValidateChildren()
                        Prvok(Of Button)(e, "BSimpleButton3").PerformClick() ' Test
                        ' Zrušiť follows the failed test, so the editor closes without saving.
                        Prvok(Of Button)(e, "BSimpleButton4").PerformClick() ' Zrušiť
                    End Sub),
                      zoznam = KedSaUkaze(Of GridDatoveProstrediaN)(
                    Sub(f)
                        p.TlacidloPanela(Prvok(Of uPanelGridDatoveProstredia)(f, "UPanelGridDatoveProstredia1"), "BarButtonItemNovy").PerformClick()
                        f.Close()
                    End Sub)
                    sprava.SpravujDatoveProstredia(sprava.PrihlaseneDatoveProstredie.DatoveProstredie)
                End Using
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
            ' The single message must carry the driver's reason for the refusal.
            Assert.Contains("Connection refused", Assert.Single(hlasky))
            sprava.UowDP.DropIdentityMap()
            ' Exactly one environment remains, so the cancelled one was not added.
            Assert.Single(New XPCollectionSun(sprava.UowDP, GetType(tDatoveProstredie)).Cast(Of tDatoveProstredie)())
        End Using
    End Sub
End Class
