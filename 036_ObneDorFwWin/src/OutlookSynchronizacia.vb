Imports DevExpress.XtraScheduler
Imports Outlook = Microsoft.Office.Interop.Outlook

' Written from its callers (014 BackgroundOutlookSync, uPanelKalendarEcoSun, EditUlohaN.4, frmKalendarSchodzkyOld,
' which names it Fw.Win.OutlookSynchronizacia): synchronises the appointments of a scheduler storage with a calendar
' of the user's Outlook. An appointment is tied to its Outlook item by the custom field OutlookEntryId (mapped by
' 014's bSchedulerStorageUloha to tUloha.OutlookEntryId); the user's Outlook profile is kept in
' tUzivatel.OutlookIdentifikacia.
''' <summary>
''' Synchronizácia kalendára s MS Outlook: Inicializacia otvorí Outlook a nájde kalendár podľa cesty, Export zapíše
''' schôdzky úložiska do kalendára, Sync k tomu prevezme z kalendára nové položky a zmaže schôdzky, ktorých položka
''' v Outlooku zanikla.
''' </summary>
Public Class OutlookSynchronizacia

    Private Const PoleEntryId As String = "OutlookEntryId"

    Private ReadOnly Storage As SchedulerStorage
    Private ReadOnly AplikaciaWin As AplikaciaWin
    Private Kalendar As Outlook.MAPIFolder

    Public Sub New(lStorage As SchedulerStorage, lAplikaciaWin As AplikaciaWin)
        Storage = lStorage
        AplikaciaWin = lAplikaciaWin
    End Sub

    Private Shared Function DajSession() As Outlook.NameSpace
        Return New Outlook.Application().GetNamespace("MAPI")
    End Function

    Private Shared Function CestaKalendara(lSession As Outlook.NameSpace, lKalendar As Outlook.MAPIFolder) As String
        Return "\\" & lSession.CurrentProfileName & "\" & lKalendar.Name
    End Function

    ''' <summary> Cesty kalendárov v Outlooku (prázdny zoznam, keď sa Outlook nedá otvoriť). </summary>
    Public Shared ReadOnly Property KalendarCesty As List(Of String)
        Get
            Dim lCesty As New List(Of String)
            Try
                Dim lSession = DajSession()
                lCesty.Add(CestaKalendara(lSession, lSession.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar)))
            Catch ex As Exception
                Debug.WriteLine("Outlook: " & ex.Message)
            End Try
            Return lCesty
        End Get
    End Property

    ''' <summary>
    ''' False, keď prihlásený používateľ už synchronizoval iný profil Outlooku (jeho OutlookIdentifikacia je iná ako
    ''' profil tohto Outlooku).
    ''' </summary>
    Public Function UzivatelMozeSynchronizovat() As Boolean
        Dim lUzivatel = AplikaciaWin.AplikaciaData.AktualnyUzivatel
        If lUzivatel Is Nothing OrElse String.IsNullOrEmpty(lUzivatel.OutlookIdentifikacia) Then Return True
        Try
            Return String.Equals(lUzivatel.OutlookIdentifikacia, DajSession().CurrentProfileName, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary> Otvorí Outlook a nájde kalendár s cestou lKalendarCesta; False, keď Outlook alebo kalendár chýba. </summary>
    Public Function Inicializacia(lKalendarCesta As String) As Boolean
        Kalendar = Nothing
        If String.IsNullOrEmpty(lKalendarCesta) OrElse Storage Is Nothing Then Return False
        Try
            Dim lSession = DajSession()
            Dim lFolder = lSession.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar)
            If Not String.Equals(CestaKalendara(lSession, lFolder), lKalendarCesta, StringComparison.OrdinalIgnoreCase) Then Return False
            Kalendar = lFolder
            Return True
        Catch ex As Exception
            Debug.WriteLine("Outlook: " & ex.Message)
            Return False
        End Try
    End Function

    Private Function PolozkyKalendara() As List(Of Outlook.AppointmentItem)
        Return Kalendar.Items.OfType(Of Outlook.AppointmentItem).ToList()
    End Function

    Private Shared Function EntryId(lApt As Appointment) As String
        Return Convert.ToString(lApt.CustomFields(PoleEntryId))
    End Function

    ''' <summary> Zapíše schôdzky úložiska do kalendára: zmenené položky prepíše, pre nové vytvorí položku. </summary>
    Public Sub Export()
        If Kalendar Is Nothing Then Throw New InvalidOperationException("Synchronizácia s Outlookom nie je inicializovaná.")
        Dim lPolozky = PolozkyKalendara().ToDictionary(Function(p) p.EntryID)
        For Each lApt As Appointment In Storage.Appointments.Items.ToList()
            Dim lPolozka As Outlook.AppointmentItem = Nothing
            Dim lId = EntryId(lApt)
            If String.IsNullOrEmpty(lId) OrElse Not lPolozky.TryGetValue(lId, lPolozka) Then
                lPolozka = CType(Kalendar.Items.Add(Outlook.OlItemType.olAppointmentItem), Outlook.AppointmentItem)
            End If
            lPolozka.Subject = lApt.Subject
            lPolozka.Body = lApt.Description
            lPolozka.Location = lApt.Location
            lPolozka.Start = lApt.Start
            lPolozka.End = lApt.End
            lPolozka.AllDayEvent = lApt.AllDay
            lPolozka.Save()
            If lPolozka.EntryID <> lId Then
                lApt.BeginUpdate()
                lApt.CustomFields(PoleEntryId) = lPolozka.EntryID
                lApt.EndUpdate()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Obojsmerná synchronizácia: schôdzky, ktorých položka v kalendári zanikla, zmaže; položky kalendára bez
    ''' schôdzky prevezme ako nové schôdzky; potom zapíše schôdzky do kalendára (Export). Prvá synchronizácia zapamätá
    ''' profil Outlooku používateľovi.
    ''' </summary>
    Public Sub Sync()
        If Kalendar Is Nothing Then Throw New InvalidOperationException("Synchronizácia s Outlookom nie je inicializovaná.")
        Dim lPolozky = PolozkyKalendara()
        Dim lIdPoloziek As New HashSet(Of String)(lPolozky.Select(Function(p) p.EntryID))
        Dim lIdSchodzok As New HashSet(Of String)
        For Each lApt As Appointment In Storage.Appointments.Items.ToList()
            Dim lId = EntryId(lApt)
            If String.IsNullOrEmpty(lId) Then Continue For
            If lIdPoloziek.Contains(lId) Then
                lIdSchodzok.Add(lId)
            Else
                lApt.Delete()
            End If
        Next
        For Each lPolozka In lPolozky
            If lIdSchodzok.Contains(lPolozka.EntryID) Then Continue For
            Dim lApt = Storage.Appointments.CreateAppointment(AppointmentType.Normal, lPolozka.Start, lPolozka.End, lPolozka.Subject)
            lApt.Description = lPolozka.Body
            lApt.Location = lPolozka.Location
            lApt.AllDay = lPolozka.AllDayEvent
            lApt.CustomFields(PoleEntryId) = lPolozka.EntryID
            Storage.Appointments.Add(lApt)
        Next
        Export()
        Dim lUzivatel = AplikaciaWin.AplikaciaData.AktualnyUzivatel
        If lUzivatel IsNot Nothing AndAlso String.IsNullOrEmpty(lUzivatel.OutlookIdentifikacia) Then
            lUzivatel.OutlookIdentifikacia = DajSession().CurrentProfileName
        End If
    End Sub

End Class
