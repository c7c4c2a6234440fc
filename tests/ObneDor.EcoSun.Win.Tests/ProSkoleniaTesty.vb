Option Strict Off

''' <summary>
''' 014's PRO trainings and protective equipment (issue 21), in the running main window: a planned training and its
''' reminder mail, an OOPP card issued to an employee.
''' </summary>
Public Class ProSkoleniaTesty

    ''' <summary>
    ''' With the PRO module and its trainings on (the main window then registers them, InitMdiOknaPRO), "Školenia" opens
    ''' GridSkoleniaNove; Nový opens EditSkolenieNove, where the user enters the name, picks the trainer, the training
    ''' type and its kind (valid 12 months), the date it takes place and the date it is due by (in 5 days); Uložiť a
    ''' zavrieť stores it. Another training, due in 60 days, is already in the list. With the training reminder set
    ''' (the addresses, 7 days ahead) the main window's timers start UpozornovanieSkolenie (EcoSunTimers.StartAll does
    ''' so for the administrator's log-in): its first run mails the addresses, through the user's SMTP server, the
    ''' trainings due within the 7 days - the new one with its trainer and date, not the later one - and marks the
    ''' mailed training as notified. Before that an OOPP card is issued to an employee (PridelOopp); it is stored with
    ''' the day it is due again, the card's interval later, and with its reminder set the timers' UpozornovanieOOPP mails
    ''' it (due within 7 days) to its addresses and marks it.
    ''' </summary>
    <Fact>
    Public Sub Skolenie_UpozornenieOdisleMailom_KartaOoppPridelenaZamestnancovi()
        Using s As New EcoSunStart(), smtp As New WebServers.StandIn.SmtpServer(Function(u, h) u = "bozp@firma.sk" AndAlso h = "heslo-smtp")
            Dim otvorene As New List(Of String)
            Dim pravidla As New List(Of String)
            Dim chyba As Exception = Nothing
            Dim kDatumu = Date.Today.AddDays(5)
            ' The card is issued a year ago and 3 days: it is due again in 3 days.
            Dim pridelene = Date.Today.AddMonths(-12).AddDays(3)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Dim skolitel, typ, druh, pracovnik, obuv As Guid
                        ' The trainer, the training type with its kind and a training due later, kept in their lists.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim osoba As New tOsoba(uow) With {.Meno = "Ján", .Priezvisko = "Bezpečný"}
                            Dim t As New tTypSkolenie(uow) With {.Nazov = "BOZP"}
                            Dim d As New tDruhSkolenie(uow) With {.Nazov = "Opakované školenie BOZP", .Platnost = 12, .TypSkolenia = t}
                            Dim neskor As New tSkolenieNove(uow) With {.Nazov = "Školenie vodičov", .Termin = Date.Today.AddDays(55), .KDatumu = Date.Today.AddDays(60)}
                            ' The company with its employee (an open-ended employment: no end date, an active employee) and the
                            ' protective equipment's card (a new pair every 12 months).
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            Dim robotnik As New tOsoba(uow) With {.Meno = "Peter", .Priezvisko = "Robotník", .Organizacia = firma, .DatumNastupu = New Date(2020, 1, 1)}
                            Dim karta As New tOoppKarta(uow) With {.Nazov = "Pracovná obuv S3", .Interval = 12}
                            uow.CommitChanges()
                            skolitel = osoba.Oid : typ = t.Oid : druh = d.Oid : pracovnik = robotnik.Oid : obuv = karta.Oid
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Pro = True
                        s.AppData.Nastavenia.Global.ProModulySkolenia = True
                        s.AppData.Nastavenia.Global.ProModulyOOPP = True
                        okno.PripravOknaNaMenu()
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem With {.Name = "BarProAgendySkolenia"}, Nothing))
                        Dim grid As GridSkoleniaNove = Cakaj(Function() Application.OpenForms.OfType(Of GridSkoleniaNove)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridSkoleniaNove)().First()
                        Using KedSaOtvori(Of EditSkolenieNove)(
                            Sub(f)
                              Try
                                otvorene.Add(f.GetType.Name)
                                CrmOknaTesty.Zadaj(f, "BTextEditNazov", "Opakované školenie BOZP 2026")
                                CrmOknaTesty.Zadaj(f, "BLookUpEditXnoSkolitel", skolitel)
                                CrmOknaTesty.Zadaj(f, "BLookUpEditXnoTypSkolenia", typ)
                                CrmOknaTesty.Zadaj(f, "BLookUpEditXnoDruhSkolenia", druh)
                                CrmOknaTesty.Zadaj(f, "BDateEditDatumKonania", kDatumu.AddDays(-1))
                                CrmOknaTesty.Zadaj(f, "BDateEditKDatumu", kDatumu)
                                f.BarButtonItemUlozZavri.PerformClick()
                              Catch ex As Exception
                                ' Thrown in the timer's tick it would end the program: kept and thrown after the run.
                                chyba = ex
                              End Try
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(otvorene.Count > 0 AndAlso Not Application.OpenForms.OfType(Of EditSkolenieNove)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        If chyba IsNot Nothing Then Return
                        chyba = PridelOopp(okno, otvorene, pracovnik, obuv, pridelene)
                        If chyba IsNot Nothing Then Return

                        ' The reminder's settings (global) and the user's mail settings (the common ones).
                        Dim g = s.AppData.Nastavenia.Global
                        g.OdosielatUpozorneniaSkolenie = True
                        g.DniPredNarokomSkolenie = 7
                        g.EMailAdresySkolenie = "bozp@firma.sk"
                        g.OdosielatUpozorneniaOOPP = True
                        g.DniPredNarokomOOPP = 7
                        g.EMailAdresyOOPP = "sklad@firma.sk"
                        Dim u = s.AppData.Nastavenia.Uzivatel
                        u.SpolocneMailNastavenie = True
                        u.MailySmtpServerSys = "127.0.0.1"
                        u.MailySmtpPortSys = smtp.Port
                        u.MailySmtpUzivatelSys = "bozp@firma.sk"
                        u.MailySmtpHesloSys = "heslo-smtp"
                        u.MailySmtpOdosielatelMenoSys = "EcoSun"
                        u.MailySmtpOdosielatelAdresaSys = "bozp@firma.sk"
                        ' Saved as the settings window saves them (the timers' threads read them from the database).
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        ' As the main window starts (the tests start it with no timers): the mail settings are read, then
                        ' its timers start (StartTimers, EcoSunTimers.StartAll); the reminders run for the administrator's
                        ' log-in, each first run at once.
                        s.AppData.SpolocneAppData.NoTimers = False
                        MailyEcoSun.Start(s.AppData)
                        okno.StartTimers()
                        ' Until both reminders have marked what they mailed.
                        Cakaj(Function()
                                  Using uow As New UnitOfWorkEcoSun(s.AppData)
                                      Dim hotove = New XPCollection(Of tSkolenieNove)(uow).Where(Function(x) x.StavNotifikacie = eStavNotifikacieSkolenie.BolaOdoslana).Count() +
                                                   New XPCollection(Of tOoppPracovnyProstriedok)(uow).Where(Function(x) x.StavNotifikacie = eStavNotifikacieOOPP.BolaOdoslana).Count()
                                      Return If(hotove >= 2, "odoslane", Nothing)
                                  End Using
                              End Function)
                        s.AppWin.ManageTimersEcoSun.SuspendAll()
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("Filling the edit form failed", chyba)
            Assert.Empty(pravidla)
            Assert.Equal({"EditSkolenieNove", "EditOoppPracovnyProstriedok"}, otvorene)
            Assert.Equal(2, smtp.Messages.Count)
            Dim text = Telo(smtp.Messages.Single(Function(m) m.Recipients.SequenceEqual({"bozp@firma.sk"})).Data)
            Assert.Contains("Opakované školenie BOZP 2026", text)
            Assert.Contains("Ján Bezpečný", text)
            Assert.Contains(CStr(kDatumu), text)
            Assert.DoesNotContain("Školenie vodičov", text)
            ' The OOPP reminder: the employee's card due within its 7 days.
            Dim textOopp = Telo(smtp.Messages.Single(Function(m) m.Recipients.SequenceEqual({"sklad@firma.sk"})).Data)
            Assert.Contains("Robotník", textOopp)
            Assert.Contains("Pracovná obuv S3", textOopp)
            Assert.Contains(CStr(pridelene.AddMonths(12)), textOopp)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim skolenia = New XPCollection(Of tSkolenieNove)(uow).ToDictionary(Function(x) x.Nazov)
                Dim nove = skolenia("Opakované školenie BOZP 2026")
                Assert.Equal("Opakované školenie BOZP", nove.DruhSkolenia.Nazov)
                Assert.Equal(12, nove.DruhSkolenia.Platnost)
                Assert.Equal(kDatumu, nove.KDatumu)
                Assert.Equal(eStavNotifikacieSkolenie.BolaOdoslana, nove.StavNotifikacie)
                Assert.Equal(eStavNotifikacieSkolenie.NebolaOdoslana, skolenia("Školenie vodičov").StavNotifikacie)
                ' The card issued: to the employee, on the day entered, due again 12 months later.
                Dim oopp = New XPCollection(Of tOoppPracovnyProstriedok)(uow).Single()
                Assert.Equal("Robotník", oopp.Osoba.Priezvisko)
                Assert.Equal(enumAktivnyZamestnanec.Aktívny, oopp.Osoba.ZamestanecAktivnyPP)
                Assert.Equal("Pracovná obuv S3", oopp.OoppKarta.Nazov)
                Assert.Equal(2D, oopp.PocetOopp)
                Assert.Equal(pridelene, oopp.DatumPridelenia.Date)
                Assert.Equal(pridelene.AddMonths(12), oopp.DatumNaroku.Date)
                Assert.Equal(eStavNotifikacieOOPP.BolaOdoslana, oopp.StavNotifikacie)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' "Ochranné prostriedky" (the PRO item, with the module's OOPP on) opens GridPracovnyProstriedok; Nový opens
    ''' EditOoppPracovnyProstriedok, where the user picks the employee and the OOPP card, enters the day it was issued
    ''' and the count, and saves.
    ''' </summary>
    Private Shared Function PridelOopp(okno As frmMDIEcoSunMain, otvorene As List(Of String), pracovnik As Guid, karta As Guid, datum As Date) As Exception
        Dim chyba As Exception = Nothing
        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem With {.Name = "BarProAgendyOopp"}, Nothing))
        Dim grid As GridPracovnyProstriedok = Cakaj(Function() Application.OpenForms.OfType(Of GridPracovnyProstriedok)().FirstOrDefault())
        Assert.NotNull(grid)
        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridPracovnyProstriedok)().First()
        Using KedSaOtvori(Of EditOoppPracovnyProstriedok)(
            Sub(f)
                Try
                    otvorene.Add(f.GetType.Name)
                    CrmOknaTesty.Zadaj(f, "BLookUpEditXnoPracovnik", pracovnik)
                    CrmOknaTesty.Zadaj(f, "BLookUpEditOOPP", karta)
                    CrmOknaTesty.Zadaj(f, "BDateEditDatumPridelenia", datum)
                    CrmOknaTesty.Zadaj(f, "BSpinEditPocet", 2D)
                    f.BarButtonItemUlozZavri.PerformClick()
                Catch ex As Exception
                    chyba = ex
                End Try
            End Sub)
            panel.BarButtonItemNovy.PerformClick()
            Cakaj(Function() If(otvorene.Count > 1 AndAlso Not Application.OpenForms.OfType(Of EditOoppPracovnyProstriedok)().Any(Function(x) x.Visible), "zatvorene", Nothing))
        End Using
        Return chyba
    End Function

    ''' <summary>The mail's text as sent (its body decoded from base64 or quoted-printable).</summary>
    Private Shared Function Telo(mime As String) As String
        Dim hlavicka = mime.IndexOf(vbCrLf & vbCrLf)
        Dim obsah = mime.Substring(hlavicka + 4)
        If mime.IndexOf("Content-Transfer-Encoding: base64", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(String.Concat(obsah.Split({vbCrLf & "."}, StringSplitOptions.None)(0).Where(Function(c) Not Char.IsWhiteSpace(c)))))
        End If
        If mime.IndexOf("Content-Transfer-Encoding: quoted-printable", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Dim bajty As New List(Of Byte)
            Dim t = obsah.Replace("=" & vbCrLf, "")
            Dim i = 0
            While i < t.Length
                If t(i) = "="c AndAlso i + 2 < t.Length Then
                    bajty.Add(Convert.ToByte(t.Substring(i + 1, 2), 16)) : i += 3
                Else
                    bajty.Add(AscW(t(i))) : i += 1
                End If
            End While
            Return Text.Encoding.UTF8.GetString(bajty.ToArray())
        End If
        Return obsah
    End Function

    ''' <summary>Lets the window's messages run until podmienka gives something (up to a minute).</summary>
    Private Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T)) As T
        Return CrmOknaTesty.Cakaj(podmienka)
    End Function
End Class
