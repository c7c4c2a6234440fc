Option Strict Off
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports WebServers.StandIn

''' <summary>
''' 014's Google calendar sync (issue 20): SynchronizaciaGoogle and GoogleCalendarImporterExporter over the Calendar
''' API stand-in (stubs/GoogleCalendar to stubs/WebServers GoogleServer behind the loopback proxy).
''' </summary>
Public Class CrmGoogleKalendarTesty

    ''' <summary>
    ''' The user signed in to Google earlier (the stored token of the program's sign-in, as the Google mail test has it);
    ''' the Google calendar "Obchod" holds the event "Obhliadka u zákazníka". System -> Nastavenia, "Kalendár": days back
    ''' and ahead, Pripojiť (the calendar list comes from Google), OK. CRM -> Kalendár: a meeting entered as
    ''' CrmKalendarOknaTesty enters it, then the Google button and Synchronizovať. Google holds the meeting, tied to its
    ''' task; the event comes in as the user's calendar task, tied back to the event.
    ''' </summary>
    <Fact>
    Public Sub GoogleKalendar_Synchronizacia_SchodzkaIdeDoGoogleAUdalostDoKalendara()
        Dim den As Date = Date.Today.AddDays(9)
        Dim google As New GoogleServer()
        Dim ucet = "kalendar.user@mail.example"
        Dim refresh = google.RegisterAccount(ucet, "Obchodník")
        Dim kalendarId = google.AddCalendar(ucet, "Obchod")
        Dim cas = Function(t As Date) New JObject From {{"dateTime", t.ToUniversalTime().ToString("yyyy-MM-dd'T'HH:mm:ss'Z'")}}
        Dim obhliadka = google.AddEvent(kalendarId, New JObject From {{"summary", "Obhliadka u zákazníka"}, {"location", "Zvolen"}, {"start", cas(den.AddHours(14))}, {"end", cas(den.AddHours(15))}})
        Dim povodnyProxy = WebRequest.DefaultWebProxy
        Dim povodnyData = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        Dim hlasky As New List(Of String)
        Using s As New EcoSunStart(), proxy As New LoopbackProxy(google)
            Environment.SetEnvironmentVariable("https_proxy", proxy.Address.ToString())
            WebRequest.DefaultWebProxy = New WebProxy(proxy.Address)
            Try
                Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                    s.Spusti(
                        Sub(okno)
                            ' The program's token store (FileDataStore "ObneDor.SelneRix" in the user's data folder), here in the run's
                            ' folder: the access token long expired, the refresh token kept.
                            Environment.SetEnvironmentVariable("XDG_DATA_HOME", s.Adresar)
                            Dim ulozisko = New Google.Apis.Util.Store.FileDataStore("ObneDor.SelneRix", False).FolderPath
                            File.WriteAllText(Path.Combine(ulozisko, "Google.Apis.Auth.OAuth2.Responses.TokenResponse-" & ucet),
                                              New JObject From {{"access_token", "ya29.stary"}, {"token_type", "Bearer"}, {"expires_in", 3599}, {"refresh_token", refresh},
                                                                {"Issued", "2020-01-01T10:00:00"}, {"IssuedUtc", "2020-01-01T10:00:00Z"}}.ToString())
                            Using KedSaOtvori(Of frmParametre)(
                                Sub(f)
                                    Dim strom = Prvok(Of DevExpress.XtraTreeList.TreeList)(f, "TreeListSimpleParametreEcoSun")
                                    strom.SetFocusedNode(strom.FindNode(Function(n) n.Tag IsNot Nothing AndAlso n.Tag.Index = 135))
                                    Application.DoEvents()
                                    Dim strana = CrmOknaTesty.Vsetky(f).OfType(Of parCrmKalendar)().First()
                                    CrmOknaTesty.Zadaj(strana, "BTextEditDniSpet", 7)
                                    CrmOknaTesty.Zadaj(strana, "BTextEditDniVpred", 30)
                                    DirectCast(strana.Controls.Find("btnConnect", True).First(), Button).PerformClick()
                                    Prvok(Of Button)(f, "cmdOK").PerformClick()
                                End Sub)
                                okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarSYSTEMSystemNastavenieAplikacie").PerformClick()
                            End Using
                            Dim kalendar = CrmOknaTesty.OtvorZMenuCRM(okno, "BarCrmAgendyKalendar", "frmKalendarSchodzky")
                            CrmKalendarOknaTesty.VyberDen(kalendar, den)
                            Using KedSaOtvori(Of EditUlohaN)(
                                Sub(u)
                                    CrmOknaTesty.Zadaj(u, "bTextEditPredmet", "Stretnutie s Agrofarmou Hron")
                                    CrmOknaTesty.Zadaj(u, "BTimeEditZaciatok", den.AddHours(10))
                                    CrmOknaTesty.Zadaj(u, "BTimeEditKoniec", den.AddHours(11.5))
                                    u.BarButtonItemUlozZavri.PerformClick()
                                End Sub)
                                CrmKalendarOknaTesty.PolozkaKalendara(kalendar, "NewAppointmentItem1").PerformClick()
                            End Using
                            Using KedSaOtvori(Of SynchronizaciaGoogle)(
                                Sub(f)
                                    Dim pocet = s.Hlasky.Count
                                    ' A sync that fails would leave this modal dialog open: its error is read with the messages.
                                    Try : Prvok(Of Button)(f, "cmdSync").PerformClick() : Catch ex As Exception : hlasky.Add(ex.ToString()) : End Try
                                    hlasky.AddRange(s.Hlasky.Skip(pocet))
                                    Prvok(Of Button)(f, "cmdZrusit").PerformClick()
                                End Sub)
                                DirectCast(kalendar.Controls.Find("UPanelKalendar1", True).First(), uPanelKalendar).BarButtonItemGoogleKalendar.PerformClick()
                            End Using
                            kalendar.Close()
                        End Sub)
                End Using
            Finally
                WebRequest.DefaultWebProxy = povodnyProxy
                Environment.SetEnvironmentVariable("https_proxy", Nothing)
                Environment.SetEnvironmentVariable("XDG_DATA_HOME", povodnyData)
            End Try
            Assert.Equal("Obchod", s.AppData.Nastavenia.Uzivatel.GmailKalendar)
            Assert.Contains(hlasky, Function(h) h.EndsWith("SynchronizaciaUkoncena"))
            Dim udalosti = google.Events(kalendarId)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim ulohy = New XPCollection(Of tUloha)(uow)
                Dim schodzka = ulohy.Single(Function(u) u.Zadanie = "Stretnutie s Agrofarmou Hron")
                Dim vGoogli = udalosti.Single(Function(e) CStr(e("summary")) = "Stretnutie s Agrofarmou Hron")
                Assert.Equal(den.AddHours(10), DateTimeOffset.Parse(CStr(vGoogli("start")("dateTime"))).LocalDateTime)
                Assert.Equal(schodzka.Oid.ToString(), CStr(vGoogli("extendedProperties")("shared")("CRM_Oid")))
                Assert.Equal(CStr(vGoogli("id")), schodzka.GoogleEntryId)
                Dim prisla = ulohy.Single(Function(u) u.Zadanie = "Obhliadka u zákazníka")
                Assert.True(prisla.Kalendar)
                Assert.Equal(den.AddHours(14), prisla.Termin)
                Assert.Equal(den.AddHours(15), prisla.TerminDo)
                Assert.Equal("Zvolen", prisla.Miesto)
                Assert.Equal(s.AppData.AktualnyUzivatel.Oid, prisla.Zodpovedny?.Oid)
                Assert.Equal(CStr(obhliadka("id")), prisla.GoogleEntryId)
                Dim obhliadkaVGoogli = udalosti.Single(Function(e) CStr(e("id")) = CStr(obhliadka("id")))
                Assert.Equal(prisla.Oid.ToString(), CStr(obhliadkaVGoogli("extendedProperties")("shared")("CRM_Oid")))
            End Using
        End Using
    End Sub
End Class
