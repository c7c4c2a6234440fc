' Holds the state and helper routines of a fiscal-module wrapper class built around a driver
' client (Client) that talks to the fiscal device. Device and taxpayer details are loaded into
' read-only properties by NacitajIdentifikacneUdaje and NacitajTaxisInfo, so Client must be
' assigned before either runs. The current receipt (Paragon) and multi-invoice payment
' (UhradaFaMulti) are exposed through flat accessors that return a neutral value when the object
' or its sub-part is Nothing. User messages go through MBxvi, which appends them to a log file
' under CestaHDD and then shows a box. A customer display is driven over its own serial port:
' DisplayInicializacia opens the port, DisplayClear and DisplayText write to it, and
' DisplayDestroy closes it.
Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms
Imports TaxisDrvAPI


Namespace KasoTaxIS
    Partial Public Class FM

        Private Const VerziaFM As String = "2.05.76"
        Private Const VerziaFMDatum As String = "02.07.2026"
        Public Const constProtokolVyzadovany As String = "2.0.5.0"
        Public Const constRasVyzadovany As String = "2.05.28"

        ''' <summary>
        ''' Driver client used for every device call in this part (identification data, device info,
        ''' drawer, document lookups); calls through it throw if it is still Nothing.
        ''' </summary>
        Private Client As TaxisDrvAPI.TaxisDrvAPI
        Private Config As TaxisDrvAPISettings

        Private TimeOut As Integer
        Private LogovatOkremErrorovAjInformacie As Boolean

        Private Const NazovFM As String = "Fiscal Modul Kaso TaxIS" ' Nazov FM
        Private Const ChybaSkoroPapier As String = "V tlačiarni dochádza papier!"


        Private Const SuborParagonHeader As String = "text_hlavicka"
        Private Const SuborParagonFooter As String = "text_paticka"

        ' prom. pre usporny rezim
        Private Uspora As UspornyRezim
        Private TreningovyRezimZapnuty As Boolean

        Private Kverkom As Kverkom

        ''' <summary>
        ''' Cached poslednya priebezna uzavierka - aby sa zbytocne nevytahovali objekty zo serialoveho portu.
        ''' </summary>
        Private _UzavierkaPriebeznaPoslednyDoklad As Date

        ''' <summary>
        ''' Cached result of VratUzavierkaPriebezna, valid for the document date stored in
        ''' _UzavierkaPriebeznaPoslednyDoklad; both are replaced together by the UzavierkaPriebezna
        ''' getter.
        ''' </summary>
        Private _UzavierkaPriebezna As TaxisDrvAPI.DennaUzavierka

        ''' <summary>
        ''' Shared and recomputed on every read from the local clock, so it turns from False to True
        ''' as soon as the system date reaches the fixed cutoff, without a restart and regardless of
        ''' the device's own clock.
        ''' </summary>
        Public Shared ReadOnly Property JeZaokruhlovanieNaPatCentov As Boolean
            Get
                Return Now.Date >= #7/1/2022#
            End Get
        End Property

        ''' <summary>
        ''' Current receipt; every Paragon_ accessor below checks it (and the sub-object it reads)
        ''' for Nothing before dereferencing.
        ''' </summary>
        Private ReadOnly Property Paragon As Paragon

        Private ReadOnly Property UhradaFaMulti As UhradaFaMulti

        Private ReadOnly Property Udaje As TaxisDrvAPI.IdentifikacneUdaje

        ''' <summary>
        ''' Backing field _DisplaySerialPort is set by DisplayInicializacia and cleared by
        ''' DisplayDestroy; it stays Nothing when the display is switched off through LCDComPort.
        ''' </summary>
        Private ReadOnly Property DisplaySerialPort As SerialPort

        ''' <summary>
        ''' Refreshes the cache only when PoslednyDoklad() returns a different date than the stored
        ''' key, so repeated reads between documents reuse one object. The key starts as the default
        ''' Date, so the first read fetches unless PoslednyDoklad() also returns that default, in
        ''' which case the cached Nothing is returned.
        ''' </summary>
        Private ReadOnly Property UzavierkaPriebezna As DennaUzavierka
            Get
                If _UzavierkaPriebeznaPoslednyDoklad <> PoslednyDoklad() Then
                    _UzavierkaPriebeznaPoslednyDoklad = PoslednyDoklad()
                    _UzavierkaPriebezna = VratUzavierkaPriebezna()
                End If
                Return _UzavierkaPriebezna
            End Get
        End Property

        ''' <summary>
        ''' True whenever RestUrl holds any non-empty text; an empty or Nothing RestUrl gives False.
        ''' </summary>
        Private ReadOnly Property RestAPI As Boolean
            Get
                Return Not String.IsNullOrEmpty(RestUrl)
            End Get
        End Property

        Public ReadOnly Property OK As Boolean

        ''' <summary>
        ''' Directory where LogZapis appends taxis.log.
        ''' </summary>
        Public ReadOnly Property CestaHDD As String

        Public ReadOnly Property CestaPrintDefinitions As String

        ''' <summary>
        ''' Povoli volanie updatnych metod aj ak nie su dostupne internet
        ''' </summary>
        Public ReadOnly Property VypnutVarovanieInternet As Boolean

        Public ReadOnly Property RestUrl As String

        Public Property DPH_ZHora As Boolean


        Public ReadOnly Property ComPort As String
        Public ReadOnly Property RDP As Boolean

        ''' <summary>
        ''' The value "COM0" makes DisplayZapnuty return False, which turns every display routine
        ''' into a no-op.
        ''' </summary>
        Public ReadOnly Property LCDComPort As String

        Public ReadOnly Property SirkaTlace As Integer

        Public ReadOnly Property Firmware As String

        Public ReadOnly Property Protokol As String

        Public ReadOnly Property ProtokolVersion As Version

        Public ReadOnly Property ProtokolVyzadovanyVersion As Version

        Public ReadOnly Property SN As String

        Public ReadOnly Property ExterneSN As String

        Public ReadOnly Property ExpiraciaAU As Date

        Public ReadOnly Property DKP As String

        Public ReadOnly Property DIC As String

        Public ReadOnly Property IcDPH As String

        Public ReadOnly Property ICO As String

        Public ReadOnly Property Heslo As String

        Public ReadOnly Property JeMoznyPredaj As Boolean


        ''' <summary>CisloParagona(nenacitava sa zo zariadenia tito by sa mali zapisovať do nasej databazi.)</summary>
        Public ReadOnly Property Paragon_Cislo As Integer

        ''' <summary>Cislo dokladu(nenacitava sa zo zariadenia tito by sa mali zapisovať do nasej databazi.)</summary>
        Public ReadOnly Property Paragon_CisloDU As Integer

        Public ReadOnly Property Paragon_VytlacenyOK As Boolean

        ''' <summary>Blok CHDU, C = vyvolano prikazom.</summary>
        ''' <remark>C = chduprikaz, E = chduprikaz a chyba</remark>
        Public ReadOnly Property Paragon_BlokCHDU As String

        Public ReadOnly Property Mobilna As Boolean

        Public ReadOnly Property ParagonTextHeader As String

        Public ReadOnly Property ZasuvkaNeotvaratPriPlatbeKartou As Boolean


        Private _ParagonTextFooter As String

        ''' <summary>
        ''' Prefixes a line break only when there is footer text, so an empty or Nothing footer is
        ''' returned unchanged and adds no blank line; for example "Dakujeme" becomes CRLF followed
        ''' by "Dakujeme".
        ''' </summary>
        Public ReadOnly Property ParagonTextFooter As String
            Get
                Dim Texty As String = Me._ParagonTextFooter
                If Not String.IsNullOrEmpty(Texty) Then
                    Texty = $"{vbCrLf}{Texty}"
                End If
                Return Texty
            End Get
        End Property

        Private _paragon_Design As Integer

        ''' <summary>
        ''' Only the values 1 through 4 are stored; any other value is silently ignored and the
        ''' previous design stays (0 until a valid value is set). For example, setting 5 after 2
        ''' leaves 2.
        ''' </summary>
        Public Property Paragon_Design As Integer
            Get
                Return _paragon_Design
            End Get
            Set(value As Integer)
                If value > 0 And value < 5 Then
                    _paragon_Design = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Empty string when there is no multi-invoice payment, rather than Nothing.
        ''' </summary>
        Public ReadOnly Property ParagonUhradaFa_ID As String
            Get
                If UhradaFaMulti Is Nothing Then
                    Return String.Empty
                End If

                Return UhradaFaMulti.ID
            End Get
        End Property

        Private _LCDPocetZnakov As Integer

        Public ReadOnly Property LCDPocetZnakov As Integer
            Get
                Return _LCDPocetZnakov
            End Get
        End Property

        Public Shared ReadOnly Property Verzia As String
            Get
                Return VerziaFM
            End Get
        End Property

        Public Shared ReadOnly Property VerziaDatum As String
            Get
                Return VerziaFMDatum
            End Get
        End Property

        Public ReadOnly Property Nazov As String
            Get
                Return NazovFM
            End Get
        End Property

        ''' <summary> Vracia celkovu sumu z platby v eure.</summary>
        Public ReadOnly Property ParagonUhradaFaMulti_SumaCelkom As Double
            Get
                If UhradaFaMulti Is Nothing Then
                    Return 0
                End If
                Return UhradaFaMulti.SumaCelkom
            End Get
        End Property

        ''' <summary> Vracia celkovu sumu z produktov v eure.</summary>
        Public ReadOnly Property Paragon_SumaCelkom As Double
            Get
                If Paragon Is Nothing Then
                    Return 0
                End If
                Return CDbl(Paragon.SumaCelkom)
            End Get
        End Property


        ''' <summary>Vracia ID platby</summary>
        Public ReadOnly Property Paragon_ID As String
            Get
                If Paragon Is Nothing Then
                    Return String.Empty
                End If
                Return Paragon.ID
            End Get
        End Property

        ''' <summary> Vypise obsah paragonu.</summary>
        ReadOnly Property Paragon_ToString As String
            Get
                Dim Vysledok As String = String.Empty

                If Paragon Is Nothing Then
                    Return String.Empty
                End If

                Vysledok += $"{Paragon_Polozky_ToString}{Environment.NewLine}"
                Vysledok += $"{New String("-"c, PocetZnakovNaRiadok())}{Environment.NewLine}"
                Vysledok += $"{Paragon_PolozkyDph_ToString}{Environment.NewLine}"

                Return Vysledok
            End Get
        End Property

        ''' <summary>Vypise obsah paragonu aj polozky.</summary>
        ReadOnly Property Paragon_Polozky_ToString As String
            Get
                If Paragon?.Polozky Is Nothing Then
                    Return String.Empty
                End If

                Return String.Join(Environment.NewLine, Paragon.Polozky.Select(Function(x) x.ToString()))
            End Get
        End Property

        ''' <summary>Vypise obsah paragonu len polozky DPH.</summary>
        ReadOnly Property Paragon_PolozkyDph_ToString As String
            Get
                If Paragon?.PolozkyDph Is Nothing Then
                    Return String.Empty
                End If

                Return Paragon.PolozkyDph.ToString()
            End Get
        End Property

        ''' <summary>Vracia ZAKLAD(bez DPH).</summary>
        ReadOnly Property Paragon_Zaklad As Decimal
            Get
                If Paragon?.PolozkyDph Is Nothing Then
                    Return 0
                End If

                Return Paragon.PolozkyDph.Zaklad
            End Get
        End Property

        ''' <summary>Vracia DPH.</summary>
        ReadOnly Property Paragon_Dph As Decimal
            Get
                If Paragon?.PolozkyDph Is Nothing Then
                    Return 0
                End If

                Return Paragon.PolozkyDph.Dph
            End Get
        End Property


        ''' <summary>Vracia CELKOM(spolu s DPH).</summary>
        ReadOnly Property Paragon_Spolu As Decimal
            Get
                If Paragon?.PolozkyDph Is Nothing Then
                    Return 0
                End If

                Return Paragon.PolozkyDph.Spolu
            End Get
        End Property

        ''' <summary>Vracia ZAKLAD(bez DPH).</summary>
        Default Public ReadOnly Property Paragon_PolozkaDph_Zaklad(pDphIndex As Char) As Decimal
            Get
                If Paragon?.PolozkyDph Is Nothing Then
                    Return 0
                End If

                Return Paragon.PolozkyDph.Zaklad(pDphIndex)
            End Get
        End Property

        ''' <summary>Vracia DPH.</summary>
        Public ReadOnly Property Paragon_PolozkaDph_Dph(pDphIndex As Char) As Decimal
            Get
                If Paragon?.PolozkyDph Is Nothing Then
                    Return 0
                End If

                Return Paragon.PolozkyDph.Dph(pDphIndex)
            End Get
        End Property


        ''' <summary>Vracia CELKOM(spolu s DPH).</summary>
        Public ReadOnly Property Paragon_PolozkaDph_Spolu(pDphIndex As Char) As Decimal
            Get
                If Paragon?.PolozkyDph Is Nothing Then
                    Return 0
                End If

                Return Paragon.PolozkyDph.Spolu(pDphIndex)
            End Get
        End Property

        ''' <summary>
        ''' False while training mode is on, so no text copy of a training receipt is requested.
        ''' </summary>
        Public ReadOnly Property ParagonUlozitTextovuKopiu As Boolean
            Get
                Return Not TreningovyRezimZapnuty
            End Get
        End Property

        ''' <summary>
        ''' Defaults to True when there are no tenders, so the drawer is opened unless the tenders
        ''' explicitly say not to.
        ''' </summary>
        Public ReadOnly Property Paragon_PlatidlaZasuvkuOtvorit As Boolean
            Get
                If Paragon?.Platidla Is Nothing Then
                    Return True
                End If

                Return Paragon.Platidla.ZasuvkuOtvorit
            End Get
        End Property

        Public ReadOnly Property Paragon_PlatidlaZostava As Decimal
            Get
                If Paragon?.Platidla Is Nothing Then
                    Return 0
                End If

                Return Paragon.Platidla.Zostava
            End Get
        End Property

        Public ReadOnly Property Paragon_PlatidlaVydat As Decimal
            Get
                If Paragon?.Platidla Is Nothing Then
                    Return 0
                End If

                Return Paragon.Platidla.Vydavok
            End Get
        End Property

        Public ReadOnly Property Paragon_PlatidlaCelkom As Decimal
            Get
                If Paragon?.Platidla Is Nothing Then
                    Return 0
                End If

                Return Paragon.Platidla.Celkom
            End Get
        End Property

        Public ReadOnly Property Paragon_PlatidlaZaokruhlenie As Decimal
            Get
                If Paragon?.Platidla Is Nothing Then
                    Return 0
                End If

                Return Paragon.Platidla.Zaokruhlenie
            End Get
        End Property


        ''' <summary>
        ''' Does nothing when the receipt or its tenders are Nothing; otherwise passes the total on
        ''' to the tenders' own initialisation.
        ''' </summary>
        Public Sub Paragon_PlatidlaInicializacia(Celkom As Decimal)
            If Paragon?.Platidla Is Nothing Then
                Exit Sub
            End If

            Paragon.Platidla.Inicializacia(Celkom)
        End Sub

        Public Sub Paragon_PlatidlaReset()
            If Paragon?.Platidla Is Nothing Then
                Exit Sub
            End If

            Paragon.Platidla.Reset()
        End Sub

        Public ReadOnly Property Paragon_PlatidlaPouzite As Boolean
            Get
                If Paragon?.Platidla Is Nothing Then
                    Return False
                End If

                Return Paragon.Platidla.Pouzite
            End Get
        End Property


        ''' <summary>
        ''' The UhradaFaMulti_Platidla members mirror the Paragon_Platidla ones but read the
        ''' multi-invoice payment's tenders, again with 0, False or no action when it or its tenders
        ''' are Nothing.
        ''' </summary>
        Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaZostava As Decimal
            Get
                If UhradaFaMulti?.Platidla Is Nothing Then
                    Return 0
                End If

                Return UhradaFaMulti.Platidla.Zostava
            End Get
        End Property


        Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaVydat As Decimal
            Get
                If UhradaFaMulti?.Platidla Is Nothing Then
                    Return 0
                End If

                Return UhradaFaMulti.Platidla.Vydavok
            End Get
        End Property


        Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaCelkom As Decimal
            Get
                If UhradaFaMulti?.Platidla Is Nothing Then
                    Return 0
                End If

                Return UhradaFaMulti.Platidla.Celkom
            End Get
        End Property


        Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaZaokruhlenie As Decimal
            Get
                If UhradaFaMulti?.Platidla Is Nothing Then
                    Return 0
                End If

                Return UhradaFaMulti.Platidla.Zaokruhlenie
            End Get
        End Property


        Public Sub ParagonUhradaFaMulti_PlatidlaInicializacia(Celkom As Decimal)
            If UhradaFaMulti?.Platidla Is Nothing Then
                Exit Sub
            End If

            UhradaFaMulti.Platidla.Inicializacia(Celkom)
        End Sub

        Public Sub ParagonUhradaFaMulti_PlatidlaReset()
            If UhradaFaMulti?.Platidla Is Nothing Then
                Exit Sub
            End If

            UhradaFaMulti.Platidla.Reset()
        End Sub

        Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaPouzite As Boolean
            Get
                If UhradaFaMulti?.Platidla Is Nothing Then
                    Return False
                End If

                Return UhradaFaMulti.Platidla.Pouzite
            End Get
        End Property

        ''' <summary>
        ''' Joins the non-empty lines with CRLF, so ("A", "", "C") gives "A", CRLF, "C"; an empty
        ''' first line with a non-empty second gives a leading CRLF. The message is logged before
        ''' the box appears, so it is recorded even while the modal box waits. Typ 0, 1 and 2 select
        ''' the hand, exclamation and asterisk icons; any other value logs without a type prefix and
        ''' shows no box.
        ''' </summary>
        Private Sub MBxvi(Typ As Integer, Riadok1 As String, Riadok2 As String, Riadok3 As String)
            Dim Sprava As String = ""
            If Not String.IsNullOrEmpty(Riadok1) Then
                Sprava = Riadok1
            End If
            If Not String.IsNullOrEmpty(Riadok2) Then
                Sprava = $"{Sprava}{vbCrLf}{Riadok2}"
            End If
            If Not String.IsNullOrEmpty(Riadok3) Then
                Sprava = $"{Sprava}{vbCrLf}{Riadok3}"
            End If

            LogZapis(Sprava, Typ)

            Select Case Typ
                Case 0
                    MessageBox.Show(Sprava, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Case 1
                    MessageBox.Show(Sprava, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 2
                    MessageBox.Show(Sprava, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Select
        End Sub

        ''' <summary>
        ''' MBx, MBv and MBi fix the Typ to 0, 1 and 2, which LogZapis labels as error, warning and
        ''' information.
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
        ''' Writes one line per call: timestamp, optional type prefix, the text with every CRLF
        ''' replaced by " | " so a multi-line message stays on one log line, then CRLF. The default
        ''' pTyp of -1 matches no case and leaves the prefix empty.
        ''' </summary>
        Private Sub LogZapis(pText As String, Optional pTyp As Integer = -1)
            Dim Riadok As String = String.Empty
            Dim TypText As String = String.Empty

            Select Case pTyp
                Case 0
                    TypText = "Chyba - "
                Case 1
                    TypText = "Upozornenie - "
                Case 2
                    TypText = "Informácia - "
            End Select

            Riadok = String.Format("{0:dd.MM.yyyy HH:mm:ss} - {1}{2}{3}", Now, TypText, pText.Replace(vbCrLf, " | "), vbCrLf)

            Try
                ' Appends in code page 1250 under CestaHDD; any exception is swallowed, so a
                ' failed log write never interrupts the caller.
                My.Computer.FileSystem.WriteAllText(Path.Combine(CestaHDD, "taxis.log"), Riadok, True, System.Text.Encoding.GetEncoding(1250))
            Catch ex As Exception
            End Try
        End Sub

        Private Function ResetPrinter() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Opens when the tenders ask for it, or when the card-payment exception is off; it stays
        ''' shut only if the tenders say no and ZasuvkaNeotvaratPriPlatbeKartou is True.
        ''' </summary>
        Private Function ZasuvkaMaSaOtvorit(pMaSaOtvoritPodlaPlatidiel As Boolean) As Boolean
            Return pMaSaOtvoritPodlaPlatidiel OrElse Not ZasuvkaNeotvaratPriPlatbeKartou
        End Function

        ''' <summary>
        ''' Drawer number 1 selects the first drawer and any other number selects the second. A
        ''' non-zero error code is shown as an error box (and thus logged) and gives False.
        ''' </summary>
        Private Function OpenDrawer(CisloZasuvky As Integer) As Boolean
            Dim Status As OtvorZasuvkuStatus = Client.OtvorZasuvku(New OtvorZasuvkuPars() With {.Typ = If(CisloZasuvky = 1, TypZasuvky.Zasuvka1, TypZasuvky.Zasuvka2)})

            If Status.ErrorCode <> 0 Then
                MBx("Otvorenie zásuvky zlyhalo!", $"ErrorCode: {Status.ErrorCode}, Message: {Status.Message}")
                Return False
            End If

            Return Status.ErrorCode = 0
        End Function

        Private Sub TlaceneLogoZapnut()
        End Sub

        Private Sub TlaceneLogoVypnut()
        End Sub

        Private Function SetDate(DatumCas As Date) As Boolean
            Return True
        End Function

        Private Function BeginTraining() As Boolean
            Return True
        End Function

        Private Function EndTraining() As Boolean
            Return True
        End Function

        Private Function ImmediatelySound() As Boolean
            Return True
        End Function

        Private Function SetVatTable(Dan_A As Double, Dan_B As Double, Dan_C As Double) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Looks the document up by its CHDU identifier; an exception from the client or a Nothing
        ''' status both yield False, otherwise the status's OK flag is returned.
        ''' </summary>
        Private Function GetTransactionStatus(ID As String) As Boolean
            Dim Pars As New TaxisDrvAPIDokladInfoPars()
            Pars.ChduIdentifikator = ID

            Dim Status As TaxisDrvAPIDokladInfoStatus
            Try
                Status = Client.GetDokladInfo(Pars)
            Catch ex As Exception
                Status = Nothing
            End Try

            If Status Is Nothing Then
                Return False
            End If

            Return Status.OK
        End Function

        ''' <summary>
        ''' Same lookup as GetTransactionStatus but keyed by the external receipt ID instead of the
        ''' CHDU identifier.
        ''' </summary>
        Private Function GetBlocekByID(pBlocekID As String) As Boolean
            Dim Pars As New TaxisDrvAPIDokladInfoPars()
            Pars.ExterneId = pBlocekID

            Dim Status As TaxisDrvAPIDokladInfoStatus
            Try
                Status = Client.GetDokladInfo(Pars)
            Catch ex As Exception
                Status = Nothing
            End Try

            If Status Is Nothing Then
                Return False
            End If

            Return Status.OK
        End Function

        ''' <summary>
        ''' Skipped when the display is off. If opening or the first write throws, the exception is
        ''' caught and the port object stays created but closed, so DisplayOK returns False and
        ''' later display calls write nothing.
        ''' </summary>
        Private Sub DisplayInicializacia()
            Dim Chyba As String = String.Empty

            If Not DisplayZapnuty() Then
                Exit Sub
            End If

            _DisplaySerialPort = New SerialPort(LCDComPort)
            Try
                DisplaySerialPort.Open()
                ' Writes a fixed one-byte control sequence right after opening, the same one
                ' DisplayClear sends.
                DisplaySerialPort.Write(New Byte() {12}, 0, 1)
            Catch ex As Exception
                Chyba = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Closes and disposes the port and clears the field, so DisplayOK returns False afterwards
        ''' and a later DisplayInicializacia can create a fresh port.
        ''' </summary>
        Private Sub DisplayDestroy()
            If Not DisplayZapnuty() Then
                Exit Sub
            End If

            If DisplaySerialPort IsNot Nothing Then
                DisplaySerialPort.Close()
                DisplaySerialPort.Dispose()
                _DisplaySerialPort = Nothing
            End If
        End Sub

        Private Function DisplayZapnuty() As Boolean
            Return LCDComPort <> "COM0"
        End Function

        ''' <summary>
        ''' True only when a port exists and is open; the writers below depend on this check.
        ''' </summary>
        Private Function DisplayOK() As Boolean
            If DisplaySerialPort Is Nothing Then
                Return False
            End If

            Return DisplaySerialPort.IsOpen
        End Function

        ''' <summary>
        ''' Returns True without writing when the display is not usable, so callers treat a missing
        ''' display as success; False only when the write itself throws.
        ''' </summary>
        Private Function DisplayClear() As Boolean
            Dim Chyba As String = String.Empty

            If Not DisplayOK() Then
                Return True
            End If

            Try
                DisplaySerialPort.Write(New Byte() {12}, 0, 1)
            Catch ex As Exception
                Chyba = ex.Message
            End Try

            Return String.IsNullOrEmpty(Chyba)
        End Function

        ''' <summary>
        ''' Strips diacritics from both lines, then for each line writes a fixed three-byte
        ''' sequence, the text, and a one-byte terminator. The characters are encoded by the port's
        ''' Encoding setting. Returns True when the display is not usable or all writes succeed.
        ''' </summary>
        Private Function DisplayText(pRiadok1 As String, pRiadok2 As String) As Boolean
            Dim Chyba As String = String.Empty

            If Not DisplayOK() Then
                Return True
            End If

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

        ''' <summary>
        ''' Fetches identification data once from the client and copies four values from it into the
        ''' backing fields of the read-only properties; the whole object stays available as Udaje.
        ''' </summary>
        Private Sub NacitajIdentifikacneUdaje()
            _Udaje = Client.IdentifikacneUdaje()
            _ICO = Udaje.Ico
            _IcDPH = Udaje.IcDph
            _DIC = Udaje.Dic
            _Mobilna = Udaje.JeMobilna
        End Sub

        ''' <summary>
        ''' Reads device info and fills the protocol, firmware, serial numbers and expiry. New
        ''' Version throws if the reported API version is not in a parseable dotted form (at least
        ''' two numeric parts). The same info object is passed on to
        ''' NacitajBuduce_ParagonCislo_CisloDU.
        ''' </summary>
        Private Sub NacitajTaxisInfo()
            Dim Info As TaxisInfoStatus = Client.TaxisInfo()
            _Protokol = Info.VerziaAPI
            _ProtokolVersion = New Version(Protokol)
            _Firmware = Info.Chdu.Verzia
            _SN = Info.Chdu.SerioveCislo
            _ExterneSN = Info.Chdu.ExterneSerioveCislo
            _ExpiraciaAU = Info.ExpiraciaAU
            NacitajBuduce_ParagonCislo_CisloDU(Info)
        End Sub

        ''' <summary>
        ''' Fixed line width used for the dash separator in Paragon_ToString.
        ''' </summary>
        Private Function PocetZnakovNaRiadok() As Integer
            Return 41
        End Function

    End Class
End Namespace
