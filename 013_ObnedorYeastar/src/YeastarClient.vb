' Bridges a Yeastar PBX call-monitoring SignalR hub to the IPbxClient interface used by the UI.
' Open captures the UI synchronization context and connects in the background. ConnectSignalRAsync
' then builds the hub connection from Server and Port, registers two handlers for the hub's
' callStateChanged message, authenticates, and subscribes the own extension. MapYeastarEventToXapi
' turns each call-state message into the interface's ring, dial, call and state events on the UI
' thread, while CallStateChanged passes the raw payload on. Four callId sets kept across messages
' suppress duplicates and pick the end state. Dial works only after hub authentication succeeds,
' and that flag is cleared on disconnect.
Imports System.Text
Imports System.Threading
Imports ObneDor.Fw.Base
Imports System.Security.Cryptography
Imports System.Globalization
Imports Microsoft.AspNet.SignalR.Client
Imports Newtonsoft.Json

Public Class YeastarClient
    Implements IPbxClient

    Public Const StateConnected As String = "Connected"
    Public Const StateDisconnected As String = "Disconnected"
    Public Const StateDialing As String = "Dialing"
    ''' <summary>
    ''' The busy and released values are short codes ("BUS", "REL") passed to OnStateChange, while
    ''' the other states are full words. Listeners compare against these constants, so changing a
    ''' value changes what they receive.
    ''' </summary>
    Public Const StateBusy As String = "BUS"
    Public Const StateBusyReleased As String = "BusyReleased"
    Public Const StateRinging As String = "Ringing"
    Public Const StateCanceled As String = "Cancelled"
    Public Const StateReleased As String = "REL"
    Public Const StateMissedIncoming As String = "MissedIncoming"
    Public Const StateUnansweredOutgoing As String = "UnansweredOutgoing"
    Public Const StateConnectingHub As String = "ConnectingHub"
    Public Const StateConnectedHub As String = "ConnectedHub"
    ''' <summary>
    ''' The connection and proxy are replaced on each connect. DisconnectSignalR stops and releases
    ''' the connection but leaves the proxy reference as it is.
    ''' </summary>
    Private _hubConnection As HubConnection
    Private _hubProxy As IHubProxy
    ''' <summary>
    ''' Only the connect-failure log reads this value. The actual connection address comes from the
    ''' Server and Port properties.
    ''' </summary>
    Private ReadOnly _serverUrl As String
    Private ReadOnly _extension As String
    Private ReadOnly _serviceUsername As String
    Private ReadOnly _serviceSecret As String
    ''' <summary>
    ''' Set from TryAuthenticateForDialAsync on connect and on reconnect. It is cleared by a
    ''' Disconnected transition and by DisconnectSignalR, and Dial refuses to send while it is
    ''' False.
    ''' </summary>
    Private _isAuthenticatedForDial As Boolean
    Private _isDisposed As Boolean
    ''' <summary>
    ''' Own extension as text, written by the Line setter. It is used for authentication, the
    ''' signature and SubscribeExtension, so Line must be set before Open for the subscription to
    ''' happen.
    ''' </summary>
    Private _vlastnaKlapka As String = ""
    ''' <summary>
    ''' Guards ConnectSignalRAsync against a second concurrent connect. It is reset in that method's
    ''' Finally block, so a failed attempt does not block later ones.
    ''' </summary>
    Private _isConnecting As Boolean = False
    ' Sledovanie callId, pre ktoré už táto UI vrstva odvodila event NROrganizacijaOdpoved.Hovor.
    ' Nie je to Yeastar client state; slúži výhradne na deduplikáciu statusov z ústredne.
    Private ReadOnly _connectedCallIds As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' A callId enters this set on a busy message only if it is already tracked as connected,
    ''' incoming or outgoing. Its presence at release time produces BusyReleased instead of a missed
    ''' or unanswered state.
    ''' </summary>
    Private ReadOnly _busyCallIds As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' The incoming and outgoing sets are mutually exclusive per callId. A ringing message moves
    ''' the id to incoming and a dialing message moves it to outgoing. At release they decide
    ''' between MissedIncoming and UnansweredOutgoing.
    ''' </summary>
    Private ReadOnly _incomingCallIds As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _outgoingCallIds As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Raised on the thread that delivers the hub message, not marshalled to the UI thread, with
    ''' the payload copied field by field into ActiveCallInfoArgs.
    ''' </summary>
    Public Event CallStateChanged As EventHandler(Of ActiveCallInfoArgs)
    ''' <summary>
    ''' Raised from the connection's state-change callback and from a failed connect, also without
    ''' marshalling to the UI thread.
    ''' </summary>
    Public Event ConnectionStatusChanged As EventHandler(Of ConnectionStatusArgs)

    Public Sub New(serverUrl As String, extension As String, Optional serviceUsername As String = Nothing, Optional serviceSecret As String = Nothing)
        ' Whitespace-only values are rejected the same way as Nothing, both with
        ' ArgumentNullException.
        If String.IsNullOrWhiteSpace(serverUrl) Then Throw New ArgumentNullException(NameOf(serverUrl))
        If String.IsNullOrWhiteSpace(extension) Then Throw New ArgumentNullException(NameOf(extension))
        _serverUrl = serverUrl
        _extension = extension
        _serviceUsername = serviceUsername
        _serviceSecret = serviceSecret
    End Sub
    Public Event OnOpen As IPbxClient.OnOpenEventHandler Implements IPbxClient.OnOpen
    Public Event OnClose As IPbxClient.OnCloseEventHandler Implements IPbxClient.OnClose
    Public Event OnRing As IPbxClient.OnRingEventHandler Implements IPbxClient.OnRing
    Public Event OnRingEnd As IPbxClient.OnRingEndEventHandler Implements IPbxClient.OnRingEnd
    Public Event OnCall As IPbxClient.OnCallEventHandler Implements IPbxClient.OnCall
    Public Event OnCallEnd As IPbxClient.OnCallEndEventHandler Implements IPbxClient.OnCallEnd
    Public Event OnDial As IPbxClient.OnDialEventHandler Implements IPbxClient.OnDial
    Public Event OnDialEnd As IPbxClient.OnDialEndEventHandler Implements IPbxClient.OnDialEnd
    Public Event OnStateChange As IPbxClient.OnStateChangeEventHandler Implements IPbxClient.OnStateChange
    Public Event OnHistory As IPbxClient.OnHistoryEventHandler Implements IPbxClient.OnHistory
    Public Event OnSMSHistoryCount As IPbxClient.OnSMSHistoryCountEventHandler Implements IPbxClient.OnSMSHistoryCount
    Public Event OnSMSHistory As IPbxClient.OnSMSHistoryEventHandler Implements IPbxClient.OnSMSHistory
    ' Línka aktuála
    Private _Server As String = ""
    ''' <summary>
    ''' Default hub port, used unless the Port property is set before Open.
    ''' </summary>
    Private _Port As Integer = 6800
    Property Server As String Implements IPbxClient.Server
        Get
            Return _Server
        End Get
        Set(value As String)
            _Server = value
        End Set
    End Property
    Property Port As Integer Implements IPbxClient.Port
        Get
            Return _Port
        End Get
        Set(value As Integer)
            _Port = value
        End Set
    End Property
    Private _Line As Integer = 0
    Property Line As Integer Implements IPbxClient.Line
        Get
            Dim lineNumber As Integer
            ' Any extension that is not a whole number, including the initial empty string, reads
            ' back as 0.
            If Integer.TryParse(_vlastnaKlapka, lineNumber) Then
                Return lineNumber
            Else
                Return 0
            End If
        End Get
        Set(value As Integer)
            ' The setter stores the number as text, so a value of 0 becomes "0". That is
            ' non-empty, so ConnectSignalRAsync will still subscribe it.
            _vlastnaKlapka = value.ToString()
        End Set
    End Property

    ' --- Implementácia rozhrania (Metódy) ---
    Public Sub Close() Implements IPbxClient.Close
        DisconnectSignalR()
    End Sub

    Public Sub Dial(Number As String) Implements IPbxClient.Dial
        If String.IsNullOrWhiteSpace(Number) Then
            YeastarLogger.Warn("[YeastarClient.Dial] Volané číslo je prázdne.")
            Return
        End If
        ' All three checks return silently after a warning, so the caller gets no error. The
        ' number is simply not sent when the hub is down or authentication did not succeed.
        If _hubConnection Is Nothing OrElse _hubProxy Is Nothing OrElse _hubConnection.State <> ConnectionState.Connected Then
            YeastarLogger.Warn("[YeastarClient.Dial] SignalR nie je pripojený; číslo nebolo vytočené.")
            Return
        End If
        If Not _isAuthenticatedForDial Then
            YeastarLogger.Warn("[YeastarClient.Dial] Klient nie je autentifikovaný; číslo nebolo vytočené.")
            Return
        End If
        ' The proxy is copied to a local so the background task keeps using the proxy that passed
        ' the checks, even if a reconnect replaces the field meanwhile.
        Dim hubProxyForDial = _hubProxy
        Dim dialNumber = Number.Trim()
        ' Fire-and-forget: Dial returns immediately. The returned callId is only logged, and the
        ' UI learns about the call from the later dialing or ringing callStateChanged message.
        Task.Run(Async Function()
                     Try
                         ' Dial je request/response priamo voči ústredni. Výsledok je prijatý RINGING eventom.
                         Dim callId = Await hubProxyForDial.Invoke(Of String)("Dial", dialNumber)
                         YeastarLogger.Info($"[YeastarClient.Dial] Ústredňa prijala požiadavku, callId={callId}.")
                     Catch ex As Exception
                         YeastarLogger.Error("[YeastarClient.Dial] Vytočenie čísla zlyhalo.", ex)
                     End Try
                 End Function)
    End Sub

    Public Sub History(Filter As String) Implements IPbxClient.History
        ' Yeastar client does not support call history. It is a real-time state monitor.
        ' This event can be triggered to clear UI lists or handled as a no-op.
        RaiseEvent OnHistory()
    End Sub

    ''' <summary>
    ''' Intentionally does nothing, so a caller sending an SMS gets no event and no error.
    ''' </summary>
    Public Sub SMSSend(Cislo As String, Text As String, Optional Port As String = "") Implements IPbxClient.SMSSend
        ' Yeastar does not directly support sending SMS via this API client
    End Sub

    Public Sub SMSHistoriaPocetSMS() Implements IPbxClient.SMSHistoriaPocetSMS
        ' Yeastar does not store SMS history via this client
        RaiseEvent OnSMSHistoryCount(0)
    End Sub

    Public Sub SMSHistoria(Zaznam As Integer) Implements IPbxClient.SMSHistoria
        ' Yeastar does not store SMS history via this client
    End Sub

    Public Function VratMenoKlapky(Cislo As String) As String Implements IPbxClient.VratMenoKlapky
        If String.IsNullOrWhiteSpace(Cislo) Then Return ""
        ' The label is built from the number alone, for example "101" gives "Klapka 101". Blank
        ' input returns an empty string.
        Return $"Klapka {Cislo}"
    End Function

    Private Shared Function CreateAuthSignature(username As String,
                                                extension As String,
                                                timestamp As Long,
                                                nonce As String,
                                                secret As String) As String
        ' The signed text is the four fields joined by "|". For example, user "svc", extension
        ' "101", timestamp 1000 and nonce "ab" give "svc|101|1000|ab", with the timestamp
        ' formatted invariantly so the digits match the server's expectation.
        Dim payload = String.Join("|", username, extension, timestamp.ToString(CultureInfo.InvariantCulture), nonce)
        Using hmac = New HMACSHA256(Encoding.UTF8.GetBytes(secret))
            ' HMAC-SHA256 keyed with the UTF-8 secret yields 32 bytes. BitConverter gives
            ' "AB-CD-..." and removing dashes and lowercasing produces 64 lowercase hex
            ' characters.
            Return BitConverter.ToString(hmac.ComputeHash(Encoding.UTF8.GetBytes(payload))).Replace("-", String.Empty).ToLowerInvariant()
        End Using
    End Function

    Private Shared Function GetUnixTimestamp() As Long
        ' Whole seconds since the Unix epoch in UTC, rounded down, so 1.9 seconds after the epoch
        ' gives 1.
        Return CLng(Math.Floor(DateTime.UtcNow.Subtract(New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds))
    End Function

    Private Sub MapYeastarEventToXapi(payload As CallInfoPayload)
        If payload Is Nothing Then Return

        ' Zarovnanie na UI vlákno pre bezpečný update komponentov
        RaiseEventOnUI(Sub()
                           YeastarLogger.Debug($"[YeastarClient] Prijatý stav z ústredne na UI: {payload.state} pre CallId: {payload.callId}")
                           ' The whole payload is serialized for every message, purely for debug
                           ' logging.
                           Dim serializobanyPayload = JsonConvert.SerializeObject(payload)
                           YeastarLogger.Debug(serializobanyPayload)

                           ' Extrakcia informácií o protistrane zo samostatných hodnôt payloadu
                           Dim number As String = payload.callerNumber
                           ' The caller number is passed through unchanged, even when empty. Only
                           ' the name falls back to "Yeastar".
                           Dim name As String = If(String.IsNullOrEmpty(payload.callerName), "Yeastar", payload.callerName)

                           ' Smer hovoru
                           Dim callType As TypHovoru = TypHovoru.Neznamy
                           If String.Equals(payload.direction, "inbound", StringComparison.OrdinalIgnoreCase) Then
                               callType = TypHovoru.Prichadzajuci
                           ElseIf String.Equals(payload.direction, "outbound", StringComparison.OrdinalIgnoreCase) Then
                               callType = TypHovoru.Odchadzajuci
                           ElseIf String.Equals(payload.direction, "internal", StringComparison.OrdinalIgnoreCase) Then
                               callType = TypHovoru.Interny
                           End If

                           ' Several spellings map to the same branch. A state not listed here
                           ' raises no interface event, although CallStateChanged still fires from
                           ' the second handler.
                           Select Case payload.state.ToLowerInvariant()
                               ' EVENT PRE UI: volanie / vytáčanie
                               Case "dialing", "dial", "alert"
                                   ' Without a callId the sets are left untouched, so a later
                                   ' release of that call cannot be classified and ends as plain
                                   ' Released.
                                   If Not String.IsNullOrEmpty(payload.callId) Then
                                       _connectedCallIds.Remove(payload.callId)
                                       _busyCallIds.Remove(payload.callId)
                                       _incomingCallIds.Remove(payload.callId)
                                       _outgoingCallIds.Add(payload.callId)
                                   End If
                                   RaiseEvent OnDial(number, name)

                               ' EVENT PRE UI: zvonenie
                               Case "ringing", "ring"
                                   If Not String.IsNullOrEmpty(payload.callId) Then
                                       _connectedCallIds.Remove(payload.callId)
                                       _busyCallIds.Remove(payload.callId)
                                       _outgoingCallIds.Remove(payload.callId)
                                       _incomingCallIds.Add(payload.callId)
                                   End If
                                   RaiseEvent OnRing(number, name)

                               ' EVENT PRE UI: hovor zodvihnutý
                               Case "answered", "answer", "connected"
                                   Dim shouldRaise = True
                                   If Not String.IsNullOrEmpty(payload.callId) Then
                                       _busyCallIds.Remove(payload.callId)
                                       ' HashSet.Add returns False when the id is already present.
                                       ' For example, a second "answered" message for callId "x1"
                                       ' raises no second OnCall or OnRingEnd. Without a callId
                                       ' the events are raised every time.
                                       shouldRaise = _connectedCallIds.Add(payload.callId)
                                   End If
                                   If shouldRaise Then
                                       RaiseEvent OnCall(number, name, callType, payload.callId)
                                       RaiseEvent OnRingEnd()
                                   End If

                               ' EVENT PRE UI: hovor zrušený
                               Case "cancelled"
                                   If Not String.IsNullOrEmpty(payload.callId) Then
                                       _connectedCallIds.Remove(payload.callId)
                                       _busyCallIds.Remove(payload.callId)
                                       _incomingCallIds.Remove(payload.callId)
                                       _outgoingCallIds.Remove(payload.callId)
                                   End If
                                   ' A cancel clears all tracking for the id, so a release
                                   ' arriving afterwards for the same id falls through to
                                   ' StateReleased.
                                   RaiseEvent OnRingEnd()
                                   RaiseEvent OnStateChange(StateCanceled)

                               ' EVENT PRE UI: zmena stavu na obsadené (Busy)
                               Case "busy", "bus"
                                   ' Yeastar SignalR hlási vo väčšine prípadov ukončovací stav BUS.
                                   ' UI potrebuje nastaviť stav klapky na Busy, nie na Released.
                                   If Not String.IsNullOrEmpty(payload.callId) AndAlso
                                       (_connectedCallIds.Contains(payload.callId) OrElse
                                         _incomingCallIds.Contains(payload.callId) OrElse
                                         _outgoingCallIds.Contains(payload.callId)) Then
                                       ' An unknown id is not added, but OnStateChange(StateBusy)
                                       ' is raised in either case.
                                       _busyCallIds.Add(payload.callId)
                                   End If
                                   RaiseEvent OnStateChange(StateBusy)

                               ' EVENT PRE UI: ukončenie hovoru alebo uvoľnenie klapky
                               Case "released", "bye"
                                   Dim removedConnected = False
                                   Dim removedBusy = False
                                   Dim removedIncoming = False
                                   Dim removedOutgoing = False
                                   If Not String.IsNullOrEmpty(payload.callId) Then
                                       removedConnected = _connectedCallIds.Remove(payload.callId)
                                       removedBusy = _busyCallIds.Remove(payload.callId)
                                       removedIncoming = _incomingCallIds.Remove(payload.callId)
                                       removedOutgoing = _outgoingCallIds.Remove(payload.callId)
                                   End If
                                   ' Ring and dial end are raised for every release, whatever
                                   ' state the call reached, so listeners must tolerate ends
                                   ' without a matching start.
                                   RaiseEvent OnRingEnd()
                                   RaiseEvent OnDialEnd()
                                   If removedConnected Then
                                       RaiseEvent OnCallEnd()
                                   ElseIf removedBusy Then
                                       RaiseEvent OnStateChange(StateBusyReleased)
                                   ElseIf removedOutgoing Then
                                       RaiseEvent OnStateChange(StateUnansweredOutgoing)
                                   ElseIf removedIncoming Then
                                       RaiseEvent OnStateChange(StateMissedIncoming)
                                   Else
                                       RaiseEvent OnStateChange(StateReleased)
                                   End If
                           End Select
                       End Sub)
    End Sub

    '-------------------------------------------------------------------------------
    ' Spracovanie akcií na UI vlákne
    '-------------------------------------------------------------------------------
    Private _uiContext As Threading.SynchronizationContext
    ''' <summary>
    ''' Without a captured context, for example when Open runs on a thread with no
    ''' SynchronizationContext, the action runs inline on the calling thread.
    ''' </summary>
    Private Sub RaiseEventOnUI(action As Action)
        If _uiContext IsNot Nothing Then
            _uiContext.Send(Sub(state) action(), Nothing)
        Else
            action()
        End If
    End Sub

    Private Sub OnCallStateChangedFromServer(payload As CallInfoPayload)
        If payload Is Nothing Then Return

        ' Prevod na UI-pripravenú argumentovú triedu udalosti pre pripojených odberateľov (napr. Formuláre)
        Dim eventArgs As New ActiveCallInfoArgs() With {
            .CallId = payload.callId,
            .Extension = payload.extension,
            .CallerNumber = payload.callerNumber,
            .CallerName = payload.callerName,
            .Direction = payload.direction,
            .State = payload.state,
            .StartedAt = payload.startedAt,
            .LastUpdatedAt = payload.lastUpdatedAt
        }

        RaiseEvent CallStateChanged(Me, eventArgs)
    End Sub

    ''' <summary>
    ''' SignalR invokes this on its own thread. Subscribers to ConnectionStatusChanged therefore
    ''' must marshal to the UI themselves.
    ''' </summary>
    Private Sub OnHubStateChanged(stateChange As StateChange)
        YeastarLogger.Info($"[YeastarClient] Zmena stavu pripojenia: {stateChange.OldState} -> {stateChange.NewState}")

        Dim newState As ConnectionState = ConnectionState.Disconnected ' Defaultná rezerva
        Dim msg As String = String.Empty

        ' Prevod stavu SignalR pripojenia pre odberateľov
        Select Case stateChange.NewState
            Case ConnectionState.Connected
                newState = ConnectionState.Connected

                ' Ak sa SignalR zotavil po výpadku, znovu sa prihlásime a obnovíme odber klapky.
                If stateChange.OldState = ConnectionState.Reconnecting Then
                    YeastarLogger.Info($"[YeastarClient] Detekovaný reconnect. Obnovujem prihlásenie a odber pre klapku: {_vlastnaKlapka}")
                    Task.Run(Async Function()
                                 Try
                                     _isAuthenticatedForDial = Await TryAuthenticateForDialAsync()
                                     ' Authentication runs before the subscription, as in the
                                     ' initial connect. A failure of either is only logged, so the
                                     ' connection stays up with dialing possibly disabled.
                                     Await _hubProxy.Invoke("SubscribeExtension", _vlastnaKlapka)
                                 Catch ex As Exception
                                     YeastarLogger.Error($"[YeastarClient] Re-subscribe klapky po výpadku zlyhal", ex)
                                 End Try
                             End Function)
                End If

            ' Both a first connect and a reconnect are reported as Connecting with the same retry
            ' message.
            Case ConnectionState.Connecting, ConnectionState.Reconnecting
                newState = ConnectionState.Connecting
                msg = "Pokus o obnovenie spojenia..."

            Case ConnectionState.Disconnected
                newState = ConnectionState.Disconnected
                msg = "Odpojené."
                ' Clearing the flag makes Dial refuse until a later connect or reconnect
                ' authenticates again.
                _isAuthenticatedForDial = False
        End Select

        RaiseEvent ConnectionStatusChanged(Me, New ConnectionStatusArgs(newState, msg))
    End Sub

    Public Sub DisconnectSignalR()
        _isAuthenticatedForDial = False
        If _hubConnection IsNot Nothing Then
            Try
                ' Odhlásenie sledovania pred ukončením spojenia
                _hubProxy?.Invoke("UnsubscribeExtension", _extension)
            Catch ' Ignorujeme pri ukončovaní pripojenia
            End Try
            ' The handler is removed before Stop, so the Disconnected transition that Stop causes
            ' does not raise ConnectionStatusChanged or trigger reconnect logic.
            RemoveHandler _hubConnection.StateChanged, AddressOf OnHubStateChanged
            _hubConnection.Stop()
            _hubConnection.Dispose()
            _hubConnection = Nothing
        End If
        YeastarLogger.Info("[YeastarClient] Pripojenie bolo zatvorené.")
    End Sub
    Public Sub Dispose() Implements IPbxClient.Dispose
        ' Repeated Dispose calls do nothing. Close, however, can be called any number of times,
        ' since DisconnectSignalR checks for a Nothing connection.
        If _isDisposed Then Return
        DisconnectSignalR()
        _isDisposed = True
    End Sub

    Public Sub Open() Implements IPbxClient.Open
        ' The context must be captured here on the calling thread. Inside Task.Run,
        ' SynchronizationContext.Current would no longer be the UI context.
        _uiContext = SynchronizationContext.Current
        ' Iniciálny pokus o pripojenie na pozadí. Neblokujeme spustenie aplikácie.
        Task.Run(Async Function()
                     Await ConnectSignalRAsync()
                 End Function)
    End Sub

    Public Async Function ConnectSignalRAsync() As Task
        ' A second call while one is running, or while already connected, returns at once. This is
        ' checked before the flag is set, on whatever thread calls it.
        If _isConnecting OrElse (_hubConnection IsNot Nothing AndAlso _hubConnection.State = ConnectionState.Connected) Then Return

        Try
            _isConnecting = True

            Dim protocol As String = "http"
            Dim serverRoot As String = $"{protocol}://{_Server}:{_Port}"

            YeastarLogger.Info($"[YeastarClient] Pripájanie k Yeastar SignalR serveru: {serverRoot} klapka: {If(String.IsNullOrEmpty(_vlastnaKlapka), String.Empty, _vlastnaKlapka)}")

            ' Aktivovať state pre formulár
            RaiseEventOnUI(Sub() RaiseEvent OnStateChange(YeastarClient.StateConnectingHub))

            _hubConnection = New HubConnection(serverRoot)
            ' The proxy and both handlers are created before Start because the SignalR client does
            ' not accept new hub proxies once the connection has started.
            _hubProxy = _hubConnection.CreateHubProxy("ecoSunNotifications")
            ' Both registrations receive each callStateChanged message. The first drives the UI
            ' events and deduplication, and the second raises CallStateChanged with the raw
            ' fields.
            _hubProxy.On(Of CallInfoPayload)("callStateChanged", Sub(payload) MapYeastarEventToXapi(payload))
            _hubProxy.On(Of CallInfoPayload)("callStateChanged", AddressOf OnCallStateChangedFromServer)
            AddHandler _hubConnection.StateChanged, AddressOf OnHubStateChanged

            Await _hubConnection.Start(New Transports.ServerSentEventsTransport())

            ' Autentifikácia spojenia z klienta. Vytáčanie zostáva zakázané, pokiaľ prihlásenie nie je potvrdené.
            _isAuthenticatedForDial = Await TryAuthenticateForDialAsync()
            If Not String.IsNullOrEmpty(_vlastnaKlapka) Then
                Await _hubProxy.Invoke("SubscribeExtension", _vlastnaKlapka)
            End If

            YeastarLogger.Info($"[YeastarClient] Spojenie nadviazané. Monitorujem klapku: {_vlastnaKlapka}")

            ' Update UI a nastavenie formulára
            RaiseEventOnUI(Sub()
                               RaiseEvent OnOpen("OK")
                               RaiseEvent OnStateChange(YeastarClient.StateConnectedHub)
                           End Sub)

        Catch ex As Exception
            YeastarLogger.Error($"[YeastarClient] Nepodarilo sa pripojiť k SignalR na {_serverUrl}", ex)
            ' A failed connect is reported with the exception message before being rethrown. The
            ' Finally block still clears _isConnecting so a later call can retry.
            RaiseEvent ConnectionStatusChanged(Me, New ConnectionStatusArgs(System.Data.ConnectionState.Connecting Or System.Data.ConnectionState.Open, ex.Message))
            Throw
        Finally
            _isConnecting = False
        End Try
    End Function

    Private Async Function TryAuthenticateForDialAsync() As Task(Of Boolean)
        ' Without both credentials no server call is made. Monitoring works, but the dial flag
        ' stays False.
        If String.IsNullOrWhiteSpace(_serviceUsername) OrElse String.IsNullOrWhiteSpace(_serviceSecret) Then
            YeastarLogger.Warn("[YeastarClient] Nie sú nastavené prihlasovacie údaje služby; sledovanie hovorov zostane aktívne, vytáčanie bude zakázané.")
            Return False
        End If

        Try
            Dim timestamp As Long = GetUnixTimestamp()
            ' A fresh random nonce per attempt, formatted as 32 hex digits with no dashes, makes
            ' each signature differ even within the same second.
            Dim nonce = Guid.NewGuid().ToString("N")
            Dim signature = CreateAuthSignature(_serviceUsername, _vlastnaKlapka, timestamp, nonce, _serviceSecret)
            ' The server receives the same username, extension, timestamp and nonce that were
            ' signed and checks the signature against them. Any mismatch in extension text between
            ' signing and sending would fail.
            Dim isAuthenticated = Await _hubProxy.Invoke(Of Boolean)("Authenticate", _serviceUsername, _vlastnaKlapka, timestamp, nonce, signature)
            If isAuthenticated Then
                YeastarLogger.Info($"[YeastarClient] Klient autentifikovaný pre vytáčanie z klapky {_vlastnaKlapka}.")
            End If
            Return isAuthenticated
        Catch ex As Exception
            YeastarLogger.Error("[YeastarClient] Autentifikácia vytáčania zlyhala; sledovanie hovorov pokračuje.", ex)
            Return False
        End Try
    End Function
End Class
