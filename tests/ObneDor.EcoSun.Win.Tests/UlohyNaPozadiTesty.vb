Option Strict Off

Imports System.Reflection
Imports DevExpress.Data.Filtering

''' <summary>
''' The main window's background jobs (issue 21, 014 EcoSunTimers), each run once in the running program:
''' the new tasks and messages (TBGWNoveUlohySpravy) and the general notices (TBGWNotifikacia). The parcel
''' checks (TBGWKontrolaDoruceniaBalikaDPD/Packeta) start only with the FENREVEL licence, which the demo has not.
''' </summary>
Public Class UlohyNaPozadiTesty

    ''' <summary>
    ''' Another user gave the administrator a task and sent him a message; an e-shop import left a general notice for
    ''' him. The settings as the user sets them: the general notices every 30 s for him, CRM on. The main window's timers
    ''' start (StartTimers). Read back: the task and the data set-up's placeholder inspection (041 KonverziaV345, his too,
    ''' an unread task as XPO loads a descendant of tUloha) show as "2 nové úlohy", the message as an alert with its text,
    ''' the notice's text in a message box and the notice marked as seen.
    ''' </summary>
    <Fact>
    Public Sub Ulohy_Spravy_Notifikacie_BeziaNaPozadi()
        Dim pravidla As New List(Of String)
        Dim ulohy As String = Nothing
        Dim upozornenia As New List(Of String)
        Using s As New EcoSunStart()
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim ja = uow.GetObjectByKey(Of tUzivatel)(s.AppData.AktualnyUzivatel.Oid)
                            Dim jana As New tUzivatel(uow) With {.LoginMeno = "jkovacova", .Meno = "Jana", .Priezvisko = "Kováčová"}
                            Dim uloha As New tUloha(uow) With {.Zadanie = "Skontrolovať dodávku cementu", .Zadal = jana, .Zodpovedny = ja}
                            uow.CommitChanges()
                        End Using
                        ' An e-shop import's notice for the users the settings name (as 021 WebObchodTecDoc leaves it).
                        tUdalostZaznam.VytvorAUlozNotifikaciu(s.AppData, True, eUdalostZaznamuTyp.eshop_import_pri_importe_unknown, eUdalostZaznamu.eshop_chyby_pri_importe,
                                                              GetType(tDokladVE).FullName, "Import objednávok z e-shopu: 2 objednávky bez zákazníka", s.AppData.AktualnyUzivatel.LoginMeno)
                        Dim g = s.AppData.Nastavenia.Global
                        g.VseobecneNotifikacieIntervalSekundy = 30
                        g.PouzivateliaPreVseobecneNotifikacie = s.AppData.AktualnyUzivatel.LoginMeno
                        s.AppData.SpolocneAppData.Moduly.Crm = True
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        s.AppData.SpolocneAppData.NoTimers = False
                        okno.StartTimers()
                        Dim casovace = s.AppWin.ManageTimersEcoSun
                        ' A message that arrives while the program runs: the job's next run (30 s) shows it as an alert.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim sprava As New tSprava(uow) With {.Datum = Now, .Odosielatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "jkovacova")),
                                .Prijemca = uow.GetObjectByKey(Of tUzivatel)(s.AppData.AktualnyUzivatel.Oid), .Popis = "Zákazník čaká na dobropis"}
                            uow.CommitChanges()
                        End Using
                        Dim tlacidlo = okno.GetType().GetProperty("BarButtonItemUlohy", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(okno)
                        CrmOknaTesty.Cakaj(
                            Function()
                                Dim hotove = Not String.IsNullOrEmpty(tlacidlo.Caption) AndAlso okno.AlertControl1.Shown.Count > 0 AndAlso s.Hlasky.Any(Function(h) h.Contains("Import objednávok"))
                                Return If(hotove, "hotove", Nothing)
                            End Function)
                        casovace.SuspendAll()
                        ulohy = tlacidlo.Caption
                        upozornenia.AddRange(okno.AlertControl1.Shown.Select(Function(a) a.Caption & ": " & a.Text))
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Assert.True(New XPCollection(Of tUdalostZaznam)(uow, CriteriaOperator.Parse("[JeNotifikacia] = True")).Cast(Of tUdalostZaznam)().Single().Zobrazene)
            End Using
            Assert.Equal("2 nové úlohy", ulohy)
            Assert.Contains(upozornenia, Function(u) u.Contains("jkovacova") AndAlso u.Contains("Zákazník čaká na dobropis"))
            Assert.Contains(s.Hlasky, Function(h) h.Contains("Import objednávok z e-shopu: 2 objednávky bez zákazníka"))
        End Using
    End Sub
End Class
