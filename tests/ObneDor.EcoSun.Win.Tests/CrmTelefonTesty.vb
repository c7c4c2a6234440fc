Option Strict Off
Imports YeastarHub

''' <summary>
''' 014's phone in the CRM (issue 20) against the Yeastar hub stand-in (stubs/YeastarHub) on 127.0.0.1: the main window's
''' call alerter (XapiAlerter) and the dial of an organisation's number (EditCislo -> XapiVytocCislo).
''' </summary>
Public Class CrmTelefonTesty

    ''' <summary>
    ''' Saved before the start (PripravTelefon): the exchange Yeastar at the stand-in. Then the start: the exchange rings
    ''' extension 101 from an organisation's number and the alert shows the organisation; CRM -> Organizácie, its tab of
    ''' numbers, Oprava on the number, the dial button and Vytočiť: the stand-in dials that number from extension 101.
    ''' </summary>
    <Fact>
    Public Sub PrichadzajuciHovor_UkazeOrganizaciu_VytocenieJejCisla()
        Using hub As New YeastarHubServer("ecosun", "tajne"), s As New EcoSunStart()
            hub.Start()
            Dim orgOid = PripravTelefon(s, Sub(g)
                                               g.TypUstredne = eTypUstredne.Yeastar
                                               g.YeastarUrl = "127.0.0.1"
                                               g.YeastarPort = hub.Port.ToString()
                                               g.YeastarMeno = "ecosun"
                                               g.YeastarHeslo = "tajne"
                                           End Sub)

            Dim upozornenie As DevExpress.XtraBars.Alerter.AlertInfo = Nothing
            s.Spusti(
                Sub(okno)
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
            Assert.NotNull(upozornenie)
            Assert.Contains("0486112233", upozornenie.Text)
            Assert.Contains("Agrofarma Hron s.r.o.", upozornenie.Text)
            Dim hovor = hub.Dialed.Single()
            Assert.Equal("101", hovor.Extension)
            Assert.Equal("0486112233", hovor.Number)
        End Using
    End Sub

    ''' <summary>
    ''' Before the start (the main window makes its alerter in its Load from the saved settings): the program's log-in,
    ''' data preparation and rights, an organisation with the number 0486112233, the user's extension 101, the exchange
    ''' (ustredna), dialing from the CRM and the user's call window saved as the settings pages keep them.
    ''' </summary>
    Friend Shared Function PripravTelefon(s As EcoSunStart, ustredna As Action(Of tNastaveniaEcoSunGlobal)) As Guid
        ' The data preparation's notices (as at every start) are confirmed.
        DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons) DialogResult.OK
        Assert.True(s.AppWin.PrihlasenieUzivatela(s.AppWin, True))
        s.AppWin.InicializujData(EcoSpustit.Startovacieparametre, False)
        s.AppData.NacitajOpravnenieAktualnehoUzivatela(False)
        ' The organisation with its number (the company's own, so the start asks for no first set-up) and extension 101.
        Dim orgOid As Guid
        Using uow As New UnitOfWorkEcoSun(s.AppData)
            uow.GetObjectByKey(Of tUzivatel)(s.AppData.AktualnyUzivatel.Oid).Klapka = 101
            Dim org As New tOrganizacia(uow) With {.Nazov = "Agrofarma Hron s.r.o."}
            Dim cislo As New tKomunikacneCislo(uow) With {.Cislo = "0486112233", .Organizacia = org,
                .TypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID = ?", eTypCisla.Telefón))}
            uow.CommitChanges()
            orgOid = org.Oid
        End Using
        s.AppData.AktualnyUzivatel.Reload()
        ustredna(s.AppData.Nastavenia.Global)
        With s.AppData.Nastavenia.Global
            .CrmXapiPouzivat = True
            .VlastnaOrganizacia = .Session.GetObjectByKey(Of tOrganizacia)(orgOid)
        End With
        s.AppData.Nastavenia.Uzivatel.CrmXapiPopupOkno = True
        s.AppData.Nastavenia.Ulozit(s.AppData)
        s.AppWin.OdhlasenieUzivatela(s.AppData)
        ' The start logs the user in anew (a new user object, its rights not read): the data preparation runs without
        ' rights and security criteria until the start reads them, as in a fresh process (SpolocneAppData's defaults).
        s.AppData.SpolocneAppData.NenacitavajEsteOpravnenia = True
        s.AppData.SpolocneAppData.NoSecurityCriteria = True
        Return orgOid
    End Function
End Class
