Option Strict Off

Imports System.Reflection
Imports DevExpress.Data.Filtering

''' <summary>
''' The main window's status bar items (issue 19, 014 frmMDIEcoSunMain): new tasks, messages and a message's alert, each
''' clicked as the user clicks it; the missed calls item's count.
''' </summary>
Public Class HlavneOknoPolozkyTesty

    ''' <summary>
    ''' After the first set-up, another user gave the administrator a task and sent him a message, and a call to the firm was missed; CRM on, the
    ''' main window's timers start (as in UlohyNaPozadiTesty) and the bar shows the counts. Clicked in turn: the tasks
    ''' item opens the task list (GridUloha), the messages item the message list (GridSpravy), the message's alert the
    ''' message itself (EditSprava); the missed calls item shows "1 zmeškaný hovor". (Its click and the phone list's open
    ''' GridHovory, whose panel needs a SooLine column that only the shipped default column lists (Default.db) give.)
    ''' </summary>
    <Fact>
    Public Sub PolozkyStavovehoRiadku_OtvoriaCoPomenuvaju()
        Dim otvorene As New List(Of String)
        Dim hovory As String = Nothing
        Using s As New EcoSunStart()
            ' The first set-up with the own organisation (as in EscStravneTesty).
            Using organizacia = KedSaOtvori(Of EditOrganizaciaN)(Sub(f)
                                                                     CrmOknaTesty.Zadaj(f, "BTextEditNazov", "Ekofarma Hron s.r.o.")
                                                                     CrmOknaTesty.Zadaj(f, "BTextEditID", "EKOHRON")
                                                                     f.BarButtonItemUlozZavri.PerformClick()
                                                                 End Sub),
                  nastavenia = KedSaOtvori(Of frmParametre)(Sub(f) Prvok(Of Button)(f, "cmdOK").PerformClick()),
                  uvod = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonVytvorit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim ja = uow.GetObjectByKey(Of tUzivatel)(s.AppData.AktualnyUzivatel.Oid)
                            Dim jana As New tUzivatel(uow) With {.LoginMeno = "jkovacova", .Meno = "Jana", .Priezvisko = "Kováčová"}
                            Dim uloha As New tUloha(uow) With {.Zadanie = "Skontrolovať dodávku cementu", .Zadal = jana, .Zodpovedny = ja}
                            Dim hovor As New tHovor(uow) With {.Datum = Now, .Typ = eTypHovoru.Zmeškané, .Poznamka = "0905 123 456"}
                            uow.CommitChanges()
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Crm = True
                        s.AppData.SpolocneAppData.NoTimers = False
                        okno.StartTimers()
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim sprava As New tSprava(uow) With {.Datum = Now, .Odosielatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "jkovacova")),
                                .Prijemca = uow.GetObjectByKey(Of tUzivatel)(s.AppData.AktualnyUzivatel.Oid), .Popis = "Zákazník čaká na dobropis"}
                            uow.CommitChanges()
                        End Using
                        Dim polozka = Function(meno As String) CType(okno.GetType().GetProperty(meno, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(okno), DevExpress.XtraBars.BarItem)
                        CrmOknaTesty.Cakaj(
                            Function()
                                Dim hotove = {"BarButtonItemUlohy", "BarSubItemSpravy", "BarButtonItemZmeskaneHovory"}.All(Function(m) Not String.IsNullOrEmpty(polozka(m).Caption)) AndAlso okno.AlertControl1.Shown.Count > 0
                                Return If(hotove, "hotove", Nothing)
                            End Function)
                        s.AppWin.ManageTimersEcoSun.SuspendAll()
                        ' Each click: the window it opens (a list, or the message's edit form shown modally) is noted and closed.
                        Dim klikni = Sub(klik As Action)
                                         Dim pred = Application.OpenForms.Cast(Of Form)().ToList()
                                         Dim nove As Form = Nothing
                                         Using sledovac As New Timer With {.Interval = 150}
                                             AddHandler sledovac.Tick,
                                                 Sub()
                                                     If nove IsNot Nothing Then Return
                                                     nove = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso Not pred.Contains(f))
                                                     If nove Is Nothing Then Return
                                                     sledovac.Stop()
                                                     otvorene.Add(nove.GetType().Name)
                                                     nove.Close()
                                                 End Sub
                                             sledovac.Start()
                                             klik()
                                             CrmOknaTesty.Cakaj(Function() nove)
                                         End Using
                                         If nove Is Nothing Then otvorene.Add("-")
                                         Application.DoEvents()
                                     End Sub
                        hovory = polozka("BarButtonItemZmeskaneHovory").Caption
                        For Each meno In {"BarButtonItemUlohy", "BarSubItemSpravy"}
                            klikni(Sub() polozka(meno).PerformClick())
                        Next
                        ' The user clicks the message's alert (the stand-in's AlertClick event, raised as its form would).
                        Dim udalost = CType(GetType(DevExpress.XtraBars.Alerter.AlertControl).GetField("AlertClick", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(okno.AlertControl1), [Delegate])
                        Dim upozornenie = okno.AlertControl1.Shown.First()
                        klikni(Sub() udalost.DynamicInvoke(okno.AlertControl1, New DevExpress.XtraBars.Alerter.AlertClickEventArgs With {.Info = upozornenie}))
                    End Sub)
            End Using
        End Using
        Assert.Equal({"GridUloha", "GridSpravy", "EditSprava"}, otvorene)
        Assert.Equal("1 zmeškaný hovor", hovory)
    End Sub
End Class
