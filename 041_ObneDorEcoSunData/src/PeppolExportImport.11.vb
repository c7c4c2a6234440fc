' Drives a card payment terminal through a COM component for purchases, refunds, day close,
' subtotals and line tests. Inicializacia must run first: it creates and configures the COM
' object, and every operation returns failure while that object is Nothing. Each operation creates
' a fresh transaction object and passes its random start token to the terminal. It connects with
' retries, opens a session, makes the call and closes the session. Meanwhile the COM event
' handlers collect print text and the completion token. An operation succeeds only when the result
' code is below 10 and the returned token equals the one sent.
Option Strict On
Option Explicit On

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

End Class

#Region "Platobný terminál"
''' <summary>
''' Keeps one COM object per instance. IdSession stays fixed for the instance's lifetime and is used
''' to ignore completion events that belong to other sessions or devices.
''' </summary>
Public Class PlatobnyTerminalAXA
    Implements iPlatobnyTerminal
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below receive the component's callbacks while it
    ''' is assigned. Destroy releases it and sets it to Nothing.
    ''' </summary>
    Private WithEvents Axa As SelriTia.BririBexCom
    '
    Private ReadOnly ADE As AplikaciaDataEcosun
    Private ReadOnly TcpAdresa As String
    Private ReadOnly TcpPort As Integer
    Private ReadOnly IdAplikacia As String
    Private ReadOnly IdTerminal As String
    ''' <summary>
    ''' Random 8-character value chosen in the constructor, sent as SessionID and compared against
    ''' incoming completion events.
    ''' </summary>
    Private ReadOnly IdSession As String
    Private ReadOnly Debug As Boolean
    '
    Private TransakciaPlatba As clsTransakciaPlatba
    ''' <summary>
    ''' Tracks one purchase or refund: a start token, the token reported back on completion, and the
    ''' last merchant and customer print texts.
    ''' </summary>
    Private Class clsTransakciaPlatba
        Public ReadOnly Property Zaciatok As String
        Public ReadOnly Property Koniec As String
        Public ReadOnly Property TlacObchodnik As String
        Public ReadOnly Property TlacZakaznik As String
        '
        Public Function Start() As String
            ' A new 5-character token per start, so a completion token left over from an earlier
            ' call cannot match.
            _Zaciatok = PlatobnyTerminalAXA.VratNahodnyText(5)
            _Koniec = String.Empty
            _TlacObchodnik = String.Empty
            _TlacZakaznik = String.Empty
            Start = _Zaciatok
        End Function
        '
        Public Function Platna() As Boolean
            ' True only after NastavKoniec has stored the same token that Start produced. For
            ' example, start "k3f9a" is valid only once "k3f9a" comes back as IdTrnx.
            Platna = (_Zaciatok = _Koniec)
        End Function
        '
        Public Sub NastavKoniec(pTransakcia As String)
            _Koniec = pTransakcia
        End Sub
        '
        Public Sub NastavTlac(pText As String, pZdroj As Integer)
            ' Pass Dest 1 for the merchant copy and 0 for the customer copy; any other value is
            ' dropped. Each call overwrites, so only the last text per copy is kept.
            Select Case pZdroj
                Case 1
                    _TlacObchodnik = pText
                Case 0
                    _TlacZakaznik = pText
            End Select
        End Sub
        '
    End Class
    Private TransakciaVratenie As clsTransakciaPlatba
    Private TransakciaUzavierka As clsTransakcia
    Private TransakciaTestLinky As clsTransakcia
    Private TransakciaMedzisucet As clsTransakcia
    ''' <summary>
    ''' Same token check as clsTransakciaPlatba, but all print text is accumulated into one Tlac
    ''' string.
    ''' </summary>
    Private Class clsTransakcia
        Public ReadOnly Property Zaciatok As String
        Public ReadOnly Property Koniec As String
        Public ReadOnly Property Tlac As String
        '
        Public Function Start() As String
            _Zaciatok = PlatobnyTerminalAXA.VratNahodnyText(5)
            _Koniec = String.Empty
            _Tlac = String.Empty
            Start = _Zaciatok
        End Function
        '
        Public Function Platna() As Boolean
            Platna = (_Zaciatok = _Koniec)
        End Function
        '
        Public Sub NastavKoniec(pTransakcia As String)
            _Koniec = pTransakcia
        End Sub
        '
        Public Sub NastavTlac(pText As String)
            ' Appends with a line break, then trims line-break characters from both ends. The
            ' first call gives "" + CRLF + "A" → "A", and a second gives "A" + CRLF + "B".
            _Tlac = $"{_Tlac}{vbNewLine}{pText}".Trim(vbNewLine.ToCharArray)
        End Sub
    End Class
    '
    Public ReadOnly Property TlacovyBuffer As List(Of String) Implements iPlatobnyTerminal.TlacovyBuffer
    '
    Private Shared Function VratNahodnyText(pDlzka As Integer) As String
        ' GetRandomFileName returns an 8.3-style name of letters and digits, so lengths up to 8
        ' stay before the dot. The constructor uses 8 and the transactions use 5; a length above
        ' 12 throws.
        VratNahodnyText = System.IO.Path.GetRandomFileName.Substring(0, pDlzka)
    End Function
    '
    Private Function ZmenCodePage(pText As String) As String
        ' Takes the windows-1250 bytes of the text, reinterprets them as ISO-8859-2 and re-encodes
        ' them into windows-1250. Terminal text and prompts pass through this before they are
        ' shown or stored.
        ZmenCodePage = ByteArrayToString(System.Text.Encoding.Convert(System.Text.Encoding.GetEncoding("ISO-8859-2"), System.Text.Encoding.GetEncoding("windows-1250"), StringToByteArray(pText)))
    End Function
    '
    Private Function StringToByteArray(cText As String) As Byte()
        StringToByteArray = System.Text.Encoding.GetEncoding("windows-1250").GetBytes(cText)
    End Function
    Private Function ByteArrayToString(cText As Byte()) As String
        ByteArrayToString = System.Text.Encoding.GetEncoding("windows-1250").GetString(cText)
    End Function
    '
    Private Function ZmenEnter(pText As String) As String
        ' Collapses a multi-line terminal message into one line for OnText: CR and LF become
        ' spaces, then repeated spaces are removed.
        pText = pText.Replace(vbCr, " ").Replace(vbLf, " ")
        pText = ObneDor.Fw.Base.Retazce.RemoveXtraSpaces(pText)
        ZmenEnter = pText
    End Function
    '
    Private Function ZmenTlac(pText As String) As String
        ' Removes tokens of the form "#$" plus two digits, so "#$12TOTAL" becomes "TOTAL". Bare LF
        ' is then turned into CRLF for printing.
        Dim cText As String = System.Text.RegularExpressions.Regex.Replace(pText, "[#][$]\d\d", String.Empty)
        cText = cText.Replace(vbLf, vbCrLf)
        ZmenTlac = cText
    End Function
    '
    Private Sub ConnectBase(pMilisekundy As Integer)
        ' Setting Connected to True starts the connection. The loop pumps Windows messages until
        ' the component reports a connection or pMilisekundy elapses. Running on the UI thread,
        ' DoEvents keeps the form responsive and lets the component raise its events.
        Dim cCasStart As Date = Now
        Axa.Connected = True
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until (Axa.Connected = True) Or ((Now - cCasStart).TotalMilliseconds > pMilisekundy)
    End Sub
    ''' <summary>
    ''' Makes at most 3 attempts of up to 3000 ms each, pausing 2500 ms before the second and third.
    ''' The worst case is therefore about 9000 + 5000 = 14000 ms before it returns False.
    ''' </summary>
    Private Function Connect() As Boolean
        'uz som to videl ze po nieco viac pokusov sa inicializuje v poriadku, aj ked sa nepripoji
        'nastane to totiz prvykrat, tak to musim zopakovat
        Dim cPokus As Integer
        RaiseEvent OnText("Pripájanie k platobnému terminálu")
        Do
            cPokus += 1
            If cPokus > 1 Then
                RaiseEvent OnText($" ... pokus {cPokus}")
                System.Threading.Thread.Sleep(2500)
            End If
            ConnectBase(3000)
        Loop Until (Axa.Connected = True) Or (cPokus >= 3)
        Connect = Axa.Connected
    End Function
    ''' <summary>
    ''' Returns True only when connected and Open_Session returns 0. Otherwise it keeps the default
    ''' False, so callers skip the terminal call and keep their 999 result.
    ''' </summary>
    Private Function OpenSession() As Boolean
        If Connect() = False Then Return False
        '
        If Axa.Connected = True Then If Axa.Open_Session() = 0 Then OpenSession = True
        '
    End Function
    '
    Public Sub New(pAppData As AplikaciaDataEcosun, pTcpAdresa As String, pTcpPort As Integer, pIdAplikacia As String, pIdTerminal As String, pDebug As Boolean)
        ' Only stores settings and prepares the buffer; the COM object is not created until
        ' Inicializacia.
        ADE = pAppData
        TcpAdresa = pTcpAdresa
        TcpPort = pTcpPort
        IdAplikacia = pIdAplikacia
        IdTerminal = pIdTerminal
        IdSession = VratNahodnyText(8)
        Debug = pDebug
        TlacovyBuffer = New List(Of String)
    End Sub
    '
    Public Function Inicializacia(ByRef pChyba As String) As Boolean Implements iPlatobnyTerminal.Inicializacia
        pChyba = String.Empty
        ' Releases any earlier COM object first, so calling Inicializacia again does not leave the
        ' old instance alive.
        Destroy()
        '
        Try
            ' Creates the component from its registered CLSID. If creation fails, the exception
            ' message is returned in pChyba and no properties are set.
            Axa = CType(Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(New System.Guid("10C96AC3-4922-44FD-9E67-344BF0DE1619"))), SelriTia.BririBexCom)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return False
        '
        Axa.TcpHost = TcpAdresa
        Axa.TcpPort = TcpPort.ToString
        Axa.SrcDevId = IdAplikacia
        Axa.DstDevId = IdTerminal
        Axa.SessionID = IdSession
        ' Logging goes to terminal_axa.log under the application's log directory. LogFile is set
        ' only in debug mode.
        If Debug Then
            Axa.DebugLog = True
            Axa.LogFile = IO.Path.Combine(ADE.Cesty.LogDir, "terminal_axa.log")
            Axa.LogCom = True
        Else
            Axa.DebugLog = False
            Axa.LogCom = False
        End If
        '
        RaiseEvent OnText("Inicializácia")
        Return True
    End Function
    '
    Public Function Destroy() As Boolean Implements iPlatobnyTerminal.Destroy
        If Axa Is Nothing = False Then
            ' Closes the session and disconnects before releasing the object.
            Axa.Close_Session("000")
            Axa.Connected = False
            '
            Try
                ' Calls ReleaseComObject until the reference count reaches 0, so no runtime
                ' wrapper reference is left. Any exception is swallowed, and Finally clears the
                ' field regardless.
                Do While System.Runtime.InteropServices.Marshal.ReleaseComObject(Axa) > 0

                Loop
            Catch
            Finally
                Axa = Nothing
            End Try
        End If
        Return True
    End Function
    '
    Public Function Test() As Boolean Implements iPlatobnyTerminal.Test
        ' Does not go through OpenSession or check Axa for Nothing. Any exception, including one
        ' from a missing object, is caught and reported through OnText as a failed test.
        Dim cResult As Integer
        Dim cChyba As String = String.Empty
        Try
            Axa.Open_Session()
            cResult = Axa.Test()
            Axa.Close_Session("000")
        Catch ex As Exception
            cChyba = ex.Message
        End Try
        If cChyba.IsNotEmpty Then
            RaiseEvent OnText($"Test pripojenia, chyba: ""{cChyba}""!")
            Return False
        Else
            ' Result codes below 10 count as success here, as in every other operation.
            Dim cUspech As Boolean = (cResult < 10)
            If cUspech = True Then
                RaiseEvent OnText("Test pripojenia: OK")
            Else
                RaiseEvent OnText($"Test pripojenia, result: ""{cResult}""!")
            End If
            Return cUspech
        End If
    End Function
    '
    Public Function Platba(pCiastka As Decimal, ByRef pTlacObchodnik As String, ByRef pTlacZakaznik As String) As (ok As Boolean, id_transakcie As String) Implements iPlatobnyTerminal.Platba
        pTlacObchodnik = String.Empty
        pTlacZakaznik = String.Empty
        ' Both print outputs are cleared first, so callers get empty strings on every failure
        ' path.
        If Axa Is Nothing Then Return (False, Nothing)
        '
        RaiseEvent OnText($"Transakcia platby: {pCiastka:c2}")
        If pCiastka <= 0 Then
            RaiseEvent OnText("Chybná hodnota platby!")
            Return (False, Nothing)
        End If
        '
        TransakciaPlatba = New clsTransakciaPlatba
        Dim cViemeOpen As Boolean
        ' 999 stays in place when the session cannot be opened, which makes the result fail the <
        ' 10 check.
        Dim cResult As Integer = 999
        cViemeOpen = OpenSession()
        If cViemeOpen Then
            ' The amount is sent in hundredths without a separator: 12.5 → "12.50" → "1250". The
            ' invariant culture guarantees "." as the separator before it is removed.
            cResult = Axa.Purchase(pCiastka.ToString("F2", System.Globalization.CultureInfo.InvariantCulture).Replace(".", "").Replace(",", ""), TransakciaPlatba.Start, String.Empty, String.Empty, String.Empty)
            '
            Axa.Close_Session("000")
        End If
        ' Success needs both an accepted result code and the completion token matching the start
        ' token. The returned id is always Nothing.
        Dim cUspech As Boolean = (cResult < 10) AndAlso (TransakciaPlatba.Platna = True)
        If cUspech = True Then
            pTlacObchodnik = TransakciaPlatba.TlacObchodnik
            pTlacZakaznik = TransakciaPlatba.TlacZakaznik
            '
            RaiseEvent OnText($"Platba {pCiastka:c2} úspešná")
        Else
            RaiseEvent OnText($"Platba {pCiastka:c2} neúspešná")
        End If
        '
        Return (cUspech, Nothing)
    End Function
    ''' <summary>
    ''' Follows the same flow as Platba, but calls RetMerch and uses its own transaction object. The
    ''' second tuple value is always Nothing.
    ''' </summary>
    Public Function Vratenie(pCiastka As Decimal, ByRef pTlacObchodnik As String, ByRef pTlacZakaznik As String) As (ok As Boolean, chyba As String) Implements iPlatobnyTerminal.Vratenie
        pTlacObchodnik = String.Empty
        pTlacZakaznik = String.Empty
        If Axa Is Nothing Then Return (False, Nothing)
        '
        RaiseEvent OnText($"Transakcia vrátenia: {pCiastka:c2}")
        If pCiastka <= 0 Then
            RaiseEvent OnText("Chybná hodnota vrátenia!")
            Return (False, Nothing)
        End If
        '
        TransakciaVratenie = New clsTransakciaPlatba
        Dim cViemeOpen As Boolean
        Dim cResult As Integer = 999
        cViemeOpen = OpenSession()
        If cViemeOpen Then
            cResult = Axa.RetMerch(pCiastka.ToString("F2", System.Globalization.CultureInfo.InvariantCulture).Replace(".", "").Replace(",", ""), TransakciaVratenie.Start)
            '
            Axa.Close_Session("000")
        End If
        Dim cUspech As Boolean = (cResult < 10) AndAlso (TransakciaVratenie.Platna = True)
        If cUspech = True Then
            pTlacObchodnik = TransakciaVratenie.TlacObchodnik
            pTlacZakaznik = TransakciaVratenie.TlacZakaznik
            '
            RaiseEvent OnText($"Vrátenie {pCiastka:c2} úspešné")
        Else
            RaiseEvent OnText($"Vrátenie {pCiastka:c2} neúspešné")
        End If
        '
        Return (cUspech, Nothing)
    End Function
    '
    Public Function KopiaPotvrdenia(pIdTrpIdTransakcie As String,
                                    pNetlacitAleLenZobrazit As Boolean,
                                    ByRef pOutputPreZobrazenie As String) As (ok As Boolean, chyba As String) Implements iPlatobnyTerminal.KopiaPotvrdenia
        ' Always throws, with VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace placed
        ' before the message text.
        Throw New Exception($"{VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace}Pre terminál AXASOFT nie je kópia potvrdenia podporovaná")
    End Function
    '
    Public Function Uzavierka(ByRef pTlac As String) As Boolean Implements iPlatobnyTerminal.Uzavierka
        pTlac = String.Empty
        If Axa Is Nothing Then Return False
        TransakciaUzavierka = New clsTransakcia
        Dim cViemeOpen As Boolean
        Dim cResult As Integer = 999
        cViemeOpen = OpenSession()
        If cViemeOpen Then
            cResult = Axa.CloseDay(TransakciaUzavierka.Start)
            Axa.Close_Session("000")
        End If
        Uzavierka = (cResult < 10) AndAlso (TransakciaUzavierka.Platna = True)
        If Uzavierka Then pTlac = TransakciaUzavierka.Tlac
    End Function
    ''' <summary>
    ''' Uses the same pattern as Uzavierka, calling TestLine with its own transaction object.
    ''' </summary>
    Public Function TestLinky(ByRef pTlac As String) As Boolean
        pTlac = String.Empty
        If Axa Is Nothing Then Return False
        TransakciaTestLinky = New clsTransakcia
        Dim cViemeOpen As Boolean
        Dim cResult As Integer = 999
        cViemeOpen = OpenSession()
        If cViemeOpen Then
            cResult = Axa.TestLine(TransakciaTestLinky.Start)
            Axa.Close_Session("000")
        End If
        TestLinky = (cResult < 10) AndAlso (TransakciaTestLinky.Platna = True)
        If TestLinky Then pTlac = TransakciaTestLinky.Tlac
    End Function
    ''' <summary>
    ''' Uses the same pattern as Uzavierka, calling Subtotals with its own transaction object.
    ''' </summary>
    Public Function Medzisucet(ByRef pTlac As String) As Boolean Implements iPlatobnyTerminal.Medzisucet
        pTlac = String.Empty
        If Axa Is Nothing Then Return False
        TransakciaMedzisucet = New clsTransakcia
        Dim cViemeOpen As Boolean
        Dim cResult As Integer = 999
        cViemeOpen = OpenSession()
        If cViemeOpen Then
            cResult = Axa.Subtotals(TransakciaMedzisucet.Start)
            Axa.Close_Session("000")
        End If
        Medzisucet = (cResult < 10) AndAlso (TransakciaMedzisucet.Platna = True)
        If Medzisucet Then pTlac = TransakciaMedzisucet.Tlac
    End Function
    '
    Public Sub TlacovyBufferReset() Implements iPlatobnyTerminal.TlacovyBufferReset
        ' The buffer collects every print response and is never emptied automatically.
        TlacovyBuffer.Clear()
    End Sub
    '
    Public Event OnText(pText As String) Implements iPlatobnyTerminal.OnText
    Public Event OnTlac(pText As String) Implements iPlatobnyTerminal.OnTlac
    '
    Private Sub Axa_OnAckTimeOut() Handles Axa.OnAckTimeOut
        RaiseEvent OnText("Vypršal čas")
    End Sub
    Private Sub Axa_OnConnect() Handles Axa.OnConnect
        RaiseEvent OnText("Pripojenie nadviazané")
    End Sub
    Private Sub Axa_OnDataReqEvent(Text As String, Values As String, Timeout As String, ByRef RetVal As String) Handles Axa.OnDataReqEvent
        'Zadať text, Timeout nie je
    End Sub
    Private Sub Axa_OnDecisEvent(Text As String, Values As String, Timeout As String, ByRef RetVal As String) Handles Axa.OnDecisEvent
        'Vyberaj z možností
        Text = ZmenCodePage(Text)
        '
        Dim cTimeOut As Integer = If(IsNumeric(Timeout), Convert.ToInt32(Timeout), 10)
        ' Shows Values as the choices and returns the selection to the component in RetVal. A
        ' non-numeric timeout falls back to 10 seconds, which is then converted to milliseconds.
        RetVal = ObneDor.Fw.Win.Info.Otazka("Otázka z platobného terminálu", Text, Values, (cTimeOut * 1000))
    End Sub
    Private Sub Axa_OnDisconnect() Handles Axa.OnDisconnect
        RaiseEvent OnText("Pripojenie ukončené")
    End Sub
    Private Sub Axa_OnFailed() Handles Axa.OnFailed
        'Stala sa hrozná vec...
    End Sub
    Private Sub Axa_OnPrintResp(Text As String, Dest As Integer, Inmed As Integer, Timeout As Integer, ByRef RetVal As Short) Handles Axa.OnPrintResp
        'Tlacova odpoved
        '
        Text = ZmenCodePage(Text)
        Text = ZmenTlac(Text)
        ' Every print response lands in TlacovyBuffer before it is routed. The transaction fields
        ' are never cleared, so text reaches every transaction object created so far, not only the
        ' current operation's.
        TlacovyBuffer.Add(Text)
        If TransakciaPlatba Is Nothing = False Then
            ' Inmed 0 stores the text on the transaction for the caller, split by Dest. Inmed 1
            ' raises OnTlac at once. Any other value is kept only in the buffer.
            Select Case Inmed
                Case 0
                    TransakciaPlatba.NastavTlac(Text, Dest)
                Case 1
                    RaiseEvent OnTlac(Text)
                Case Else
            End Select
        End If
        If TransakciaVratenie Is Nothing = False Then
            Select Case Inmed
                Case 0
                    TransakciaVratenie.NastavTlac(Text, Dest)
                Case 1
                    RaiseEvent OnTlac(Text)
                Case Else
            End Select
        End If
        If TransakciaUzavierka Is Nothing = False Then
            TransakciaUzavierka.NastavTlac(Text)
        End If
        If TransakciaTestLinky Is Nothing = False Then
            TransakciaTestLinky.NastavTlac(Text)
        End If
        If TransakciaMedzisucet Is Nothing = False Then
            TransakciaMedzisucet.NastavTlac(Text)
        End If
    End Sub
    ''' <summary>
    ''' When this runs, it records IdTrnx as the end token on the transaction matching Action. That
    ''' token is what Platna compares against.
    ''' </summary>
    Private Sub Axa_OnProcessOK(SrcDevId As String, DstDevId As String, SessionID As String, Action As String, IdTrnx As String, RespCode As String, Data As String)
        'Povel zrealizovany
        '
        If SessionID.Trim <> IdSession Or SrcDevId.Trim <> IdTerminal Or DstDevId.Trim <> IdAplikacia Then Exit Sub
        '
        Select Case Action
            ' Action "P0" completes the purchase, "P1" the refund, "A1" the subtotal, "A2" the day
            ' close and "A3" the line test. Any other action is ignored.
            Case "P0"
                If TransakciaPlatba Is Nothing = False Then
                    TransakciaPlatba.NastavKoniec(IdTrnx)
                End If
            Case "P1"
                If TransakciaVratenie Is Nothing = False Then
                    TransakciaVratenie.NastavKoniec(IdTrnx)
                End If
            Case "A1"
                If TransakciaMedzisucet Is Nothing = False Then
                    TransakciaMedzisucet.NastavKoniec(IdTrnx)
                End If
            Case "A2"
                If TransakciaUzavierka Is Nothing = False Then
                    TransakciaUzavierka.NastavKoniec(IdTrnx)
                End If
            Case "A3"
                If TransakciaTestLinky Is Nothing = False Then
                    TransakciaTestLinky.NastavKoniec(IdTrnx)
                End If
            Case Else
        End Select
    End Sub
    Private Sub Axa_OnRespTimeOut() Handles Axa.OnRespTimeOut
        RaiseEvent OnText("Vypršal čas odpovede")
    End Sub
    Private Sub Axa_OnShowResp(Text As String, ByRef RetVal As Short) Handles Axa.OnShowResp
        'Vypis spravy
        '
        Text = ZmenCodePage(Text)
        ' Terminal display text is converted and flattened to one line before it is raised as a
        ' progress message.
        Text = ZmenEnter(Text)
        RaiseEvent OnText(Text)
    End Sub
    Private Sub Axa_OnWaiting(ByRef RetVal As Integer) Handles Axa.OnWaiting
        'Return medizi cakania a volanim testu spojenia
        '
    End Sub
End Class
#End Region
