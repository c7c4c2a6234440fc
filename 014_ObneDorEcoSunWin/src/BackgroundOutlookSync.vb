' Runs a calendar synchronization with Outlook outside the calendar screens, using its own
' scheduler storage bound to appointment and user collections loaded through a private unit of
' work. The constructor wires the storage to those collections. BackgroundSync then checks the
' user and their Outlook calendar, refreshes the storage and hands it to OutlookSynchronizacia.
' Appointments that the sync inserts, changes or deletes raise storage events, which pass them to
' uPanelKalendar with the same unit of work. Dispose releases that unit of work.
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Public Class BackgroundOutlookSync


    Implements IDisposable


    Public oAplikacia As AplikaciaWin


    Private WithEvents Storage As SchedulerStorage

    Private cUOW As UnitOfWorkSun
    Private Schodzky As XPCollectionSun
    Private Uzivatelia As XPCollectionSun
    Public Sub New(lAplikacia As AplikaciaWin)
        oAplikacia = lAplikacia
        Storage = New bSchedulerStorageUloha(oAplikacia.AplikaciaData)
        cUOW = New ObneDor.Fw.Data.UnitOfWorkSun(oAplikacia.AplikaciaData)
        Schodzky = tUloha.GetCalendarCollection(cUOW)
        Uzivatelia = tUloha.GetResourcesCollection(cUOW)
        ' Removing an item from the appointment collection also deletes the underlying object, so
        ' removals made through the storage reach the data.
        Schodzky.DeleteObjectOnRemove = True
        ' The storage reads each appointment's start and end from the Zaciatok and Koniec
        ' properties of the collection's objects.
        Storage.Appointments.Mappings.Start = "Zaciatok"
        Storage.Appointments.Mappings.End = "Koniec"
        Storage.Appointments.DataSource = Schodzky
        Storage.Resources.DataSource = Uzivatelia
    End Sub

    Public Sub BackgroundSync()

        Dim OS As OutlookSynchronizacia = New OutlookSynchronizacia(Storage, oAplikacia)

        ' Both checks run before any data is reloaded. Either failure ends the call with a
        ' localized exception, and nothing is synchronized.
        If (Not OS.UzivatelMozeSynchronizovat()) Then
            Throw New Exception(ml_string(2166,"Nie je možná synchronizácia kalendára: Prihlásený používateľ synchronizoval iný MS Outlook profil."))
        End If

        If (String.IsNullOrEmpty(oAplikacia.AplikaciaData.AktualnyUzivatel.OutlookKalendar)) Then
            Throw New Exception(ml_string(2167,"Nie je možná synchronizácia kalendára: Prihlásený používateľ nemá priradený kalendár v Outlooku."))
        End If

        ' Reloads the storage from the collections before initialization, so the sync starts from
        ' the current appointments.
        Storage.RefreshData()
        If (Not OS.Inicializacia(oAplikacia.AplikaciaData.AktualnyUzivatel.OutlookKalendar)) Then
            Throw New Exception(ml_string(2168,"Nie je možná synchronizácia kalendára: Nie je možné inicializovať synchronizáciu."))
        End If
        OS.Sync()

    End Sub

    Public Shared Sub RefreshKalendarForms()
        For Each frm As Form In AplikaciaWin.MainForm.MdiChildren
        Next
    End Sub
    Private Sub OnAppointmentDeleting(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles Storage.AppointmentsDeleted
        uPanelKalendar.AppointmentsDeleted(cUOW, Storage, e)
    End Sub

    Private Sub OnAppointmentsInserted(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles Storage.AppointmentsInserted
        ' The last argument is 0 for inserts and 1 for changes. It is the only difference between
        ' this handler and the next.
        uPanelKalendar.AppointmentSave(cUOW, Storage, e, 0)
    End Sub

    Private Sub OnAppointmentsChanged(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles Storage.AppointmentsChanged
        uPanelKalendar.AppointmentSave(cUOW, Storage, e, 1)
    End Sub


    Private disposedValue As Boolean ' Zistiť nadbytočné volania


    ''' <summary>
    ''' The unit of work is disposed only on the first call, and only when disposing is True.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                cUOW.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Tento kód nemeňte. V kód metódy Dispose(disposing As Boolean) uložte kód na uvoľnenie.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
