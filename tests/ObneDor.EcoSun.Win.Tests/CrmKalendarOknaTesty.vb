Option Strict Off

''' <summary>
''' 014's CRM calendar (issue 20), opened in the running main window from MenuCRM as CrmOknaTesty opens its windows; a
''' class of its own, as each start of the program runs in its own process.
''' </summary>
Public Class CrmKalendarOknaTesty

    ''' <summary>
    ''' CRM -> Kalendár opens frmKalendarSchodzky; the user clicks a day in its date navigator and Nový in the calendar's
    ''' bar: EditUlohaN opens on the meeting's page, where the user enters the subject and the time (10:00 to 11:30) and
    ''' presses Uložiť a zavrieť. The calendar is closed and opened again; on that day it shows the meeting, and the
    ''' database holds it as a calendar task (tUloha) at that time.
    ''' </summary>
    <Fact>
    Public Sub Kalendar_NovaSchodzka_NajdeSaNaSvojomDni()
        Dim den As Date = Date.Today.AddDays(9)
        Dim s = New EcoSunStart()
        Using s
            Dim editOtvoreny As Boolean = False
            Dim naDni As List(Of String) = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim kalendar = CrmOknaTesty.OtvorZMenuCRM(okno, "BarCrmAgendyKalendar", "frmKalendarSchodzky")
                        VyberDen(kalendar, den)
                        Using KedSaOtvori(Of EditUlohaN)(
                            Sub(u)
                                editOtvoreny = True
                                CrmOknaTesty.Zadaj(u, "bTextEditPredmet", "Stretnutie s Agrofarmou Hron")
                                CrmOknaTesty.Zadaj(u, "BTimeEditZaciatok", den.AddHours(10))
                                CrmOknaTesty.Zadaj(u, "BTimeEditKoniec", den.AddHours(11.5))
                                u.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            PolozkaKalendara(kalendar, "NewAppointmentItem1").PerformClick()
                        End Using
                        kalendar.Close()
                        Application.DoEvents()
                        kalendar = CrmOknaTesty.OtvorZMenuCRM(okno, "BarCrmAgendyKalendar", "frmKalendarSchodzky")
                        VyberDen(kalendar, den)
                        ' What the calendar shows for the day (its list: start, end, text).
                        Dim zoznam = CrmOknaTesty.Vsetky(kalendar.Controls.Find("BSchedulerControl1", True).First()).OfType(Of ListView)().First()
                        naDni = zoznam.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join(" | ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(x) x.Text))).ToList()
                        kalendar.Close()
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "no meeting form opened from the calendar's Nový")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim uloha = New XPCollection(Of tUloha)(uow).Single(Function(u) u.Zadanie = "Stretnutie s Agrofarmou Hron")
                Assert.True(uloha.Kalendar)
                Assert.Equal(den.AddHours(10), uloha.Termin)
                Assert.Equal(den.AddHours(11.5), uloha.TerminDo)
                Assert.Equal(s.AppData.AktualnyUzivatel.Oid, uloha.Zodpovedny?.Oid)
            End Using
            Assert.Contains(naDni, Function(r) r.Contains("Stretnutie s Agrofarmou Hron") AndAlso r.StartsWith(den.AddHours(10).ToString("g")))
        End Using
    End Sub

    ''' <summary>The user clicks the day in the calendar's date navigator.</summary>
    Friend Shared Sub VyberDen(kalendar As Form, den As Date)
        Dim navigator = DirectCast(kalendar.Controls.Find("BDateNavigator1", True).First(), MonthCalendar)
        navigator.SetDate(den)
        GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(navigator, {New DateRangeEventArgs(den, den)})
        Application.DoEvents()
    End Sub

    ''' <summary>An item of the calendar panel's bar (the designer keeps them Friend to 036).</summary>
    Friend Shared Function PolozkaKalendara(kalendar As Form, meno As String) As DevExpress.XtraBars.BarItem
        Dim panel = kalendar.Controls.Find("UPanelKalendar1", True).First()
        Return DirectCast(GetType(uPanelKalendar).GetProperty(meno, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(panel), DevExpress.XtraBars.BarItem)
    End Function
End Class
