Imports System.Threading
Imports Platidla
Imports ObneDor.FiscalModul.FiskalPRO.Data
Imports ObneDor.FiscalModul.FiskalPRO.Extensions
Imports ObneDor.FiskalPRO
Imports ObneDor.FiskalPRO.Models

Partial Public Class Pokladna
    Implements IPokladnaNastavenie

    ''' <summary>
    ''' Sent with FsImpNrAsync on every receipt and every cash deposit or withdrawal.
    ''' </summary>
    Private Const PartnerId As UShort = 3887

    Private ReadOnly _fiskalProService As FiskalProService
    Private _identifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela
    Private _pokladnicnyDokladBuilder As PokladnicnyDokladBuilder
    ''' <summary>
    ''' Stays Date.MaxValue until a successful status read copies the certificate expiry from the
    ''' device.
    ''' </summary>
    Private _expiraciaAU As Date = Date.MaxValue
    Private _model As FiskalProTyp
    ''' <summary>
    ''' Starts True. It is set False only after a closed receipt reports a bad VAT licence, and
    ''' nothing in this class sets it back. From then on JeInicializovana stays False, even after
    ''' Reset.
    ''' </summary>
    Private _licenciaDph2025 As Boolean = True
    Public PlatbaKartaVrateniePovolene As Boolean
    ''' <summary>
    ''' Stays Nothing until InicializujAsync gets past the device-info read. SuMoznePlatbyQrKodom
    ''' returns it unchanged, so callers get Nothing before then.
    ''' </summary>
    Private PlatbaQrKodPovolene as Tuple(Of Boolean, string)
    public TlaciarenExterna As Boolean
    public VerziaFiskalPro As Integer


    Public Sub New(aHostName As String, aPort As Integer, aModelZariadenia As FiskalProTyp)
        _fiskalProService = New FiskalProService(aModelZariadenia, aHostName, aPort)
        _model = aModelZariadenia
    End Sub

    ''' <summary>
    ''' Factory with the default device address and model. It also turns on DphZHora and
    ''' JeMoznyPredajVratneObaly, which the plain constructor leaves False.
    ''' </summary>
    Public Shared Function VytvorPokladnu(
                                Optional aHostName As String = "192.168.1.32",
                                Optional aPort As Integer = 6090,
                                Optional aModelZariadenia As FiskalProTyp = FiskalProTyp.T6) As Pokladna
        Return New Pokladna(aHostName, aPort, aModelZariadenia) With {
            .DphZHora = true,
            .JeMoznyPredajVratneObaly = True
        }
    End Function

    ''' <summary>
    ''' Zistenie, ci pokladňa je inicializovaná, prip. ci v nej nebol presiahnutý limit 
    ''' </summary>
    Public ReadOnly Property JeInicializovana As Boolean
        Get
            ' All three must hold. The licence flag turns False once the device reports the VAT
            ' licence as invalid.
            Return _identifikacneUdajePodnikatela IsNot Nothing AndAlso
                   _pokladnicnyDokladBuilder IsNot Nothing AndAlso
                   _licenciaDph2025
        End Get
    End Property

    ''' <summary>
    ''' Získanie identifikačných údajov podnikateľa
    ''' </summary>
    Public ReadOnly Property IdentifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela
        Get
            ' The assert fires only in Debug builds. In Release this returns Nothing before
            ' initialisation.
            System.Diagnostics.Debug.Assert(_identifikacneUdajePodnikatela IsNot Nothing)
            Return _identifikacneUdajePodnikatela
        End Get
    End Property

    ''' <summary>
    ''' Získanie objektu na tvorbu pokladničného dokladu
    ''' </summary>
    Public ReadOnly Property PokladnicnyDokladBuilder As PokladnicnyDokladBuilder
        Get
            Return _pokladnicnyDokladBuilder
        End Get
    End Property

    ''' <summary>
    ''' Príznak spôsobu zobrazenia DPH sa pri zobrazení predajnej položky
    ''' </summary>
    Public Property DphZHora As Boolean Implements IPokladnaNastavenie.DphZHora

    ''' <summary>
    ''' Príznak použitia vratných obalov na pokladnici
    ''' </summary>
    Public Property JeMoznyPredajVratneObaly As Boolean Implements IPokladnaNastavenie.JeMoznyPredajVratneObaly

#Region "Public API"

    ''' <summary>
    ''' Inicializácia komunikácie s pokladnicou
    ''' </summary>
    Public Function Inicializuj(Optional org As IdentifikacneUdajePodnikatela = Nothing) As Boolean
        Return DoRunSynchronously(Function() InicializujAsync(, org))
    End Function

    Public Function Reset(org As IdentifikacneUdajePodnikatela) As Boolean
        ' Closes the connection before initialising again. For the Android model org is required,
        ' because identification data then come from the caller and not from the device.
        _fiskalProService.Close()
        Return Inicializuj(org)
    End Function

    ''' <summary>
    ''' Deaktivácia komunikácie s pokladnicou
    ''' </summary>
    Public Function Deaktivuj() As Boolean
        ' Errors while closing are swallowed and only reported as False.
        Try
            _fiskalProService.Close()
            Return True
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Vráti sériové číslo pokladnice
    ''' </summary>
    Public Function DajSerioveCislo() As String
        Return DoRunSynchronously(Function() DajSerioveCisloAsync())
    End Function

    ''' <summary>
    ''' Vráti aktuálny dátum/čas
    ''' </summary>
    Public Function DajAktualnyCas() As Date
        Return DoRunSynchronously(Function() DajAktualnyCasAsync())
    End Function

    ''' <summary>
    ''' Otvorí zásuvku
    ''' </summary>
    Public Function ZasuvkaOtvorit(Optional CisloZasuvky As Integer = 2) As Boolean
        ' The drawer number is converted with CShort in ZasuvkaOtvoritAsync, which has no Try. An
        ' out-of-range number or a device error reaches the caller as an exception.
        Return DoRunSynchronously(Function() ZasuvkaOtvoritAsync(CisloZasuvky))
    End Function

    Public Function NastavDatumCas(aDateTime As Date) As Boolean
        Return DoRunSynchronously(Function() NastavDatumCasAsync(aDateTime))
    End Function

    ''' <summary>
    ''' Zobrazí text na displeji pokladnice
    ''' </summary>
    Public Function ZobrazText(riadok As Short, text As String) As Boolean
        Return DoRunSynchronously(Function() ZobrazTextAsync(riadok, text))
    End Function

    ''' <summary>
    ''' Vloží hotovosť do pokladnice
    ''' </summary>
    Public Function VkladHotovosti(suma As Decimal, poznamka As String) As Boolean
        Return DoRunSynchronously(Function() PenaznaTransakciaAsync(TransactionType.Deposit, suma, poznamka))
    End Function

    ''' <summary>
    ''' Vyberie hotovosť z pokladnice
    ''' </summary>
    Public Function VyberHotovosti(suma As Decimal, poznamka As String) As Boolean
        Return DoRunSynchronously(Function() PenaznaTransakciaAsync(TransactionType.Withdrawal, suma, poznamka))
    End Function

    ''' <summary>
    ''' Vytvorí pokladničný doklad
    ''' </summary>
    Public Function VytvorPokladnicnyDoklad(datumVytvorenia As Date,
                                            Optional sumaPlatby As Decimal = 0,
                                            Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost) _
                                            As PokladnicnyDoklad
        ' No null check. Before a successful Inicializuj the builder is Nothing and this throws
        ' NullReferenceException.
        Return _pokladnicnyDokladBuilder.VytvorPokladnicnyDoklad(datumVytvorenia, sumaPlatby, sposobPlatby)
    End Function

    ''' <summary>
    ''' Uzavrie pokladničný doklad
    ''' </summary>
    ''' <param name="aPokladnicnyDoklad"></param>
    Public Function UzatvorPokladnicnyDoklad(aPokladnicnyDoklad As PokladnicnyDoklad) As Tuple(Of Boolean, String)
        Return DoRunSynchronously(Function() UzatvorPokladnicnyDokladAsync(aPokladnicnyDoklad))
    End Function

    ''' <summary>
    ''' Uzavrie pokladničný doklad
    ''' </summary>
    Public Function UzatvorPokladnicnyDoklad(datumVytvorenia As Date,
                                             Optional sumaPlatby As Decimal = 0,
                                             Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost) _
                                             As Tuple(Of Boolean, String)
        Return DoRunSynchronously(Function() UzatvorPokladnicnyDokladAsync(datumVytvorenia, sumaPlatby,
                                                                           sposobPlatby))
    End Function

    ''' <summary>
    ''' Úhrada faktúry
    ''' </summary>
    ''' <param name="textUhrady">Popis úhrady / text na bločku</param>
    ''' <param name="sumaPlatby">Suma načo je faktúra</param>
    ''' <param name="referencia">Číslo pôvodnej faktúry</param>
    ''' <param name="poznamka">Text na vrchný riadok v okne stavu</param>
    ''' <param name="sposobPlatby">Spôsob platby</param>
    Public Function UhradaFaktury(textUhrady As String,
                                  sumaPlatby As Decimal,
                                  referencia As String,
                                  poznamka As String,
                                  Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost) As Tuple(Of Boolean, String)
        Return DoRunSynchronously(
            Function() UhradaFakturyAsync(textUhrady, sumaPlatby, referencia, poznamka, sposobPlatby))
    End Function

    ''' <summary>
    ''' Vráti UID posledného dokladu
    ''' </summary>
    Public Function DajUidDokladu() As String
        Return DoRunSynchronously(Function() DajUidDokladuAsync())
    End Function

    ''' <summary>
    ''' Vráti poradové číslo posledného dokladu
    ''' </summary>
    Friend Function DajPoradoveCisloDokladu() As Integer
        Dim lastDoc = DoRunSynchronously(Function() DajInfoPoslednehoDokladuAsync())
        ' Number the next document will get, e.g. a last eKasa number of 41 gives 42.
        Return lastDoc.EKasaDocumentNo + 1
    End Function

    Friend Function DajCisloUzavierky() As Integer
        ' The source of the closure number depends on the model: T6 uses the last Z data, Android
        ' uses the last document info. Any other model throws.
        Select Case _model
            Case FiskalProTyp.T6
                Dim lastZData = DoRunSynchronously(Function() _fiskalProService.FtGetLastZdataAsync(CancellationToken.None))
                Return lastZData.FiscalDayNumber
            Case FiskalProTyp.Android
                Dim lastDoc = DoRunSynchronously(Function() DajInfoPoslednehoDokladuAsync())
                Return lastDoc.FiscalDayNumber
            Case Else
                Throw New Exception("Fiscal - nie je určené číslo uzávierky")
        End Select
    End Function

    ''' <summary>
    ''' Vráti sumu obratu
    ''' </summary>
    ''' <param name="celkom">False = od poslednej fiskálnej uzávierky, True = od vystavenia pokladnice</param>
    Public Function DajSumuObratu(Optional celkom As Boolean = False) As Decimal
        Dim lastZData = DoRunSynchronously(Function() _fiskalProService.FtGetLastZdataAsync(CancellationToken.None))
        ' True gives the device Total. False gives sales turnover since the last closure.
        Return If(celkom, lastZData.Total, lastZData.SumOfSalesDocumentTurnovers)
    End Function

    ''' <summary>
    ''' Vráti sumu uhrad faktúr
    ''' </summary>
    ''' <param name="celkom">False = od poslednej fiskálnej uzávierky, True = od vystavenia pokladnice</param>
    Public Function DajSumuUhradFaktur(Optional celkom As Boolean = False) As Decimal
        Dim lastZData = DoRunSynchronously(Function() _fiskalProService.FtGetLastZdataAsync(CancellationToken.None))
        ' With celkom = True this and the other counters below always return 0. Only the
        ' since-last-closure figure is read.
        Return If(celkom, 0, lastZData.InvoiceReceivedPayment)
    End Function

    ''' <summary>
    ''' Vráti sumu vkladov hotovosti
    ''' </summary>
    ''' <param name="celkom">False = od poslednej fiskálnej uzávierky, True = od vystavenia pokladnice</param>
    Public Function DajSumuVkladov(Optional celkom As Boolean = False) As Decimal
        ' Each deposit/withdrawal getter reads FrMoneyIo separately, so reading all four costs
        ' four device round trips.
        Dim r = DoRunSynchronously(Function() _fiskalProService.FrMoneyIoAsync(CancellationToken.None))
        Return If(celkom, 0, r.SumOfDeposits)
    End Function

    ''' <summary>
    ''' Vráti sumu výberov hotovosti
    ''' </summary>
    ''' <param name="celkom">False = od poslednej fiskálnej uzávierky, True = od vystavenia pokladnice</param>
    Public Function DajSumuVyberov(Optional celkom As Boolean = False) As Decimal
        Dim r = DoRunSynchronously(Function() _fiskalProService.FrMoneyIoAsync(CancellationToken.None))
        Return If(celkom, 0, r.SumOfWithdrawals)
    End Function

    ''' <summary>
    ''' Vráti sumu zaokrúhlenia od vystavenia pokladnice
    ''' </summary>
    Public Function DajSumuZaokruhlenia() As Decimal
        Dim sumaZaokruhlenia = DoRunSynchronously(Function() _fiskalProService.FrMoneyIrAsync(CancellationToken.None))
        Return sumaZaokruhlenia
    End Function

    ''' <summary>
    ''' Vráti počet pokladničných dokladov
    ''' </summary>
    ''' <param name="celkom">False = od poslednej fiskálnej uzávierky, True = od vystavenia pokladnice</param>
    Public Function DajPocetPokladnicnychDokladov(Optional celkom As Boolean = False) As Integer
        Dim lastZData = DoRunSynchronously(Function() _fiskalProService.FtGetLastZdataAsync(CancellationToken.None))
        Return If(celkom, 0, lastZData.NumberCounterOfSalesDocuments)
    End Function

    ''' <summary>
    ''' Vráti počet úhrad faktúr
    ''' </summary>
    ''' <param name="celkom">False = od poslednej fiskálnej uzávierky, True = od vystavenia pokladnice</param>
    Public Function DajPocetUhradFaktur(Optional celkom As Boolean = False) As Integer
        Dim lastZData = DoRunSynchronously(Function() _fiskalProService.FtGetLastZdataAsync(CancellationToken.None))
        Return If(celkom, 0, lastZData.CounterOfPaymentsInvoice)
    End Function

    ''' <summary>
    ''' Vráti počet vkladov
    ''' </summary>
    ''' <param name="celkom">False = od poslednej fiskálnej uzávierky, True = od vystavenia pokladnice</param>
    Public Function DajPocetVkladov(Optional celkom As Boolean = False) As Integer
        Dim r = DoRunSynchronously(Function() _fiskalProService.FrMoneyIoAsync(CancellationToken.None))
        Return If(celkom, 0, r.NumberOfDeposits)
    End Function

    ''' <summary>
    ''' Vráti počet výberov
    ''' </summary>
    ''' <param name="celkom">False = od poslednej fiskálnej uzávierky, True = od vystavenia pokladnice</param>
    Public Function DajPocetVyberov(Optional celkom As Boolean = False) As Integer
        Dim r = DoRunSynchronously(Function() _fiskalProService.FrMoneyIoAsync(CancellationToken.None))
        Return If(celkom, 0, r.NumberOfWithdrawals)
    End Function

    ''' <summary>
    ''' Vytvorí uzávierku
    ''' </summary>
    Public Function VytvorUzavierku(ByRef chyba As String,
                                    poznamka As String,
                                    typ As FiskalProTypUzavierky,
                                    Optional intervalovaOd As Date = Nothing,
                                    Optional intervalovaDo As Date = Nothing) As Boolean
        ' The closure runs without a cancellation token. On a date-less interval call the dates
        ' are Date's default value, 1/1/0001.
        Dim result = DoRunSynchronously(Function() VytvorUzavierkuAsync(typ, Nothing, intervalovaOd, intervalovaDo))
        ' Empty when the closure succeeded.
        chyba = result.ChybaPopis
        If result.OK Then
           ' The note is printed only after a successful closure. Its result is ignored, so the
           ' return value reflects the closure alone.
           DoRunSynchronously(Function() PriamaTlacAsync(poznamka))
        End If
        Return result.OK
    End Function

    ''' <summary>
    ''' Vyvolá duplikát posledného pokladničného dokladu
    ''' </summary>
    Public Function DuplikatParagon() As Boolean
        Return DoRunSynchronously(Function() DuplikatParagonAsync())
    End Function

    Public Function DuplikatSpecifickehoParagonu(id As String, nr As String) As Boolean
        Return DoRunSynchronously(Function() DuplikatSpecifickehoParagonuAsync(id, nr))
    End Function

    Public Function PriamaTlac(text As String) As Boolean
        Return DoRunSynchronously(Function() PriamaTlacAsync(text))
    End Function

    Public Function LokaciaNastav(pLokacia As eLokacia, pHodnota As String) As Boolean
        Return DoRunSynchronously(Function() LokaciaNastavAsync(pLokacia, pHodnota))
    End Function


    Public Function VratExpiraciaAU() As Date
        ' Date.MaxValue means no status read has succeeded yet.
        Return _expiraciaAU
    End Function

    ''' <summary>
    ''' Testuje komunikáciu s pokladnicou. 
    ''' </summary>
    Public Function TestKomunikacie() As Tuple(Of Boolean, Exception)
        Return DoRunSynchronously(Function() TestKomunikacieAsync())
    End Function

#End Region

#Region "Internal"

    Friend Function DajModel() As FiskalProTyp
        Return _model
    End Function

#End Region

#Region "Private helpers"

    ''' <summary>
    ''' Item1 tells whether QR payments are possible, and Item2 is empty on success. A T6 needs
    ''' VerziaFiskalPro of at least 72284, Android always passes, and other models fail.
    ''' </summary>
    private function SuMoznePlatbyQrKodom_JeOkVerzia() As Tuple(Of Boolean, String)
        ' Verzia FP
        select case _model
            case FiskalProTyp.T6
                if (VerziaFiskalPro >= 72284) then
                    return Tuple.Create(true, string.empty)
                end if

                return Tuple.Create(False,
                                    $"Pre platbu QR kódmi je potrebná FiskalPRO verzia minimálne 72254. Súčasná verzia {VerziaFiskalPro} nevyhovuje")
            case FiskalProTyp.Android
                return Tuple.Create(true, string.empty)
            case else 
                return Tuple.Create(False,
                                    "Nerozpoznaný model zariadenia FiskalPRO")
        end select
    End Function

    private function SuMoznePlatbyQrKodom_SuZapnuteVZariadeni() As Tuple(Of Boolean, String)
        ' Je platba QR kódom zapnuta na FP
        Dim taskPlatbyQrKodomZapnute = SuMoznePlatbyQrKodom_JeOkVerzia()
        if(Not taskPlatbyQrKodomZapnute.Item1) then
            return taskPlatbyQrKodomZapnute
        end if

        Select Case _model
            Case FiskalProTyp.T6, FiskalProTyp.Android
                Const text As String = "Zariadenie FiskalPRO nemá QR platby zapnuté/povolené"
                ' Queried without a cancellation token. Both T6 and Android must report QR
                ' payments as enabled.
                Dim qrPlatbyZapnuty = DoRunSynchronously(Function() _fiskalProService.FrQrInfoAsync(Nothing))
                Dim qrPlatbyZapnutyText As String = String.Empty
                If(qrPlatbyZapnuty = False) then
                    qrPlatbyZapnutyText = text
                End If
                Return Tuple.Create(qrPlatbyZapnuty, qrPlatbyZapnutyText)
            Case Else
                Return Tuple.Create(False,
                                    "Nerozpoznaný model zariadenia FiskalPRO")
        End Select
    End Function
    public function SuMoznePlatbyQrKodom() as Tuple(Of Boolean, string)
        ' Returns the result cached during initialisation; the device is not asked again.
        return PlatbaQrKodPovolene
    End function

#End Region

End Class
