' Builds and starts the FM fiscal printer object. The constructor checks its arguments, loads the
' efox.cfg settings from the given folder, writes them back, and stores the connection parameters.
' Inicializacia then sets the printer type, opens the link, brings the printer to a known state
' and caches its properties. Destroy closes the link again. Inicializacia sets _OK once the link
' is open, and the other FM methods check OK before talking to the printer, so Inicializacia must
' run before them. All calls share the handle in prp_communicationHandle.
Namespace ElcomComm

    Partial Public Class FM

#Region " Inicializácia fiškálnej tlačiarne |1| "

        ''' <summary>
        ''' Konštruktor triedy "FM".
        ''' </summary>
        ''' <param name="CestaHDD">Cesta na PC, kde musia byť kopie dokladov a kopia blokovacieho čísla</param>
        ''' <param name="PrinterType">Typ fiskálnej tlačiarne ("T" = Termotlač, "I" = Ihličková tlačiareň)</param>
        ''' <param name="ComPortNumber">Číslo COM portu na PC</param>
        ''' <param name="ComPortSpeed">Rýchlosť COM portu na PC</param>
        ''' <param name="LanServer">LAN server</param>
        ''' <param name="LanPort">LAN Port</param>
        ''' <param name="IdPC">Jednoznačný ID počítača</param>
        ''' <param name="IdUzivatel">Jednoznačný ID užívateľa</param>
        ''' <param name="ZdielanieFP">Zdieľanie komunikácie pre viac aplikácii súčasne</param>
        Public Sub New(ByVal CestaHDD As String, ByVal PrinterType As String, ByVal ComPortNumber As Integer, ByVal ComPortSpeed As Integer, ByVal LanServer As String, ByVal LanPort As Integer, ByVal IdPC As String, ByVal IdUzivatel As String, ByVal ZdielanieFP As Boolean)
            ' The checks run before any field is assigned, so a rejected call leaves nothing half
            ' set up.
            If String.IsNullOrEmpty(CestaHDD) Then Throw New System.Exception("Cesta HDD nie je zadaná!")
            ' Both sides are evaluated, and the exception fires only when the COM port is below 1
            ' and the LAN server is empty. Either a port of 1 or more, or a server name, is enough
            ' to pass.
            If (ComPortNumber < 1 And String.IsNullOrEmpty(LanServer)) Then Throw New System.Exception("Číslo COM portu, alebo LAN server musia byž zadané!")
            If String.IsNullOrEmpty(IdPC) Then Throw New System.Exception("ID počítača nie je zadané!")
            If String.IsNullOrEmpty(IdUzivatel) Then Throw New System.Exception("ID užívateľa nie je zadané!")

            ' The settings file below is combined with this normalised folder, so efox.cfg sits
            ' directly inside it.
            Me._CestaHDD = Ostatne.AddBs(CestaHDD)
            ' The IDs pass through the same IbaPovoleneZnaky filter that is later applied to
            ' printed text.
            Me._IdPC = Ostatne.IbaPovoleneZnaky(IdPC)
            Me._IdUzivatel = Ostatne.IbaPovoleneZnaky(IdUzivatel)
            Me._Zdielanie = ZdielanieFP
            _Nastavenia = New Nastavenia
            Me.Nastavenia.Subor = IO.Path.Combine(Me.CestaHDD, "efox.cfg")
            ' Uloz runs right after Nacitaj, so whatever Nastavenia holds after reading is written
            ' back to efox.cfg immediately.
            Me.Nastavenia.Nacitaj()
            Me.Nastavenia.Uloz()
            ' Each Enable* setting turns its flag on only when it equals exactly 1, and any other
            ' value leaves it off. These flags decide which archive and journal copies
            ' ParagonUzatvorit writes to disk.
            If (Me.Nastavenia.EnableArchiveParagonToCsv = 1) Then ProcessedArchive_Csv = True Else ProcessedArchive_Csv = False
            If (Me.Nastavenia.EnableCopyJournalToDisc = 1) Then ProcessedJournal_Bin = True Else ProcessedJournal_Bin = False
            If (Me.Nastavenia.EnableCreatingControlTxtFile = 1) Then ProcessedJournal_Txt = True Else ProcessedJournal_Txt = False


            If (Me.Nastavenia.EnableCreatingControlCsvFile = 1) Then ProcessedJournal_Csv = True Else ProcessedJournal_Csv = False


            ' A handle of 0 means no open link. Spojenie and Destroy use the same convention.
            prp_communicationHandle = 0           'Jedná sa počiatočny stav - Spojenie nie je aktívne
            prp_ComPortNumber = ComPortNumber       'Číslo COM portu počítača
            prp_ComPortSpeed = ComPortSpeed       'Rýchlosť opeeracie COM portu počítača
            prp_LanServer = LanServer
            prp_LanPort = LanPort

            Me.prp_PrinterTyp = PrinterType

            ' The splash window and the power-saving helper are created here so that Inicializacia
            ' and Destroy can use them.
            SplashOkno = New frmSplash
            Uspora = New UspornyRezim
        End Sub

        ''' <summary>
        ''' Set printer type
        ''' </summary>
        ''' <param name="p_printerTyp">Printer type</param>
        Private Function SetPrinterTyp(ByVal p_printerTyp As String) As Integer
            ' Writes the value under the configuration key Printer_type through the current
            ' handle. The result is 0 on success, and any other library code is passed back
            ' unchanged, so both branches return r_Navrat.
            Dim r_Navrat As Integer
            r_Navrat = _EFox_SetConfigValue(Me.prp_communicationHandle, "Printer_type", p_printerTyp)
            If (r_Navrat <> 0) Then
                SetPrinterTyp = r_Navrat
            Else
                SetPrinterTyp = 0
            End If
        End Function

        ''' <summary>
        ''' Picks the interface from the port settings. A COM port of exactly 0 means TCP to
        ''' LanServer:LanPort; a nonzero port with speed 0 means USB on that port number; anything
        ''' else means RS232 at the given speed. For example, port 3 with speed 0 gives USB, and
        ''' port 3 with 9600 gives RS232. prp_TypKomunikacie is set before each attempt, so it names
        ''' the chosen interface even when the attempt fails.
        ''' </summary>
        Private Function Spojenie() As Boolean
            If Me.prp_ComPortNumber = 0 Then
                prp_TypKomunikacie = eTypKomunikacie.LAN
                ' The library gets the address as one "server:port" string, and a returned handle
                ' of 0 counts as failure.
                Me.prp_communicationHandle = _EFox_ConnectTCP(String.Format("{0}:{1}", Me.prp_LanServer, Me.prp_LanPort))
                If Me.prp_communicationHandle = 0 Then
                    SplashSchovat()
                    MBx("Nepodarilo sa otvoriť spojenie s fiškálnou tlačiarňou pripojenou pomocou rozhrania LAN!", String.Format("Adresa: ""{0}"", port: ""{1}"".", Me.prp_LanServer, Me.prp_LanPort), "")
                    Return False
                End If
            ElseIf (Me.prp_ComPortSpeed = 0) Then
                prp_TypKomunikacie = eTypKomunikacie.USB
                Me.prp_communicationHandle = _EFox_ConnectUSB(Me.prp_ComPortNumber)
                If Me.prp_communicationHandle = 0 Then
                    SplashSchovat()
                    MBx("Nepodarilo sa otvoriť spojenie s fiškálnou tlačiarňou pripojenou pomocou rozhrania USB!", String.Format("COM port: ""{0}"".", Me.prp_ComPortNumber), "")
                    Return False
                End If
            Else
                prp_TypKomunikacie = eTypKomunikacie.COM
                Me.prp_communicationHandle = _EFox_ConnectRS232(Me.prp_ComPortNumber, Me.prp_ComPortSpeed, 2)
                If Me.prp_communicationHandle = 0 Then
                    SplashSchovat()
                    MBx("Nepodarilo sa otvoriť spojenie s fiškálnou tlačiarňou pripojenou pomocou rozhrania COM!", String.Format("COM port: ""{0}"", rychlosť: ""{1}"".", Me.prp_ComPortNumber, Me.prp_ComPortSpeed), "")
                    Return False
                End If
            End If

            Spojenie = True
        End Function

        ''' <summary>
        ''' Runs the start-up steps in a fixed order, and every early return hides the splash
        ''' window. A failure after the link is open leaves _OK True and the handle open, so Destroy
        ''' is still needed to close it.
        ''' </summary>
        Public Function Inicializacia() As Boolean
            Dim r_StavTlaciarne As Integer = 0

            SplashText(String.Format("Štart {0}", Me.Nazov), 0)

            Try
                ' Errors from switching off PC power saving are ignored so they cannot stop
                ' start-up. Destroy restores the original setting.
                Uspora.Vypnut()
                SplashText("Vypnutie úsporného režimu počítača", 0)
            Catch ex As Exception
            End Try

            ' This runs before Spojenie, so it passes whatever handle is current: 0 after the
            ' constructor or after Destroy.
            If SetPrinterTyp(prp_PrinterTyp) <> 0 Then
                MBx(String.Format("Nepodaril sa nastaviť typ tlačiarne!"), "", "")
                SplashSchovat()
                Return False
            End If

            'Otvorenie spojenia
            SplashText("Prebieha spojenie s fiškálnou tlačiarňou", 0)
            If Not Spojenie() Then Return False
            ' _OK is set as soon as the link is open, before the state checks, so methods gated on
            ' OK work from here on even if a later step fails.
            Me._OK = True

            SplashText("Načítanie stavu tlačiarne", 0)
            If (GetFiscalPrinterState(r_StavTlaciarne) <> 0) Then
                MBx(String.Format("Nepodarilo sa načítať stav fiškálnej tlačiarne"), "", "")
                SplashSchovat()
                Return False
            End If

            ' Only state 1 (FP_PS_MONITOR in the Stav mapping) is kept as is, and it optionally
            ' sets the printer clock from the PC. Every other state, including 6 for an unfinished
            ' daily closing, is reset so start-up can continue.
            Select Case r_StavTlaciarne
                Case 1                                                      'FP_PS_MONITOR
                    If Me.Nastavenia.SetDateTimeOnStart = 1 Then
                        Me.SetDate(Now)
                    End If
                Case 6                                                      'FP_PS_REPORT
                    MBv("Proces dennej uzávierky sa nedokončil!", "Žiadna iná operácia nie je možná bez opätovného spustenia dennej uzávierky.", "")
                    ResetFiscalPrinter()
                Case Else
                    ResetFiscalPrinter()
            End Select

            SplashText("Načítanie vlastností tlačiarne", 0)
            ' These values are cached in fields. SirkaTlace is the width to which printed text
            ' lines are cut in the receipt and invoice code.
            _TypTlaciarne = Me.VratTypTlaciarne()
            _SirkaTlace = Me.PocetZnakovNaRiadok()
            _Firmware = Me.VratFirmware()
            _Protokol = Me.VratProtokol()
            _SN = Me.VratSN()
            _DKP = Me.VratDKP()
            _IcDPH = Me.VratIcDPH()
            _JeMoznyPredajVratneObaly = Me.TestPouzitiaVratneObaly
            _JeMoznyPredajUhradaFa = Me.TestPouzitiaUhradaFa

            Me.GetPaymentsRegistration()

            SplashText("Načítanie DPH hladín tlačiarne", 0)
            NacitajDPH()

            SplashText("Nastavenie vlastností tlačiarne", 0)
            ' Training mode is ended and automatic drawer opening is switched off on every start,
            ' whatever the printer was set to before.
            Me.EndTraining()
            Me.AutomatickeOtvaranieZasuvky(False)

            ' PrintTransactionID 0 turns transaction-ID printing off, and any other value turns it
            ' on.
            If Me.Nastavenia.PrintTransactionID = 0 Then                    ' Nastavenie tlačiť ID transakcie zákazníkom, vypnuté
                Me.TlacitTransactionID(False)
            Else                                                            ' Nastavenie tlačiť ID transakcie zákazníkom, zapnuté
                Me.TlacitTransactionID(True)
            End If

            SplashText("Kontrola dátumov tlačiarne", 0)
            Me.TestDatumJeRozdiel()
            SplashText("Kontrola dennej uzávierky tlačiarne", 0)
            ' When a daily closing is due, _JeMoznyPredaj is set False to block selling; otherwise
            ' it is set True. The flag is therefore re-evaluated on every Inicializacia.
            If JeKontrolaDatumovChyba(eKontrolaDatumov.JePotrebnaDU) Then
                MBv("Je potrebné spustiť dennú uzávierku!", "Bez dennej uzávierky nie je možný ďalší predaj.", "")
                _JeMoznyPredaj = False
            Else
                _JeMoznyPredaj = True
            End If

            SplashText("Kontrola servisných zásahov tlačiarne", 0)
            Me.ServisnyZasahPlanovanaKontrolaNastav()
            Me.ServisnyZasahKontrola()

            SplashText("Kontrola krytu a papiera tlačiarne", 0)
            ' Cover and paper problems only produce messages and do not make start-up fail.
            If Me.TestOtvorenyKryt Then MBx(Me.ChybaOtvorenyKryt, "", "")
            If Me.TestPapierChyba Then MBx(Me.ChybaPapier, "", "")
            If Me.TestPapierSkoroChyba Then MBv(Me.ChybaSkoroPapier, "", "")

            ' Reads the next receipt number and daily-closing number so the first receipt starts
            ' with current values.
            Me.NacitajBuduce_ParagonCislo_CisloDU()

            SplashText("Inicializácia OK", 0)

            ' Waits ThreadSleepObtainProcess milliseconds before hiding the splash window.
            Threading.Thread.Sleep(Me.ThreadSleepObtainProcess)

            SplashSchovat()
            Return True
        End Function

        ''' <summary>
        ''' Restores PC power saving, ignoring any errors, and then disconnects. A nonzero result
        ''' from _EFox_Disconnect returns False and leaves the handle untouched. The handle is
        ''' zeroed only after a successful disconnect or when no link was open, so a second call
        ''' just returns True.
        ''' </summary>
        Public Function Destroy() As Boolean
            Try
                Uspora.ObnovitPovodne()
            Catch ex As Exception
            End Try

            'Zatvorenie spojenia
            If prp_communicationHandle <> 0 Then
                If _EFox_Disconnect(Me.prp_communicationHandle) <> 0 Then Return False
            End If
            Me.prp_communicationHandle = 0

            Return True
        End Function

        Public Function Ping() As Integer
            Return 0
        End Function

        Public Function ComPortAutodetect() As Integer
            Return 0
        End Function


#End Region

    End Class

End Namespace
