' Links the desktop calendar panel to a Google calendar through OAuth2 and moves appointments
' between the two. Prihlasit authorizes the user and builds the CalendarService. KalendareZoznam
' then loads the account's calendar list once, and Kalendar picks the entry whose summary equals
' the name read in the constructor. Import, Export and Sync pass the panel's scheduler storage and
' the current date range to GoogleCalendarImporterExporter, together with this object. The
' x-prefixed methods let callers outside the class raise its events.
Imports ObneDor.EcoSun.Win
Imports Google.Apis
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Services
Imports Google.Apis.Util.Store
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports System.Threading

Namespace Global.ObneDor.SelneRix.Win
Public Class GoogleKalendar : Inherits ObneDor.Fw.Win.GoogleKalendarFw

    ''' <summary>
    ''' Prihlasit and Odhlasit both build their FileDataStore from constGoogleFileDataStore, so the
    ''' name must match in both for sign-out to clear the tokens that sign-in saved.
    ''' </summary>
    Const constGoogleClientId As String = "YOUR_GOOGLE_CLIENT_ID"
    Const constGoogleClientSecret As String = "YOUR_GOOGLE_CLIENT_SECRET"
    Const constGoogleAuthUri As String = "https://accounts.google.com/o/oauth2/auth"
    Const constGoogleTokenUri As String = "https://accounts.google.com/o/oauth2/token"
    ''' <summary>
    ''' Key passed to AuthorizeAsync; the file store saves and finds tokens under it.
    ''' </summary>
    Const constGoogleSelneRixUser As String = "kalendar.user@mail.example"
    Const constGoogleFileDataStore As String = "ObneDor.SelneRix"
    Const constGoogleAplikaciaNazov As String = "ObneDor.SelneRix"

    Public UnitOfWorkGoogle As UnitOfWorkSelneRix = Nothing
    Public Event Synchronizacia(Appointment As tUloha, AppointmentOutlook As DevExpress.XtraScheduler.Appointment, Typ As TypSynchronizacieGoogle)
    Public Event Synchronizovane(Appointment As DevExpress.XtraScheduler.Appointment)

    Public Event InicializujPocitadlo(Pocet As Integer, textInfo As String)
    Public Event HotovoSync(Pocet As Integer)
    Public Event HotovoExport(Pocet As Integer)
    Public Event HotovoImport(Pocet As Integer)
    ''' <summary>
    ''' Visual Basic allows only the declaring class to raise its events, so these public wrappers
    ''' let other classes report progress through them.
    ''' </summary>
    Sub xSynchronizovane(Appointment As DevExpress.XtraScheduler.Appointment)
        RaiseEvent Synchronizovane(Appointment)
    End Sub
    Sub xHotovoImport(Pocet As Integer)
        RaiseEvent HotovoImport(Pocet)
    End Sub
    Sub xHotovoExport(Pocet As Integer)
        RaiseEvent HotovoExport(Pocet)
    End Sub
    Sub xInicializujPocitadlo(Pocet As Integer, textInfo As String)
        RaiseEvent InicializujPocitadlo(Pocet, textInfo)
    End Sub

    ''' <summary>
    ''' NastavParametreKalendara reads AplikaciaWin from the base class, so it must run after
    ''' MyBase.New. With no calendar name configured, the Google button on the panel is hidden.
    ''' </summary>
    Public Sub New(lapiWin As Fw.Win.AplikaciaWin, lKalendarKalendar As Fw.Win.uPanelKalendar, lUnit As UnitOfWorkSelneRix)
        MyBase.New(lapiWin, lKalendarKalendar)
        Me.UnitOfWorkGoogle = lUnit
        Me.NastavParametreKalendara()
        If Me.PanelKalendar IsNot Nothing Then
            If String.IsNullOrEmpty(Me.KalendarNazov) Then
                Me.PanelKalendar.BarButtonItemGoogleKalendar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            End If
        End If

    End Sub
    Public ReadOnly Property OK() As Boolean
        Get
            ' True only after a sign-in that built the service, and only when a calendar matching
            ' KalendarNazov was found.
            Return (Me.Service IsNot Nothing And Me.Kalendar IsNot Nothing)
        End Get
    End Property

    Public ReadOnly Property UzivatelPripojenie() As UserCredential
    Public ReadOnly Property Service() As CalendarService
    Private cbSelectCalendar As ComboBox
    Private _Kalendar As CalendarListEntry
    ''' <summary>
    ''' Scans the whole list, so if several calendars share the summary, the last one wins. With no
    ''' name or no list, the last cached value is returned.
    ''' </summary>
    Public ReadOnly Property Kalendar() As CalendarListEntry
        Get
            If Not String.IsNullOrEmpty(Me.KalendarNazov) Then
                If Me.KalendareZoznam IsNot Nothing Then
                    For Each K As Google.Apis.Calendar.v3.Data.CalendarListEntry In Me.KalendareZoznam
                        If K.Summary.Equals(Me.KalendarNazov) Then
                            _Kalendar = K
                        End If
                    Next
                End If
            End If
            Return _Kalendar
        End Get

    End Property
    Public Const CalendarsUrl As String = "https://www.google.com/calendar/feeds/default/allcalendars/full"
    Private _KalendareZoznam As IList(Of CalendarListEntry)
    ''' <summary>
    ''' Stays Nothing until Prihlasit has created Service. After that, the list is fetched once and
    ''' cached for the life of this object.
    ''' </summary>
    Public ReadOnly Property KalendareZoznam() As IList(Of CalendarListEntry)
        Get
            If Service Is Nothing Then
                Return Nothing
            End If
            If _KalendareZoznam Is Nothing Then
                Dim calendars As CalendarList = Me.Service.CalendarList.List().Execute
                _KalendareZoznam = calendars.Items

            End If
            Return _KalendareZoznam
        End Get

    End Property

    ''' <summary>
    ''' The result comes back through the function name: True unless an exception was caught, and in
    ''' that case Chyba holds the message.
    ''' </summary>
    Public Function Prihlasit(ByRef Chyba As String) As Boolean
        Prihlasit = True
        Chyba = String.Empty
        ' Declare OAuth2 object

        Dim scopes As String() = {CalendarService.Scope.Calendar}
        ' With False the store folder is placed under the user's application-data folder, and
        ' tokens are kept per constGoogleSelneRixUser.
        Dim fds As FileDataStore = New FileDataStore(constGoogleFileDataStore, False)
        Dim secrets As ClientSecrets = New ClientSecrets()
        secrets.ClientId = constGoogleClientId
        secrets.ClientSecret = constGoogleClientSecret
        Try
            ' Calling .Result blocks until the browser consent or token refresh finishes. A
            ' failure arrives wrapped, often as an AggregateException, which is why the inner
            ' message is appended below.
            _UzivatelPripojenie = GoogleWebAuthorizationBroker.AuthorizeAsync(secrets, scopes, constGoogleSelneRixUser, CancellationToken.None, fds).Result
            If UzivatelPripojenie IsNot Nothing Then
                Dim service As BaseClientService.Initializer = New BaseClientService.Initializer()
                service.HttpClientInitializer = UzivatelPripojenie
                service.ApplicationName = constGoogleAplikaciaNazov
                _Service = New CalendarService(service)
            End If
        Catch ex As Exception
            Chyba = ex.Message
            If ex.InnerException IsNot Nothing Then
                Chyba = $"{Chyba}{vbCrLf}{ex.InnerException.Message}"
            End If
            Prihlasit = False
        End Try

    End Function
    ''' <summary>
    ''' Clears the stored tokens so the next Prihlasit asks for consent again. Returns False only if
    ''' creating the store or starting the clear throws.
    ''' </summary>
    Public Function Odhlasit() As Boolean
        Odhlasit = True
        Dim fds As FileDataStore
        Try
            fds = New FileDataStore(constGoogleFileDataStore, False)
            fds.ClearAsync()
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Property PocetExport As Integer
    Public Property PocetImport As Integer
    Public Property PocetSync As Integer
    Public Overrides Sub SpustiOknoSynchronizacie()
        Dim vusync As New SynchronizaciaGoogle(Me.AplikaciaWin, Me)
        vusync.ShowDialog()
    End Sub
    Public KalendarNazov As String

    ''' <summary>
    ''' Worked example: KalendarDniPlus 30 and KalendarDniMinus 7 give vPlus 31 and vMinus 8, so the
    ''' range runs from now minus 8 days to now plus 31 days. If both settings are -1 or lower, the
    ''' field defaults stay in place.
    ''' </summary>
    Private Sub NastavParametreKalendara()
        Dim AplikaciaSelneRix As AplikaciaDataSelnerix = Me.AplikaciaWin.AplikaciaData
        KalendarNazov = AplikaciaSelneRix.Nastavenia.Uzivatel.GmailKalendar
        Dim vPlus As Integer = AplikaciaSelneRix.Nastavenia.Uzivatel.KalendarDniPlus + 1
        Dim vMinus As Integer = AplikaciaSelneRix.Nastavenia.Uzivatel.KalendarDniMinus + 1
        If vPlus > 0 Or vMinus > 0 Then
            EndTime = Now.AddDays(vPlus)
            startTime = Now.AddDays(-1 * vMinus)
        End If
    End Sub
    ''' <summary>
    ''' Default range: EndTime is now plus 182 days and startTime is one year before that, about 183
    ''' days ago. The initializers run before the constructor body, which may then replace them.
    ''' </summary>
    Private EndTime As Date = Now.AddDays(182)
    Private startTime As Date = EndTime.AddYears(-1)
    Public Function DajRozsahDatumov() As String
        Return startTime.ToShortDateString & " - " & EndTime.ToShortDateString
    End Function
    ''' <summary>
    ''' Overrides the range that later Import and Export calls use.
    ''' </summary>
    Public Sub AkyRozsah(lstartTime As Date, lEndTime As Date)
        startTime = lstartTime
        EndTime = lEndTime
    End Sub
    ''' <summary>
    ''' Resets the import counter, then hands the storage and the stored startTime–EndTime range to
    ''' a new importer/exporter. Ako and LenImport are passed on unchanged.
    ''' </summary>
    Public Sub Import(schedulerControl1 As DevExpress.XtraScheduler.SchedulerControl, Ako As Boolean, LenImport As Boolean)
        Dim storage As DevExpress.XtraScheduler.SchedulerStorage = schedulerControl1.Storage
        PocetImport = 0
        Dim importExporter As New GoogleCalendarImporterExporter(storage, Me)
        importExporter.Import(startTime, EndTime, Ako, LenImport)
    End Sub
    Public Sub Export(schedulerControl1 As DevExpress.XtraScheduler.SchedulerControl, Ako As Boolean, LenExport As Boolean)
        Dim storage As DevExpress.XtraScheduler.SchedulerStorage = schedulerControl1.Storage
        PocetExport = 0
        Dim importExporter As New GoogleCalendarImporterExporter(storage, Me)
        importExporter.Export(startTime, EndTime, Ako, LenExport)
    End Sub
    Public Sub Export(Ako As Boolean, LenExport As Boolean)
        Me.Export(Me.PanelKalendar.BSchedulerControl1, Ako, LenExport)
    End Sub
    Public Sub Import(Ako As Boolean, LenImport As Boolean)
        Me.Import(Me.PanelKalendar.BSchedulerControl1, Ako, LenImport)
    End Sub
    ''' <summary>
    ''' Exports first and then imports, both with Ako True and the second flag False. HotovoSync is
    ''' raised with 0 rather than a count.
    ''' </summary>
    Public Sub Sync()
        Me.Export(True, False)
        Me.Import(True, False)
        RaiseEvent HotovoSync(0)
    End Sub

End Class
End Namespace
