''' <summary>An appointment record of a calendar (the storage of the calendar panel is bound to such records).</summary>
Public Class tUlohaKalendarTest
    Inherits XPObjectObneDor
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Private _predmet As String
    Public Property Predmet As String
        Get
            Return _predmet
        End Get
        Set(value As String)
            ' The property name "Predmet" must match the Subject mapping set on the scheduler's
            ' storage, or appointments lose their subject.
            SetPropertyValue("Predmet", _predmet, value)
        End Set
    End Property
    Private _zaciatok As Date
    Public Property Zaciatok As Date
        Get
            Return _zaciatok
        End Get
        Set(value As Date)
            ' "Zaciatok" is the name the storage's Start mapping reads.
            SetPropertyValue("Zaciatok", _zaciatok, value)
        End Set
    End Property
    Private _koniec As Date
    Public Property Koniec As Date
        Get
            Return _koniec
        End Get
        Set(value As Date)
            ' "Koniec" is the name the storage's End mapping reads.
            SetPropertyValue("Koniec", _koniec, value)
        End Set
    End Property
    ''' <summary>
    ''' The subject doubles as the record's log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Predmet
        End Get
    End Property
End Class

''' <summary>The calendar panel: its appointments synchronized with the Outlook calendar from its toolbar.</summary>
Public Class KalendarTesty

    ''' <summary>The calendar's appointment goes to Outlook, Outlook's item comes into the calendar as a new record.</summary>
    <Fact>
    Public Sub Kalendar_SynchronizaciaSOutlookom()
        Using p As New ShellProstredie()
            p.Spusti(Sub(hlavne)
                         ' The record's table must exist before the unit of work below commits to
                         ' it.
                         p.VytvorTabulky(GetType(tUlohaKalendarTest))
                         ' Today at 09:00; the Outlook item starts one day later, so the two
                         ' directions of the sync can be told apart by start time.
                         Dim zaciatok = Date.Today.AddHours(9)
                         ' The same folder object is read again in the first assertion to find the
                         ' record that went out to Outlook.
                         Dim kalendarOutlooku = New Microsoft.Office.Interop.Outlook.Application().GetNamespace("MAPI").GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderCalendar)
                         Dim zOutlooku = CType(kalendarOutlooku.Items.Add(Microsoft.Office.Interop.Outlook.OlItemType.olAppointmentItem), Microsoft.Office.Interop.Outlook.AppointmentItem)
                         zOutlooku.Subject = "Porada z Outlooku"
                         zOutlooku.Start = zaciatok.AddDays(1)
                         zOutlooku.End = zaciatok.AddDays(1).AddHours(1)
                         ' Saved before the panel opens, so the item is already in Outlook when
                         ' the synchronization reads it.
                         zOutlooku.Save()
                         Using uow As New UnitOfWorkSun(p.AppData)
                             Dim u As New tUlohaKalendarTest(uow) With {.Predmet = "Servis u zákazníka", .Zaciatok = zaciatok, .Koniec = zaciatok.AddHours(2)}
                             ' Committed before the collection is built, so the collection loads
                             ' the stored record.
                             uow.CommitChanges()
                             ' This collection is the scheduler's data source, and the last
                             ' assertion searches it for the item that came in from Outlook.
                             Dim ulohy As New XPCollection(uow, GetType(tUlohaKalendarTest))
                             Using okno As New bXtraForm(p.AppWin) With {.Width = 900, .Height = 600}
                                 Dim panel As New uPanelKalendar With {.Dock = DockStyle.Fill, .oAplikaciaData = p.AppData, .oAplikacia = p.AppWin, .NechcemNacitavatPohlady = True}
                                 Dim ulozisko = panel.BSchedulerControl1.Storage
                                 ulozisko.Appointments.Mappings.Subject = "Predmet"
                                 ulozisko.Appointments.Mappings.Start = "Zaciatok"
                                 ulozisko.Appointments.Mappings.End = "Koniec"
                                 ulozisko.Appointments.DataSource = ulohy
                                 okno.Controls.Add(panel)
                                 okno.Show()
                                 ' The handler runs when the synchronization form opens: it clicks
                                 ' the form's first button and closes it, and disposing this
                                 ' watcher ends it.
                                 Using KedSaOtvori(Of frmSynchronizaciaOutlook)(Sub(f)
                                                                                 f.Controls.OfType(Of Button)().First().PerformClick()
                                                                                 f.Close()
                                                                             End Sub)
                                     ' Clicking the toolbar item opens the synchronization form,
                                     ' which the handler above answers; the call returns only
                                     ' after that form is closed.
                                     panel.BarButtonItemSynchronizaciaOutlook.PerformClick()
                                 End Using
                             End Using
                             ' The exact 09:00 start is matched, so the record must reach Outlook
                             ' with its time unchanged.
                             Assert.Contains(kalendarOutlooku.Items.OfType(Of Microsoft.Office.Interop.Outlook.AppointmentItem)(), Function(o) o.Subject = "Servis u zákazníka" AndAlso o.Start = zaciatok)
                             Assert.Contains(ulohy.Cast(Of tUlohaKalendarTest)(), Function(x) x.Predmet = "Porada z Outlooku" AndAlso x.Zaciatok = zaciatok.AddDays(1))
                         End Using
                     End Sub)
        End Using
    End Sub
End Class
