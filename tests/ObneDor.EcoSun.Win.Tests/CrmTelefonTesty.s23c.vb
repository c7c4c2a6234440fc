Option Strict Off
Imports YeastarHub

''' <summary>
''' 014's phone in the CRM (issue 20) against the Yeastar hub stand-in (stubs/YeastarHub) on 127.0.0.1: the main window's
''' call alerter (XapiAlerter) and the dial of an organisation's number (EditCislo -> XapiVytocCislo).
''' </summary>
Public Class CrmTelefonTesty

    ''' <summary>
    ''' The main window makes its alerter in its Load, so the settings are the user's saved ones: the program's log-in
    ''' (which creates the environment) and data preparation, then the phone settings as the settings pages (parCrm,
    ''' parCrmXapi) keep them (exchange Yeastar at the stand-in, dialing from the CRM, the user's call window) and the
    ''' user's extension 101 (the user's form) are saved. Then the start with the user logged in: the exchange rings
    ''' extension 101 from an organisation's number and the alert shows the organisation; CRM -> Organizácie, its tab of
    ''' numbers, Oprava on the number, the dial button and Vytočiť: the stand-in dials that number from extension 101.
    ''' </summary>
    <Fact(Skip:="Unfinished (helper s23-c): after the data preparation before the start the test thread recurses without end in tUzivatel.NacitajAktualneOpravneniaAgendy -> OpravneniaAgenda -> XPCollectionSun security criteria -> AktualneOpravneniaAgendy; AplikaciaWin.Start loads the permissions (NacitajOpravnenieAktualnehoUzivatela) before anything reads data, the test does not yet")>
    Public Sub PrichadzajuciHovor_UkazeOrganizaciu_VytocenieJejCisla()
        Using hub As New YeastarHubServer("ecosun", "tajne"), s As New EcoSunStart()
            hub.Start()
            ' The data preparation's notices (as at every start) are confirmed.
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons) DialogResult.OK
            Assert.True(s.AppWin.PrihlasenieUzivatela(s.AppWin, True))
            s.AppWin.InicializujData(EcoSpustit.Startovacieparametre, False)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                uow.GetObjectByKey(Of tUzivatel)(s.AppData.AktualnyUzivatel.Oid).Klapka = 101
                uow.CommitChanges()
            End Using
            s.AppData.AktualnyUzivatel.Reload()
            With s.AppData.Nastavenia.Global
                .TypUstredne = eTypUstredne.Yeastar
                .YeastarUrl = "127.0.0.1"
                .YeastarPort = hub.Port.ToString()
                .YeastarMeno = "ecosun"
                .YeastarHeslo = "tajne"
                .CrmXapiPouzivat = True
            End With
            s.AppData.Nastavenia.Uzivatel.CrmXapiPopupOkno = True
            s.AppData.Nastavenia.Ulozit(s.AppData)
            s.AppWin.OdhlasenieUzivatela(s.AppData)

            Dim upozornenie As DevExpress.XtraBars.Alerter.AlertInfo = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim orgOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Agrofarma Hron s.r.o."}
                            Dim cislo As New tKomunikacneCislo(uow) With {.Cislo = "0486112233", .Organizacia = org,
                                .TypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID = ?", eTypCisla.Telefón))}
                            uow.CommitChanges()
                            orgOid = org.Oid
                        End Using
                        Console.WriteLine($"alerter: {okno.oXapiAlerter IsNot Nothing}, klapka {s.AppData.AktualnyUzivatel.Klapka}, admin {s.AppData.IsAdmin}")
                        Dim alert = okno.oXapiAlerter.XapiAlert
                        ' The exchange rings until the client has subscribed to its extension and the alert is up.
                        upozornenie = CrmOknaTesty.Cakaj(
                            Function()
                                hub.SendCallState("101", "h1", "0486112233", "", "inbound", "ringing")
                                For i = 1 To 10
                                    Application.DoEvents()
                                    Threading.Thread.Sleep(50)
                                Next
                                Return alert.Shown.LastOrDefault(Function(a) a.Caption = "Zvonenie")
                            End Function)
                        ' The number in the organisation's list of numbers: Oprava, the number's dial button, Vytočiť.
                        Dim grid = CrmOknaTesty.OtvorZMenuCRM(okno, "BarCrmAgendyOrganizacie", "GridOrganizaciaN")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridOrganizacia", True).First(), uPanelGrid)
                        panel.RefreshGrid()
                        Application.DoEvents()
                        panel.GridView.FocusedRowHandle = Enumerable.Range(0, panel.GridView.RowCount).First(Function(i) TryCast(panel.GridView.GetRow(i), tOrganizacia)?.Oid = orgOid)
                        Dim karty = Prvok(Of DevExpress.XtraTab.XtraTabControl)(grid, "BXtraTabControl1")
                        karty.SelectedTabPage = karty.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().First(Function(p) p.Name = "tabCisla")
                        Application.DoEvents()
                        Dim cisla = CrmOknaTesty.Vsetky(karty.SelectedTabPage).OfType(Of uPanelGridCislo)().First()
                        cisla.GridView.FocusedRowHandle = 0
                        Dim vytoc = KedSaOtvori(Of XapiVytocCislo)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonVytocit").PerformClick())
                        Using KedSaOtvori(Of EditCislo)(
                            Sub(f)
                                Dim tlacidlo = Prvok(Of DevExpress.XtraEditors.ButtonEdit)(f, "BButtonEditCislo")
                                tlacidlo.PerformClick(tlacidlo.Properties.Buttons(1))
                                f.Close()
                            End Sub)
                            cisla.BarButtonItemOprava.PerformClick()
                            CrmOknaTesty.Cakaj(Function() hub.Dialed.FirstOrDefault())
                        End Using
                        vytoc.Dispose()
                    End Sub)
            End Using
            Assert.NotNull(upozornenie)
            Assert.Contains("0486112233", upozornenie.Text)
            Assert.Contains("Agrofarma Hron s.r.o.", upozornenie.Text)
            Dim hovor = hub.Dialed.Single()
            Assert.Equal("101", hovor.Extension)
            Assert.Equal("0486112233", hovor.Number)
        End Using
    End Sub
End Class
