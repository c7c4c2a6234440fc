' The BOWA driver's public calls: opening and probing the serial line, the receipt cycle, invoice
' payments, closings and saved copies, and the drawer, display, clock and state. Inicializacia
' sets _OK, and nearly every other call returns False while it is not set. ParagonVytvorit begins
' a receipt and creates a Paragon object that keeps a signed copy of each accepted line, so
' ParagonUzatvorit can pay its total; ParagonUzatvorit or ParagonZahodit then clear it. Every
' document call takes its row number from DalsiRiadok's shared counter. A library result of 0
' means success; any other value makes the method return False.
Imports System.IO

' Written from its callers (041 FiscalEcoSun*.vb, the BowaComm branches): the BOWA driver's public calls,
' over the printer library (FM.API.vb) and the driver's own helpers (CashIn, CashOut, CashDraverOpen,
' DisplayText, GetDateTime, SetDateTime, PrintXZReport, GetVariable ...).
Partial Public Class FM

    ''' <summary>Operation types of itemDiscount: a discount or a surcharge on the last line.</summary>
    Private Const OP_ZLAVA As Integer = 0
    ''' <summary>
    ''' Both operations go to _Pegas_ItemDiscount with a positive amount; only the Paragon copy
    ''' carries the sign, negative for a discount and positive for a surcharge.
    ''' </summary>
    Private Const OP_PRIRAZKA As Integer = 1
    ''' <summary>Payment numbers of the payment call: cash, card.</summary>
    Private Const PLATBA_HOTOVOST As Integer = 0
    ''' <summary>
    ''' The card number is chosen only in ParagonUzatvorit; both invoice payment paths always pay in
    ''' cash.
    ''' </summary>
    Private Const PLATBA_KARTA As Integer = 1

    ''' <summary>
    ''' The row counter shared by all documents; it starts at 0, so the first DalsiRiadok gives 1,
    ''' and nothing here resets it between documents.
    ''' </summary>
    Private _RadaDokladu As Integer
    ''' <summary>
    ''' The ID of the last receipt ended by ParagonUzatvorit, read by ParagonExistuje; it is held in
    ''' memory only, and its empty start value never matches because ParagonExistuje rejects empty
    ''' IDs.
    ''' </summary>
    Private _ParagonPoslednyID As String = String.Empty

    ''' <summary>
    ''' Only stores the settings; no port is opened until Inicializacia.
    ''' </summary>
    Public Sub New(ByVal CestaHDD As String, ByVal ComPortNumber As Integer, ByVal ComPortSpeed As Integer, ByVal IdPC As String, ByVal IdUzivatel As String, ByVal Zdielanie As Boolean)
        _CestaHDD = CestaHDD
        ' A trailing backslash is added so the "{0}Printer\..." paths join, e.g. "C:\Data" becomes
        ' "C:\Data\"; an empty path stays empty, so the saved copies are then looked up relative
        ' to the working folder.
        If Not String.IsNullOrEmpty(_CestaHDD) AndAlso Not _CestaHDD.EndsWith("\") Then _CestaHDD &= "\"
        prp_comPortNumber = ComPortNumber
        prp_comPortSpeed = ComPortSpeed
        _IdPC = IdPC
        _IdUzivatel = IdUzivatel
        _Zdielanie = Zdielanie
        _paragon_Design = 1
    End Sub

    ''' <summary>The next row number of a document (the library counts them 0 to 9).</summary>
    Private Function DalsiRiadok() As Integer
        ' The counter wraps after 9: (9 + 1) Mod 10 gives 0, then 1, 2 and so on.
        _RadaDokladu = (_RadaDokladu + 1) Mod 10
        Return _RadaDokladu
    End Function

    ''' <summary>Opens the serial line and reads the printer's identity; True when the printer answers.</summary>
    Public Function Inicializacia() As Boolean
        ' Both flags are cleared first, so any failed attempt leaves the driver not OK and its
        ' other calls refusing.
        _OK = False
        _Pripojene = False
        Try
            Dim cislo As Integer = _Pegas_OpenBaudRate("COM" & prp_comPortNumber.ToString(), prp_comPortSpeed)
            ' A negative result means the port did not open; a result above 255 makes CByte throw,
            ' which the Catch turns into False.
            If cislo < 0 Then Return False
            prp_deviceNumber = CByte(cislo)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Return False
        End Try
        ' The port counts as open (so Destroy will close it) before the F11 probe; when the probe
        ' gives Nothing, the method returns False with _Pripojene set but _OK not.
        prp_communicationIsOpen = True
        _Pripojene = True
        If GetVariable("F11") Is Nothing Then Return False
        ' The identity and the print width are read once here and kept for later calls.
        _Nastavenia = New Nastavenia()
        _Firmware = VratFirmware()
        _Protokol = VratProtokol()
        _SN = VratSN()
        _DKP = VratDKP()
        _IcDPH = VratIcDPH()
        _TypTlaciarne = VratTypTlaciarne()
        _SirkaTlace = PocetZnakovNaRiadok(String.Empty)
        ' The three sale switches are set on every successful initialisation; ParagonVytvorit, the
        ' returned containers and the invoice payments check them.
        _JeMoznyPredaj = True
        _JeMoznyPredajVratneObaly = True
        _JeMoznyPredajUhradaFa = True
        _OK = True
        Return True
    End Function

    Public Function Destroy() As Boolean
        Try
            ' The port is closed only when marked open, and any exception is only logged, so
            ' Destroy always clears the flags and returns True.
            If prp_communicationIsOpen Then _Pegas_Close()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
        prp_communicationIsOpen = False
        _Pripojene = False
        _OK = False
        Return True
    End Function

    ''' <summary>The first serial port (COM1 to COM16) where the printer answers, or 0.</summary>
    Public Function ComPortAutodetect() As Integer
        ' Each port from COM1 to COM16 is tried in turn, at the configured speed or 115200 when
        ' none is set.
        For port As Integer = 1 To 16
            Try
                Dim cislo As Integer = _Pegas_OpenBaudRate("COM" & port.ToString(), If(prp_comPortSpeed > 0, prp_comPortSpeed, 115200))
                If cislo >= 0 Then
                    prp_deviceNumber = CByte(cislo)
                    Dim odpoved = GetVariable("F11")
                    ' The port is closed after each probe, answered or not, so the driver is left
                    ' with no port open; Inicializacia opens prp_comPortNumber, so the port found
                    ' must be stored there first.
                    _Pegas_Close()
                    If odpoved IsNot Nothing Then Return port
                End If
            Catch ex As Exception
                Debug.WriteLine(ex.Message)
            End Try
        Next
        Return 0
    End Function

#Region " Paragon "
    ''' <summary>
    ''' Maps the VAT letter, in either case, to its rate; any other character, such as the "0" of
    ''' containers and invoice payments, gives rate 0. The Paragon object receives this function as
    ''' a delegate.
    ''' </summary>
    Private Function SadzbaDPH(ByVal p_DPH As Char) As Double
        Select Case Char.ToUpper(p_DPH)
            Case "A"c : Return _DPH_A
            Case "B"c : Return _DPH_B
            Case "C"c : Return _DPH_C
            Case Else : Return 0
        End Select
    End Function

    Public Function ParagonVytvorit() As Boolean
        ' Flags, printer test and preparation are checked in this order, and each failure returns
        ' before the library begins a receipt.
        If Not OK OrElse Not JeMoznyPredaj Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False
        If PrepareForParagonBegin() <> 0 Then Return False
        ' Cleared before the begin, so a failed receipt never reads as printed.
        _Paragon_VytlacenyOK = False
        If _Pegas_ParagonBegin(prp_deviceNumber, DalsiRiadok(), TT_SALE, 0, 0, 0, prp_graphicHeader) <> 0 Then Return False
        ' The Paragon object is created only after the library accepted the begin, so Paragon Is
        ' Nothing means no receipt is open; its ID is a GUID as 32 upper-case hex characters.
        _Paragon = New Paragon(Guid.NewGuid().ToString("N").ToUpper(), AddressOf SadzbaDPH)
        Return True
    End Function

    ''' <summary>
    ''' The line is copied into the Paragon only when the library returned 0, so SumaCelkom counts
    ''' only accepted lines; the library call runs first because it is evaluated as the argument.
    ''' </summary>
    Private Function PolozkaPoslana(ByVal p_Vysledok As Integer, ByVal p_Cena As Double, ByVal p_DPH As Char) As Boolean
        If p_Vysledok <> 0 Then Return False
        _Paragon.PolozkaPridat(p_Cena, p_DPH)
        Return True
    End Function

    Public Function ParagonPolozkaPridat(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        If Not OK OrElse Me.Paragon Is Nothing Then Return False
        ' Rounded half away from zero to cents, e.g. quantity 0.25 at 0.50 gives 0.125, rounded to
        ' 0.13.
        Dim cena As Double = Math.Round(Mnozstvo * JednotkovaCena, 2, MidpointRounding.AwayFromZero)
        Return PolozkaPoslana(_Pegas_ItemSale(prp_deviceNumber, DalsiRiadok(), Nazov, cena, DPH, Mnozstvo, JednotkovaCena, MJ), cena, DPH)
    End Function

    Public Function ParagonPolozkaPridatZlava(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        If Not OK OrElse Me.Paragon Is Nothing Then Return False
        ' Abs makes the sign of the input irrelevant, e.g. 1 at -2.50 still sends 2.50, and the
        ' Paragon copy gets -2.50.
        Dim cena As Double = Math.Abs(Math.Round(Mnozstvo * JednotkovaCena, 2, MidpointRounding.AwayFromZero))
        Return PolozkaPoslana(_Pegas_ItemDiscount(prp_deviceNumber, DalsiRiadok(), Nazov, OP_ZLAVA, cena, DPH), -cena, DPH)
    End Function

    Public Function ParagonPolozkaPridatPrirazka(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        If Not OK OrElse Me.Paragon Is Nothing Then Return False
        Dim cena As Double = Math.Abs(Math.Round(Mnozstvo * JednotkovaCena, 2, MidpointRounding.AwayFromZero))
        Return PolozkaPoslana(_Pegas_ItemDiscount(prp_deviceNumber, DalsiRiadok(), Nazov, OP_PRIRAZKA, cena, DPH), cena, DPH)
    End Function

    Public Function ParagonPolozkaPridatZapornaPolozka(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        If Not OK OrElse Me.Paragon Is Nothing Then Return False
        Dim cena As Double = Math.Abs(Math.Round(Mnozstvo * JednotkovaCena, 2, MidpointRounding.AwayFromZero))
        ' The printer gets the positive amount, quantity and unit price; only the Paragon copy is
        ' negative.
        Return PolozkaPoslana(_Pegas_ItemNegative(prp_deviceNumber, DalsiRiadok(), Nazov, cena, DPH, Math.Abs(Mnozstvo), Math.Abs(JednotkovaCena), MJ), -cena, DPH)
    End Function

    Public Function ParagonPolozkaPridatStorno(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        If Not OK OrElse Me.Paragon Is Nothing Then Return False
        Dim cena As Double = Math.Abs(Math.Round(Mnozstvo * JednotkovaCena, 2, MidpointRounding.AwayFromZero))
        ' Unlike the other lines, a void sends a negative amount and quantity with a positive unit
        ' price, e.g. 2 at 1.20 sends -2.40, -2 and 1.20.
        Return PolozkaPoslana(_Pegas_ItemVoid(prp_deviceNumber, DalsiRiadok(), Nazov, -cena, DPH, -Math.Abs(Mnozstvo), Math.Abs(JednotkovaCena), MJ), -cena, DPH)
    End Function

    Public Function ParagonPolozkaPridatOpravaPriBlokovani(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        ' A correction while blocking is sent exactly as a void.
        Return ParagonPolozkaPridatStorno(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
    End Function

    ''' <summary>A returned container: a return line without VAT.</summary>
    Public Function ParagonPolozkaPridatVratnyObal(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        ' Also refused when returned containers are not allowed.
        If Not OK OrElse Me.Paragon Is Nothing OrElse Not _JeMoznyPredajVratneObaly Then Return False
        Dim cena As Double = Math.Abs(Math.Round(Mnozstvo * JednotkovaCena, 2, MidpointRounding.AwayFromZero))
        ' VAT "0" gives rate 0 through SadzbaDPH; the Paragon copy is negative.
        Return PolozkaPoslana(_Pegas_ItemReturn(prp_deviceNumber, DalsiRiadok(), Nazov, cena, "0"c, Math.Abs(Mnozstvo), Math.Abs(JednotkovaCena), MJ), -cena, "0"c)
    End Function

    ''' <summary>Pays the receipt (cash, or card when SposobPlatby names a card) and ends it.</summary>
    Public Function ParagonUzatvorit(ByVal Hlavicka As String, ByVal Pata As String, ByVal Predavac As String, ByVal SumaPlatby As Double, ByVal SposobPlatby As String) As Boolean
        If Not OK OrElse Me.Paragon Is Nothing Then Return False
        ' Header and footer are sent only when given, and before the payment.
        If Not String.IsNullOrEmpty(Hlavicka) Then _Pegas_SetAdditionalHeader(prp_deviceNumber, Hlavicka)
        If Not String.IsNullOrEmpty(Pata) Then _Pegas_SetAdditionalFooter(prp_deviceNumber, Pata)
        Dim suma As Double = Math.Round(Me.Paragon.SumaCelkom, 2, MidpointRounding.AwayFromZero)
        ' Card when SposobPlatby starts with "K" or "k"; anything else, including an empty or
        ' missing value, pays cash.
        Dim platba As Integer = If(Not String.IsNullOrEmpty(SposobPlatby) AndAlso SposobPlatby.StartsWith("K", StringComparison.OrdinalIgnoreCase), PLATBA_KARTA, PLATBA_HOTOVOST)
        ' The tendered amount is SumaPlatby when positive, else the total, e.g. total 7.35 with
        ' SumaPlatby 10 tenders 10, with 0 tenders 7.35.
        If _Pegas_Payment(prp_deviceNumber, DalsiRiadok(), platba, suma, If(SumaPlatby > 0, SumaPlatby, suma), 1, Predavac) <> 0 Then Return False
        ' When payment or end fails, the Paragon is kept, so the caller can still call
        ' ParagonZahodit.
        If _Pegas_ParagonEnd(prp_deviceNumber, DalsiRiadok(), prp_graphicHeader) <> 0 Then Return False
        ' The last total and ID are recorded and the Paragon dropped only after the library ended
        ' the receipt.
        _ParagonPosledny_SumaCelkom = suma
        _ParagonPoslednyID = Me.Paragon.ID
        _Paragon_VytlacenyOK = True
        _Paragon = Nothing
        Return True
    End Function

    Public Function ParagonZahodit() As Boolean
        ' With no open receipt nothing is sent and the result is True.
        If Me.Paragon Is Nothing Then Return True
        Dim vysledok As Integer = _Pegas_DestroyParagon(prp_deviceNumber, DalsiRiadok(), "Doklad zrušený ...")
        ' The Paragon is dropped even when the cancel fails, so a second call returns True without
        ' contacting the printer.
        _Paragon = Nothing
        Return vysledok = 0
    End Function

    ''' <summary>Was the receipt of this ID printed (the last one) or is it being sold now?</summary>
    Public Function ParagonExistuje(ByVal p_Id As String) As Boolean
        If Not OK OrElse String.IsNullOrEmpty(p_Id) Then Return False
        ' Matches the last ended receipt or the one open now.
        Return p_Id = _ParagonPoslednyID OrElse (Me.Paragon IsNot Nothing AndAlso Me.Paragon.ID = p_Id)
    End Function
#End Region

#Region " Úhrady faktúr "
    ''' <summary>An invoice payment: one document of the invoice type with the payment as its line, paid in cash.</summary>
    Public Function ParagonUhradaFa(ByVal TextUhrady As String, ByVal Suma As Double, ByVal Poznamka As String) As Boolean
        If Not OK OrElse Not _JeMoznyPredajUhradaFa Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False
        If PrepareForParagonBegin() <> 0 Then Return False
        ' The drawer is opened before the document begins; its result is not checked.
        CashDraverOpen(1)
        ' The ID is set before the begin, so it changes even when printing fails.
        _ParagonUhradaFa_ID = Guid.NewGuid().ToString("N").ToUpper()
        If _Pegas_ParagonBegin(prp_deviceNumber, DalsiRiadok(), TT_INVOICE, 0, 0, 0, prp_graphicHeader) <> 0 Then Return False
        ' The payment is one line of VAT "0", quantity 1 and unit price equal to Suma; no Paragon
        ' copy is kept for it.
        If _Pegas_ItemSale(prp_deviceNumber, DalsiRiadok(), TextUhrady, Suma, "0"c, 1, Suma, String.Empty) <> 0 Then
            ' A failed line cancels the document; a failed payment or end below returns False
            ' without a cancel.
            _Pegas_DestroyParagon(prp_deviceNumber, DalsiRiadok(), "Doklad zrušený ...")
            Return False
        End If
        If _Pegas_Payment(prp_deviceNumber, DalsiRiadok(), PLATBA_HOTOVOST, Suma, Suma, 1, If(Poznamka, String.Empty)) <> 0 Then Return False
        Return _Pegas_ParagonEnd(prp_deviceNumber, DalsiRiadok(), prp_graphicHeader) = 0
    End Function

    Public Function ParagonUhradaFaMultiVytvorit() As Boolean
        If Not OK OrElse Not _JeMoznyPredajUhradaFa Then Return False
        ' A new collection replaces any earlier one that was not closed.
        _UhradaFaMulti = New UhradaFaMulti(Guid.NewGuid().ToString("N").ToUpper())
        Return True
    End Function

    Public Function ParagonUhradaFaMultiPolozkaPridat(ByVal Text As String, ByVal Cena As Double, ByVal Poznamka As String) As Boolean
        ' Needs ParagonUhradaFaMultiVytvorit first; there is no OK check, so lines can be
        ' collected while the printer is not ready.
        If Me.UhradaFaMulti Is Nothing Then Return False
        Me.UhradaFaMulti.PolozkaPridat(Text, Cena, Poznamka)
        Return True
    End Function

    ''' <summary>Prints the collected invoice payments as one invoice-type document, paid in cash.</summary>
    Public Function ParagonUhradaFaMultiUzatvorit(ByVal Hlavicka As String, ByVal Pata As String, ByVal Predavac As String) As Boolean
        ' An empty collection is refused before anything is sent.
        If Not OK OrElse Me.UhradaFaMulti Is Nothing OrElse Me.UhradaFaMulti.Polozky.Count = 0 Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False
        If PrepareForParagonBegin() <> 0 Then Return False
        CashDraverOpen(1)
        If Not String.IsNullOrEmpty(Hlavicka) Then _Pegas_SetAdditionalHeader(prp_deviceNumber, Hlavicka)
        If Not String.IsNullOrEmpty(Pata) Then _Pegas_SetAdditionalFooter(prp_deviceNumber, Pata)
        If _Pegas_ParagonBegin(prp_deviceNumber, DalsiRiadok(), TT_INVOICE, 0, 0, 0, prp_graphicHeader) <> 0 Then Return False
        For Each p In Me.UhradaFaMulti.Polozky
            If _Pegas_ItemSale(prp_deviceNumber, DalsiRiadok(), p.Text, p.Cena, "0"c, 1, p.Cena, String.Empty) <> 0 Then
                _Pegas_DestroyParagon(prp_deviceNumber, DalsiRiadok(), "Doklad zrušený ...")
                Return False
            End If
        Next
        ' The total is the plain sum of the collected prices, without rounding.
        Dim suma As Double = Me.UhradaFaMulti.SumaCelkom
        If _Pegas_Payment(prp_deviceNumber, DalsiRiadok(), PLATBA_HOTOVOST, suma, suma, 1, If(Predavac, String.Empty)) <> 0 Then Return False
        If _Pegas_ParagonEnd(prp_deviceNumber, DalsiRiadok(), prp_graphicHeader) <> 0 Then Return False
        ' The ID is recorded and the collection dropped only after the document ended; on any
        ' failure the collection stays for another try.
        _ParagonUhradaFa_ID = Me.UhradaFaMulti.ID
        _UhradaFaMulti = Nothing
        Return True
    End Function

    Public Function ParagonUhradaFaMultiZahodit() As Boolean
        ' Nothing is sent to the printer before ParagonUzatvorit, so dropping the collection needs
        ' no cancel.
        _UhradaFaMulti = Nothing
        Return True
    End Function
#End Region

#Region " Uzávierky, duplikáty "
    ''' <summary>
    ''' Prints the X or Z report, then the note; the note is printed only when the report succeeded,
    ''' and its result becomes the result.
    ''' </summary>
    Private Function Uzavierka(ByVal p_Typ As String, ByVal p_Poznamka As String) As Boolean
        If Not OK Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False
        If PrintXZReport(p_Typ) <> 0 Then Return False
        If Not String.IsNullOrEmpty(p_Poznamka) Then Return PrintNonFiscalReceipt(p_Poznamka)
        Return True
    End Function

    Public Function UzavierkaDenna(ByVal p_Poznamka As String) As Boolean
        Return Uzavierka("Z", p_Poznamka)
    End Function

    Public Function UzavierkaDennaPriebezna(ByVal p_Poznamka As String) As Boolean
        Return Uzavierka("X", p_Poznamka)
    End Function

    ''' <summary>The saved text copy of a receipt (Printer\year\month\day\number.txt under CestaHDD), or an empty string.</summary>
    Public Function DuplikatParagonObsahSuboru(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer) As String
        ' Year with 4 digits, month and day with 2, number with 4, e.g. Cislo 12 gives "0012.txt".
        Dim subor As String = String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}.txt", CestaHDD, Rok, Mesiac, Den, Cislo)
        If Not File.Exists(subor) Then Return String.Empty
        ' Read in code page 1250, the one Ostatne.StrToFile writes in.
        Return File.ReadAllText(subor, System.Text.Encoding.GetEncoding(1250))
    End Function

    ''' <summary>Prints the saved copy of a receipt as non-fiscal text.</summary>
    Public Function DuplikatParagon(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer) As Boolean
        If Not OK Then Return False
        Dim obsah As String = DuplikatParagonObsahSuboru(Rok, Mesiac, Den, Cislo)
        ' A missing or empty copy gives False with nothing printed.
        If String.IsNullOrEmpty(obsah) Then Return False
        Return PrintNonFiscalReceipt(obsah)
    End Function

    ''' <summary>The printer's journal keeps no other copy than the saved text one, so this prints that.</summary>
    Public Function DuplikatParagonJournal(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer) As Boolean
        Return DuplikatParagon(Rok, Mesiac, Den, Cislo)
    End Function

    ''' <summary>Prints the saved copy of a daily closing (Printer\year\DU_number.txt).</summary>
    Public Function DuplikatDennaUzavierka(ByVal Rok As Integer, ByVal Cislo As Integer) As Boolean
        If Not OK Then Return False
        Dim subor As String = String.Format("{0}Printer\{1:0000}\DU_{2:0000}.txt", CestaHDD, Rok, Cislo)
        ' A missing copy gives False with nothing printed.
        If Not File.Exists(subor) Then Return False
        Return PrintNonFiscalReceipt(File.ReadAllText(subor, System.Text.Encoding.GetEncoding(1250)))
    End Function

    ''' <summary>This driver keeps no binary journal of the business day: the list stays empty.</summary>
    Public Function VratParagonyPoslednehoObchodnehoDna(ByRef p_Zoznam As List(Of ObneDor.FiscalModul.KasoTaxIS.BinaryJournalItem)) As Boolean
        ' Each call gives a new empty list and False.
        p_Zoznam = New List(Of ObneDor.FiscalModul.KasoTaxIS.BinaryJournalItem)
        Return False
    End Function
#End Region

#Region " Zásuvka, displej, dátum, stav "
    Public Function ZasuvkaOtvorit(ByVal p_CisloZasuvky As Integer) As Boolean
        If Not OK Then Return False
        Return CashDraverOpen(p_CisloZasuvky) = 0
    End Function

    Public Function ZasuvkaVklad(ByVal p_Suma As Double, ByVal p_Poznamka As String) As Boolean
        ' Zero or negative amounts are refused before the printer test.
        If Not OK OrElse p_Suma <= 0 Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False
        ' The drawer is opened before the cash movement, and its result is not checked.
        CashDraverOpen(1)
        Return CashIn(CDec(p_Suma), p_Poznamka) = 0
    End Function

    Public Function ZasuvkaVyber(ByVal p_Suma As Double, ByVal p_Poznamka As String) As Boolean
        If Not OK OrElse p_Suma <= 0 Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False
        CashDraverOpen(1)
        Return CashOut(CDec(p_Suma), p_Poznamka) = 0
    End Function

    Public Function LCDTextVymazat() As Boolean
        If Not OK Then Return False
        Return ClearDisplay() = 0
    End Function

    Public Function LCDText(ByVal p_Riadok1 As String, ByVal p_Riadok2 As String) As Boolean
        If Not OK Then Return False
        Return DisplayText(p_Riadok1, p_Riadok2) = 0
    End Function

    Public Function LCDDatumCas() As Boolean
        If Not OK Then Return False
        ' Shows the PC's clock, not the printer's.
        Return DisplayText(Format(Now, "dd.MM.yyyy"), Format(Now, "HH:mm")) = 0
    End Function

    Public Function DatumCasVrat() As Date
        Dim datum As Date
        ' No OK check here; a failed read gives Date.MinValue.
        If Not GetDate(eDatumTyp.Aktualny, datum) Then Return Date.MinValue
        Return datum
    End Function

    Public Function DatumCasObchodnyDenVrat() As Date
        Dim datum As Date
        If Not GetDate(eDatumTyp.ZaciatokObchodnehoDna, datum) Then Return Date.MinValue
        Return datum
    End Function

    ''' <summary>Sets the printer's clock from yyyyMMddHHmmss.</summary>
    Public Function DatumCasNastav(ByVal p_YYYYMMDDHHMMSS As String) As Boolean
        If Not OK Then Return False
        ' The text is passed on without any check of its format.
        Return SetDateTime(p_YYYYMMDDHHMMSS) = 0
    End Function

    Public Function Beep() As Boolean
        If Not OK Then Return False
        Return ImmediatelySound() = 0
    End Function

    Public Function Reset() As Boolean
        If Not OK Then Return False
        Return ResetFiscalPrinter() = 0
    End Function

    ''' <summary>The printer's state as text (e.g. "S1 (Otvorenie predajného dňa) ...").</summary>
    Public Function Stav() As String
        Dim stavCislo As Integer
        ' An empty string when the state cannot be read.
        If GetFiscalPrinterState(stavCislo) <> 0 Then Return String.Empty
        Return GetFiscalStatusText(stavCislo)
    End Function

    ''' <summary>The fiscal memory's state number, or -1 when it cannot be read.</summary>
    Public Function StavFM() As Integer
        Dim stavFMCislo As Integer
        If GetFiscalState(stavFMCislo) <> 0 Then Return -1
        Return stavFMCislo
    End Function

    ''' <summary>How many daily closings the fiscal memory still takes, or -1 when it cannot be read.</summary>
    Public Function ZostavajuceDU() As Integer
        Dim zostava As Integer
        If GetRemainingFiscalMemory(zostava) <> 0 Then Return -1
        Return zostava
    End Function
#End Region
End Class
