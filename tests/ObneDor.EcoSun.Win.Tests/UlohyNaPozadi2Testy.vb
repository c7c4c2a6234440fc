Option Strict Off

Imports DevExpress.Data.Filtering

''' <summary>
''' More of the main window's background jobs (issue 21, 014 EcoSunTimers.StartAll), each run once in the running
''' program: the CMMS maintenance notice (NotifikacieCmms), the birthday reminders (PripomienkyNarodeninyPlatnostIK)
''' and the scan watcher (TBGScanWatcher). The VTZ inspections notice (NotifikaciePrehliadky) sends only with the VTZ
''' licence, which the demo has not: it is left out.
''' </summary>
Public Class UlohyNaPozadi2Testy

    ''' <summary>
    ''' A CMMS maintenance task on the boiler "Kotol K1" is due in 2 days, its responsible user has a mail address; a
    ''' contact's birthday is in 3 days; a scanned document lies in the scan folder. The settings as the user sets them:
    ''' the CMMS notice 7 days ahead, the birthday reminders 7 days ahead, the scan automation on that folder for the
    ''' administrator (every second), the mail server. The main window's timers start (StartTimers). Read back: the
    ''' responsible user's mail with the device in its subject and the task marked as mailed; the reminders window with
    ''' the contact's birthday; the scan as an accepted document case with the file attached, moved to "Processed".
    ''' </summary>
    <Fact>
    Public Sub Cmms_Narodeniny_Scan_BeziaNaPozadi()
        Using s As New EcoSunStart(), smtp As New WebServers.StandIn.SmtpServer(Function(u, h) u = "ecosun@firma.sk" AndAlso h = "heslo-smtp")
            Dim pripomienky As New List(Of String)
            Dim stav As String = Nothing
            Dim precitane As Boolean = False
            Dim scany = Path.Combine(s.Adresar, "Scan")
            Directory.CreateDirectory(scany)
            Dim scan = Path.Combine(scany, "faktura-0815.pdf")
            File.WriteAllText(scan, "%PDF-1.4 faktúra 0815")
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim technik As New tUzivatel(uow) With {.LoginMeno = "mudrzba", .Meno = "Marek", .Priezvisko = "Údržbár", .Mail = "udrzba@firma.sk"}
                            Dim kotol As New tZariadenie(uow) With {.Nazov = "Kotol K1", .EvidencneCislo = "KOT-01"}
                            Dim plan As New tUloha(uow) With {.Cmms = True, .Zadanie = "Ročná revízia kotla", .Zariadenie = kotol, .Zodpovedny = technik, .Termin = Date.Today.AddDays(2)}
                            Dim neskor As New tUloha(uow) With {.Cmms = True, .Zadanie = "Výmena filtra", .Zariadenie = kotol, .Zodpovedny = technik, .Termin = Date.Today.AddDays(30)}
                            Dim jubilant As New tOsoba(uow) With {.Meno = "Eva", .Priezvisko = "Jubilantová", .DatumNarodenia = Date.Today.AddDays(3).AddYears(-51)}
                            uow.CommitChanges()
                        End Using
                        Dim g = s.AppData.Nastavenia.Global
                        g.CmmsNotifikacia = True
                        g.CmmsNotifPocDniPred = 7
                        g.SchvalovanieScanAutomatika = True
                        g.SchvalovanieScanUzivatel = g.Session.GetObjectByKey(Of tUzivatel)(s.AppData.AktualnyUzivatel.Oid)
                        g.SchvalovanieScanAdresar = scany
                        g.SchvalovanieIntervalAutomat = 1
                        Dim u = s.AppData.Nastavenia.Uzivatel
                        u.CrmNarodeninyPripomienky = 7
                        u.SpolocneMailNastavenie = True
                        u.MailySmtpServerSys = "127.0.0.1"
                        u.MailySmtpPortSys = smtp.Port
                        u.MailySmtpUzivatelSys = "ecosun@firma.sk"
                        u.MailySmtpHesloSys = "heslo-smtp"
                        u.MailySmtpOdosielatelAdresaSys = "ecosun@firma.sk"
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        s.AppData.SpolocneAppData.NoTimers = False
                        MailyEcoSun.Start(s.AppData)
                        okno.StartTimers()
                        Dim casovace = s.AppWin.ManageTimersEcoSun
                        ' The reminders window comes up on its own (modal): the user reads it and closes it.
                        CrmOknaTesty.Cakaj(
                            Function()
                                Dim f = Application.OpenForms.OfType(Of PripomienkyNarPlatIK)().FirstOrDefault(Function(x) x.Visible)
                                If f IsNot Nothing AndAlso Not precitane Then
                                    precitane = True
                                    ' The window runs on the job's thread: read and closed there.
                                    f.BeginInvoke(New Action(Sub()
                                                 For Each r As tVystupNarodeniny In CType(Prvok(Of DevExpress.XtraGrid.GridControl)(f, "BGridControlZoznam").DataSource, IEnumerable)
                                                     pripomienky.Add(r.Typ.ToString() & ": " & r.Osoba.Priezvisko & " " & r.Dni)
                                                 Next
                                                 Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "BSimpleButtonZatvorit").PerformClick()
                                             End Sub))
                                End If
                                Dim hotove = pripomienky.Count > 0 AndAlso smtp.Messages.Count > 0 AndAlso File.Exists(Path.Combine(scany, "Processed", "faktura-0815.pdf"))
                                Return If(hotove, "hotove", Nothing)
                            End Function)
                        casovace.SuspendAll()
                        stav = "CMMS: " & casovace.NotifCmms?.OutputString & ", narodeniny: " & casovace.PripomienkyNarodeninyPlatnostIK?.OutputString & ", scan: " & casovace.TBGScanWatcher1?.OutputString
                    End Sub)
            End Using
            ' A job that failed says so ("Chyba importu") in its state.
            Assert.DoesNotContain("Chyba", stav)
            Dim mail = smtp.Messages.Single()
            Assert.Equal({"udrzba@firma.sk"}, mail.Recipients)
            Assert.Contains("Blíži sa termín údržby k zariadeniu Kotol K1 (Ročná revízia kotla)", Predmet(mail.Data))
            Assert.Equal({"Narodeniny: Jubilantová 3"}, pripomienky)
            Assert.False(File.Exists(scan))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim ulohy = New XPCollection(Of tUloha)(uow, CriteriaOperator.Parse("Cmms = True")).Cast(Of tUloha)().ToDictionary(Function(x) x.Zadanie)
                Assert.True(ulohy("Ročná revízia kotla").OdoslanyMailBliziSaUdrzba)
                Assert.False(ulohy("Výmena filtra").OdoslanyMailBliziSaUdrzba)
                Dim pripad = New XPCollection(Of tPripad)(uow).Cast(Of tPripad)().Single()
                Assert.Equal(eTypPripadu.Doklad, pripad.Typ)
                Assert.Equal(eStavSchvalovania.Neodoslane, pripad.StavSchvalovania)
                Assert.Equal("Prijaté", pripad.Stav.Stav)
                Assert.Equal("faktura-0815.pdf", pripad.Prilohy.Cast(Of tPriloha)().Single().NazovSuboru)
            End Using
        End Using
    End Sub

    ''' <summary>The mail's subject, its encoded words (=?utf-8?Q?...?= or =?utf-8?B?...?=) joined and decoded.</summary>
    Private Shared Function Predmet(mime As String) As String
        Dim riadok = Text.RegularExpressions.Regex.Match(mime, "^Subject: (.*(\r\n[ \t].*)*)", Text.RegularExpressions.RegexOptions.Multiline).Groups(1).Value
        Return Text.RegularExpressions.Regex.Replace(Text.RegularExpressions.Regex.Replace(riadok, "\?=\s*=\?utf-8\?[QB]\?", "", Text.RegularExpressions.RegexOptions.IgnoreCase), "=\?utf-8\?([QB])\?([^?]*)\?=",
            Function(m)
                If m.Groups(1).Value.ToUpper() = "B" Then Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(2).Value))
                Dim q = m.Groups(2).Value.Replace("_", " ")
                Dim bajty As New List(Of Byte)
                Dim i = 0
                While i < q.Length
                    If q(i) = "="c Then bajty.Add(Convert.ToByte(q.Substring(i + 1, 2), 16)) : i += 3 Else bajty.Add(AscW(q(i))) : i += 1
                End While
                Return Text.Encoding.UTF8.GetString(bajty.ToArray())
            End Function, Text.RegularExpressions.RegexOptions.IgnoreCase)
    End Function
End Class
