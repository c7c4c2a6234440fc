' Connects over TCP to a telephone exchange service, logs in, and turns its XML messages into
' IPbxClient events on the UI thread of a Windows form. Open connects; the server's CONNECT
' message carries a session value, answered by an OPEN request, and a successful OPEN answer
' stores the handle that every later request carries. A successful OPEN also starts a periodic
' LIVE request and fetches PBXINFO, which fills the Klapky dictionary. Connection errors, broken
' connections and refused OPENs start a one-shot timer that calls Open again. Incoming data goes
' through Parser, and Parser_NewXMLMessage dispatches each message by its Type.
Imports System.Windows.Forms
Imports ObneDor.Fw.Base

Public Class Xapi
    Implements IPbxClient

    ''' <summary>
    ''' Holds the trimmed Num and Name attributes of one PBXINFO child node; it throws if either
    ''' attribute is absent, so WPbxInfoAns checks Num but relies on Name being present.
    ''' </summary>
    Private Class Klapka
        Private _cislo As String
        Private _meno As String

        Public ReadOnly Property Cislo As String
            Get
                Return _cislo
            End Get
        End Property

        Public ReadOnly Property Meno As String
            Get
                Return _meno
            End Get
        End Property

        Public Sub New(node As Xml.XmlNode)
            _cislo = node.Attributes("Num").Value.Trim()
            _meno = node.Attributes("Name").Value.Trim()
        End Sub
    End Class

    ''' <summary>
    ''' Each delegate matches one event's signature so that _Form.Invoke can run the matching
    ''' DelSub_ method, and so raise the event, on the form's UI thread.
    ''' </summary>
    Private Delegate Sub Del_OnCall(Number As String, PBXName As String, TypHovoru As TypHovoru, Id As String)
    Private Delegate Sub Del_OnCallEnd()
    Private Delegate Sub Del_OnClose()
    Private Delegate Sub Del_OnDial(Number As String, PBXName As String)
    Private Delegate Sub Del_OnDialEnd()
    Private Delegate Sub Del_OnHistory()
    Private Delegate Sub Del_OnOpen(Ret As String)
    Private Delegate Sub Del_OnRing(Number As String, PBXName As String)
    Private Delegate Sub Del_OnRingEnd()
    Private Delegate Sub Del_OnSMSHistory(Number As String, Text As String, DateTime As DateTime, Way As String, RecNo As Integer)
    Private Delegate Sub Del_OnSMSHistoryCount(Count As Integer)
    Private Delegate Sub Del_OnStateChange(State As String)

    Private _Server As String = ""
    ''' <summary>
    ''' Default TCP port, copied to TcpClient on every Open call.
    ''' </summary>
    Private _Port As Integer = 6800
    ''' <summary>
    ''' Sent as the Line attribute of the OPEN request.
    ''' </summary>
    Private _Line As Integer = 0
    Private _XapiUser As String = ""
    Private _XapiUserPassword As String = ""
    Private _XapiName As String
    Private _XapiVersion As String
    Private _XapiID As String
    Private _XapiSession As Integer
    ''' <summary>
    ''' Stays 0 until an OPEN answer of OK, so any request sent before login carries Handle="0".
    ''' </summary>
    Private _XapiHandle As Integer
    Private _XapiRecordCount As Integer

    Private _Form As Form
    ''' <summary>
    ''' Keyed by the raw Num attribute value, not the trimmed Klapka.Cislo; cleared by WPbxInfoReq
    ''' and filled by WPbxInfoAns.
    ''' </summary>
    Private Klapky As New Dictionary(Of String, Klapka)
    Private _isDisposed As Boolean = False

    Public Event OnOpen(Ret As String) Implements IPbxClient.OnOpen
    Public Event OnClose() Implements IPbxClient.OnClose
    Public Event OnRing(Number As String, PBXName As String) Implements IPbxClient.OnRing
    Public Event OnRingEnd() Implements IPbxClient.OnRingEnd
    Public Event OnCall(Number As String, PBXName As String, TypHovoru As TypHovoru, Id As String) Implements IPbxClient.OnCall
    Public Event OnCallEnd() Implements IPbxClient.OnCallEnd
    Public Event OnDial(Number As String, PBXName As String) Implements IPbxClient.OnDial
    Public Event OnDialEnd() Implements IPbxClient.OnDialEnd
    Public Event OnStateChange(State As String) Implements IPbxClient.OnStateChange
    Public Event OnHistory() Implements IPbxClient.OnHistory
    Public Event OnSMSHistoryCount(Count As Integer) Implements IPbxClient.OnSMSHistoryCount
    Public Event OnSMSHistory(Number As String, Text As String, DateTime As DateTime, Way As String, RecNo As Integer) Implements IPbxClient.OnSMSHistory

    Property Server() As String Implements IPbxClient.Server
        Get
            Return _Server
        End Get
        Set(Value As String)
            _Server = Value
        End Set
    End Property

    Property Port() As Integer Implements IPbxClient.Port
        Get
            Return _Port
        End Get
        Set(value As Integer)
            _Port = value
        End Set
    End Property

    Property Line() As integer Implements IPbxClient.Line
        Get
            Return _Line
        End Get
        Set(value As integer)
            _line = value
        End Set
    End Property

    Public Property XapiUser As String
        Get
            Return _XapiUser
        End Get
        Set(value As String)
            _XapiUser = value
        End Set
    End Property

    Public Property XapiUserPassword As String
        Get
            Return _XapiUserPassword
        End Get
        Set(value As String)
            _XapiUserPassword = value
        End Set
    End Property

    Public ReadOnly Property XapiName As String
        Get
            Return _XapiName
        End Get
    End Property

    Public ReadOnly Property XapiVersion As String
        Get
            Return _XapiVersion
        End Get
    End Property

    Public ReadOnly Property XapiID As String
        Get
            Return _XapiID
        End Get
    End Property

    Public ReadOnly Property XapiSession As Integer
        Get
            Return _XapiSession
        End Get
    End Property
    Public ReadOnly Property XapiHandle As Integer
        Get
            Return _XapiHandle
        End Get
    End Property

    Public ReadOnly Property XapiRecordCount As Integer
        Get
            Return _XapiRecordCount
        End Get
    End Property

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread, so the requests sent from these
    ''' handlers do not run on the UI thread.
    ''' </summary>
    Private WithEvents timLive As New System.Timers.Timer()
    Private WithEvents timReConnect As New System.Timers.Timer()

    Private WithEvents TcpClient As Tcp
    Private WithEvents Parser As Parser

    ''' <summary>
    ''' These wrappers exist because RaiseEvent cannot be passed to Invoke directly; each is called
    ''' only through a delegate on the form's thread.
    ''' </summary>
    Private Sub DelSub_OnOpen(Ret As String)
        RaiseEvent OnOpen(Ret)
    End Sub

    Private Sub DelSub_OnClose()
        RaiseEvent OnClose()
    End Sub

    Private Sub DelSub_OnRing(Number As String, PBXName As String)
        RaiseEvent OnRing(Number, PBXName)
    End Sub

    Private Sub DelSub_OnRingEnd()
        RaiseEvent OnRingEnd()
    End Sub

    Private Sub DelSub_OnCall(Number As String, PBXName As String, TypHovoru As TypHovoru, Id As String)
        RaiseEvent OnCall(Number, PBXName, TypHovoru, Id)
    End Sub

    Private Sub DelSub_OnCallEnd()
        RaiseEvent OnCallEnd()
    End Sub

    Private Sub DelSub_OnDial(Number As String, PBXName As String)
        RaiseEvent OnDial(Number, PBXName)
    End Sub

    Private Sub DelSub_OnDialEnd()
        RaiseEvent OnDialEnd()
    End Sub

    Private Sub DelSub_OnStateChange(State As String)
        RaiseEvent OnStateChange(State)
    End Sub

    Private Sub DelSub_OnHistory()
        RaiseEvent OnHistory()
    End Sub

    Private Sub DelSub_OnSMSHistoryCount(Count As Integer)
        RaiseEvent OnSMSHistoryCount(Count)
    End Sub

    Private Sub DelSub_OnSMSHistory(Number As String, Text As String, DateTime As DateTime, Way As String, RecNo As Integer)
        RaiseEvent OnSMSHistory(Number, Text, DateTime, Way, RecNo)
    End Sub

    ''' <summary>
    ''' Timers are configured but not started here; timLive starts after a successful OPEN and
    ''' timReConnect only after a failure. pLogSubor is handed to the Tcp object unchanged.
    ''' </summary>
    Sub New(Form As Form, pLogSubor As String)
        Me.Parser = New Parser

        _Form = Form

        ' 50000 ms gives one LIVE request every 50 seconds, repeating because AutoReset is left at
        ' its default; 3000 ms makes each reconnect attempt wait 3 seconds.
        timLive.Interval = 50000
        timReConnect.Interval = 3000

        Me.TcpClient = New Tcp(pLogSubor)
    End Sub

    Private Sub timLive_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles timLive.Elapsed
        WLiveReq()
    End Sub

    ''' <summary>
    ''' Stopping first makes the timer a one-shot retry; if the new attempt fails, ConnectError or a
    ''' refused OPEN restarts it, giving a retry every 3 seconds until one succeeds.
    ''' </summary>
    Private Sub timReConnect_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles timReConnect.Elapsed
        timReConnect.Stop()
        Me.Open()
    End Sub

    ''' <summary>
    ''' Server and Port must be set before calling this, because they are copied into TcpClient on
    ''' each call and not when the properties change.
    ''' </summary>
    Public Sub Open() Implements IPbxClient.Open
        Me.TcpClient.Host = _Server
        Me.TcpClient.Port = _Port

        Me.TcpClient.Connect()
    End Sub

    Public Sub History(Filter As String) Implements IPbxClient.History
        WHistReq(Filter, "")
    End Sub

    Public Sub Dial(Number As String) Implements IPbxClient.Dial
        WDialManualReq(Number)
    End Sub

    ''' <summary>
    ''' Stops both timers before disconnecting so no LIVE request or reconnect fires against the
    ''' closed connection.
    ''' </summary>
    Public Sub Close() Implements IPbxClient.Close
        timLive.Stop()
        timReConnect.Stop()
        Me.TcpClient.Disconnect()
    End Sub

    ''' <summary>
    ''' Returns an empty string when the number is unknown or PBXINFO has not been answered yet; the
    ''' lookup must match the Num attribute exactly, including any surrounding spaces.
    ''' </summary>
    Public Function VratMenoKlapky(Cislo As String) As String Implements IPbxClient.VratMenoKlapky
        Dim Klap As Klapka
        Dim Meno = ""

        If Klapky.ContainsKey(Cislo) Then
            Klap = Klapky(Cislo)
            Meno = klap.Meno
        End If

        Return Meno
    End Function

    Public Sub SMSSend(Cislo As String, Text As String, Optional Port As String = "") Implements IPbxClient.SMSSend
        Dim Message As String

        ' The text goes through Ostatne.BezDiakritiky before WSMSSendReq escapes it for the XML
        ' attribute.
        Message = Ostatne.BezDiakritiky(Text)
        WSMSSendReq(Cislo, Message, Port)
    End Sub

    Public Sub SMSHistoriaPocetSMS() Implements IPbxClient.SMSHistoriaPocetSMS
        WSMSHistCountReq()
    End Sub

    Public Sub SMSHistoria(Zaznam As Integer) Implements IPbxClient.SMSHistoria
        WSMSHistMessageReq(Zaznam)
    End Sub

    ''' <summary>
    ''' Both failure paths reuse the same retry timer; see timReConnect_Elapsed.
    ''' </summary>
    Private Sub TcpClient_ConnectError(ex As System.Exception) Handles TcpClient.ConnectError
        timReConnect.Start()
    End Sub

    Private Sub TcpClient_ConnectionBroken(ex As System.Exception) Handles TcpClient.ConnectionBroken
        timReConnect.Start()
    End Sub

    ''' <summary>
    ''' Received text is handed to Parser, which raises NewXMLMessage when it has a message; the
    ''' message's fields are then read back from Parser itself.
    ''' </summary>
    Private Sub TcpClient_DataArrival(cData As String, nLenght As Long) Handles TcpClient.DataArrival
        Parser.ParseXMLString(cData)
    End Sub

    ''' <summary>
    ''' All answers arrive here, and each W...Ans method reads further fields from the same Parser
    ''' state, so it must run before the parser takes the next message.
    ''' </summary>
    Private Sub Parser_NewXMLMessage(XML As String) Handles Parser.NewXMLMessage
        Dim Handle As String
        Dim Act As String
        Dim Num As String
        Dim Ret As String

        ' Messages without a Type are ignored.
        If Me.Parser Is Nothing Then Return
        If Me.Parser.Type Is Nothing Then Return

        Select Case Me.Parser.Type
            Case "COMM"
                Handle = Me.Parser("Handle")
                Act = Me.Parser("Act")
                Num = Me.Parser("Num")
                Ret = Me.Parser("Ret")

            ' The server opens the exchange with CONNECT, and its Session value is needed to build
            ' the login code.
            Case "CONNECT"
                WOpenReq(Me.Parser("Session"))

            Case "OPEN"
                WOpenAns(Me.Parser("Ret"))

            Case "STATE"
                WState(Me.Parser("State"))

            Case "DIAL"
                WDialAns(Me.Parser("Act"))

            Case "RING"
                WRingAns(Me.Parser("Act"))

            ' Any exception while handling a CALL message is caught here, so it does not leave the
            ' message handler.
            Case "CALL"
                Try
                    WCallAns(Me.Parser("Act"))
                Catch ex As Exception

                End Try

            Case "HIST"
                WHistAns(Me.Parser("Act"))

            Case "PBXINFO"
                WPbxInfoAns(Me.Parser("Ret"))

            Case "HISTSMS"
                WSMSHistAns(Me.Parser("Ret"), Me.Parser("Act"))

        End Select
    End Sub

    Private Sub WOpenReq(Session As String)
        Dim xml As String

        ' User and password are escaped so quotes or ampersands stay inside their attributes; Code
        ' is computed by Sign.GetSign from the session number, and a Session value that is not an
        ' integer makes Convert.ToInt32 throw.
        xml = String.Format("<req Type=""OPEN"" User=""{0}"" Pass=""{1}"" Firm=""{2}"" Code=""{3}"" Line=""{4}"" Attr=""CTI-CMD-STS-SMS-SMR"" />",
                               System.Security.SecurityElement.Escape(Me._XapiUser), System.Security.SecurityElement.Escape(Me._XapiUserPassword), 7, Sign.GetSign(Convert.ToInt32(Session)), Me._Line)
        Me.TcpClient.Send(xml)
    End Sub

    ''' <summary>
    ''' On OK the handle is saved before PBXINFO is requested, because that request carries it; on
    ''' failure the retry timer starts. Either way OnOpen is raised with the Ret text.
    ''' </summary>
    Private Sub WOpenAns(Ret As String)
        If Ret = "OK" Then
            Me._XapiHandle = Convert.ToInt32(Me.Parser("Handle"))
            timLive.Start()

            WPbxInfoReq()
        Else
            timReConnect.Start()
        End If

        ' Control.Invoke blocks this thread until the UI thread has run the handler.
        _Form.Invoke(New Del_OnOpen(AddressOf DelSub_OnOpen), Ret)
    End Sub

    Private Sub WState(state As String)
        _Form.Invoke(New Del_OnStateChange(AddressOf DelSub_OnStateChange), state)
    End Sub

    ''' <summary>
    ''' Sends the current handle only; it relies on the login having set XapiHandle.
    ''' </summary>
    Private Sub WLiveReq()
        Dim xml As String

        xml = String.Format("<req Type=""LIVE"" Handle=""{0}"" />",
                              Me.XapiHandle)

        Me.TcpClient.Send(xml)
    End Sub

    Private Sub WPbxInfoReq()
        Dim xml As String

        ' The dictionary is emptied before the request so the answer rebuilds it from scratch.
        Klapky.Clear()

        xml = String.Format("<req Type=""PBXINFO"" Handle=""{0}"" />",
                              Me.XapiHandle)

        Me.TcpClient.Send(xml)
    End Sub

    ''' <summary>
    ''' ACT raises one OnDial per child node with a non-empty Cid, passing trimmed Cid and PBXName
    ''' values; END raises OnDialEnd; other Act values are ignored.
    ''' </summary>
    Private Sub WDialAns(Act As String)
        Select Case Act
            Case "ACT"
                If Me.Parser.ChildHas Then
                    For Each node As Xml.XmlNode In Me.Parser.ChildNodes
                        If Not String.IsNullOrEmpty(node.Attributes.GetNamedItem("Cid").Value) Then
                            _Form.Invoke(New Del_OnDial(AddressOf DelSub_OnDial), node.Attributes.GetNamedItem("Cid").Value.Trim(), node.Attributes.GetNamedItem("PBXName").Value.Trim())
                        End If
                    Next
                End If

            Case "END"
                _Form.Invoke(New Del_OnDialEnd(AddressOf DelSub_OnDialEnd))

        End Select
    End Sub

    ''' <summary>
    ''' Like WDialAns, but every child node raises OnRing, with no check for an empty Cid.
    ''' </summary>
    Private Sub WRingAns(Act As String)
        Select Case Act
            Case "ACT"
                If Me.Parser.ChildHas Then
                    For Each node As Xml.XmlNode In Me.Parser.ChildNodes
                        _Form.Invoke(New Del_OnRing(AddressOf DelSub_OnRing), node.Attributes.GetNamedItem("Cid").Value.Trim(), node.Attributes.GetNamedItem("PBXName").Value.Trim())
                    Next
                End If

            Case "END"
                _Form.Invoke(New Del_OnRingEnd(AddressOf DelSub_OnRingEnd))
        End Select
    End Sub

    ''' <summary>
    ''' Each child with a Type attribute sets the direction: INC gives Prichadzajuci, OUT gives
    ''' Odchadzajuci, anything else Neznamy. Children without attributes or without Type are
    ''' skipped.
    ''' </summary>
    Private Sub WCallAns(Act As String)
        Dim TDir As TypHovoru = 0

        Select Case Act
            Case "ACT"
                If Me.Parser.ChildHas Then
                    For Each node As Xml.XmlNode In Me.Parser.ChildNodes
                        If Not node.Attributes Is Nothing Then

                            If Not node.Attributes.GetNamedItem("Type") Is Nothing Then
                                Select Case node.Attributes.GetNamedItem("Type").Value
                                    Case "INC"
                                        TDir = TypHovoru.Prichadzajuci
                                        Exit Select
                                    Case "OUT"
                                        TDir = TypHovoru.Odchadzajuci
                                        Exit Select
                                    Case Else
                                        TDir = TypHovoru.Neznamy
                                        Exit Select
                                End Select

                                ' OnCall is raised only when Cid, PBXName and Id are all present;
                                ' a node missing any of them is dropped silently.
                                If Not node.Attributes.GetNamedItem("Cid") Is Nothing AndAlso
                                   Not node.Attributes.GetNamedItem("PBXName") Is Nothing AndAlso
                                   Not node.Attributes.GetNamedItem("Id") Is Nothing Then

                                    _Form.Invoke(New Del_OnCall(AddressOf DelSub_OnCall),
                                                 node.Attributes.GetNamedItem("Cid").Value.Trim(),
                                                 node.Attributes.GetNamedItem("PBXName").Value.Trim,
                                                 TDir,
                                                 node.Attributes.GetNamedItem("Id").Value.Trim())
                                End If

                            End If
                        End If
                    Next
                End If

            Case "END"
                _Form.Invoke(New Del_OnCallEnd(AddressOf DelSub_OnCallEnd))

        End Select
    End Sub

    ''' <summary>
    ''' Only Filter is sent, escaped for the attribute; the answer comes back through WHistAns with
    ''' Act SET.
    ''' </summary>
    Private Sub WHistReq(Filter As String, Order As String)
        Dim xml As String

        xml = String.Format("<req Type=""HIST"" Act=""SET"" Handle=""{0}"" Filter=""{1}"" />",
                            Me.XapiHandle, System.Security.SecurityElement.Escape(Filter))

        Me.TcpClient.Send(xml)
    End Sub

    ''' <summary>
    ''' SET with OK stores RecordCount and requests every record in turn, so a count of 3 sends REC
    ''' requests for RecNo 1, 2 and 3, and a count of 0 sends none.
    ''' </summary>
    Private Sub WHistAns(Act As String)
        Dim RecNo As Integer

        Select Case Act
            Case "SET"
                If Me.Parser("Ret") = "OK" Then
                    _XapiRecordCount = Convert.ToInt32(Me.Parser("RecordCount"))
                    For RecNo = 1 To Me.XapiRecordCount
                        WHistRecNoReq(RecNo)
                    Next
                End If

            Case "REC"
                Me.WHistRecNoAns(Me.Parser("Ret"))

            ' CHG only updates the stored count and requests nothing.
            Case "CHG"
                _XapiRecordCount = Convert.ToInt32(Me.Parser("RecordCount"))

        End Select
    End Sub

    ''' <summary>
    ''' Record numbers start at 1, as WHistAns sends them.
    ''' </summary>
    Private Sub WHistRecNoReq(RecNo As Integer)
        Dim xml As String

        xml = String.Format("<req Type=""HIST"" Act=""REC"" Handle=""{0}"" RecNo=""{1}"" />",
                            Me.XapiHandle, RecNo)

        Me.TcpClient.Send(xml)
    End Sub

    Private Sub WHistRecNoAns(Ret As String)
        If Ret = "OK" Then

        Else

        End If
    End Sub

    ''' <summary>
    ''' The number is escaped before it is placed in the Num attribute.
    ''' </summary>
    Private Sub WDialManualReq(Number As String)
        Dim xml As String

        xml = String.Format("<req Type=""COMM"" Act=""DIAL"" Handle=""{0}"" Num=""{1}"" />",
                            Me.XapiHandle, System.Security.SecurityElement.Escape(Number))

        Me.TcpClient.Send(xml)
    End Sub

    ''' <summary>
    ''' Nodes lacking Type or Num, nodes whose Type is "-", and nodes with an empty Num are skipped;
    ''' for a repeated Num the first node wins and later ones are ignored.
    ''' </summary>
    Private Sub WPbxInfoAns(Ret As String)
        Dim Cislo As String

        If Ret = "OK" Then
            If Me.Parser.ChildHas Then
                For Each node As Xml.XmlNode In Me.Parser.ChildNodes
                    If node.Attributes("Type") Is Nothing Then
                        Continue For
                    End If
                    If node.Attributes("Num") Is Nothing Then
                        Continue For
                    End If
                    If Not node.Attributes("Type").Value = "-" Then
                        Cislo = node.Attributes("Num").Value

                        If Not String.IsNullOrEmpty(Cislo) Then
                            If Not Klapky.ContainsKey(Cislo) Then
                                Klapky.Add(Cislo, New Klapka(node))
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' SET reports the record count through OnSMSHistoryCount; REC builds one message's timestamp
    ''' and raises OnSMSHistory. Nothing is raised unless Ret is OK.
    ''' </summary>
    Private Sub WSMSHistAns(Ret As String, Act As String)
        Dim cas As String
        Dim Datum As String
        Dim mes As DateTime

        If ret = "OK" Then
            If Act = "SET" Then
                _Form.Invoke(New Del_OnSMSHistoryCount(AddressOf DelSub_OnSMSHistoryCount), Convert.ToInt32(Me.Parser("RecordCount")))
            End If

            ' Date is read as two-digit day at position 0, month at 3 and year at 6, with "20"
            ' prefixed to the year; Time as hours at 0, minutes at 3 and seconds at 6. Positions 2
            ' and 5 are skipped as separators, so a time of "14:05:09" gives 14 h, 5 min and 9 s.
            ' Shorter strings make Substring throw.
            If Act = "REC" Then
                ' Získanie dátumu a času SMSky z Xapi
                Datum = Me.Parser("Date")
                cas = Me.Parser("Time")
                ' Generovanie dátumu na základe priniesteho dátumu
                mes = New DateTime(CInt("20" & Datum.Substring(6, 2)), CInt(Datum.Substring(3, 2)), CInt(Datum.Substring(0, 2)), CInt(cas.Substring(0, 2)), CInt(cas.Substring(3, 2)), CInt(cas.Substring(6, 2)))
                _Form.Invoke(New Del_OnSMSHistory(AddressOf DelSub_OnSMSHistory), Me.Parser("Num"), Me.Parser("Txt"), mes, Me.Parser("Way"), CInt(Me.Parser("RecNo")))
            End If
        End If
    End Sub

    Private Sub WSMSSendReq(Number As String, Text As String, Port As String)
        Dim xml As String

        Text = System.Security.SecurityElement.Escape(Text)
        Number = System.Security.SecurityElement.Escape(Number)
        Port = System.Security.SecurityElement.Escape(Port)

        ' The Port attribute is left out when no port is given, and SMSSend defaults it to an
        ' empty string.
        If String.IsNullOrEmpty(Port) Then
            xml = $"<req Type=""COMM"" Act=""SMS"" Handle=""{XapiHandle}"" Addr=""{Number}"" Class=""1"" Bits=""7"" Format=""TXT"" Data=""{Text}"" />"
        Else
            xml = $"<req Type=""COMM"" Act=""SMS"" Handle=""{XapiHandle}"" Port=""{Port}"" Addr=""{Number}"" Class=""1"" Bits=""7"" Format=""TXT"" Data=""{Text}"" />"

        End If

        Me.TcpClient.Send(xml)
    End Sub

    ''' <summary>
    ''' The answer arrives as HISTSMS with Act SET and is handled by WSMSHistAns.
    ''' </summary>
    Private Sub WSMSHistCountReq()
        Dim xml As String

        xml = String.Format("<req Type=""HISTSMS"" Handle=""{0}"" Act=""SET"" />",
                              Me.XapiHandle)

        Me.TcpClient.Send(xml)
    End Sub

    ''' <summary>
    ''' Requests one stored SMS by record number; the answer is a HISTSMS REC message.
    ''' </summary>
    Private Sub WSMSHistMessageReq(Number As Integer)
        Dim xml As String

        xml = String.Format("<req Type=""HISTSMS"" Handle=""{0}"" Act=""REC"" RecNo=""{1}"" />",
                              Me.XapiHandle, Number)

        Me.TcpClient.Send(xml)
    End Sub

    Private Sub WSMSHistMessageAns(Cislo As String, Text As String, Datum As String, Cas As String, Typ As String, Zaznam As String)
    End Sub

    ''' <summary>
    ''' A second call does nothing; any exception from Close is caught, so the object is still
    ''' marked disposed.
    ''' </summary>
    Public Sub Dispose() Implements IPbxClient.Dispose
        If _isDisposed Then Exit Sub

        Try
            Close()
        Catch ex As Exception

        End Try

        _isDisposed = True
    End Sub

End Class
