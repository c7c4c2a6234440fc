Option Strict Off
Imports Outlook = Microsoft.Office.Interop.Outlook

''' <summary>
''' 036's Outlook sync of the CRM calendar (issue 20): frmSynchronizaciaOutlook over the Outlook stand-in's calendar.
''' </summary>
Public Class CrmOutlookKalendarTesty

    ''' <summary>
    ''' Outlook's calendar holds "Obhliadka u zákazníka". CRM -> Kalendár: a meeting entered as CrmKalendarOknaTesty
    ''' enters it, then the Outlook button and Synchronizovať. Outlook holds the meeting; the Outlook item comes in as a
    ''' calendar task of the user at its time.
    ''' </summary>
    <Fact>
    Public Sub OutlookKalendar_Synchronizacia_SchodzkaIdeDoOutlookuAPolozkaDoKalendara()
        Dim den As Date = Date.Today.AddDays(9)
        Dim vOutlooku = New Outlook.Application().GetNamespace("MAPI").GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar).Items
        Dim obhliadka = CType(vOutlooku.Add(Outlook.OlItemType.olAppointmentItem), Outlook.AppointmentItem)
        obhliadka.Subject = "Obhliadka u zákazníka" : obhliadka.Location = "Zvolen"
        obhliadka.Start = den.AddHours(14) : obhliadka.End = den.AddHours(15)
        obhliadka.Save()
        Dim stav As String = Nothing
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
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
                        Using KedSaOtvori(Of frmSynchronizaciaOutlook)(
                            Sub(f)
                                ' A sync that fails would leave this modal dialog open: its error is read as its state.
                                Try : f.Controls.OfType(Of Button)().First().PerformClick() : Catch ex As Exception : stav = ex.ToString() : End Try
                                stav = If(stav, f.Controls.OfType(Of Label)().First().Text)
                                f.Close()
                            End Sub)
                            DirectCast(kalendar.Controls.Find("UPanelKalendar1", True).First(), uPanelKalendar).BarButtonItemSynchronizaciaOutlook.PerformClick()
                        End Using
                        kalendar.Close()
                    End Sub)
            End Using
            Assert.Equal("Do Outlooku: 1, z Outlooku: 1", stav)
            Dim schodzka = vOutlooku.OfType(Of Outlook.AppointmentItem)().Single(Function(p) p.Subject = "Stretnutie s Agrofarmou Hron")
            Assert.Equal(den.AddHours(10), schodzka.Start)
            Assert.Equal(den.AddHours(11.5), schodzka.End)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prisla = New XPCollection(Of tUloha)(uow).Single(Function(u) u.Zadanie = "Obhliadka u zákazníka")
                Assert.True(prisla.Kalendar)
                Assert.Equal(den.AddHours(14), prisla.Termin)
                Assert.Equal(den.AddHours(15), prisla.TerminDo)
                Assert.Equal("Zvolen", prisla.Miesto)
                Assert.Equal(s.AppData.AktualnyUzivatel.Oid, prisla.Zodpovedny?.Oid)
            End Using
        End Using
    End Sub
End Class
