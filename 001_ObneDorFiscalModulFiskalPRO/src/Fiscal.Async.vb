' Wraps an asynchronous fiscal printer service into the cash-register operations of Pokladna:
' initialization, receipts, invoice payments, cash deposits and withdrawals, closures, free-text
' printing and device location settings. Several operations first call DajStatusAsync, which reads
' the eKasa state and printer status and may show a dialog. They then send a fixed command
' sequence: set a UID, open a transaction, add lines, total, pay and close. UzatvorTransakciuAsync
' ends each such sequence and can shut the connection when the license query fails.
' InicializujAsync has to succeed first, because it creates the identification data and the
' receipt builder and sets the QR, card-refund and external-printer fields that later calls read.
Imports System.Threading
Imports Platidla
Imports ObneDor.FiscalModul.FiskalPRO.Data
Imports ObneDor.FiscalModul.FiskalPRO.Extensions
Imports ObneDor.FiskalPRO
Imports ObneDor.FiskalPRO.Models
Imports System.Threading.Tasks
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Partial Public Class Pokladna
    ''' <summary>
    ''' Each member's value is a device location number. LokaciaNastavAsync and LokaciaKontrolaAsync
    ''' pass it to the service as Short. InicializujAsync reads ICO, DIC, IcDPH, Model and Tlaciaren
    ''' by the same numbers, written there as literals.
    ''' </summary>
    Public Enum eLokacia As Integer
        ' Tlačiareň - povolenie
        Nedefinovana = 0
        Tlaciaren = 6284
        ExternaTlaciarenPort = 6286
        ExternaTlaciarenTyp = 6459
        UzavierkaAutomaticka = 6346
        ICO = 6387
        DIC = 6302
        IcDPH = 6454
        Model = 6428
        PlatobnaTransakcia = 6466 ' Tlačiť doklad 0 - Nikdy 1 - Iba pri chybe tlače QR - 2 - vždy
        ZasuvkaResetPoUzavierke = 6467 ' 0 - vypnutá, 1 - zapnutá

    End Enum
    ''' <summary>
    ''' Result of VytvorUzavierkuAsync: OK tells whether it succeeded, and Chyba keeps the caught
    ''' exception, which stays Nothing on success.
    ''' </summary>
    Public Class AsyncVysledok
        Public Property OK As Boolean
        Public Property Chyba As Exception

        ''' <summary>
        ''' Gives the stored exception's message, or an empty string when there is none, so callers
        ''' can copy it into an error text without a null check.
        ''' </summary>
        Public ReadOnly Property ChybaPopis As String
            Get
                Dim ChybaText As String = String.Empty
                If Chyba Is Nothing Then
                    Return String.Empty
                Else
                    ChybaText = Chyba.Message
                    Return ChybaText
                End If
            End Get
        End Property

        Private Function VratErrorPopis(pKod As Integer) As String
            Dim popisy As New Dictionary(Of Integer, String) From {
                {1, "Paper out"},
                {2, "Paper error"},
                {3, "FM error"},
                {4, "Chyba komunikácie"},
                {5, "Zrušený posledný doklad"},
                {6, "OK"},
                {7, "Je treba urobiť Z report"},
                {8, "Je treba otvoriť deň"},
                {10, "Chyba pri nastavení času"},
                {11, "Čas už bol nastavený"},
                {12, "Príkaz nie je povolený"},
                {13, "Chyba príkazu master reset"},
                {14, "Iba jeden Z report za deň"},
                {15, "Chyba platby"},
                {20, "Chyba fiskalizácie"}
            }
            If popisy.ContainsKey(pKod) Then
                Return popisy(pKod)
            Else
                Return "Neznámy kód chyby"
            End If
        End Function

        Private Function VratErrorKod(pChyba As String) As Integer
            Dim pattern As New Regex("Code: (\d+)")
            Dim zhoda As Match = pattern.Match(pChyba)
            If zhoda.Success AndAlso zhoda.Groups.Count > 1 Then
                Return Integer.Parse(zhoda.Groups(1).Value)
            Else
                Return 0
            End If
        End Function

    End Class


#Region "Public API"

    ''' <summary>
    ''' Connects to the device and prepares the register, in an order where later steps read what
    ''' earlier ones set. Returns False when Open fails, when the status check fails, when location
    ''' settings had to be corrected, or on any exception. The Android model needs org, and the
    ''' exception thrown without it is caught here and turned into False.
    ''' </summary>
    Public Async Function InicializujAsync(Optional cancellationToken As CancellationToken = Nothing, Optional org As IdentifikacneUdajePodnikatela = Nothing) As Task(Of Boolean)
        Try
            Dim VysledekOtvorenia As String = String.Empty
            ' Open reports its error text through VysledekOtvorenia, which is shown in a dialog
            ' below when it is not empty.
            Dim open = _fiskalProService.Open(VysledekOtvorenia)
            If open = True Then
                ' akChybaZakazPredaj False keeps missing paper, a pending daily closure or
                ' training mode from failing the start, and inicializacia True makes sure their
                ' message is still shown.
                open = Await DajStatusAsync(False, cancellationToken, True)
                If open Then
                    Dim ico As String = String.Empty
                    Dim dic As String = String.Empty
                    Dim icDph As String = String.Empty
                    Dim model as string = string.Empty
                    Dim tlaciarenType as string = string.Empty

                    ' The T6 model reads identification numbers, model and printer type from its
                    ' own locations. The Android model takes the numbers from org and leaves model
                    ' and printer type empty.
                    If _model = FiskalProTyp.T6 Then
                        ico = Await _fiskalProService.FrLocAsync(6387, cancellationToken)
                        dic = Await _fiskalProService.FrLocAsync(6302, cancellationToken)
                        icDph = Await _fiskalProService.FrLocAsync(6454, cancellationToken)
                        model = Await _fiskalProService.FrLocAsync(6428, cancellationToken)
                        tlaciarenType = Await _fiskalProService.FrLocAsync(6284, cancellationToken)
                    ElseIf _model = FiskalProTyp.Android Then
                        If org Is Nothing Then
                            Throw New Exception("Fiscal.FiskalPRO - inicializácia nemá potrebné parametre")
                        End If

                        ico = org.ICO
                        dic = org.DIC
                        icDph = org.ICDPH
                    End If

                    ' For both models the server address comes from the device and completes the
                    ' identification data.
                    Dim serverUrl = Await _fiskalProService.FrDpkAsync(cancellationToken)

                    _identifikacneUdajePodnikatela = New IdentifikacneUdajePodnikatela(ico, dic, icDph, serverUrl)
                    ' Once both this and the identification data exist, JeInicializovana can
                    ' report True, provided _licenciaDph2025 is still set.
                    _pokladnicnyDokladBuilder = New PokladnicnyDokladBuilder(Me)

                    Dim frInfo = Await _fiskalProService.FrInfoAsync(cancellationToken)
                    ' The version must be stored before the QR checks, because
                    ' SuMoznePlatbyQrKodom_JeOkVerzia compares it with a minimum. If CInt cannot
                    ' convert the value, the exception ends initialization with False.
                    VerziaFiskalPro = CInt(frInfo.VerzeFiskalPro)
                    PlatbaQrKodPovolene = SuMoznePlatbyQrKodom_JeOkVerzia()

                    ' The device is asked whether QR payments are switched on only after the
                    ' version check passes. Either way the tuple keeps a reason text when QR is
                    ' not allowed.
                    If (PlatbaQrKodPovolene.Item1) then
                        PlatbaQrKodPovolene = SuMoznePlatbyQrKodom_SuZapnuteVZariadeni()
                    End if

                    ' Card refunds and the external printer are read only on the T6 model. The
                    ' printer counts as external when the Tlaciaren location holds "3".
                    PlatbaKartaVrateniePovolene = If(_model = FiskalProTyp.T6, Await _fiskalProService.FrCardRetInfo(cancellationToken), False)
                    TlaciarenExterna = If(_model = FiskalProTyp.T6, tlaciarenType = "3", False)
                    ' AK SU Nastavenia lokacii na platne hodnoty, ak nie, tak ich opravi
                    Dim lokaciaMsgChyba As String = If(_model = FiskalProTyp.T6, Await LokacieKontrolaAsync(cancellationToken), String.Empty)
                    ' The location corrections have already been written to the device before this
                    ' dialog. Initialization reports False even though the identification data and
                    ' builder are already set.
                    If(Not String.IsNullOrEmpty(lokaciaMsgChyba)) then
                        Dialog.ZobrazSpravu($"Nastavenia lokácií boli automaticky opravené!{vbCrLf}{vbCrLf}{lokaciaMsgChyba}{vbCrLf}{vbCrLf}Prosím, vypnite aplikáciu a reštartujte zariadenie FiskalPRO!", MessageBoxIcon.Exclamation)
                        Return False
                    end if
                End If
            Else
                ' Only a failed Open reaches this branch, and no dialog appears when Open gave no
                ' text.
                If(Not String.IsNullOrEmpty(VysledekOtvorenia)) Then Dialog.ZobrazSpravu($"Nie je možné sa pripojiť K fiškálnej tlačiarni!{vbCrLf}{vbCrLf}{VysledekOtvorenia}", MessageBoxIcon.Error)
            End If

            Return open
        Catch ex As Exception
            ' Any failure, including a missing org on Android, ends as False, and its message goes
            ' only to debug output.
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Vráti sériové číslo pokladnice
    ''' </summary>
    Public Async Function DajSerioveCisloAsync(Optional cancellationToken As CancellationToken = Nothing) As Task(Of String)
        Try
            ' Reads the device info and returns its serial number, or an empty string on failure.
            Dim frInfo = Await _fiskalProService.FrInfoAsync(cancellationToken)
            Return frInfo.SerialNumber
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Vráti aktuálny dátum/čas
    ''' </summary>
    Public Async Function DajAktualnyCasAsync(Optional cancellationToken As CancellationToken = Nothing) As Task(Of Date)
        Try
            ' Returning Date.MinValue on failure lets callers tell a failed read from a real
            ' device time.
            Return Await _fiskalProService.FrRtcAsync(cancellationToken)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return Date.MinValue
        End Try
    End Function

    ''' <summary>
    ''' Sends date and time as six separate commands, each a fixed prefix followed by the number
    ''' without padding. For example, hour 9 and minute 7 go as FSRTCH9 and FSRTCI7. A failure
    ''' midway leaves the earlier parts already set on the device and returns False.
    ''' </summary>
    Public Async Function NastavDatumCasAsync(aDateTime As Date, Optional cancellationToken As CancellationToken = Nothing) As Task(Of Boolean)
        Try
            Await _fiskalProService.SendDataAsync($"FSRTCD{aDateTime.Day}", False, cancellationToken)
            Await _fiskalProService.SendDataAsync($"FSRTCM{aDateTime.Month}", False, cancellationToken)
            Await _fiskalProService.SendDataAsync($"FSRTCY{aDateTime.Year}", False, cancellationToken)
            Await _fiskalProService.SendDataAsync($"FSRTCH{aDateTime.Hour}", False, cancellationToken)
            Await _fiskalProService.SendDataAsync($"FSRTCI{aDateTime.Minute}", False, cancellationToken)
            Await _fiskalProService.SendDataAsync($"FSRTCS{aDateTime.Second}", False, cancellationToken)
            Return True
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Otvorí zásuvku
    ''' </summary>
    Public Async Function ZasuvkaOtvoritAsync(CisloZasuvky As Integer, Optional cancellationToken As CancellationToken = Nothing) As Task (Of Boolean)
        ' Has no error handling: a service failure, or a drawer number outside the Short range,
        ' reaches the caller as an exception.
        Await _fiskalProService.FtSignalAsync(CShort(CisloZasuvky), cancellationToken)
        Return True
    End Function

    ''' <summary>
    ''' Zobrazí text na displeji pokladnice
    ''' </summary>
    Public Async Function ZobrazTextAsync(riadok As Short, text As String, Optional cancellationToken As CancellationToken = Nothing) As Task(Of Boolean)
        Try
            ' Returns False instead of throwing when the display call fails.
            Await _fiskalProService.FDispAsync(riadok, text, cancellationToken)
            Return True
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uzavrie pokladničný doklad
    ''' </summary>
    ''' <param name="aPokladnicnyDoklad"></param>
    Public Async Function UzatvorPokladnicnyDokladAsync(aPokladnicnyDoklad As PokladnicnyDoklad, Optional cancellationToken As CancellationToken = Nothing) As Task(Of Tuple(Of Boolean, String))
        System.Diagnostics.Debug.Assert(aPokladnicnyDoklad IsNot Nothing)
        Try
            ' The receipt's UID must be sent before the transaction is opened.
            Await _fiskalProService.FtUidAsync(aPokladnicnyDoklad.Uid, cancellationToken)

            Dim aktualnyTypDokladu = aPokladnicnyDoklad.TypDokladu
            ' A reference number is sent only for invoice payments and their cancellations, and
            ' only when one is present.
            If (aktualnyTypDokladu = TypDokladu.UhradaFaktury OrElse aktualnyTypDokladu = TypDokladu.StornoUhradyFaktury) AndAlso
               Not String.IsNullOrEmpty(aPokladnicnyDoklad.Referencia) Then
                Await _fiskalProService.FtRefNrAsync(aPokladnicnyDoklad.Referencia, cancellationToken)
            End If

            Await _fiskalProService.FtOpenAsync(aPokladnicnyDoklad.DajTypTransakcie(), cancellationToken)
            ' The fixed PartnerId is sent with every receipt and every cash transaction.
            Await _fiskalProService.FsImpNrAsync(PartnerId, cancellationToken)
            Await DoTextHeadAsync(aPokladnicnyDoklad.TextHlavicky, cancellationToken)

            For Each Polozka As TovarovaPolozka In aPokladnicnyDoklad.Polozky
                Dim nazovPolozky As String = Polozka.Nazov
                Dim cenaPolozky As Decimal = Polozka.CenaSpolu
                Dim dphId As Short = Polozka.DphId
                Select Case Polozka.Typ
                    ' Discounts go through FiDisAsync with the line total, and notes print as text
                    ' lines. Every other type becomes a sales line.
                    Case TypPolozka.Zlava
                        Await _fiskalProService.FiDisAsync(nazovPolozky, cenaPolozky, dphId, cancellationToken)
                        Exit Select
                    Case TypPolozka.Poznamka
                        Await DoTextAsync(Polozka.Nazov, cancellationToken)
                        Exit Select
                    Case Else
                        Dim mnozstvo As Decimal = Polozka.Mnozstvo
                        ' Negative lines send both quantity and line total negated, while the unit
                        ' price stays as given. For example, quantity 2 and total 3.00 are sent as
                        ' -2 and -3.00.
                        If Polozka.DajJeZapornaPolozka() Then
                            mnozstvo = -mnozstvo
                            cenaPolozky = -cenaPolozky
                        End If
                        Await _fiskalProService.FItemAsync(
                            Polozka.DajTypPolozky(),
                            nazovPolozky,
                            mnozstvo,
                            Polozka.CenaJednotkova,
                            cenaPolozky,
                            dphId,
                            Polozka.DajJeNettoPolozka(),
                            Polozka.Id,
                            String.Empty,
                            String.Empty,
                            Polozka.MernaJednotka,
                            Polozka.ReferenciaVratenie,
                            0,
                            cancellationToken)
                End Select
                ' Each line's own note prints after it, one text call per CRLF-separated line, and
                ' an empty note sends nothing.
                Await DoTextAsync(Polozka.Poznamka, cancellationToken)
            Next
            ' The total sent leaves out rounding. For example, Celkom 10.00 with Zaokruhlenie 0.02
            ' is sent as 9.98.
            Dim sumaBezZaokruhlenia As Decimal = aPokladnicnyDoklad.Platidla.Celkom - aPokladnicnyDoklad.Platidla.Zaokruhlenie
            Await _fiskalProService.FTotaAsync(sumaBezZaokruhlenia, cancellationToken)

            ' Payments are sent in ascending order of their type, each with its index, amount, pay
            ' type, digital type and name. DajTypDigitalnejPlatby receives this register as its
            ' argument.
            For Each platba As Platidlo In aPokladnicnyDoklad.Platidla.Zoznam.OrderBy(Function(x) x.Typ)
                Dim indexPlatidla As Integer = platba.DajPaymentIndex()
                Dim hodnota As Decimal = platba.Ciastka
                Dim typPlatby As FPayType = platba.DajTypPlatby()
                Dim typDigitalnejPlatby As FPAYDigitalType = platba.DajTypDigitalnejPlatby(Me)
                Dim nazov As String = platba.Typ.DajNazov()
                Dim text As String = String.Empty
                Await _fiskalProService.FPayAsync(
                    CShort(indexPlatidla),
                    hodnota,
                    typPlatby,
                    typDigitalnejPlatby,
                    nazov,
                    text,
                    cancellationToken)
            Next
            Await DoTextFooterAsync(aPokladnicnyDoklad.TextPaticky, cancellationToken)
            ' The close result decides the Boolean in the tuple, and a Cancelled close is retried
            ' inside UzatvorTransakciuAsync.
            Dim tuk = Await UzatvorTransakciuAsync(cancellationToken)

            Return Tuple.Create(tuk, String.Empty)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine($"CHYBA UZATVORENIA: ""{ex.Message}""!")
            Return Tuple.Create(False, ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uzavrie pokladničný doklad
    ''' </summary>
    Public Async Function UzatvorPokladnicnyDokladAsync(datumVytvorenia As Date,
                                                        Optional sumaPlatby As Decimal = 0,
                                                        Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost,
                                                        Optional cancellationToken As CancellationToken = Nothing) _
                                                        As Task(Of Tuple(Of Boolean, String))
        ' This status check forbids sales on missing paper, a pending daily closure or training
        ' mode, and on failure no receipt is built.
        Dim dajStatus = Await DajStatusAsync(True, cancellationToken)
        If (Not dajStatus) Then
            Return Tuple.Create(False, "Uzatvorenie bločku zlyhalo")
        End If

        ' Delegates to the builder with the date, amount and payment method. A Nothing result
        ' fails with the same message as the status check.
        Dim doklad = VytvorPokladnicnyDoklad(datumVytvorenia, sumaPlatby, sposobPlatby)
        If doklad IsNot Nothing Then
            Dim vysledok = Await UzatvorPokladnicnyDokladAsync(doklad, cancellationToken)
            Return vysledok
        End If

        Return Tuple.Create(False, "Uzatvorenie bločku zlyhalo")
    End Function

    ''' <summary>
    ''' Úhrada faktúry
    ''' </summary>
    ''' <param name="textUhrady">Popis úhrady / text na bločku</param>
    ''' <param name="sumaPlatby">Suma načo je faktúra</param>
    ''' <param name="referencia">Číslo pôvodnej faktúry</param>
    ''' <param name="poznamka">Text na vrchný riadok v okne stavu</param>
    ''' <param name="sposobPlatby">Spôsob platby</param>
    Public Async Function UhradaFakturyAsync(textUhrady As String,
                                             sumaPlatby As Decimal,
                                             referencia As String,
                                             poznamka As String,
                                             Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost,
                                             Optional cancellationToken As CancellationToken = Nothing) As Task(Of Tuple(Of Boolean, String))
        'Overí či je pokladňa mimo obchodnú prevádzku
        Dim dajStatus = Await DajStatusAsync(True, cancellationToken)
        ' A failed status check stops the method before anything is added to the builder.
        If (Not dajStatus) Then
            Return Tuple.Create(False, "Uzatvorenie FA zlyhalo")
        End If


        ' Fills the builder in order: document type with the invoice number as reference, one
        ' invoice item, then the payment for the full amount. UzatvorPokladnicnyDokladAsync sends
        ' the reference later because the type is UhradaFaktury. The create call below gets fixed
        ' arguments: the current time, zero and cash.
        _pokladnicnyDokladBuilder.NastavTypDokladu(TypDokladu.UhradaFaktury, referencia)
        _pokladnicnyDokladBuilder.PridajUhradaFaPolozku("FA", textUhrady, sumaPlatby, poznamka)
        _pokladnicnyDokladBuilder.PridajPlatbu(sumaPlatby, sposobPlatby)

        'Uzatvorí a vytlačí doklad
        Dim doklad = _pokladnicnyDokladBuilder.VytvorPokladnicnyDoklad(Date.Now, 0, SposobPlatby.Hotovost)
        ' A Nothing result from the builder fails with the same message as the status check.
        If doklad IsNot Nothing Then
            Dim vysledok = Await UzatvorPokladnicnyDokladAsync(doklad, cancellationToken)
            Return vysledok
        End If

        Return Tuple.Create(False, "Uzatvorenie FA zlyhalo")
    End Function

    ''' <summary>
    ''' Vráti UID posledného dokladu
    ''' </summary>
    Public Async Function DajUidDokladuAsync(Optional cancellationToken As CancellationToken = Nothing) As Task(Of String)
        ' Differs from DajInfoPoslednehoDokladuAsync only in the True flag passed to
        ' FtDocInfoAsync and in returning just the UID. Exceptions reach the caller.
        Dim docInfo = Await _fiskalProService.FtDocInfoAsync(True, cancellationToken)
        Return docInfo.UID
    End Function

    ''' <summary>
    ''' Vráti info posledného dokladu
    ''' </summary>
    Public Async Function DajInfoPoslednehoDokladuAsync(Optional cancellationToken As CancellationToken = Nothing) _
        As Task(Of FtDocInfoResult)
        Dim docInfo = Await _fiskalProService.FtDocInfoAsync(False, cancellationToken)
        Return docInfo
    End Function

    ''' <summary>
    ''' typ defaults to the enum's zero value, and a value that matches none of the cases sends
    ''' nothing yet still sets OK. Daily, continuous and interval closures each map to one service
    ''' call. The detailed type throws, which is caught into Chyba with OK False. intervalovaOd and
    ''' intervalovaDo are used only by the interval closure.
    ''' </summary>
    Public Async  Function VytvorUzavierkuAsync(Optional typ As FiskalProTypUzavierky = Nothing, Optional cancellationToken As CancellationToken = Nothing, Optional intervalovaOd As Date = Nothing, Optional intervalovaDo As Date = Nothing) As Task(Of AsyncVysledok)
        Dim rtn = New AsyncVysledok
        Try
            Select Case typ
                Case FiskalProTypUzavierky.DennaUzavierka
                    Await _fiskalProService.FzRepAsync(cancellationToken)
                Case FiskalProTypUzavierky.ObdobnaUzavierka
                    Await _fiskalProService.FxRepContinuousAsync(cancellationToken)
                Case FiskalProTypUzavierky.IntervalovaUzavierka
                    Await _fiskalProService.FxRepIntervalAsync(intervalovaOd, intervalovaDo, cancellationToken)
                Case FiskalProTypUzavierky.DetailnaUzavierka
                    Throw new Exception("FiskalPRO - Detailná uzávierka nie je pre T6 ani androidové modely podporovaná")
            end select
            rtn.OK = true
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            rtn.OK = False
            rtn.Chyba = ex
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' Vyvolá duplikát posledného pokladničného dokladu
    ''' </summary>
    Public Async Function DuplikatParagonAsync(Optional cancellationToken As CancellationToken = Nothing) As Task (Of Boolean)
        ' A failed copy command gives False, and success falls through to True after the Try.
        Try
            Await _fiskalProService.FdCopyAsync(cancellationToken)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return False
        End Try
        Return True
    End Function

    Public Async Function DuplikatSpecifickehoParagonuAsync(id As String, nr As String, Optional cancellationToken As CancellationToken = Nothing) As Task (Of Boolean)
        ' Unlike DuplikatParagonAsync, exceptions from the journal print reach the caller.
        Await _fiskalProService.FsPrnJrnDocAsync(id, nr, cancellationToken)
        Return True
    End Function

    ''' <summary>
    ''' Prints arbitrary text as a free-line transaction, after a status check that blocks printing
    ''' on missing paper, a pending closure or training mode.
    ''' </summary>
    Public Async Function PriamaTlacAsync(text As String, Optional cancellationToken As CancellationToken = Nothing) As Task (Of Boolean)
        If (await DajStatusAsync(True, cancellationToken) = False) Then
           Return false
        End If
        Try
            ' Each free-text print gets a new random UID.
            Await _fiskalProService.FtUidAsync(Guid.NewGuid, cancellationToken)
            Await _fiskalProService.FtOpenAsync(TransactionType.FreeLine, cancellationToken)

            ' Only CRLF splits lines, so text that uses bare LF goes out as one line. Empty lines
            ' are dropped, and an empty text still opens and closes an empty transaction.
            Dim rows As String() = text.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            For Each riadok As String In rows
                Await _fiskalProService.FTextAsync(riadok, cancellationToken)
            Next
            Dim success As Boolean = Await UzatvorTransakciuAsync(cancellationToken)
            Return success
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the location by its Short number. Exceptions are not caught here, and the result is
    ''' True whenever the write returns.
    ''' </summary>
    Private Async Function LokaciaNastavAsync(pLokacia As eLokacia, pHodnota As String, Optional cancellationToken As CancellationToken = Nothing) As Task (Of Boolean)
        Await _fiskalProService.FsLocAsync(CShort(pLokacia), pHodnota, cancellationToken)
        Return True
    End Function

    private  Async Function LokacieKontrolaAsync(cancellationToken As CancellationToken) As Task(Of String)
        Dim msgChyba As String = String.Empty

        ' Kontrola vyvolávacej udalosti uzávierky - chceme 6346 = 0 (vypnutá)
        msgChyba &= Await LokaciaKontrolaAsync(eLokacia.UzavierkaAutomaticka, Function (x) String.IsNullOrEmpty(x) OrElse x = "0", "0", cancellationToken)
        ' The payment-transaction location also accepts an empty value or "0", and anything else
        ' is forced to "0".
        msgChyba &= Await LokaciaKontrolaAsync(eLokacia.PlatobnaTransakcia, Function (x) String.IsNullOrEmpty(x) OrElse x = "0", "0", cancellationToken)
        ' Kontrola vyvolávacej udalosti vysunutia zásuvky - chceme 6467 = 1 (zapnutá)
        msgChyba &= Await LokaciaKontrolaAsync(eLokacia.ZasuvkaResetPoUzavierke, Function (x) x = "1", "1", cancellationToken)
        ' Each correction message ends with CRLF, and trimming removes the trailing ones. When all
        ' checks pass the result is empty, which InicializujAsync treats as nothing corrected. The
        ' drawer check accepts only "1", so an empty value there is rewritten as well.
        Return msgChyba.Trim(vbCrLf.ToCharArray)
    End Function

    ''' <summary>
    ''' Reads one location, tests it with pPodmienka and writes pPovinnaHodnota when the test fails.
    ''' The returned line gives the number, the member name and both values, so reading "1" at
    ''' UzavierkaAutomaticka yields "6346 (UzavierkaAutomaticka) bude prestavená z "1" na "0"." plus
    ''' CRLF. A passing value yields an empty string.
    ''' </summary>
    private async Function LokaciaKontrolaAsync(pLokacia As eLokacia, pPodmienka As Func(Of String, Boolean), pPovinnaHodnota As String, cancellationToken As CancellationToken) As Task(Of String)
        Dim msgChyba As String = string.Empty
        Dim x As String = Await _fiskalProService.FrLocAsync(CShort(pLokacia), cancellationToken)

        If (not pPodmienka(x)) then
            msgChyba = $"{CInt(pLokacia)} ({pLokacia}) bude prestavená z ""{x}"" na ""{pPovinnaHodnota}"".{vbCrLf}"
            Await LokaciaNastavAsync(pLokacia, pPovinnaHodnota, cancellationToken)
        End If
        Return msgChyba
    End Function

    ''' <summary>
    ''' Testuje komunikáciu s pokladnicou
    ''' </summary>
    Private Async Function TestKomunikacieAsync(Optional cancellationToken As CancellationToken = Nothing) As Task(Of Tuple(Of Boolean, Exception))

        Try
            Dim fzRepAsync As Boolean = false
            Dim eKasaState As FtEKasaState
            ' Gives True only when a service exists, it reports a connection, and the eKasa state
            ' has a non-empty Type. A missing or disconnected service gives False with no
            ' exception, while a failed read gives False with the exception.
            If Not _fiskalProService Is Nothing Then
                If _fiskalProService.IsConnected() Then
                    eKasaState = Await _fiskalProService.FtEKasaStateAsync(cancellationToken)
                    fzRepAsync= Not String.IsNullOrEmpty(eKasaState?.Type)
                End If
            End If
            Return Tuple.Create(fzRepAsync, CType(Nothing, Exception))
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return Tuple.Create(False, ex)
        End Try
    End Function
#End Region

#Region "Private helpers"

    ''' <summary>
    ''' The header goes out as a single call without splitting into lines, and is skipped when
    ''' empty.
    ''' </summary>
    Private Async Function DoTextHeadAsync(text As String, cancellationToken As CancellationToken) As Task
        If Not String.IsNullOrEmpty(text) Then
            Await _fiskalProService.FtHeadAsync(text, cancellationToken)
        End If
    End Function

    Private Async Function DoTextAsync(textPoznamky As String, cancellationToken As CancellationToken) As Task
        If Not String.IsNullOrEmpty(textPoznamky) Then
            For Each riadok As String In textPoznamky.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Await _fiskalProService.FTextAsync(riadok, cancellationToken)
            Next
        End If
    End Function

    Private Async Function DoTextFooterAsync(celyText As String, cancellationToken As CancellationToken) As Task
        If Not String.IsNullOrEmpty(celyText) Then
            Dim cisloRiadku As Integer = 1
            For Each riadok As String In celyText.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Await _fiskalProService.FtFooterAsync(CShort(cisloRiadku), riadok, cancellationToken)
                cisloRiadku += 1
            Next
        End If
    End Function

    ''' <summary>
    ''' Returns whether sales may go on. DajStatus on the eKasa state decides first and may set the
    ''' message and akChybaZot. Only when it passes are paper, pending daily closure and training
    ''' mode checked, each overwriting the message, so the last problem found is the one shown.
    ''' These three fail the result only when akChybaZakazPredaj is True. Any exception gives False
    ''' without a dialog.
    ''' </summary>
    Private Async Function DajStatusAsync(Optional akChybaZakazPredaj As Boolean = True,
                                         Optional cancellationToken As CancellationToken = Nothing,
                                         Optional inicializacia As Boolean = False) As Task(Of Boolean)
        Try
            Dim zaznamAkos As FtEKasaState = Await _fiskalProService.FtEKasaStateAsync(cancellationToken)
            Dim chybaPopis As String = String.Empty
            Dim akChybaZot As Boolean = False
            Dim podarilaSa As Boolean = zaznamAkos.DajStatus(chybaPopis, akChybaZot)
            If (podarilaSa) Then
                Dim fRstat As FrStatResult = Await _fiskalProService.FrStatAsync(cancellationToken)
                If fRstat.PrinterStatus = 1 Then
                    chybaPopis = "Chýba papier!"
                    If akChybaZakazPredaj Then podarilaSa = False
                End If
                If fRstat.ZReport Then
                    chybaPopis = "Je potrebné spustiť dennú uzávierku!"
                    If akChybaZakazPredaj Then podarilaSa = False
                End If
                If fRstat.TrainingMode Then
                    chybaPopis = "Je zapnutý tréningový režim!"
                    If akChybaZakazPredaj Then podarilaSa = False
                End If


                ' The certificate expiry is stored only after a passing eKasa check, even when a
                ' later printer check failed. VratExpiraciaAU returns this value, which stays
                ' Date.MaxValue until then.
                _expiraciaAU = zaznamAkos.CertificateValidTo.Value
            End If

            ' The dialog appears when there is a message and either akChybaZot stayed False or
            ' this is initialization. Its icon is Information when the result is still True and
            ' Error otherwise.
            If (Not String.IsNullOrEmpty(chybaPopis) AndAlso (Not akChybaZot OrElse inicializacia)) Then Dialog.ZobrazSpravu(chybaPopis, If(podarilaSa, MessageBoxIcon.Information, MessageBoxIcon.Error))
            Return podarilaSa
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return False
        End Try
    End Function

    ' Penažná (peňažný vklad a výber) transakcia
    Private Async Function PenaznaTransakciaAsync(typTransakcia As TransactionType, suma As Decimal, poznamka As String, Optional indexTransakcie As Short = 1, Optional cancellationToken As CancellationToken = Nothing) As Task (Of Boolean)
        ' Uses the same command order as a receipt, but with one text line and a single cash
        ' payment of the whole amount. indexTransakcie is the payment index, 1 by default.
        Try
            Await _fiskalProService.FtUidAsync(Guid.NewGuid, cancellationToken)
            Await _fiskalProService.FtOpenAsync(typTransakcia, cancellationToken)

                'nacitanie Im parnera
                Await _fiskalProService.FsImpNrAsync(PartnerId, cancellationToken)
                await _fiskalProService.FTextAsync(poznamka, cancellationToken)
                Await _fiskalProService.FTotaAsync(suma, cancellationToken)

                ' QR becomes the digital type only when the QR check stored during initialization
                ' passed.
                Dim digiType As FPAYDigitalType = If(PlatbaQrKodPovolene.Item1, FPAYDigitalType.QRCode, FPAYDigitalType.None)
                Await _fiskalProService.FPayAsync(indexTransakcie, suma, FPayType.Cash, digiType, 
                                                  SposobPlatby.Hotovost.DajNazov(), String.Empty, cancellationToken)

                'uzavretie dokladu
                Dim uok = Await UzatvorTransakciuAsync(cancellationToken)

                Return uok

        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return False
        End Try

    End Function

    'Ukončenie zápisu do dokladu
    Private Async Function UzatvorTransakciuAsync(cancellationToken As CancellationToken) As Task(Of Boolean)
        ' Closes the open transaction. A Cancelled result waits one second and closes again,
        ' repeating until some other result arrives. Only Ok and OkReportWasPrinted count as
        ' success.
        Dim typOdpovede As PaymentResultType = Await _fiskalProService.FtCloseAsync(cancellationToken)
        If (typOdpovede = PaymentResultType.Cancelled) Then
            Await Task.Delay(1000)
            Return Await UzatvorTransakciuAsync(cancellationToken)
        End If
        ' Only a plain Ok triggers the license query. When that query reports a faulty license,
        ' JeInicializovana turns False and Deaktivuj closes the connection, yet this close still
        ' returns True.
        If (typOdpovede = PaymentResultType.Ok) Then
            'Je DPH pre rok 2025
            Dim vysledekLicencie = Await  _fiskalProService.FtChybnaLicenciaDph2025Async(cancellationToken)
            If(vysledekLicencie) then
                _licenciaDph2025 = False
                ' Po zistení, že licencia nie je povolená, deaktivujme pokladňu
                Deaktivuj()
            end if
        End If
        Return typOdpovede = PaymentResultType.OkReportWasPrinted OrElse typOdpovede = PaymentResultType.Ok
    End Function

#End Region
    
End Class
