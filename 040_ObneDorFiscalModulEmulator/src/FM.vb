' FM imitates a fiscal module's programming interface on top of a Pokladna register object, so a
' point-of-sale host can run against it without a device. The host builds FM with a directory, a
' printer, business identification data and a mode. It must then call Inicializacia, which creates
' the register, restores or seeds its persisted state and sets the mode's VAT rates, and at
' shutdown Destroy, which saves the state. A receipt flows through the register's
' PokladnicnyDokladBuilder: it is cleared, item lines are added with Double inputs converted to
' Decimal, payments are recorded, and a closing call creates the document. Document and closure
' numbers are cached snapshots that most operations refresh first. Many device-only members return
' fixed values without touching any state.
Imports ObneDor.FiscalModul.Emulator.Data
Imports ObneDor.FiscalModul.Emulator.Extensions

Public Class FM
    'texty verzie FM - je to tu vnutro
    Private Const NazovFM As String = "Fiscal Modul ObneDor Emulator"
    Private Const VerziaFM As String = "1.01.08"
    Private Const VerziaFMDatum As String = "21.04.2026"

    ''' <summary>
    ''' Item ID given to every invoice-payment line through ParagonUhradaFa_ID; both ParagonUhradaFa
    ''' and ParagonUhradaFaMultiPolozkaPridat put it on their lines.
    ''' </summary>
    Public Const UhradaFakturaID As String = "FA"

    ''' <summary>
    ''' Working directory as returned by Ostatne.AddBs in the constructor; CestaHDD exposes it, the
    ''' register is created in it, and Inicializacia looks for an ostry.fm file there.
    ''' </summary>
    Private ReadOnly _adresar As String
    Private ReadOnly _defaultTlaciaren As String
    Private ReadOnly _identifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela
    ''' <summary>
    ''' Mode chosen at construction; it picks the VAT rate set in Inicializacia and the UID format
    ''' in VratParagonUID, and a value other than SK or CZ makes both of them throw.
    ''' </summary>
    Private ReadOnly _rezim As eEmulatorRezim

    ''' <summary>
    ''' Stays Nothing from construction until Inicializacia. Most members dereference it, and their
    ''' Debug.Assert checks run only in debug builds, so calling them first in a release build ends
    ''' in a NullReferenceException.
    ''' </summary>
    Private _pokladna As Pokladna

    ''' <summary>
    ''' Only stores the arguments; no register, file or printer is touched until Inicializacia runs.
    ''' </summary>
    Public Sub New(aAdresar As String,
                   aDefaultTlaciaren As String,
                   aIdentifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela,
                   aRezim As eEmulatorRezim)
        _adresar = Ostatne.AddBs(aAdresar)
        _defaultTlaciaren = aDefaultTlaciaren
        _identifikacneUdajePodnikatela = aIdentifikacneUdajePodnikatela
        _rezim = aRezim

        'v emulátore je NEPREDPOKLADANE ze sa to zatvara automaticky a nie klikom
        Validacia.ZobrazMessageBox = True
    End Sub

    ''' <summary>
    ''' Hands out the register instance itself, Nothing before Inicializacia, so callers can reach
    ''' register state that this class does not forward.
    ''' </summary>
    Public ReadOnly Property Pokladna As Pokladna
        Get
            Return _pokladna
        End Get
    End Property

    'Verzia softveru
    Public Shared ReadOnly Property Verzia As String
        Get
            Return VerziaFM
        End Get
    End Property

    'Verzia softveru datum
    Public Shared ReadOnly Property VerziaDatum As String
        Get
            Return VerziaFMDatum
        End Get
    End Property

    'Nazov FM
    Public Shared ReadOnly Property Nazov As String
        Get
            Return NazovFM
        End Get
    End Property

    ''' <summary>
    ''' Has no backing field: both accessors forward to the register's DphZHora flag, so the value
    ''' lives in the register and needs Inicializacia first.
    ''' </summary>
    Public Property DPH_ZHora As Boolean
        Set(value As Boolean)
            Debug.Assert(_pokladna IsNot Nothing)
            _pokladna.DphZHora = value
        End Set
        Get
            Debug.Assert(_pokladna IsNot Nothing)
            Return _pokladna.DphZHora
        End Get
    End Property

    Public Property Paragon_Design As Integer
    ''' <summary>
    ''' Fixed print width; no printer is queried.
    ''' </summary>
    Public ReadOnly Property SirkaTlace As Integer
        Get
            Return 41
        End Get
    End Property

    ''' <summary>
    ''' Needs to run before any member that uses the register. The steps run in a set order: create
    ''' the register, restore or seed its state, cache the counters, set the VAT rates. The last two
    ''' depend on the first because NacitajBuduce_ParagonCislo_CisloDU and DPH_Nastavit both
    ''' dereference _pokladna. The function either returns True or throws; it has no False path.
    ''' </summary>
    Public Function Inicializacia() As Boolean
        ' Handed to the register factory. It starts True and turns False when an ostry.fm file
        ' exists in the working directory or the mode is CZ: SK without the file keeps True, and
        ' CZ gives False whether or not the file exists.
        Dim nechatOtvorenu = True
        'v normale nechavas otvorenu
        'lokalne je to na predvadzacku a nemusis nikam chodit a zatvarat
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(CestaHDD, "ostry.fm")) _
            OrElse (_rezim = eEmulatorRezim.CZ) Then nechatOtvorenu = False

        ' Built through VytvorPokladnuEcoSun from all four constructor inputs plus the flag
        ' computed above.
        _pokladna = Pokladna.VytvorPokladnuEcoSun(_adresar, _defaultTlaciaren, _identifikacneUdajePodnikatela, nechatOtvorenu, _rezim)
        ' State saved by an earlier Destroy is preferred; a fresh state is created only when
        ' NacitajStav reports False, so counters carry over across restarts.
        If Not _pokladna.NacitajStav() Then _pokladna.InicializujStav()
        ' Snapshot taken now so Paragon_Cislo and Paragon_CisloDU hold real values right after
        ' start-up.
        NacitajBuduce_ParagonCislo_CisloDU()

        ' Rates go into the receipt builder as percentages for codes A, B, C and 0. In SK mode a
        ' line with code A is taxed at 23. In CZ mode code B is taxed at 12 and code C at 0.
        Select Case _rezim
            Case eEmulatorRezim.SK
                DPH_Nastavit(Dan_A:=23,
                             Dan_B:=5,
                             Dan_C:=19,
                             Dan_0:=0)

            Case eEmulatorRezim.CZ
                DPH_Nastavit(Dan_A:=21,
                             Dan_B:=12,
                             Dan_C:=0,
                             Dan_0:=0)

            ' Any unknown mode stops initialization here with an exception instead of leaving the
            ' builder without rates.
            Case Else
                Throw New Exception("Nerozpoznaný režim emulátora - chýba nastavenie DPH sadzieb")
        End Select

        Return True
    End Function

    ''' <summary>
    ''' Persists the register state so the next Inicializacia can reload it through NacitajStav; the
    ''' result is UlozStav's own success flag.
    ''' </summary>
    Public Function Destroy() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.UlozStav()
    End Function

    ''' <summary>
    ''' Device-level queries and commands here return constants and do not read or change the
    ''' register.
    ''' </summary>
    Public Function Ping() As Integer
        Return 0
    End Function

    Public Function DatumCasVrat() As DateTime
        Return DateTime.Now
    End Function

    Public Function DatumCasNastav(YYYYMMDDHHMMSS As String) As Boolean
        Return True
    End Function

    Public Function LCDText(Riadok1 As String, Riadok2 As String) As Boolean
        Return True
    End Function

    Public Function LCDTextVymazat() As Boolean
        Return True
    End Function

    Public Function ZasuvkaOtvorit(CisloZasuvky As Integer) As Boolean
        Return True
    End Function

    Public Function Reset() As Boolean
        Return True
    End Function

    Public Function Stav() As String
        Return "OK"
    End Function

    ''' <summary>
    ''' Reflects real state: True once Inicializacia has assigned the register, False before that.
    ''' </summary>
    Public Function OK() As Boolean
        Return _pokladna IsNot Nothing
    End Function

    Public Function Beep() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Starts a receipt by clearing the builder, which discards whatever an unfinished receipt left
    ''' in it, then refreshes the cached counters.
    ''' </summary>
    Public Function ParagonVytvorit() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.Vynuluj()
        NacitajBuduce_ParagonCislo_CisloDU()
        Return True
    End Function

    ''' <summary>
    ''' Closes the open receipt. The footer text is Pata, a line break and Predavac, so Pata "Thank
    ''' you" with Predavac "Cashier 2" gives two footer lines. The cached counters are read before
    ''' the document is created, not after it. Success means VytvorPokladnicnyDoklad returned a
    ''' document rather than Nothing.
    ''' </summary>
    Public Function ParagonUzatvorit(Hlavicka As String,
                                     Pata As String,
                                     Predavac As String,
                                     ParagonCislo As Integer,
                                     ParagonDatum As Date) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.NastavTextHlavickyPaticky(Hlavicka,
                                                                     String.Format("{0}{1}{2}",
                                                                                   Pata,
                                                                                   vbNewLine,
                                                                                   Predavac))
        NacitajBuduce_ParagonCislo_CisloDU()
        ' The document is stamped with the current local time, with 0 as the paid amount and
        ' Hotovost as the method.
        Return _pokladna.VytvorPokladnicnyDoklad(DateTime.Now,
                                                 0D,
                                                 SposobPlatby.Hotovost,
                                                 True) IsNot Nothing
    End Function

    ''' <summary>
    ''' Same steps as the overload above, but the paid amount passed to the register is SumaPlatby
    ''' after CDec, so 20.5 arrives as 20.5D.
    ''' </summary>
    Public Function ParagonUzatvorit(Hlavicka As String,
                                     Pata As String,
                                     Predavac As String,
                                     SumaPlatby As Double,
                                     SposobPlatby As String,
                                     ParagonCislo As Integer,
                                     ParagonDatum As Date) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)


        _pokladna.PokladnicnyDokladBuilder.NastavTextHlavickyPaticky(Hlavicka,
                                                                     String.Format("{0}{1}{2}",
                                                                                   Pata,
                                                                                   vbNewLine,
                                                                                   Predavac))

        NacitajBuduce_ParagonCislo_CisloDU()
        Return _pokladna.VytvorPokladnicnyDoklad(DateTime.Now,
                                                 CDec(SumaPlatby),
                                                 Data.SposobPlatby.Hotovost,
                                                 True) IsNot Nothing
    End Function

    ''' <summary>
    ''' Abandons the receipt by clearing the builder; no document is created and the cached counters
    ''' keep their last snapshot.
    ''' </summary>
    Public Function ParagonZahodit() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.Vynuluj()
        Return True
    End Function

    ''' <summary>
    ''' Quantity and unit price become Decimal before they are multiplied, so the line total uses
    ''' decimal arithmetic and is rounded to 2 places with midpoints away from zero. For example 3 ×
    ''' 0.335 is exactly 1.005 and is stored as 1.01, while -3 × 0.335 becomes -1.01.
    ''' DajTypSadzbaDane maps the rate letter, and the builder's own result is returned.
    ''' </summary>
    Public Function ParagonPolozkaPridat(ID As String,
                                         Nazov As String,
                                         Mnozstvo As Double,
                                         JednotkovaCena As Double,
                                         DPH As String,
                                         MJ As String,
                                         Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        ' New Decimal(Double) keeps at most 15 significant digits of the Double value.
        Dim z = New Decimal(Mnozstvo)
        Dim j = New Decimal(JednotkovaCena)

        Return _pokladna.PokladnicnyDokladBuilder.PridajTovarovuPolozku(ID,
                                                                        Nazov,
                                                                        z,
                                                                        MJ,
                                                                        j,
                                                                        DajTypSadzbaDane(DPH),
                                                                        Math.Round(z * j, 2, MidpointRounding.AwayFromZero),
                                                                        Poznamka)
    End Function

    ''' <summary>
    ''' Same conversion, rounding and rate mapping as ParagonPolozkaPridat; only the builder member
    ''' differs, so how a discount line is signed or validated is decided inside PridajZlavu.
    ''' </summary>
    Public Function ParagonPolozkaPridatZlava(ID As String,
                                              Nazov As String,
                                              Mnozstvo As Double,
                                              JednotkovaCena As Double,
                                              DPH As String,
                                              MJ As String,
                                              Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim z = New Decimal(Mnozstvo)
        Dim j = New Decimal(JednotkovaCena)

        Return _pokladna.PokladnicnyDokladBuilder.PridajZlavu(ID,
                                                              Nazov,
                                                              z,
                                                              MJ,
                                                              j,
                                                              DajTypSadzbaDane(DPH),
                                                              Math.Round(z * j, 2, MidpointRounding.AwayFromZero),
                                                              Poznamka)
    End Function

    ''' <summary>
    ''' Surcharge counterpart; the same pattern, going through PridajPrirazku.
    ''' </summary>
    Public Function ParagonPolozkaPridatPrirazka(ID As String,
                                                 Nazov As String,
                                                 Mnozstvo As Double,
                                                 JednotkovaCena As Double,
                                                 DPH As String,
                                                 MJ As String,
                                                 Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim z = New Decimal(Mnozstvo)
        Dim j = New Decimal(JednotkovaCena)

        Return _pokladna.PokladnicnyDokladBuilder.PridajPrirazku(ID,
                                                                 Nazov,
                                                                 z,
                                                                 MJ,
                                                                 j,
                                                                 DajTypSadzbaDane(DPH),
                                                                 Math.Round(z * j, 2, MidpointRounding.AwayFromZero),
                                                                 Poznamka)
    End Function

    ''' <summary>
    ''' Negative-item counterpart; the same pattern, going through PridajZapornuPolozku, which
    ''' decides the sign handling.
    ''' </summary>
    Public Function ParagonPolozkaPridatZapornaPolozka(ID As String,
                                                       Nazov As String,
                                                       Mnozstvo As Double,
                                                       JednotkovaCena As Double,
                                                       DPH As String,
                                                       MJ As String,
                                                       Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim z = New Decimal(Mnozstvo)
        Dim j = New Decimal(JednotkovaCena)

        Return _pokladna.PokladnicnyDokladBuilder.PridajZapornuPolozku(ID,
                                                                       Nazov,
                                                                       z,
                                                                       MJ,
                                                                       j,
                                                                       DajTypSadzbaDane(DPH),
                                                                       Math.Round(z * j, 2, MidpointRounding.AwayFromZero),
                                                                       Poznamka)
    End Function

    ''' <summary>
    ''' Cancellation line: same pattern, and it also passes Referencia, which goes to the builder
    ''' before Poznamka, the reverse of this method's own parameter order.
    ''' </summary>
    Public Function ParagonPolozkaPridatStorno(ID As String,
                                               Nazov As String,
                                               Mnozstvo As Double,
                                               JednotkovaCena As Double,
                                               DPH As String,
                                               MJ As String,
                                               Poznamka As String,
                                               Referencia As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim z = New Decimal(Mnozstvo)
        Dim j = New Decimal(JednotkovaCena)

        Return _pokladna.PokladnicnyDokladBuilder.PridajStorno(ID,
                                                               Nazov,
                                                               z,
                                                               MJ,
                                                               j,
                                                               DajTypSadzbaDane(DPH),
                                                               Math.Round(z * j, 2, MidpointRounding.AwayFromZero),
                                                               Referencia,
                                                               Poznamka)
    End Function

    ''' <summary>
    ''' Looks up the stored file of a past receipt by date and number and sends it to the default
    ''' printer; CUInt throws OverflowException for a negative Cislo.
    ''' </summary>
    Public Function DuplikatParagon(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim nazovSubor = _pokladna.DajNazovSuboruPokladnicnehoDokladu(Rok, Mesiac, Den, CUInt(Cislo))
        Return Printer.VytlacSubor(nazovSubor, _defaultTlaciaren)
    End Function

    ''' <summary>
    ''' Running daily closure: VytvorUzavierku with the caller's note and both flags True. The
    ''' counters are refreshed only before the call.
    ''' </summary>
    Public Function UzavierkaDennaPriebezna(Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        NacitajBuduce_ParagonCislo_CisloDU()
        Return _pokladna.VytvorUzavierku(Poznamka, True, True)
    End Function

    ''' <summary>
    ''' Final daily closure: the same register call with the second flag False and an empty note.
    ''' The counters are read before and again after, so Paragon_CisloDU shows the closure number
    ''' that VytvorUzavierku leaves in the state.
    ''' </summary>
    Public Function UzavierkaDenna(Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        NacitajBuduce_ParagonCislo_CisloDU()
        Dim r = _pokladna.VytvorUzavierku("", False, True)
        NacitajBuduce_ParagonCislo_CisloDU()
        Return r
    End Function

    ''' <summary>
    ''' Sends raw text to the default printer; it bypasses the receipt builder and the counters.
    ''' </summary>
    Public Function PriamaTlac(Text As String) As Boolean
        Return Printer.Vytlac(Text, _defaultTlaciaren)
    End Function

    Public Function JournalTextObsadenaPamat() As Double
        Return 0.0
    End Function

    Public Function JournalBinaryObsadenaPamat() As Double
        Return 0.0
    End Function

    ''' <summary>
    ''' Fixed identification string; unlike DKP, ICO, DIC and IcDPH below, it is not taken from the
    ''' business data.
    ''' </summary>
    Public Function SN() As String
        Return "DEMO-001"
    End Function

    ''' <summary>
    ''' Read from the business identification held by the register rather than from the constructor
    ''' field, so these members need Inicializacia to have run.
    ''' </summary>
    Public Function DKP() As String
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.IdentifikacneUdajePodnikatela.KodPokladne
    End Function

    Public Function ICO() As String
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.IdentifikacneUdajePodnikatela.ICO
    End Function

    Public Function DIC() As String
        Return _pokladna.IdentifikacneUdajePodnikatela.DIC
    End Function

    Public Function IcDPH() As String
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.IdentifikacneUdajePodnikatela.ICDPH
    End Function

    ''' <summary>
    ''' Public way to refresh the cached counters on demand; always returns True.
    ''' </summary>
    Public Function ParagonCislaNacitat() As Boolean
        NacitajBuduce_ParagonCislo_CisloDU()
        Return True
    End Function

    ''' <summary>
    ''' Copies the document sequence number and the closure number from the register state into the
    ''' two cached fields. Most state-changing members call it first, and between refreshes the
    ''' properties return the last snapshot. CInt throws OverflowException if a counter exceeds
    ''' Integer.MaxValue.
    ''' </summary>
    Private Sub NacitajBuduce_ParagonCislo_CisloDU()
        Debug.Assert(_pokladna IsNot Nothing)
        _Paragon_Cislo = CInt(_pokladna.StavPokladne.PoradoveCisloDokladu)
        _Paragon_CisloDU = CInt(_pokladna.StavPokladne.CisloUzavierky)
    End Sub

    ''' <summary>
    ''' Snapshot of StavPokladne.PoradoveCisloDokladu taken at the last refresh, not a live view.
    ''' </summary>
    Private _Paragon_Cislo As Integer
    Public ReadOnly Property Paragon_Cislo As Integer
        Get
            Debug.Assert(_pokladna IsNot Nothing)
            Return _Paragon_Cislo
        End Get
    End Property

    ''' <summary>
    ''' Snapshot of StavPokladne.CisloUzavierky taken at the last refresh.
    ''' </summary>
    Private _Paragon_CisloDU As Integer
    Public ReadOnly Property Paragon_CisloDU As Integer
        Get
            Debug.Assert(_pokladna IsNot Nothing)
            Return _Paragon_CisloDU
        End Get
    End Property

    ''' <summary>
    ''' Totals of the open receipt as computed by the builder. The A, B and C variants split them by
    ''' the rates set through DPH_Nastavit, so they cover only lines added since the builder was
    ''' last cleared.
    ''' </summary>
    Public Function Paragon_SumaCelkom() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkom
    End Function

    Public Function Paragon_SumaCelkom_A() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkomA
    End Function

    Public Function Paragon_SumaCelkom_B() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkomB
    End Function

    Public Function Paragon_SumaCelkom_C() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkomC
    End Function

    Public Function Paragon_SumaCelkom_0() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkom0
    End Function

    ''' <summary>
    ''' VAT amounts per rate for the open receipt, again read straight from the builder.
    ''' </summary>
    Public Function Paragon_SumaDPH_A() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaDphA
    End Function

    Public Function Paragon_SumaDPH_B() As Double
        Return _pokladna.PokladnicnyDokladBuilder.SumaDphB
    End Function

    Public Function Paragon_SumaDPH_C() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaDphC
    End Function

    ''' <summary>
    ''' Amounts without VAT per rate for the open receipt, from the builder.
    ''' </summary>
    Public Function Paragon_SumaBez_A() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaBezDphA
    End Function

    Public Function Paragon_SumaBez_B() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaBezDphB
    End Function

    Public Function Paragon_SumaBez_C() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaBezDphC
    End Function

    ''' <summary>
    ''' Returns the directory stored by the constructor; Inicializacia uses it, and it works before
    ''' the register exists.
    ''' </summary>
    Public Function CestaHDD() As String
        Return _adresar
    End Function

    ''' <summary>
    ''' Returns the rate currently set in the builder for A: 23 in SK mode and 21 in CZ mode after
    ''' Inicializacia, or whatever a later DPH_Nastavit call supplied.
    ''' </summary>
    Public Function DPH_A() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.DajDPH(TypSadzbaDane.SadzbaA)
    End Function

    Public Function DPH_B() As Double
        Return _pokladna.PokladnicnyDokladBuilder.DajDPH(TypSadzbaDane.SadzbaB)
    End Function

    Public Function DPH_C() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.DajDPH(TypSadzbaDane.SadzbaC)
    End Function

    ''' <summary>
    ''' Reports success without producing any output or file; the ByRef arguments are left as the
    ''' caller passed them.
    ''' </summary>
    Public Function UzavierkaIntervalovaSubor(RokOd As Integer,
                                              MesiacOd As Integer,
                                              DenOd As Integer,
                                              RokDo As Integer,
                                              MesiacDo As Integer,
                                              DenDo As Integer,
                                              AjVytlacit As Boolean,
                                              ByRef Obsah As String,
                                              ByRef Subor As IO.FileInfo) As Boolean
        Return True
    End Function

    Public Function UzavierkaIntervalova(RokOd As Integer,
                                         MesiacOd As Integer,
                                         DenOd As Integer,
                                         RokDo As Integer,
                                         MesiacDo As Integer,
                                         DenDo As Integer,
                                         Podrobna As Boolean,
                                         Poznamka As String) As Boolean

        Return True
    End Function

    Public Function UzavierkaMesacna(Rok As Integer, Obdobie As Integer, Poznamka As String) As Boolean
        Return True
    End Function

    Public Function JournalExportClear() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returns 40 for every font argument.
    ''' </summary>
    Public Function PocetZnakovNaRiadok(Optional Font_A_B As String = "A") As Integer
        Return 40
    End Function

    Public Function Paragon_VytlacenyOK() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Resolves the stored file of a closure by year and number and opens it with
    ''' Printer.OtvorSubor instead of printing it; a negative Cislo makes CUInt throw.
    ''' </summary>
    Public Function DuplikatDennaUzavierka(Rok As Integer, Cislo As Integer) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim subor = _pokladna.DajNazovSuboruUzavierky(Rok, CUInt(Cislo))
        Return Printer.OtvorSubor(subor)
    End Function

    Public Function DuplikatParagonJournal(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        Return True
    End Function

    Public Function JeMoznyPredaj() As Boolean
        Return True
    End Function

    Public Function LCDPocetZnakov() As Integer
        Return 20
    End Function

    Public Function Protokol() As String
        Return "Protokol"
    End Function

    Public Function Firmware() As String
        Return "Firmware-001"
    End Function

    Public Function TreningovyRezim(Zapnut As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Records a cash deposit in the register with the amount converted by CDec. The counters are
    ''' refreshed first, and the result is PridajVklad's flag.
    ''' </summary>
    Public Function ZasuvkaVklad(Suma As Double, Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        NacitajBuduce_ParagonCislo_CisloDU()
        Return _pokladna.PridajVklad(CDec(Suma), Poznamka, True)
    End Function

    ''' <summary>
    ''' Withdrawal counterpart of ZasuvkaVklad, going through PridajVyber.
    ''' </summary>
    Public Function ZasuvkaVyber(Suma As Double, Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        NacitajBuduce_ParagonCislo_CisloDU()
        Return _pokladna.PridajVyber(CDec(Suma), Poznamka, True)
    End Function

    Public Function FiServUlozNastavenie(ComPort As Integer,
                                         TcpPort As Integer,
                                         TypTlaciarne As String) As Boolean
        Return True
    End Function

    Public Function StavFM() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Remaining closures are counted against Integer.MaxValue, so a closure number of 120 gives
    ''' 2147483527.
    ''' </summary>
    Public Function ZostavajuceDU() As Integer
        Debug.Assert(_pokladna IsNot Nothing)
        Return Integer.MaxValue - CInt(_pokladna.StavPokladne.CisloUzavierky)
    End Function

    ''' <summary>
    ''' Pushes four rates into the builder after CDec. Inicializacia calls it with the mode's
    ''' values, and each later call replaces them.
    ''' </summary>
    Public Function DPH_Nastavit(Dan_A As Double, Dan_B As Double, Dan_C As Double, Dan_0 As Double) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.NastavDPH(CDec(Dan_A), CDec(Dan_B), CDec(Dan_C), CDec(Dan_0))
        Return True
    End Function

    Public Function PlatcaDaneNastavit(Zapnut As Boolean) As Boolean
        Return True
    End Function

    Public Function PlatcaDaneNastavitServis(Zapnut As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' True when ICDPH in the register's business data is neither Nothing nor empty.
    ''' </summary>
    Public Function PlatcaDane() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return Not [String].IsNullOrEmpty(_pokladna.IdentifikacneUdajePodnikatela.ICDPH)
    End Function

    ''' <summary>
    ''' Daily totals pass False to the register's aggregate members, while TotalZaCelkom passes True
    ''' to DajSumuObratu. TotalZaDenObrat and TotalZaDenPredaj return the same value, as do
    ''' TotalZaDenPocetBlockov and TotalZaDenPocetPredaj.
    ''' </summary>
    Public Function TotalZaDenObrat() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.DajSumuObratu(False)
    End Function

    Public Function TotalZaDenPocetBlockov() As Integer
        Debug.Assert(_pokladna IsNot Nothing)
        Return CInt(_pokladna.DajPocetPokladnicnychDokladov(False))
    End Function

    Public Function TotalZaDenPocetVklad() As Integer
        Debug.Assert(_pokladna IsNot Nothing)
        Return CInt(_pokladna.DajPocetVkladov(False))
    End Function

    Public Function TotalZaDenPocetVyber() As Integer
        Debug.Assert(_pokladna IsNot Nothing)
        Return CInt(_pokladna.DajPocetVkladov(False))
    End Function

    Public Function TotalZaDenPredaj() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.DajSumuObratu(False)
    End Function

    Public Function TotalZaDenPocetPredaj() As Integer
        Debug.Assert(_pokladna IsNot Nothing)
        Return CInt(_pokladna.DajPocetPokladnicnychDokladov(False))
    End Function

    ''' <summary>
    ''' Daily count of invoice payments; CInt throws if the count exceeds Integer.MaxValue.
    ''' </summary>
    Public Function TotalZaDenPocetUhradaFaktury() As Integer
        Debug.Assert(_pokladna IsNot Nothing)
        Return CInt(_pokladna.DajPocetUhradFaktur(False))
    End Function

    Public Function CSVJeKonzistentny() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Forwarded from the register; the other JeMozny checks here return True without asking it.
    ''' </summary>
    Public Function JeMoznyPredajVratneObaly() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.JeMoznyPredajVratneObaly
    End Function

    Public Function JeMoznyPredajUhradaFa() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Adds a text-only line with just an ID and a text: no quantity, price or rate.
    ''' </summary>
    Public Function ParagonPolozkaPridatPoznamka(ID As String, Nazov As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPoznamku(ID, Nazov)
    End Function

    ''' <summary>
    ''' Returnable-packaging line with the same decimal conversion and rounding as other items, but
    ''' no rate code is passed, so the builder decides its tax treatment.
    ''' </summary>
    Public Function ParagonPolozkaPridatVratnyObal(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, MJ As String, Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim z = New Decimal(Mnozstvo)
        Dim j = New Decimal(JednotkovaCena)
        Return _pokladna.PokladnicnyDokladBuilder.PridajVratnyObal(ID,
                                                                   Nazov,
                                                                   z,
                                                                   MJ,
                                                                   j,
                                                                   Math.Round(z * j, 2, MidpointRounding.AwayFromZero),
                                                                   Poznamka)
    End Function

    ''' <summary>
    ''' Single-call invoice payment. It adds one line with ID FA, quantity 1, an empty unit, rate C
    ''' and the amount as both unit price and total. It then creates the document at once, paid in
    ''' cash with that same amount: 150.50 gives one line of 1 × 150.50 and a paid amount of 150.50.
    ''' The builder is not cleared here, so callers start from an empty builder when only this line
    ''' should appear.
    ''' </summary>
    Public Function ParagonUhradaFa(TextUhrady As String, Suma As Double, Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        NacitajBuduce_ParagonCislo_CisloDU()
        Dim z = New Decimal(Suma)
        With _pokladna.PokladnicnyDokladBuilder
            .PridajTovarovuPolozku(ParagonUhradaFa_ID,
                                   TextUhrady,
                                   1D,
                                   String.Empty,
                                   z,
                                   TypSadzbaDane.SadzbaC,
                                   z,
                                   Poznamka)
        End With

        Return _pokladna.VytvorPokladnicnyDoklad(DateTime.Now,
                                                 z,
                                                 SposobPlatby.Hotovost,
                                                 True) IsNot Nothing
    End Function

    ''' <summary>
    ''' Predicts the next receipt number as the stored sequence number plus one, so a stored 41
    ''' gives "42"; it reads the live state, not the cached Paragon_Cislo.
    ''' </summary>
    Public Function Paragon_ID() As String
        Debug.Assert(_pokladna IsNot Nothing)
        Return (_pokladna.StavPokladne.PoradoveCisloDokladu + 1UI).ToString
    End Function

    ''' <summary>
    ''' Sets the amount to be paid before payments are recorded through the Paragon_Platidla
    ''' members.
    ''' </summary>
    Public Sub Paragon_PlatidlaInicializacia(Celkom As Decimal)
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.PlatidlaInicializacia(Celkom)
    End Sub

    ''' <summary>
    ''' Has no Debug.Assert, but still dereferences the register and its builder.
    ''' </summary>
    Public ReadOnly Property Paragon_PlatidlaZasuvkuOtvorit As Boolean
        Get
            Return _pokladna.PokladnicnyDokladBuilder.Platidla.ZasuvkuOtvorit
        End Get
    End Property

    Public Function ParagonExistuje(ID As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Correction line: same conversion, rounding and rate mapping as ParagonPolozkaPridat, going
    ''' through PridajOpravaPriBlokovani.
    ''' </summary>
    Public Function ParagonPolozkaPridatOpravaPriBlokovani(ID As String,
                                                           Nazov As String,
                                                           Mnozstvo As Double,
                                                           JednotkovaCena As Double,
                                                           DPH As String,
                                                           MJ As String,
                                                           Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim z = New Decimal(Mnozstvo)
        Dim j = New Decimal(JednotkovaCena)

        Return _pokladna.PokladnicnyDokladBuilder.PridajOpravaPriBlokovani(ID,
                                                                           Nazov,
                                                                           z,
                                                                           MJ,
                                                                           j,
                                                                           DajTypSadzbaDane(DPH),
                                                                           Math.Round(z * j, 2, MidpointRounding.AwayFromZero),
                                                                           Poznamka)
    End Function

    Public Function ParagonUhradaFa_ID() As String
        Return UhradaFakturaID
    End Function

    Public Function LCDDatumCas() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Starts a multi-invoice payment by switching the builder's document type to UhradaFaktury,
    ''' with a new GUID string as identifier; it does not clear the builder. The expected order is:
    ''' this call, then ParagonUhradaFaMultiPolozkaPridat for each invoice, optional payments, then
    ''' ParagonUhradaFaMultiUzatvorit or ParagonUhradaFaMultiZahodit.
    ''' </summary>
    Public Function ParagonUhradaFaMultiVytvorit() As Boolean
        NacitajBuduce_ParagonCislo_CisloDU()
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.NastavTypDokladu(TypDokladu.UhradaFaktury, Guid.NewGuid().ToString())
        Return True
    End Function

    ''' <summary>
    ''' Each invoice becomes one FA line of quantity 1 at rate C whose unit price and total both
    ''' equal Cena, so lines of 99.9 and 0.1 give a document total of 100.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPolozkaPridat(Text As String, Cena As Double, Poznamka As String) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim z = New Decimal(Cena)
        Return _pokladna.PokladnicnyDokladBuilder.PridajTovarovuPolozku(ParagonUhradaFa_ID,
                                                                        Text,
                                                                        1D,
                                                                        String.Empty,
                                                                        z,
                                                                        TypSadzbaDane.SadzbaC,
                                                                        z,
                                                                        Poznamka)
    End Function

    ''' <summary>
    ''' Same closing steps as ParagonUzatvorit, with a paid amount of 0. The header is set before
    ''' the Debug.Assert, so a missing register fails on that first statement.
    ''' </summary>
    Public Function ParagonUhradaFaMultiUzatvorit(Hlavicka As String, Pata As String, Predavac As String) As Boolean
        _pokladna.PokladnicnyDokladBuilder.NastavTextHlavickyPaticky(Hlavicka,
                                                                     String.Format("{0}{1}{2}",
                                                                                   Pata,
                                                                                   vbNewLine,
                                                                                   Predavac))
        NacitajBuduce_ParagonCislo_CisloDU()
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.VytvorPokladnicnyDoklad(DateTime.Now,
                                                 0D,
                                                 SposobPlatby.Hotovost,
                                                 True) IsNot Nothing
    End Function

    ''' <summary>
    ''' Reads the same builder total as Paragon_SumaCelkom, returned as Decimal.
    ''' </summary>
    Public Function ParagonUhradaFaMulti_SumaCelkom() As Decimal
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.SumaCelkom
    End Function

    ''' <summary>
    ''' Discards the multi-invoice document by clearing the builder, the same call ParagonZahodit
    ''' makes.
    ''' </summary>
    Public Function ParagonUhradaFaMultiZahodit() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.Vynuluj()
        Return True
    End Function

    ''' <summary>
    ''' Daily sums of deposits and withdrawals come from separate register aggregates, both with the
    ''' False flag.
    ''' </summary>
    Public Function TotalZaDenVklad() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.DajSumuVkladov(False)
    End Function

    Public Function TotalZaDenVyber() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.DajSumuVyberov(False)
    End Function

    Public Function ComPortAutodetect() As Integer
        Return -1 '-1 nie je/nenasiel sa
    End Function

    Public Function DatumCasObchodnyDenVrat() As DateTime
        Return DateTime.Now
    End Function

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

    Public Function TestKomunikacie() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Overall turnover (True flag) goes through CInt, which rounds to the nearest whole number
    ''' with ties to even before the value widens back to Double: 1234.5 gives 1234 and 1235.5 gives
    ''' 1236.
    ''' </summary>
    Public Function TotalZaCelkom() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return CInt(_pokladna.DajSumuObratu(True))
    End Function

    ''' <summary>
    ''' Daily invoice-payment sum with the same CInt rounding to a whole number as TotalZaCelkom.
    ''' </summary>
    Public Function TotalZaDenUhradaFaktury() As Double
        Debug.Assert(_pokladna IsNot Nothing)
        Return CInt(_pokladna.DajSumuUhradFaktur(False))
    End Function

    Public Function NastavitTlaciaren(Rychlost As Integer) As Boolean
        Return True
    End Function

    Public Function TlacitStatus() As Boolean
        Return True
    End Function

    Public Function TlacNeodoslaneDoklady() As Boolean
        Return True
    End Function

    Public Function VratDnesneDoklady() As String
        Return String.Empty
    End Function

    ''' <summary>
    ''' Same file lookup as DuplikatParagon, but the receipt is opened with Printer.OtvorSubor
    ''' instead of printed.
    ''' </summary>
    Public Function DuplikatParagonZobrazit(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Dim nazovSubor = _pokladna.DajNazovSuboruPokladnicnehoDokladu(Rok, Mesiac, Den, CUInt(Cislo))
        Return Printer.OtvorSubor(nazovSubor)
    End Function

    Public Function ExterneSN() As String
        Return "DEMO-SN"
    End Function

    ''' <summary>
    ''' Date.MaxValue means that a comparison with the current date never finds it expired.
    ''' </summary>
    Public Function ExpiraciaAU() As Date
        Return Date.MaxValue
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

    ''' <summary>
    ''' Location reporting, the last-location query and the mobile check below all return False.
    ''' </summary>
    Public Function HlaseniePolohy(pTyp As Integer,
                                   pAdresaUlica As String,
                                   pAdresaSupisne As String,
                                   pAdresaOrientacne As String,
                                   pAdresaMesto As String,
                                   pAdresaPSC As String,
                                   pGpsLatitude As Single,
                                   pGpsLongitude As Single,
                                   pEc As String) As Boolean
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
    ''' Each Paragon_Platidla add member records one payment of the given amount and method in the
    ''' builder. The total, rounding, remainder and change are then read back from the builder's
    ''' Platidla.
    ''' </summary>
    Public Function Paragon_PlatidlaPridatHotovost(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Hotovost)
    End Function

    Public Function Paragon_PlatidlaPridatKarta(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Karta)
    End Function

    Public Function Paragon_PlatidlaPridatQrKod(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.QrKod)
    End Function

    Public Function Paragon_PlatidlaPridatGastroListok(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.GastroListok)
    End Function

    Public Function Paragon_PlatidlaPridatPoukazka(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Poukazka)
    End Function

    Public Function Paragon_PlatidlaPridatKupon(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Kupon)
    End Function

    Public Function Paragon_PlatidlaPridatVydavok(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Hotovost)
    End Function

    Public Function Paragon_PlatidlaCelkom() As Decimal
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Celkom
    End Function

    Public Function Paragon_PlatidlaZaokruhlenie() As Decimal
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Zaokruhlenie
    End Function

    Public Function Paragon_PlatidlaZostava() As Decimal
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Zostava
    End Function

    Public Function Paragon_PlatidlaVydat() As Decimal
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Vydavok
    End Function

    ''' <summary>
    ''' Clears the recorded payments through VynulujPlatby rather than the full Vynuluj that
    ''' ParagonZahodit uses.
    ''' </summary>
    Public Function Paragon_PlatidlaReset() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.VynulujPlatby()
        Return True
    End Function

    Public Function Paragon_PlatidlaPouzite() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Pouzite
    End Function

    ''' <summary>
    ''' The FaMulti payment members call the same builder members as the Paragon_Platidla ones, so
    ''' both sets share one payment state in the single builder.
    ''' </summary>
    Public Function ParagonUhradaFaMulti_PlatidlaPridatHotovost(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Hotovost)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatKarta(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Karta)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatQrKod(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.QrKod)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatGastroListok(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.GastroListok)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatPoukazka(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Poukazka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatKupon(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Kupon)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatVydavok(pCiastka As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.PridajPlatbaTransakciu(pCiastka, SposobPlatby.Hotovost)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaCelkom() As Decimal
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Celkom
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaZaokruhlenie() As Decimal
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Zaokruhlenie
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaZostava() As Decimal
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Zostava
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaVydat() As Decimal
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Vydavok
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaInicializacia(pCelkom As Decimal) As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.PlatidlaInicializacia(pCelkom)
        Return True
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaReset() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        _pokladna.PokladnicnyDokladBuilder.VynulujPlatby()
        Return True
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPouzite() As Boolean
        Debug.Assert(_pokladna IsNot Nothing)
        Return _pokladna.PokladnicnyDokladBuilder.Platidla.Pouzite
    End Function


#Region "Convertor"
    ''' <summary>
    ''' Maps the caller's rate letter to the builder's enum. A and B map directly, C and F both map
    ''' to SadzbaC, and 5 or any other string maps to Sadzba0.
    ''' </summary>
    Private Function DajTypSadzbaDane(sadzbaDane As String) As TypSadzbaDane
        Select Case sadzbaDane
            Case "A" : Return TypSadzbaDane.SadzbaA
            Case "B" : Return TypSadzbaDane.SadzbaB
            Case "C", "F" : Return TypSadzbaDane.SadzbaC
            Case "5" : Return TypSadzbaDane.Sadzba0
            Case Else : Return TypSadzbaDane.Sadzba0
        End Select
    End Function

    ''' <summary>
    ''' In SK mode the UID is TEST plus ten digits: Random.Next(1000000000, Int32.MaxValue) always
    ''' yields a ten-digit number, and Substring(0, 10) keeps all of it, giving for example
    ''' TEST1573920481. In CZ mode it is a GUID in N format, 32 hex digits without hyphens. A new
    ''' Random is created on every call.
    ''' </summary>
    Public Function VratParagonUID() As String
        Select Case _rezim
            Case eEmulatorRezim.SK
                Dim t = New Random().Next(1000000000, Int32.MaxValue).ToString().Substring(0, 10)
                Return $"TEST{t}"

            Case eEmulatorRezim.CZ
                Dim t = Guid.NewGuid.ToString("N")
                Return t

            Case Else
                Throw New Exception($"Nerozpoznaný režim emulátora ({_rezim}) pri generovaní UID")
        End Select
    End Function

    ''' <summary>
    ''' Always allows QR-code payments, with an empty message as the second item.
    ''' </summary>
    Public Function MozemRobitPlatbyQrKodom() As Tuple(Of Boolean, String)
        Return Tuple.Create(True, String.Empty)
    End Function
#End Region

End Class
