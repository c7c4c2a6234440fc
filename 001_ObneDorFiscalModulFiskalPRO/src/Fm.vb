' Wraps a Pokladna device object behind a flat API of Boolean, number and string results, and can
' mirror text to a separate customer display on a serial port. The constructor only stores
' connection settings. Inicializacia creates and initialises the Pokladna, sets OK, caches the
' receipt and closure counters and opens the serial display; Destroy closes both. Most public
' members first check that the Pokladna is initialised and OK is set, and otherwise return a
' neutral value (False, 0, an empty string or an error tuple) without touching the device. A
' receipt lives in the shared PokladnicnyDokladBuilder: ParagonVytvorit resets it, item and
' payment calls fill it, and ParagonUzatvorit sends it or ParagonZahodit discards it.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms
Imports ObneDor.FiskalPRO
Imports ObneDor.FiskalPRO.Models
Imports ObneDor.FiscalModul.FiskalPRO.Data
Imports ObneDor.FiscalModul.FiskalPRO.Extensions

Public Class FM
#Region "Enums"
    ''' <summary>
    ''' Printer choices accepted by NastavitAktivnuTlaciaren; the numeric values 0 to 3 are the
    ''' integers callers pass, and the Description texts are display labels only.
    ''' </summary>
    Private Enum eTypTlaciarne
        <Description("Interná")>
        Interna = 0

        <Description("Extrerná - Epson TM20")>
        ExtrernaEpsonTM20 = 1

        <Description("Externá - Bixolon")>
        ExtrernaBixolon = 2

        <Description("Externá - Epson TM88 IV")>
        ExtrernaEpsonTM88IV = 3
    End Enum
#End Region

#Region "Fields"
    ''' <summary>
    ''' Public because it doubles as the caption of every message box raised by MBxvi.
    ''' </summary>
    Public Const NazovFM As String = "FiskalPRO"
    Private Const VerziaFM As String = "1.01.27"
    Private Const VerziaFMDatum As String = "06.05.2026"

    ''' <summary>
    '''     Model pokladnice.
    ''' </summary>
    Private ReadOnly _modelZariadenia As FiskalProTyp

    ''' <summary>
    '''     IP Adresa pre Wifi adapter.
    ''' </summary>
    Private ReadOnly _hostName As String

    ''' <summary>
    '''     Port.
    ''' </summary>
    Private ReadOnly _port As Integer

    ''' <summary>
    '''     Sériový port pre pripojenie na PVO Display.
    ''' </summary>
    Private ReadOnly _portLCD As String

    ''' <summary>
    '''     Sériový port displeja zákaznika.
    ''' </summary>
    Private ReadOnly Property DisplaySerialPort As SerialPort

    ''' <summary>
    '''     Pokladňa.
    ''' </summary>
    Private _pokladna As Pokladna

    ''' <summary>
    ''' Cached copies of the document sequence number and closure number, filled by
    ''' NacitajBuduce_ParagonCislo_CisloDU and read through Paragon_Cislo and Paragon_CisloDU; they
    ''' change only when that refresh runs.
    ''' </summary>
    Private _Paragon_Cislo As Integer
    Private _Paragon_CisloDU As Integer
#End Region

#Region "Properties"
    ''' <summary>
    '''     Inicializovalo sa ToolBox?
    ''' </summary>
    Public ReadOnly Property OK As Boolean

    ''' <summary>
    '''     Adresár pre logovacie súbory.
    ''' </summary>
    Public ReadOnly Property CestaHDD As String

    ''' <summary>
    ''' Stays Date.MaxValue until a successful Inicializacia copies VratExpiraciaAU from the
    ''' Pokladna.
    ''' </summary>
    Public ReadOnly Property ExpiraciaAU As Date = Date.MaxValue

    Public Property Paragon_Design As Integer

    ''' <summary>
    '''     Konstruktor.
    ''' </summary>
    ''' <param name="aCestaHDD">Cesta na pevný disk pre logy a konfiguráky.</param>
    ''' <param name="aHostName">Host.</param>
    ''' <param name="aPort">Port.</param>
    ''' <param name="aPortLCD">Port pre PVO Display.</param>
    ''' <param name="aModelZariadenia">Model zariadenia.</param>
    Public Sub New(aCestaHDD As String, aHostName As String, aPort As Integer, aPortLCD As Integer, aModelZariadenia As FiskalProTyp)
        ' A missing log folder is rejected up front, since LogZapis combines CestaHDD with the log
        ' file name on every message.
        If String.IsNullOrEmpty(aCestaHDD) Then
            Throw New Exception("Cesta HDD nie je zadaná!")
        End If
        ' CestaHDD is stored as returned by Ostatne.AddBs and is later the folder of
        ' FiskalPRO.log.
        _CestaHDD = Ostatne.AddBs(aCestaHDD)
        _modelZariadenia = aModelZariadenia
        _hostName = aHostName
        _port = aPort
        ' The display port number becomes a port name, for example 3 gives "COM3"; 0 gives "COM0",
        ' which DisplayZapnuty treats as no customer display.
        _portLCD = $"COM{aPortLCD}"
        'tu sa zasadne nastavuje zobrazovanie hlasok - davam od toho ruky prec
        Dialog.ZobrazMessageBox = True
    End Sub
#End Region

#Region "Functions"
    ''' <summary>
    '''     Verzia.
    ''' </summary>
    Public Shared ReadOnly Property Verzia() As String
        Get
            Return VerziaFM
        End Get
    End Property

    ''' <summary>
    '''     Dátum verzie.
    ''' </summary>
    Public Shared ReadOnly Property VerziaDatum() As String
        Get
            Return VerziaFMDatum
        End Get
    End Property

    ''' <summary>
    '''     Názov.
    ''' </summary>
    Public ReadOnly Property Nazov() As String
        Get
            Return NazovFM
        End Get
    End Property

    ''' <summary>
    ''' Reads and writes the Pokladna's DphZHora flag; before initialisation the getter reports True
    ''' and the setter silently does nothing.
    ''' </summary>
    Public Property DPH_ZHora As Boolean
        Get
            ' When _pokladna is Nothing, the first test yields a null Boolean, which an If treats
            ' as False, so it does not return; the OK test on the next line catches that case,
            ' because OK is only set after a Pokladna was created and initialised. The same pair
            ' of guards recurs throughout the class.
            If _pokladna?.JeInicializovana <> True Then Return True
            If Not OK Then Return True
            Return _pokladna.DphZHora
        End Get
        Set(value As Boolean)
            If _pokladna?.JeInicializovana <> True Then Exit Property
            If Not OK Then Exit Property
            _pokladna.DphZHora = value
        End Set
    End Property

    ''' <summary>
    '''     Šírka papiera? - podľa pôvodnej dokumentácie.
    ''' </summary>
    Public ReadOnly Property SirkaTlace As Integer
        Get
            'Sirka tlace beznej pokladne v znakoch font typu A
            Return 42
        End Get
    End Property

    ''' <summary>
    ''' Each call replaces _pokladna with a new device object before initialising it. If Inicializuj
    ''' fails, the method returns False before OK is set, the display is not opened and the counters
    ''' are not read.
    ''' </summary>
    Public Function Inicializacia(Optional org As IdentifikacneUdajePodnikatela = Nothing) As Boolean
        _pokladna = Pokladna.VytvorPokladnu(_hostName, _port, _modelZariadenia)
        If _pokladna.Inicializuj(org) = False Then Return False
        ' The licence expiry and counters are read only after Inicializuj succeeds, because the
        ' guarded helpers refuse to talk to an uninitialised Pokladna.
        _ExpiraciaAU = _pokladna.VratExpiraciaAU
        ' OK is only ever set to True here; nothing in the class sets it back to False, so later
        ' readiness also depends on JeInicializovana.
        _OK = True
        NacitajBuduce_ParagonCislo_CisloDU()
        ' The serial display is opened last, and a failure there does not change the True result.
        DisplayInicializacia()
        Return True
    End Function

    ''' <summary>
    ''' Returns True when there is nothing to shut down. Otherwise it closes the serial display
    ''' first and returns whatever Deaktivuj reports.
    ''' </summary>
    Public Function Destroy() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return True
        If Not OK Then Return True
        DisplayDestroy()
        Return _pokladna.Deaktivuj()
    End Function

    ''' <summary>
    ''' The range test runs before the enum cast, so values such as -1 or 4 return False without any
    ''' LokaciaNastav call.
    ''' </summary>
    Public Function NastavitAktivnuTlaciaren(pTyp As Integer) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        If pTyp < 0 Then Return False
        If pTyp > 3 Then Return False
        Select Case CType(pTyp, eTypTlaciarne)
            Case eTypTlaciarne.Interna
                ' The internal printer needs only the printer location; every external model sets
                ' location "3", port "1" and a type code of "0", "1" or "3".
                _pokladna.LokaciaNastav(Pokladna.eLokacia.Tlaciaren, "0")
            Case eTypTlaciarne.ExtrernaEpsonTM20
                _pokladna.LokaciaNastav(Pokladna.eLokacia.Tlaciaren, "3")
                _pokladna.LokaciaNastav(Pokladna.eLokacia.ExternaTlaciarenPort, "1")
                _pokladna.LokaciaNastav(Pokladna.eLokacia.ExternaTlaciarenTyp, "0")
            Case eTypTlaciarne.ExtrernaBixolon
                _pokladna.LokaciaNastav(Pokladna.eLokacia.Tlaciaren, "3")
                _pokladna.LokaciaNastav(Pokladna.eLokacia.ExternaTlaciarenPort, "1")
                _pokladna.LokaciaNastav(Pokladna.eLokacia.ExternaTlaciarenTyp, "1")
            Case eTypTlaciarne.ExtrernaEpsonTM88IV
                _pokladna.LokaciaNastav(Pokladna.eLokacia.Tlaciaren, "3")
                _pokladna.LokaciaNastav(Pokladna.eLokacia.ExternaTlaciarenPort, "1")
                _pokladna.LokaciaNastav(Pokladna.eLokacia.ExternaTlaciarenTyp, "3")
            Case Else
                Return False
        End Select
        Return True
    End Function

    Public Function TlaciarenExterna() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.TlaciarenExterna
    End Function

    ''' <summary>
    ''' Measures one DajAktualnyCas round trip in whole milliseconds; -1 means not ready, and 0
    ''' means the reply took under 1 ms.
    ''' </summary>
    Public Function Ping() As Integer
        Dim Stopky As Stopwatch
        If _pokladna?.JeInicializovana <> True Then Return -1
        If Not OK Then Return -1
        Stopky = Stopwatch.StartNew()
        _pokladna.DajAktualnyCas()
        Stopky.Stop()
        Return CInt(Stopky.ElapsedMilliseconds)
    End Function

    Public Function DatumCasVrat() As Date
        ' Date.MinValue is the not-ready marker, so callers can tell it apart from any real device
        ' time.
        If _pokladna?.JeInicializovana <> True Then Return Date.MinValue
        If Not OK Then Return Date.MinValue
        Return _pokladna.DajAktualnyCas()
    End Function

    Public Function DatumCasNastav(YYYYMMDDHHMMSS As String) As Boolean
        Dim Datum As Date
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' The text must be exactly 14 digits in the given pattern; an invalid value, such as a
        ' 13th month or a missing digit, fails TryParseExact and returns False without contacting
        ' the device.
        If Date.TryParseExact(YYYYMMDDHHMMSS, "yyyyMMddHHmmss", CultureInfo.InvariantCulture, DateTimeStyles.None, Datum) Then Return _pokladna.NastavDatumCas(Datum)
        Return False
    End Function

#Region "Displej"
    ''' <summary>
    ''' Does nothing when no port is configured. Open or write errors are caught and dropped, so a
    ''' missing display leaves the port closed and DisplayOK later reports False.
    ''' </summary>
    Private Sub DisplayInicializacia()
        Dim Chyba As String = String.Empty
        If Not DisplayZapnuty() Then Exit Sub
        _DisplaySerialPort = New SerialPort(_portLCD)
        Try
            DisplaySerialPort.Open()
            ' Sends the same single byte that DisplayClear sends, so the display starts out in the
            ' same state as after a clear.
            DisplaySerialPort.Write(New Byte() {12}, 0, 1)
        Catch ex As Exception
            Chyba = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Sets the field back to Nothing after disposing it, so a second Destroy or a later DisplayOK
    ''' sees no port.
    ''' </summary>
    Private Sub DisplayDestroy()
        If Not DisplayZapnuty() Then Exit Sub
        If DisplaySerialPort IsNot Nothing Then
            DisplaySerialPort.Close()
            DisplaySerialPort.Dispose()
            _DisplaySerialPort = Nothing
        End If
    End Sub


    ''' <summary>
    ''' The configured-port test compares names only; it says nothing about whether the port opened.
    ''' </summary>
    Private Function DisplayZapnuty() As Boolean
        Return _portLCD <> "COM0"
    End Function
    ''' <summary>
    ''' The other display helpers depend on this to skip writing when the port was never opened or
    ''' failed to open.
    ''' </summary>
    Private Function DisplayOK() As Boolean
        If DisplaySerialPort Is Nothing Then Return False
        Return DisplaySerialPort.IsOpen
    End Function
    ''' <summary>
    ''' Returns True when there is no open display, so a missing display counts as success; it
    ''' returns False only when the write threw.
    ''' </summary>
    Private Function DisplayClear() As Boolean
        Dim Chyba As String = String.Empty
        If Not DisplayOK() Then Return True
        Try
            DisplaySerialPort.Write(New Byte() {12}, 0, 1)
        Catch ex As Exception
            Chyba = ex.Message
        End Try
        Return String.IsNullOrEmpty(Chyba)
    End Function
    ''' <summary>
    ''' Writes both lines, each preceded by its own fixed three-byte prefix and followed by byte 13.
    ''' It returns True when no display is open and False only if a write throws.
    ''' </summary>
    Private Function DisplayText(pRiadok1 As String, pRiadok2 As String) As Boolean
        Dim Chyba As String = String.Empty
        If Not DisplayOK() Then Return True
        ' Diacritics are stripped before writing because SerialPort encodes the character writes
        ' with its Encoding, which by default is ASCII, and non-ASCII characters would not arrive
        ' as typed.
        pRiadok1 = Ostatne.RemoveDiacritics(pRiadok1)
        pRiadok2 = Ostatne.RemoveDiacritics(pRiadok2)
        Try
            DisplaySerialPort.Write(New Byte() {27, 81, 65}, 0, 3)
            DisplaySerialPort.Write(pRiadok1.ToCharArray(), 0, pRiadok1.ToCharArray().Length)
            DisplaySerialPort.Write(New Byte() {13}, 0, 1)
            DisplaySerialPort.Write(New Byte() {27, 81, 66}, 0, 3)
            DisplaySerialPort.Write(pRiadok2.ToCharArray(), 0, pRiadok2.ToCharArray().Length)
            DisplaySerialPort.Write(New Byte() {13}, 0, 1)
        Catch ex As Exception
            Chyba = ex.Message
        End Try
        Return String.IsNullOrEmpty(Chyba)
    End Function

#End Region
    Public Function LCDText(Riadok1 As String, Riadok2 As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        DisplayText(Riadok1, Riadok2)
        Return _pokladna.ZobrazText(1, Riadok1) AndAlso _pokladna.ZobrazText(2, Riadok2)
    End Function

    Public Function LCDTextVymazat() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' FiskalPRO clears its own display by writing two empty lines through LCDText, which also
        ' blanks an open serial display. All other models clear only the serial display and report
        ' True when it is not open.
        Select Case _modelZariadenia
            Case FiskalProTyp.PVODisplay
                Return DisplayClear()
            Case FiskalProTyp.FiskalPRO
                Return LCDText(String.Empty, String.Empty)
            Case Else
                Return DisplayClear()
        End Select
    End Function

    ''' <summary>
    '''     Zistenie PocetZnakovNaRiadok na LCD displayi. Napevno nastavene na 20.
    ''' </summary>
    Public Function LCDPocetZnakov() As Integer
        Return 20
    End Function

    Public Function LCDDatumCas() As Boolean
        If Not OK Then Return False
        Return LCDText($"  {Now:dd.MM.yyyy hh:mm}", "")
    End Function

    Public Function ZasuvkaOtvorit(CisloZasuvky As Integer) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.ZasuvkaOtvorit(2)
    End Function

    ''' <summary>
    ''' Forwards the business identification data to the Pokladna's Reset and returns its result.
    ''' </summary>
    Public Function Reset(org As IdentifikacneUdajePodnikatela) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.Reset(org)
    End Function
    ''' <summary>
    ''' Reports readiness only, using the same two guards; it does not query the device.
    ''' </summary>
    Public Function Stav() As String
        If _pokladna?.JeInicializovana <> True Then Return "Chyba"
        If Not OK Then Return "Chyba"
        Return "OK"
    End Function

    ''' <summary>
    '''     Zapípanie.
    ''' </summary>
    Public Function Beep() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Starts a new receipt by clearing the shared builder, then refreshes the cached counters so
    ''' Paragon_Cislo matches the device at the start of the sale.
    ''' </summary>
    Public Function ParagonVytvorit() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        _pokladna.PokladnicnyDokladBuilder.Vynuluj()
        NacitajBuduce_ParagonCislo_CisloDU()
        Return True
    End Function
    ''' <summary>
    ''' The footer is built as Pata, a line break, then Predavac. The counters are refreshed and
    ''' drawer 2 is opened before the document is closed, and the result tuple from
    ''' UzatvorPokladnicnyDoklad is returned unchanged. This overload closes with amount 0 and cash.
    ''' </summary>
    Public Function ParagonUzatvorit(Hlavicka As String, Pata As String, Predavac As String, ParagonCislo As Integer, ParagonDatum As Date) As Tuple(Of Boolean, String)
        If _pokladna?.JeInicializovana <> True Then Return Tuple.Create(Of Boolean, String)(False, "Pokladňa nie je inicializovaná")
        If Not OK Then Return Tuple.Create(Of Boolean, String)(False, "Pokladňa nie je inicializovaná")
        _pokladna.PokladnicnyDokladBuilder.NastavTextHlavickyPaticky(Hlavicka, $"{Pata}{vbCrLf}{Predavac}")
        NacitajBuduce_ParagonCislo_CisloDU()
        _pokladna.ZasuvkaOtvorit(2)
        Return _pokladna.UzatvorPokladnicnyDoklad(ParagonDatum, 0, SposobPlatby.Hotovost)
    End Function
    ''' <summary>
    ''' Same sequence as the other overload, but the paid amount is converted from Double to
    ''' Decimal, and the payment type comes from the string through the DajSposobPlatby extension.
    ''' </summary>
    Public Function ParagonUzatvorit(Hlavicka As String, Pata As String, Predavac As String, SumaPlatby As Double, SposobPlatby As String, ParagonCislo As Integer, ParagonDatum As Date) As Tuple(Of Boolean, String)
        If _pokladna?.JeInicializovana <> True Then Return Tuple.Create(Of Boolean, String)(False, "Pokladňa nie je inicializovaná")
        If Not OK Then Return Tuple.Create(Of Boolean, String)(False, "Pokladňa nie je inicializovaná")
        _pokladna.PokladnicnyDokladBuilder.NastavTextHlavickyPaticky(Hlavicka, $"{Pata}{vbCrLf}{Predavac}")
        NacitajBuduce_ParagonCislo_CisloDU()
        _pokladna.ZasuvkaOtvorit(2)
        Return _pokladna.UzatvorPokladnicnyDoklad(ParagonDatum, CDec(SumaPlatby), SposobPlatby.DajSposobPlatby)
    End Function
    ''' <summary>
    ''' Discards the receipt being built. Unlike ParagonVytvorit, it does not refresh the counters.
    ''' </summary>
    Public Function ParagonZahodit() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        _pokladna.PokladnicnyDokladBuilder.Vynuluj()
        Return True
    End Function

    ''' <summary>
    ''' Quantities and prices arrive as Double and are converted with CDec before reaching the
    ''' builder. The builder's own result, for example on an unknown VAT index, is passed straight
    ''' back.
    ''' </summary>
    Public Function ParagonPolozkaPridat(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DphIndex As Char, MJ As String, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajTovarovuPolozku(ID, Nazov, CDec(Mnozstvo), MJ, CDec(JednotkovaCena), DphIndex, Poznamka)
    End Function
    Public Function ParagonPolozkaPridatZlava(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DphIndex As Char, MJ As String, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajZlavu(ID, Nazov, CDec(Mnozstvo), MJ, CDec(JednotkovaCena), DphIndex, Poznamka)
    End Function
    Public Function ParagonPolozkaPridatPrirazka(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DphIndex As Char, MJ As String, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPrirazku(ID, Nazov, CDec(Mnozstvo), MJ, CDec(JednotkovaCena), DphIndex, Poznamka)
    End Function
    Public Function ParagonPolozkaPridatZapornaPolozka(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DphIndex As Char, MJ As String, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajZapornuPolozku(ID, Nazov, CDec(Mnozstvo), MJ, CDec(JednotkovaCena), DphIndex, Poznamka)
    End Function
    ''' <summary>
    ''' The builder takes Referencia before Poznamka, the reverse of this method's parameter order.
    ''' </summary>
    Public Function ParagonPolozkaPridatStorno(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DphIndex As Char, MJ As String, Poznamka As String, Referencia As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajStorno(ID, Nazov, CDec(Mnozstvo), MJ, CDec(JednotkovaCena), DphIndex, Referencia, Poznamka)
    End Function
    Public Function ParagonPolozkaPridatPoznamka(ID As String, Nazov As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPoznamku(ID, Nazov)
    End Function
    Public Function ParagonPolozkaPridatVratnyObal(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, MJ As String, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajVratnyObal(ID, Nazov, CDec(Mnozstvo), MJ, CDec(JednotkovaCena), Poznamka)
    End Function
    ''' <summary>
    ''' A sold container is added as an ordinary goods item with the fixed VAT index "D" instead of
    ''' a caller-chosen one.
    ''' </summary>
    Public Function ParagonPolozkaPridatPredajObal(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, MJ As String, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajTovarovuPolozku(ID, Nazov, CDec(Mnozstvo), MJ, CDec(JednotkovaCena), "D"c, Poznamka)
    End Function
    Public Function ParagonPolozkaPridatOpravaPriBlokovani(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DphIndex As Char, MJ As String, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajOpravaPriBlokovani(ID, Nazov, CDec(Mnozstvo), MJ, CDec(JednotkovaCena), DphIndex, Poznamka)
    End Function
    ''' <summary>
    ''' Delegates with all-zero date and number; both overloads end in the same argument-less
    ''' DuplikatParagon call on the device.
    ''' </summary>
    Public Function DuplikatParagon() As Boolean
        Return DuplikatParagon(0, 0, 0, 0)
    End Function
    Public Function DuplikatParagon(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.DuplikatParagon()
    End Function
    Public Function DuplikatSpecifickehoParagonu(id As String, nr As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.DuplikatSpecifickehoParagonu(id, nr)
    End Function

    ''' <summary>
    ''' With FiskalPRO the helper throws, so the True result is reached only for other models; Obsah
    ''' and Subor are left as they were.
    ''' </summary>
    Public Function UzavierkaIntervalovaSubor(RokOd As Integer, MesiacOd As Integer, DenOd As Integer, RokDo As Integer, MesiacDo As Integer, DenDo As Integer, AjVytlacit As Boolean, ByRef Obsah As String, ByRef Subor As FileInfo) As Boolean
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()
        Return True
    End Function

    ''' <summary>
    ''' Only PVODisplay actually creates an interval closure, and FiskalPRO throws. Any other model
    ''' skips both branches and gets True without contacting the device.
    ''' </summary>
    Public Function UzavierkaIntervalova(RokOd As Integer, MesiacOd As Integer, DenOd As Integer, RokDo As Integer, MesiacDo As Integer, DenDo As Integer, Podrobna As Boolean, Poznamka As String) As Boolean
        Select Case _modelZariadenia
            Case FiskalProTyp.PVODisplay
                Dim Vysledok As Boolean
                Dim Chyba As String = String.Empty
                If _pokladna?.JeInicializovana <> True Then Return False
                If Not OK Then Return False
                ' A detailed report is refused by an exception rather than a False result, so
                ' callers must catch it.
                If Podrobna Then Throw New Exception("Podrobná uzávierka nie je pre tento typ pokladne podporovaná.")
                NacitajBuduce_ParagonCislo_CisloDU()
                ' New Date throws for an impossible day, for example day 31 in a 30-day month,
                ' before VytvorUzavierku is reached. Chyba is filled by the Pokladna through
                ' ByRef.
                Vysledok = _pokladna.VytvorUzavierku(Chyba, Poznamka, FiskalProTypUzavierky.Intervalova, New Date(RokOd, MesiacOd, DenOd), New Date(RokDo, MesiacDo, DenDo))
                ' A message box appears only when the device both failed and gave a reason; a
                ' silent failure just returns False.
                If Not Vysledok AndAlso Not String.IsNullOrEmpty(Chyba) Then
                    MBx("Priebežná uzávierka zlyhala!", Chyba)
                End If
                Return Vysledok
            Case FiskalProTyp.FiskalPRO
                ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Throws for FiskalPRO; for other models it returns True without doing anything.
    ''' </summary>
    Public Function UzavierkaMesacna(Rok As Integer, Obdobie As Integer, Poznamka As String) As Boolean
        ' FiskalPRO uzavierky za mesiac nepodporuje
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()
        Return True
    End Function

    Public Function UzavierkaDennaPriebezna(Poznamka As String) As Boolean
        Dim Vysledok As Boolean
        Dim Chyba As String = String.Empty
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        NacitajBuduce_ParagonCislo_CisloDU()
        ' No date range is needed for an interim closure, so both dates are Nothing.
        Vysledok = _pokladna.VytvorUzavierku(Chyba, Poznamka, FiskalProTypUzavierky.Priebezna, Nothing, Nothing)
        If Not Vysledok AndAlso Not String.IsNullOrEmpty(Chyba) Then
            MBx("Priebežná uzávierka zlyhala!", Chyba)
        End If
        Return Vysledok
    End Function
    Public Function UzavierkaDenna(Poznamka As String) As Boolean
        Dim Vysledok As Boolean
        Dim Chyba As String = String.Empty
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' Counters are read before and again after the daily closure, so Paragon_CisloDU reflects
        ' the closure just made.
        NacitajBuduce_ParagonCislo_CisloDU()
        Vysledok = _pokladna.VytvorUzavierku(Chyba, Poznamka, FiskalProTypUzavierky.Denna, Nothing, Nothing)
        If Not Vysledok AndAlso Not String.IsNullOrEmpty(Chyba) Then
            MBx("Denná uzávierka zlyhala!", Chyba)
        End If
        NacitajBuduce_ParagonCislo_CisloDU()
        Return Vysledok
    End Function
    Public Function PriamaTlac(Text As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' The text goes unchanged to the Pokladna's PriamaTlac, and its result is returned.
        Return _pokladna.PriamaTlac(Text)
    End Function
    Public Function JournalTextObsadenaPamat() As Double
        Return 0
    End Function
    Public Function JournalBinaryObsadenaPamat() As Double
        Return 0
    End Function
    Public Function SN() As String
        If _pokladna?.JeInicializovana <> True Then Return String.Empty
        If Not OK Then Return String.Empty
        Return _pokladna.DajSerioveCislo()
    End Function
    Public Function DKP() As String
        If _pokladna?.JeInicializovana <> True Then Return String.Empty
        If Not OK Then Return String.Empty
        ' DKP, ICO, DIC and IcDPH all read fields of the identification data held by the
        ' initialised Pokladna.
        Return _pokladna.IdentifikacneUdajePodnikatela.KodPokladne
    End Function
    Public Function ICO() As String
        If _pokladna?.JeInicializovana <> True Then Return String.Empty
        If Not OK Then Return String.Empty
        Return _pokladna.IdentifikacneUdajePodnikatela.ICO
    End Function
    Public Function DIC() As String
        If _pokladna?.JeInicializovana <> True Then Return String.Empty
        If Not OK Then Return String.Empty
        Return _pokladna.IdentifikacneUdajePodnikatela.DIC
    End Function
    Public Function IcDPH() As String
        If _pokladna?.JeInicializovana <> True Then Return String.Empty
        If Not OK Then Return String.Empty
        Return _pokladna.IdentifikacneUdajePodnikatela.ICDPH
    End Function
    ''' <summary>
    ''' Public way to force a refresh of the cached counters; it returns True even when the refresh
    ''' was skipped because the device was not ready.
    ''' </summary>
    Public Function ParagonCislaNacitat() As Boolean
        NacitajBuduce_ParagonCislo_CisloDU()
        Return True
    End Function
    ''' <summary>
    ''' Shared refresh used before every operation that creates a fiscal document; it silently does
    ''' nothing while not ready, leaving the old values in place.
    ''' </summary>
    Private Sub NacitajBuduce_ParagonCislo_CisloDU()
        If _pokladna?.JeInicializovana <> True Then Exit Sub
        If Not OK Then Exit Sub
        _Paragon_Cislo = _pokladna.DajPoradoveCisloDokladu()
        _Paragon_CisloDU = _pokladna.DajCisloUzavierky
    End Sub

#Region "Paragon"
    ''' <summary>
    ''' Returns the cached value, not a live one, and returns 0 when not ready even if a number was
    ''' cached earlier.
    ''' </summary>
    Public ReadOnly Property Paragon_Cislo As Integer
        Get
            If _pokladna?.JeInicializovana <> True Then Return 0
            If Not OK Then Return 0
            Return _Paragon_Cislo
        End Get
    End Property
    Public ReadOnly Property Paragon_CisloDU As Integer
        Get
            If _pokladna?.JeInicializovana <> True Then Return 0
            If Not OK Then Return 0
            Return _Paragon_CisloDU
        End Get
    End Property
    ''' <summary>
    ''' The total of the receipt currently in the builder, widened from the builder's value to
    ''' Double.
    ''' </summary>
    Public Function Paragon_SumaCelkom() As Double
        If _pokladna?.JeInicializovana <> True Then Return 0.0
        If Not OK Then Return 0.0
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkom
    End Function
    Public Function Paragon_SumaCelkom_VO() As Double
        If _pokladna?.JeInicializovana <> True Then Return 0.0
        If Not OK Then Return 0.0
        Return 0.0
    End Function

    Public Function JournalExportClear() As Boolean
        Return True
    End Function

    Public Function PocetZnakovNaRiadok(Optional Font_A_B As String = "A") As Integer
        Return 40
    End Function

    Public Function Paragon_VytlacenyOK() As Boolean
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()
        Return True
    End Function
    Public Function VratParagonyPoslednehoObchodnehoDna() As Boolean
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()
        Return True
    End Function
    ''' <summary>
    ''' Unlike most unsupported functions, the readiness guards run first, so an uninitialised
    ''' FiskalPRO returns False instead of throwing.
    ''' </summary>
    Public Function DuplikatDennaUzavierka(Rok As Integer, Cislo As Integer) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()
        Return False
    End Function
    Public Function DuplikatParagonJournal(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Returns the numeric value 0 as a FiskalProTyp when not ready, otherwise the model reported
    ''' by the device.
    ''' </summary>
    Public Function Protokol() As FiskalProTyp
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.DajModel
    End Function
    Public Function Firmware() As String
        Return "Firmware-001"
    End Function
    Public Function TreningovyRezim(Zapnut As Boolean) As Boolean
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()
        Return True
    End Function
    ''' <summary>
    ''' Refreshes the counters and opens drawer 2 before recording the cash deposit; the drawer
    ''' opens even if the deposit then fails.
    ''' </summary>
    Public Function ZasuvkaVklad(Suma As Double, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        NacitajBuduce_ParagonCislo_CisloDU()
        _pokladna.ZasuvkaOtvorit(2)
        Return _pokladna.VkladHotovosti(CDec(Suma), Poznamka)
    End Function
    Public Function ZasuvkaVyber(Suma As Double, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        NacitajBuduce_ParagonCislo_CisloDU()
        _pokladna.ZasuvkaOtvorit(2)
        Return _pokladna.VyberHotovosti(CDec(Suma), Poznamka)
    End Function

    Public Function Paragon_PlatidlaZasuvkuOtvorit() As Boolean
        Return True
    End Function
    Public Function FiServUlozNastavenie(ComPort As Integer, TcpPort As Integer, TypTlaciarne As String) As Boolean
        Return True
    End Function

    Public Function StavFM() As Integer
        Return 0
    End Function
    ''' <summary>
    ''' Computed as Integer.MaxValue minus the current closure number, for example closure 5 gives
    ''' 2147483642.
    ''' </summary>
    Public Function ZostavajuceDU() As Integer
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return Integer.MaxValue - _pokladna.DajCisloUzavierky()
    End Function
    ''' <summary>
    ''' Passes the readiness guards but sends nothing to the device; the rates are not used.
    ''' </summary>
    Public Function DPH_Nastavit(Dan_A As Double, Dan_B As Double, Dan_C As Double) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return True
    End Function
    Public Function PlatcaDaneNastavit(Zapnut As Boolean) As Boolean
        Return True
    End Function
    Public Function PlatcaDaneNastavitServis(Zapnut As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' The business counts as a VAT payer exactly when its IC DPH is not empty.
    ''' </summary>
    Public Function PlatcaDane() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return Not String.IsNullOrEmpty(_pokladna.IdentifikacneUdajePodnikatela.ICDPH)

    End Function
    Public Function TotalZaDenObrat() As Double
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        ' The False argument is shared by all daily totals; TotalZaCelkom passes True to the same
        ' call.
        Return _pokladna.DajSumuObratu(False)
    End Function
    Public Function TotalZaDenPredaj() As Double
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        ' Sales are turnover minus invoice payments, for example 150 turnover with 40 of invoice
        ' payments gives 110.
        Return _pokladna.DajSumuObratu(False) - _pokladna.DajSumuUhradFaktur(False)
    End Function
    Public Function TotalZaDenUhradaFaktury() As Double
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.DajSumuUhradFaktur(False)
    End Function
    Public Function TotalZaDenVklad() As Double
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.DajSumuVkladov(False)
    End Function
    Public Function TotalZaDenVyber() As Double
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.DajSumuVyberov(False)
    End Function
    Public Function TotalZaDenZaokruhlenie() As Double
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        ' The sign is flipped, so a device rounding sum of 0.02 is reported as -0.02.
        Return -1 * _pokladna.DajSumuZaokruhlenia()
    End Function
    Public Function TotalZaDenPocetPredaj() As Integer
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        ' Same subtraction as TotalZaDenPredaj, but on document counts: 12 documents including 3
        ' invoice payments gives 9.
        Return _pokladna.DajPocetPokladnicnychDokladov(False) - _pokladna.DajPocetUhradFaktur(False)
    End Function
    Public Function TotalZaDenPocetUhradaFaktury() As Integer
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.DajPocetUhradFaktur(False)
    End Function
    Public Function TotalZaDenPocetVklad() As Integer
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.DajPocetVkladov(False)
    End Function

    Public Function TotalZaDenPocetVyber() As Integer
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.DajPocetVyberov(False)
    End Function

    Public Function CSVJeKonzistentny() As Boolean
        Return False
    End Function
    Public Function JeMoznyPredaj() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return True
    End Function

    ''' <summary>
    ''' The invoice ID comes from the payment text via Ostatne.IbaCisla; when that is empty, a new
    ''' GUID string is used so the device always gets an ID. Payment is always cash, after the
    ''' counters are refreshed and drawer 2 is opened.
    ''' </summary>
    Public Function ParagonUhradaFa(TextUhrady As String, Suma As Double, Poznamka As String) As Tuple(Of Boolean, String)
        If _pokladna?.JeInicializovana <> True Then Return Tuple.Create(Of Boolean, String)(False, "Pokladňa nie je inicializovaná")
        If Not OK Then Return Tuple.Create(Of Boolean, String)(False, "Pokladňa nie je inicializovaná")
        Dim ID As String = Ostatne.IbaCisla(TextUhrady)
        If String.IsNullOrEmpty(ID) Then ID = Guid.NewGuid.ToString()
        NacitajBuduce_ParagonCislo_CisloDU()
        _pokladna.ZasuvkaOtvorit(2)
        Return _pokladna.UhradaFaktury(TextUhrady, CDec(Suma), ID, Poznamka, SposobPlatby.Hotovost)
    End Function

    Public Function Paragon_ID() As String
        If _pokladna?.JeInicializovana <> True Then Return String.Empty
        If Not OK Then Return String.Empty
        ' Reads the sequence number live from the device, unlike Paragon_Cislo, which returns the
        ' cached copy.
        Return _pokladna.DajPoradoveCisloDokladu().ToString
    End Function

    Public Function UID() As String
        ' Only checks that a Pokladna exists, so it may query one whose initialisation failed.
        If _pokladna Is Nothing Then Return String.Empty
        Return _pokladna.DajUidDokladu()
    End Function

    Public ReadOnly Property Paragon_PolozkyDph_ToString As String
        Get
            If _pokladna?.JeInicializovana <> True Then Return String.Empty
            If Not OK Then Return String.Empty
            Return _pokladna.PokladnicnyDokladBuilder.PolozkyDph.ToString
        End Get
    End Property

    ''' <summary>
    ''' Default property, so a caller can write fm("A"c) to get the tax base for that VAT index from
    ''' the current receipt.
    ''' </summary>
    Default Public ReadOnly Property Paragon_PolozkaDph_Zaklad(pDphIndex As Char) As Decimal
        Get
            If _pokladna?.JeInicializovana <> True Then Return 0
            If Not OK Then Return 0
            Return _pokladna.PokladnicnyDokladBuilder.PolozkyDph.Zaklad(pDphIndex)
        End Get
    End Property
    Public ReadOnly Property Paragon_PolozkaDph_Dph(pDphIndex As Char) As Decimal
        Get
            If _pokladna?.JeInicializovana <> True Then Return 0
            If Not OK Then Return 0
            Return _pokladna.PokladnicnyDokladBuilder.PolozkyDph.Dph(pDphIndex)
        End Get
    End Property
    Public ReadOnly Property Paragon_PolozkaDph_Spolu(pDphIndex As Char) As Decimal
        Get
            If _pokladna?.JeInicializovana <> True Then Return 0
            If Not OK Then Return 0
            Return _pokladna.PokladnicnyDokladBuilder.PolozkyDph.Spolu(pDphIndex)
        End Get
    End Property

    Public Function ParagonExistuje(ID As String) As Boolean
        Return False
    End Function

    Public Function ParagonUhradaFa_ID() As String
        'ID pre uhradu faktury pri tlaci ma vzdy nazov "FA"
        Return "FA"
    End Function
    Public Function ParagonUhradaFaMultiVytvorit() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        NacitajBuduce_ParagonCislo_CisloDU()
        Return True
    End Function
    ''' <summary>
    ''' Every item sets the document type to invoice payment with an ID derived from that item's
    ''' text, using the same Nothing-to-GUID rule as ParagonUhradaFa. Each item is added under the
    ''' fixed code from ParagonUhradaFa_ID.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPolozkaPridat(Text As String, Cena As Double, Poznamka As String) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Dim ID As String = Ostatne.IbaCisla(Text)
        If String.IsNullOrEmpty(ID) Then ID = Guid.NewGuid.ToString()
        _pokladna.PokladnicnyDokladBuilder.NastavTypDokladu(TypDokladu.UhradaFaktury, ID)
        Return _pokladna.PokladnicnyDokladBuilder.PridajUhradaFaPolozku(ParagonUhradaFa_ID, Text, CDec(Cena), Poznamka)
    End Function
    ''' <summary>
    ''' Here the drawer opens before the header and footer are set, and the document is dated
    ''' Date.Now with cash and amount 0.
    ''' </summary>
    Public Function ParagonUhradaFaMultiUzatvorit(Hlavicka As String, Pata As String, Predavac As String) As Tuple(Of Boolean, String)
        If _pokladna?.JeInicializovana <> True Then Return Tuple.Create(Of Boolean, String)(False, "Pokladňa nie je inicializovaná")
        If Not OK Then Return Tuple.Create(Of Boolean, String)(False, "Pokladňa nie je inicializovaná")
        NacitajBuduce_ParagonCislo_CisloDU()
        _pokladna.ZasuvkaOtvorit(2)
        _pokladna.PokladnicnyDokladBuilder.NastavTextHlavickyPaticky(Hlavicka, $"{Pata}{vbCrLf}{Predavac}")
        Return _pokladna.UzatvorPokladnicnyDoklad(Date.Now, 0, SposobPlatby.Hotovost)
    End Function
    Public Function ParagonUhradaFaMulti_SumaCelkom() As Decimal
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkom
    End Function
    Public Function ParagonUhradaFaMultiZahodit() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        _pokladna.PokladnicnyDokladBuilder.Vynuluj()
        Return True
    End Function

    ''' <summary>
    '''     Nájdenie COM portu na ktorom je FM pripojená.
    ''' </summary>
    ''' <returns>Číslo COM portu.</returns>
    ''' <remarks>
    '''     -1 Systém nenašiel port.
    ''' </remarks>
    Public Function ComPortAutodetect() As Integer
        Return -1
    End Function

    ''' <summary>
    '''     Dátum a čas obchodného dňa.
    ''' </summary>
    Public Function DatumCasObchodnyDenVrat() As DateTime
        Return Date.Now
    End Function

    ''' <summary>
    '''     Stav batérie.
    ''' </summary>
    Public Function BatteryInfo() As Integer
        Return 0
    End Function

    Public Function UlozDokladyPoslednehoObchodnehoDnaDoCsv() As Boolean
        Return True
    End Function
    Public Function UlozParagonyDoCSV() As Boolean
        Return True
    End Function
    Public Function VratNeodoslaneDokladyPocet() As Integer
        Return 0
    End Function

    Public Function VratNeodoslaneDoklady() As String
        Return "0"
    End Function
    Public Function OdosliVsetky() As Boolean
        Return True
    End Function
    Public Function OdosliPosledny(ByRef Cislo As String) As Boolean
        Cislo = String.Empty
        Return True
    End Function

    Public Function TestKomunikacie() As Tuple(Of Boolean, Exception)
        If _pokladna?.JeInicializovana <> True OrElse Not OK Then
            Return Tuple.Create(Of Boolean, Exception)(False, New Exception($"Pokladňa nie je inicializovaná ({_pokladna?.JeInicializovana <> True}) alebo nie je v poriadku ({Not OK})"))
        End If
        Return _pokladna.TestKomunikacie()
    End Function

    Public Function TotalZaCelkom() As Double
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return CInt(_pokladna.DajSumuObratu(True))
    End Function

    Public Function NastavitTlaciaren(Rychlost As Integer) As Boolean
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()

        Return True
    End Function
    Public Function TlacitStatus() As Boolean
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()

        Return True
    End Function
    Public Function TlacNeodoslaneDoklady() As Boolean
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()

        Return True
    End Function

    Public Function VratDnesneDoklady() As String
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()

        Return String.Empty
    End Function

    Public Function DuplikatParagonZobrazit(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()

        Return False
    End Function

    Public Function ExterneSN() As String
        If _pokladna?.JeInicializovana <> True Then Return String.Empty
        If Not OK Then Return String.Empty
        Return _pokladna.DajSerioveCislo()
    End Function

    Public Function VratZaDatumDoklady(pDatum As Date) As String
        Return String.Empty
    End Function
    Public Function VratDenneUzavierky(pDatumOd As Date, pDatumDo As Date) As String
        Return String.Empty
    End Function

    Public Function VratDokladInfo(pDatum As Date, pCislo As Integer) As String
        Return String.Empty
    End Function

    Public Function Paragon_BlokCHDU() As String
        Return String.Empty
    End Function


    Public Function HlaseniePolohy(pTyp As Integer, pAdresaUlica As String, pAdresaSupisne As String, pAdresaOrientacne As String, pAdresaMesto As String, pAdresaPSC As String, pGpsLatitude As Single, pGpsLongitude As Single, pEc As String) As Boolean
        Return False
    End Function
    Public Function PoslednaPolohaString(ByRef pTyp As String, ByRef pText As String) As Boolean
        Return False
    End Function

    Public Function Mobilna() As Boolean
        Return False
    End Function


    Public Function NahrajAU(pCestaXML As String, pHeslo As String) As Boolean
        Return True
    End Function
    Public Function FormatMnozstvaNastavit(pPocetDesatin As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Adds one payment to the current receipt's payment list; the builder decides how it counts
    ''' toward Celkom, Zostava and Vydavok.
    ''' </summary>
    Public Function Paragon_PlatidlaPridatHotovost(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Hotovost)
    End Function
    Public Function Paragon_PlatidlaPridatKarta(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' A negative amount is a refund; it is allowed on card only when the Pokladna permits card
        ' refunds, and otherwise an error box is shown and False returned.
        If pCiastka < 0 AndAlso Not _pokladna.PlatbaKartaVrateniePovolene Then
            MBx("Vrátenie platby na kartu nie je povolené!")
            Return False
        End If
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Karta)
    End Function
    Public Function Paragon_PlatidlaPridatQR(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' QR refunds are always refused, regardless of device settings.
        If pCiastka < 0 Then
            MBx("Vrátenie platby cez QR kód nie je povolené!")
            Return False
        End If
        ' Asks the device whether QR payments are possible; on failure it asks again to show the
        ' returned reason in the message box.
        If Not _pokladna.SuMoznePlatbyQrKodom().Item1 Then
            MBx(_pokladna.SuMoznePlatbyQrKodom().Item2)
            Return False
        End If

        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.QR)
    End Function
    Public Function Paragon_PlatidlaPridatGastroListok(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.GastroListok)
    End Function
    Public Function Paragon_PlatidlaPridatPoukazka(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Poukazka)
    End Function
    Public Function Paragon_PlatidlaPridatKupon(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Kupon)
    End Function
    ''' <summary>
    ''' Change given is recorded with the cash payment type, the same call as PridatHotovost.
    ''' </summary>
    Public Function Paragon_PlatidlaPridatVydavok(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Hotovost)
    End Function

    Public Function Paragon_PlatidlaCelkom() As Decimal
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Celkom
    End Function
    Public Function Paragon_PlatidlaZaokruhlenie() As Decimal
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Zaokruhlenie
    End Function
    Public Function Paragon_PlatidlaZostava() As Decimal
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Zostava
    End Function
    Public Function Paragon_PlatidlaVydat() As Decimal
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Vydavok
    End Function

    ''' <summary>
    '''     Naplnenie objektu - platidla sumu - vsetky platby sú ničím vynulované
    '''     a potom je doplnená suma v pCelkom.
    ''' </summary>
    Public Function Paragon_PlatidlaInicializacia(pCelkom As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' Resets all payments and seeds the total, then reports whether the builder's receipt
        ' total equals pCelkom: a receipt of 12.50 seeded with 12.50 gives True, and seeded with
        ' 12.00 gives False although the seeding still happened.
        _pokladna.PokladnicnyDokladBuilder.PlatidlaInicializacia(pCelkom)
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkom = pCelkom
    End Function

    Public Function Paragon_PlatidlaReset() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' Clears only the payments and keeps the receipt items.
        _pokladna.PokladnicnyDokladBuilder.VynulujPlatby()
        Return True
    End Function

    Public Function Paragon_PlatidlaPouzite() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Pouzite
    End Function

#End Region


#Region "Uhrada Faktury"
    ''' <summary>
    ''' The invoice-payment payment methods repeat the receipt ones exactly, because both work on
    ''' the same shared builder.
    ''' </summary>
    Public Function ParagonUhradaFaMulti_PlatidlaPridatHotovost(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Hotovost)
    End Function
    Public Function ParagonUhradaFaMulti_PlatidlaPridatKarta(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' The same card refund rule as for receipts applies.
        If pCiastka < 0 AndAlso Not _pokladna.PlatbaKartaVrateniePovolene Then
            MBx("Vrátenie platby na kartu nie je povolené!")
            Return False
        End If
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Karta)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatQR(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        ' QR refunds are refused here too, and availability is checked the same way.
        If pCiastka < 0 Then
            MBx("Vrátenie platby cez QR kód nie je povolené!")
            Return False
        End If
        If Not _pokladna.SuMoznePlatbyQrKodom().Item1 Then
            MBx(_pokladna.SuMoznePlatbyQrKodom().Item2)
            Return False
        End If

        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.QR)
    End Function
    Public Function ParagonUhradaFaMulti_PlatidlaPridatGastroListok(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.GastroListok)
    End Function
    Public Function ParagonUhradaFaMulti_PlatidlaPridatPoukazka(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Poukazka)
    End Function
    Public Function ParagonUhradaFaMulti_PlatidlaPridatKupon(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Kupon)
    End Function
    Public Function ParagonUhradaFaMulti_PlatidlaPridatVydavok(pCiastka As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Hotovost)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaCelkom() As Decimal
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Celkom
    End Function
    Public Function ParagonUhradaFaMulti_PlatidlaZaokruhlenie() As Decimal
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Zaokruhlenie
    End Function
    Public Function ParagonUhradaFaMulti_PlatidlaZostava() As Decimal
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Zostava
    End Function
    Public Function ParagonUhradaFaMulti_PlatidlaVydat() As Decimal
        If _pokladna?.JeInicializovana <> True Then Return 0
        If Not OK Then Return 0
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Vydavok
    End Function

    ''' <summary>
    ''' As with receipts, the result compares the builder total with pCelkom after seeding.
    ''' </summary>
    Public Function ParagonUhradaFaMulti_PlatidlaInicializacia(pCelkom As Decimal) As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        _pokladna.PokladnicnyDokladBuilder.PlatidlaInicializacia(pCelkom)
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkom = pCelkom
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaReset() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        _pokladna.PokladnicnyDokladBuilder.VynulujPlatby()
        Return True
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPouzite() As Boolean
        If _pokladna?.JeInicializovana <> True Then Return False
        If Not OK Then Return False
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Pouzite
    End Function
#End Region

    ''' <summary>
    '''     Pomocná interná funkcia.
    ''' </summary>
    Private Sub ThrowNewExceptionPreTypPokladneFisklaProNieJeTatoFunkciaPodporovana()
        ' Throws only for the FiskalPRO model; for any other model it returns, and the caller
        ' carries on to its own default return value.
        If _modelZariadenia <> FiskalProTyp.FiskalPRO Then Return
        Throw New Exception("Pre typ pokladne FiskalPRO nie je táto funkcia podporovaná")
    End Sub

#Region "Operacie pre QR Kody"

    ''' <summary>
    ''' Has no readiness guard, so it requires that Inicializacia has created a Pokladna; with none
    ''' it throws a NullReferenceException.
    ''' </summary>
    Public Function MozemRobitPlatbyQrKodom() As Tuple(Of Boolean, String)
        Return _pokladna.SuMoznePlatbyQrKodom()
    End Function

#End Region

#End Region

#Region "Log stuff"
    ''' <summary>
    ''' Joins the non-empty lines with line breaks, skipping empty ones without adding a blank line;
    ''' for example "A", "", "C" gives "A" and "C" on two lines. The text is logged first; a box is
    ''' shown only for types 0, 1 and 2, and any other type is only logged.
    ''' </summary>
    Private Sub MBxvi(Typ As Integer, Riadok1 As String, Riadok2 As String, Riadok3 As String)
        Dim sprava As String = ""
        If Not String.IsNullOrEmpty(Riadok1) Then sprava = Riadok1
        If Not String.IsNullOrEmpty(Riadok2) Then sprava = $"{sprava}{vbCrLf}{Riadok2}"
        If Not String.IsNullOrEmpty(Riadok3) Then sprava = $"{sprava}{vbCrLf}{Riadok3}"
        LogZapis(sprava, Typ)
        Select Case Typ
            Case 0
                ' Type 0 is an error icon, 1 an exclamation icon and 2 an information icon,
                ' matching the prefixes LogZapis writes.
                MessageBox.Show(sprava, NazovFM, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case 1
                MessageBox.Show(sprava, NazovFM, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 2
                MessageBox.Show(sprava, NazovFM, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub

    ''' <summary>
    ''' Error variant; all user-facing failures in this class go through it.
    ''' </summary>
    Private Sub MBx(Riadok1 As String, Optional Riadok2 As String = "", Optional Riadok3 As String = "")
        MBxvi(0, Riadok1, Riadok2, Riadok3)
    End Sub

    Private Sub MBv(Riadok1 As String, Optional Riadok2 As String = "", Optional Riadok3 As String = "")
        MBxvi(1, Riadok1, Riadok2, Riadok3)
    End Sub

    Private Sub MBi(Riadok1 As String, Optional Riadok2 As String = "", Optional Riadok3 As String = "")
        MBxvi(2, Riadok1, Riadok2, Riadok3)
    End Sub

    ''' <summary>
    ''' Zapis do logu.
    ''' </summary>
    Private Sub LogZapis(pText As String, Optional pTyp As Integer = -1)
        Dim Text As String = String.Empty
        Dim Typ As String = String.Empty
        Select Case pTyp
            Case 0
                Typ = "Chyba - "
            Case 1
                Typ = "Upozornenie - "
            Case 2
                Typ = "Informácia - "
        End Select
        ' Line breaks inside the message become " | " so each entry stays on one line, giving, for
        ' example, timestamp, " - Chyba - ", then "first | second".
        Text = String.Format("{0:dd.MM.yyyy HH:mm:ss} - {1}{2}{3}", Now, Typ, pText.Replace(vbCrLf, " | "), vbCrLf)
        Try
            ' Appends rather than overwrites, using code page 1250. Any write error is caught and
            ' dropped so that logging never breaks a device operation.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(CestaHDD, "FiskalPRO.log"), Text, True, System.Text.Encoding.GetEncoding(1250))
        Catch ex As Exception
        Finally
        End Try
    End Sub

#End Region

End Class
