' Provides the device-facing helpers of a fiscal module class. They translate device error and
' status codes into Slovak text, query device variables by code and check device state before
' printing. GetVariable is the hub: it returns one variable as a trimmed string array, and most
' other readers pick a field by fixed index after checking the exact field count. They fall back
' to an empty string, zero or Nothing on any failure. PrepareForParagonBegin polls the status
' variable and moves the device into a state where a receipt can begin. UlozPoslednyDokladNaDisk
' fetches the last receipt or daily closure and writes text, binary and CSV journal files. Every
' device call passes the shared prp_deviceNumber.
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

Partial Public Class FM
#Region "CHYBY"
#End Region

    ''' <summary>
    ''' Set to True only by ServisnyZasahKontrola, when the service counter reads below 7 or cannot
    ''' be read; nothing in this file resets it.
    ''' </summary>
    Dim VyzadovanaServisnaPrehliadkaPlanovana As Boolean

    Dim _OK As Boolean
    ''' <summary>
    ''' Next receipt number and current daily closure number, both filled by
    ''' NacitajBuduce_ParagonCislo_CisloDU and left at 0 when the device cannot be read.
    ''' </summary>
    Private _Paragon_Cislo As Integer
    Private _Paragon_CisloDU As Integer

    'deviceNumber    
    '   - Int32
    '   - required
    '   - numerical value in range from 0 to 255
    Dim prp_deviceNumber As Byte

    ''' <summary>
    ''' Maps a numeric device error code to a Slovak message that embeds the code itself. Codes with
    ''' no case, such as 41, get the generic fallback message.
    ''' </summary>
    Private Function GetFiscalPrinterError(ByVal p_ErrorCode As Integer) As String
        On Error Resume Next

        Dim Vystup As String
        Dim Popis As String = String.Empty

        Vystup = String.Empty

        Select Case p_ErrorCode
            Case 32
                Popis = String.Format("Nesprávny počet položiek v príkaze (kód chyby: {0}).", p_ErrorCode)
            Case 33
                Popis = String.Format("Nesprávny počet znakov v niektorej položke príkazu (kód chyby: {0}).", p_ErrorCode)
            Case 34
                Popis = String.Format("Neznáme platidlo (kód chyby: {0}).", p_ErrorCode)
            Case 35
                Popis = String.Format("Cena 'Celkom' je nesprávna, ak je zapnutý GP kontroly tejto hodnoty (kód chyby: {0}).", p_ErrorCode)
            Case 36
                Popis = String.Format("Cena 'Celkom' nie je v minimálnom platidle (kód chyby: {0}).", p_ErrorCode)
            Case 37
                Popis = String.Format("V položkách platby nie sú žiadne znaky (kód chyby: {0}).", p_ErrorCode)
            Case 38
                Popis = String.Format("V položke 'Ponúknutá suma', alebo 'Cena celkom' je chyba (kód chyby: {0}).", p_ErrorCode)
            Case 39
                Popis = String.Format("V položke 'Kurz' je chyba (kód chyby: {0}).", p_ErrorCode)
            Case 40
                Popis = String.Format("V položke 'Popis' sú nepovolené znaky (kód chyby: {0}).", p_ErrorCode)
            Case 42
                Popis = String.Format("Preplatenie platidlom nie je povolené (kód chyby: {0}).", p_ErrorCode)
            Case 48
                Popis = String.Format("Odpojená tlačiareň (prerušený loop na doske FM) (kód chyby: {0}).", p_ErrorCode)
            Case 49
                Popis = String.Format("Nesprávne heslo v príkaze vyžadujúce heslo (kód chyby: {0}).", p_ErrorCode)
            Case 50
                Popis = String.Format("Odmietnutie opätovnej fiškalizácie (FM už je zfiškalizovaný) (kód chyby: {0}).", p_ErrorCode)
            Case 51
                Popis = String.Format("Odmietnutie ďalšieho otvorenia dňa do 24:00h po vykonanej závierke (kód chyby: {0}).", p_ErrorCode)
            Case 52
                Popis = String.Format("Neznámy, alebo nepovolený príkaz v danom stave FM (kód chyby: {0}).", p_ErrorCode)
            Case 53
                Popis = String.Format("Neúspešná fiškalizácia, lebo FP je buď nevložená, alebo nie je čistá (kód chyby: {0}).", p_ErrorCode)
            Case 64
                Popis = String.Format("Znak EOT v príkaze neprišiel do 3 sek. od začiatku prenosu (time over pri príjme príkazu z PC), resp. chyba časového rámca, time over čakania na príkaz z PC pri blokových prenosoch (kód chyby: {0}).", p_ErrorCode)
            Case 65
                Popis = String.Format("Chybné BCC v príkaze od PC (kód chyby: {0}).", p_ErrorCode)
            Case 66
                Popis = String.Format("Nesprávny formát dátumu, času (kód chyby: {0}).", p_ErrorCode)
            Case 67
                Popis = String.Format("Chyba číslovania riadkov v príkazoch (kód chyby: {0}).", p_ErrorCode)
            Case 69
                Popis = String.Format("Chyba pretečenia buffera. PC posiela príkaz, ktorý obsahuje viac ako 320 bytov (kód chyby: {0}).", p_ErrorCode)
            Case 70
                Popis = String.Format("Nastavovaný dátum do RTC je menší ako dátum poslednej DU z FP ak DU existuje a ak FM je zfiškalizovaný (kód chyby: {0}).", p_ErrorCode)
            Case 80
                Popis = String.Format("Nevložená FP (kód chyby: {0}).", p_ErrorCode)
            Case 81
                Popis = String.Format("Cudzia FP (iné SN a DKP) (kód chyby: {0}).", p_ErrorCode)
            Case 82
                Popis = String.Format("FP s dosiahnutými limitami (kód chyby: {0}).", p_ErrorCode)
            Case 83
                Popis = String.Format("Čistá FP (FP bez zápisov) (kód chyby: {0}).", p_ErrorCode)
            Case 84
                Popis = String.Format("Nezasunutá uSD karta (kód chyby: {0}).", p_ErrorCode)
            Case 85
                Popis = String.Format("Cudzia uSD karta (iné SN a DKP) (kód chyby: {0}).", p_ErrorCode)
            Case 86
                Popis = String.Format("Odpojený displej (kód chyby: {0}).", p_ErrorCode)
            Case 87
                Popis = String.Format("Chybný zápis do uSD karty (kód chyby: {0}).", p_ErrorCode)
            Case 88
                Popis = String.Format("Chybný zápis do FP (kód chyby: {0}).", p_ErrorCode)
            Case 89
                Popis = String.Format("SD karta je zapísaná do max. kapacity (kód chyby: {0}).", p_ErrorCode)
                'programové chyby
            Case 96
                Popis = String.Format("Chyba parametra v príkaze (kód chyby: {0}).", p_ErrorCode)
            Case 97
                Popis = String.Format("Odmietnutie príkazu otvorenia účtenky z dôvodu prechodu 24:00h bez závierky (kód chyby: {0}).", p_ErrorCode)
            Case 98
                Popis = String.Format("Odmietnutie iného príkazu ako potvrdenie o servisnej prehliadke a get variable (kód chyby: {0}).", p_ErrorCode)
            Case 99
                Popis = String.Format("Odmietnutie iného príkazu ako potvrdenie o zostatkoch DU vo FP a get variable (kód chyby: {0}).", p_ErrorCode)
            Case 100
                Popis = String.Format("Odmietnutie príkazu zmeň heslo z dôvodu, že HW prepínač je v polohe nedovoľujúcej meniť heslo tzn. v tejto polohe platí default heslo (kód chyby: {0}).", p_ErrorCode)
            Case 101
                Popis = String.Format("Nepovolené použitie Z závierky. V danom dni je otvorená druhá zmena (kód chyby: {0}).", p_ErrorCode)
        End Select

        ' An unlisted code leaves Popis empty, so this assigns the generic text. The body runs at
        ' most once, because the string it assigns is never empty.
        While Popis = String.Empty
            Popis = String.Format("Pre kód chyby '{0}' nebol zistený popis chyby.", p_ErrorCode)
        End While

        Vystup = Popis

TheEnd:
        GetFiscalPrinterError = Vystup
    End Function

    ''' <summary>
    ''' Returns 0 no matter what state the device is in.
    ''' </summary>
    Private Function ImmediatelySound() As Integer
        ImmediatelySound = 0
    End Function

    ''' <summary>
    ''' Reads one device variable by its code. The result is Nothing when the device call returns
    ''' nonzero or writes only blanks. Otherwise the reply is split on semicolons, and each field
    ''' goes through ConvertMemoryString_To_String and Trim. Callers rely on the field count to
    ''' recognise a valid reply, so a reply with two semicolons gives three elements.
    ''' </summary>
    Private Function GetVariable(ByVal p_Code As String) As String()
        On Error Resume Next

        Dim Vystup As String()
        Dim Output As String
        Dim ReturnCode As Integer

        Vystup = Nothing
        ' A buffer of 255 spaces is handed to the device together with its own length as the
        ' capacity. If the device writes nothing, the buffer stays all spaces, which the Trim test
        ' below treats as empty.
        Output = New String(" "c, 255)

        ReturnCode = _Pegas_GetVariable(prp_deviceNumber, p_Code, Output, Output.Length)

        If ReturnCode <> 0 Then
            Exit Function
        End If

        If Trim(Output) = String.Empty Then Exit Function

        Dim Variables As String()
        Variables = Output.Split(";"c)

        For i As Integer = 0 To Variables.Length - 1
            Variables(i) = Trim(Me.ConvertMemoryString_To_String(Variables(i), vbNullChar))
        Next

        Vystup = Variables

TheEnd:
        GetVariable = Vystup
    End Function

    ''' <summary>
    ''' Gets the device into a state where a receipt can start. It polls variable F11 every 500 ms
    ''' and needs exactly 8 fields; field 5 is the status. It returns the device return code on a
    ''' failed call, -1 on timeout or wrong field count, and -2 on any exception.
    ''' </summary>
    Private Function PrepareForParagonBegin() As Integer
        Dim Vystup As Integer
        Dim RetCode As Integer
        Dim ZaciatokCas As Integer
        Dim Variables As String()
        Dim Status As Integer

        RetCode = 0
        ZaciatokCas = My.Computer.Clock.TickCount
        Status = -1

        Try
            While True
                Variables = GetVariable("F11")
                If Not (Variables Is Nothing) Then
                    If Variables.Length <> 8 Then
                        Vystup = -1
                        GoTo TheEnd
                    End If
                    ' If field 5 is not numeric, CInt throws, and the Catch turns that into -2.
                    Status = CInt(Variables(5))
                    Exit While
                Else
                    ' The deadline is 5000 ms from the first tick. Starting at tick 1000, an empty
                    ' reply at tick 6000 or later returns -1. Because the check comes before each
                    ' 500 ms sleep, about ten polls fit in the window.
                    If ZaciatokCas + 5000 <= My.Computer.Clock.TickCount Then
                        Vystup = -1
                        GoTo TheEnd
                    Else
                        Thread.Sleep(500)
                    End If
                End If
            End While

            Select Case Status
                ' Status 0 opens the selling day. Status 1 needs no action. Statuses 10 and 20 end
                ' the unfinished document. Statuses 2, 3 and 4 cancel the open receipt with a
                ' fixed text.
                Case 0 'contains S0(Systémové nastavenia)
                    'open day
                    RetCode = Me._Pegas_SellingDayBegin(Me.prp_deviceNumber, 1)
                    If RetCode <> 0 Then
                        Vystup = RetCode
                        GoTo TheEnd
                    End If
                Case 1
                Case 10, 20 'contains: S10(Interný doklad), S20(Vklad/výber)
                    RetCode = Me._Pegas_ParagonEnd(Me.prp_deviceNumber, 0, 0)
                    If RetCode <> 0 Then
                        Vystup = RetCode
                        GoTo TheEnd
                    End If
                Case 2, 3, 4 'contains: S2(Predaj), S3(Platba), S4(Ukončenie účtenky)
                    RetCode = Me._Pegas_DestroyParagon(Me.prp_deviceNumber, 0, "Doklad zrušený ...")
                    If RetCode <> 0 Then
                        Vystup = RetCode
                        GoTo TheEnd
                    End If
                Case 70
                    ' Status 70 sets the device clock from the PC clock as a 14-digit string
                    ' running from the four-digit year down to the seconds.
                    RetCode = Me._Pegas_SetDateTime(Me.prp_deviceNumber, Format(Now, "yyyyMMddHHmmss"))
                    If RetCode <> 0 Then
                        Vystup = RetCode
                        GoTo TheEnd
                    End If
                Case Else
                    ' The Catch below catches this exception, so the caller sees only -2 and not
                    ' the status text.
                    Throw New InvalidOperationException(String.Format("Chybný stav fiškálneho modulu ({0}).", Me.GetFiscalStatusText(Status)))
            End Select
        Catch ex As Exception
            Vystup = -2
            GoTo TheEnd
        End Try

        ' CInt of a Boolean gives 0 for False and -1 for True.
        Vystup = CInt(Me._OK)

TheEnd:
        PrepareForParagonBegin = Vystup
    End Function

    ''' <summary>
    ''' Turns a device status number into Slovak text. Unlisted values, for example 5, produce "S5 -
    ''' Stav nie je známy !".
    ''' </summary>
    Private Function GetFiscalStatusText(ByVal p_Status As Integer) As String
        On Error Resume Next

        Dim Vystup As String

        Select Case p_Status
            Case 0
                Vystup = "S0 (Systémové nastavenia) - Umožňuje nastavenie zariadenia a všetky systémové operácie."
            Case 1
                Vystup = "S1 (Otvorenie predajného dňa) - Pripravený pre úpravu formátu účtenky a tlačenie správ."
            Case 2
                Vystup = "S2 (Predaj/telo účtenky)- Určený na vykonávanie predajných operácii."
            Case 3
                Vystup = "S3 (vykonanie platby) - Určený pre zaplatenie účtenky, je povolené iba viacnásobné použitie príkazov."
            Case 4
                Vystup = "S4 (Ukončenie účtenky) - Určený na prípadné doplnenie textov pre personalizáciu účtenky."
            Case 10
                Vystup = "S10 (Interný doklad) - Nedokončená tlač interného dokladu."
            Case 20
                Vystup = "S20 (Vklad/výber) - Nedokončený vklad alebo výber hotovosti."
            Case 70
                Vystup = "S70 - Nie je nastavený napr. je potrebné nastaviť dátum a čas."
            Case 100
                Vystup = "S100 - Hárdverová závada."
            Case 101
                Vystup = "S101 - Neznáma fiškálna pamäť."
            Case 103
                Vystup = "S103 - Fiškálna pamäť je zaplnená."
            Case 104
                Vystup = "S104 - Fiškálna pamäť nevložená."
            Case 105
                Vystup = "S105 - Čistá fiškálna pamäť."
            Case 106
                Vystup = "S106 - Odpojená tlačiareň."
            Case 107
                Vystup = "S107 - Odpojený displej."
            Case 108
                Vystup = "S108 - Nezapojená 'Micro SD' karta."
            Case 109
                Vystup = "S109 - 'Micro SD' karta zaplnená."
            Case 113
                Vystup = "S113 - Potreba vykonania servisnej kontroly."
            Case 114
                Vystup = "S114 - Počet DÚ pod 50 zápisov."
            Case Else
                Vystup = String.Format("S{0} - Stav nie je známy !", p_Status)
        End Select

TheEnd:
        GetFiscalStatusText = Vystup
    End Function

    ''' <summary>
    ''' Builds a protocol label from a fixed prefix plus a name chosen by TypTlaciarne. Any other
    ''' type gets "neznáme".
    ''' </summary>
    Private Function VratProtokol() As String
        Dim Vystup As String = "Bowa, "
        Select Case Me.TypTlaciarne
            Case eTypTlaciarne.Pegas
                Vystup &= "PegasFM06"
            Case eTypTlaciarne.Pegassino
                Vystup &= "Pegassino FT"
            Case eTypTlaciarne.SmartPrinter
                Vystup &= "Smart Printer"
            Case Else
                Vystup &= "neznáme"
        End Select
        Return Vystup
    End Function
    ''' <summary>
    ''' Variable F71 must have exactly 3 fields; the result joins field 1 and field 2 with " rev.".
    ''' Anything else, or an exception, yields an empty string.
    ''' </summary>
    Private Function VratFirmware() As String
        Dim Vystup As String = String.Empty
        Try
            Dim Variables As String() = Me.GetVariable("F71")
            If Variables Is Nothing Then GoTo TheEnd
            If Variables.Length <> 3 Then GoTo TheEnd

            Vystup = Variables(1) & " rev." & Variables(2)
        Catch ex As Exception

        End Try
TheEnd:
        Return Vystup
    End Function
    ''' <summary>
    ''' VratSN, VratDKP and VratIcDPH each query E31 again and require exactly 5 fields. This one
    ''' returns field 1.
    ''' </summary>
    Private Function VratSN() As String
        Dim Vystup As String = String.Empty
        Try
            Dim Variables As String() = Me.GetVariable("E31")
            If Variables Is Nothing Then GoTo TheEnd
            If Variables.Length <> 5 Then GoTo TheEnd

            Vystup = Variables(1)
        Catch ex As Exception

        End Try
TheEnd:
        Return Vystup
    End Function
    ''' <summary>
    ''' Field 4 also has null characters trimmed from both ends.
    ''' </summary>
    Private Function VratDKP() As String
        Dim Vystup As String = String.Empty
        Try
            Dim Variables As String() = Me.GetVariable("E31")
            If Variables Is Nothing Then GoTo TheEnd
            If Variables.Length <> 5 Then GoTo TheEnd

            Vystup = Variables(4).Trim(ControlChars.NullChar)
        Catch ex As Exception

        End Try
TheEnd:
        Return Vystup
    End Function
    ''' <summary>
    ''' Returns field 3 of E31.
    ''' </summary>
    Private Function VratIcDPH() As String
        Dim Vystup As String = String.Empty
        Try
            Dim Variables As String() = Me.GetVariable("E31")
            If Variables Is Nothing Then GoTo TheEnd
            If Variables.Length <> 5 Then GoTo TheEnd

            Vystup = Variables(3)
        Catch ex As Exception

        End Try
TheEnd:
        Return Vystup
    End Function
    ''' <summary>
    ''' Reads E21, which must have exactly 2 fields, and returns field 1 as an integer. A missing or
    ''' malformed reply gives 0.
    ''' </summary>
    Private Function ZaDenPocetBlockov() As Integer
        Dim Vystup As Integer = 0
        Try
            Dim Variables As String() = Me.GetVariable("E21")
            If Variables Is Nothing Then GoTo TheEnd
            If Variables.Length <> 2 Then GoTo TheEnd

            Vystup = Convert.ToInt32(Variables(1))
        Catch ex As Exception

        End Try
TheEnd:
        Return Vystup
    End Function
    ''' <summary>
    ''' Starts from Nedefinovany and returns whatever value Vystup holds after GetPrinterType.
    ''' </summary>
    Private Function VratTypTlaciarne() As eTypTlaciarne
        Dim Vystup As eTypTlaciarne = eTypTlaciarne.Nedefinovany

        GetPrinterType(Vystup)

        Return Vystup
    End Function
    ''' <summary>
    ''' Checks the cover, then empty paper, then the printer error flag, and stops at the first
    ''' problem. A failed status query returns False silently, while a detected problem also shows
    ''' an error box. Setting DisablePrinterTest to 1 skips every check and returns True.
    ''' </summary>
    Private Function TestTlaciarnePredTlacou() As Boolean
        Dim Vystup As Boolean

        Dim Open As Boolean
        Dim Empty As Boolean
        Dim Error_ As Boolean

        If Me.Nastavenia.DisablePrinterTest = 1 Then
            Vystup = True : GoTo TheEnd
        End If

        If GetCoverOpen(Open) <> 0 Then Vystup = False : GoTo TheEnd
        If Open = True Then MBx(ChybaOtvorenyKryt) : Vystup = False : GoTo TheEnd

        If GetRecEmpty(Empty) <> 0 Then Vystup = False : GoTo TheEnd
        If Empty = True Then MBx(ChybaPapier) : Vystup = False : GoTo TheEnd

        If GetPrinterError(Error_) <> 0 Then Vystup = False : GoTo TheEnd
        If Error_ = True Then MBx(ChybaTlaciaren) : Vystup = False : GoTo TheEnd

        Vystup = True
TheEnd:
        Return Vystup
    End Function
    ''' <summary>
    ''' Returns True only when the cover query succeeds and reports the cover open; a failed query
    ''' reads as closed.
    ''' </summary>
    Private Function TestOtvorenyKryt() As Boolean
        Dim Vystup As Boolean = False
        Dim Open As Boolean

        If GetCoverOpen(Open) <> 0 Then
            Vystup = False
            GoTo TheEnd
        End If

        If Open = True Then
            Vystup = True
        Else
            Vystup = False
        End If
TheEnd:
        Return Vystup
    End Function
    ''' <summary>
    ''' True only when the paper-empty query succeeds and reports empty; a failed query counts as no
    ''' problem.
    ''' </summary>
    Private Function TestPapierChyba() As Boolean
        Dim Vystup As Boolean = False
        Dim Error_ As Boolean

        If GetRecEmpty(Error_) <> 0 Then
            Vystup = False
            GoTo TheEnd
        End If

        If Error_ = True Then
            Vystup = True
        Else
            Vystup = False
        End If
TheEnd:
        Return Vystup
    End Function
    ''' <summary>
    ''' Same pattern for the near-end paper sensor.
    ''' </summary>
    Private Function TestPapierSkoroChyba() As Boolean
        Dim Vystup As Boolean = False
        Dim Error_ As Boolean

        If GetRecNearEnd(Error_) <> 0 Then
            Vystup = False
            GoTo TheEnd
        End If

        If Error_ = True Then
            Vystup = True
        Else
            Vystup = False
        End If
TheEnd:
        Return Vystup
    End Function

    ''' <summary>
    ''' Two independent blocks reset and then fill the receipt and closure numbers. A failure in the
    ''' first still lets the second run, through the CisloDU label.
    ''' </summary>
    Private Sub NacitajBuduce_ParagonCislo_CisloDU()
        '_Paragon_Cislo
        Try
            _Paragon_Cislo = 0
            Dim Variables As String() = Me.GetVariable("E21")
            If Variables Is Nothing Then GoTo CisloDU
            If Variables.Length <> 2 Then GoTo CisloDU

            ' The next receipt number is field 1 of E21 plus one, so a reply field of 41 stores
            ' 42.
            _Paragon_Cislo = Convert.ToInt32(Variables(1)) + 1
        Catch ex As Exception

        End Try
CisloDU:
        '_Paragon_CisloDU
        Try
            ' E11 is accepted with either 2 or 3 fields, and field 1 is stored without adjustment.
            _Paragon_CisloDU = 0
            Dim Variables As String() = Me.GetVariable("E11")
            If Variables Is Nothing Then Exit Sub
            If Not (Variables.Length = 3) And Not (Variables.Length = 2) Then Exit Sub

            _Paragon_CisloDU = Convert.ToInt32(Variables(1))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns 40 characters per line whatever font name is passed.
    ''' </summary>
    Private Function PocetZnakovNaRiadok(ByVal p_Font As String) As Integer
        Return 40
    End Function

    ''' <summary>
    ''' Has an empty body, so either argument value does nothing.
    ''' </summary>
    Private Sub AutomatickeOtvaranieZasuvky(ByVal p_Zapnut As Boolean)
    End Sub

    ''' <summary>
    ''' Joins the non-empty lines with CRLF, skipping null or empty ones. MBv("A", , "C") therefore
    ''' shows two lines, A and C. Typ 0 shows a Hand icon, 1 a Warning and 2 Information; any other
    ''' value shows nothing. The title is FM.Nazov.
    ''' </summary>
    Private Sub MBxvi(ByVal Typ As Integer, ByVal Riadok1 As String, ByVal Riadok2 As String, ByVal Riadok3 As String)
        Dim Sprava As String = ""

        If Not String.IsNullOrEmpty(Riadok1) Then
            Sprava = Riadok1
        End If
        If Not String.IsNullOrEmpty(Riadok2) Then
            Sprava = String.Format("{0}{1}{2}", Sprava, vbCrLf, Riadok2)
        End If
        If Not String.IsNullOrEmpty(Riadok3) Then
            Sprava = String.Format("{0}{1}{2}", Sprava, vbCrLf, Riadok3)
        End If

        Select Case Typ
            Case 0
                MessageBox.Show(Sprava, FM.Nazov, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Case 1
                MessageBox.Show(Sprava, FM.Nazov, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case 2
                MessageBox.Show(Sprava, FM.Nazov, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub
    ''' <summary>
    ''' Wrappers pick the icon: MBx uses type 0, MBv type 1 and MBi type 2.
    ''' </summary>
    Private Sub MBx(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "")
        MBxvi(0, Riadok1, Riadok2, Riadok3)
    End Sub
    Private Sub MBv(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "")
        MBxvi(1, Riadok1, Riadok2, Riadok3)
    End Sub
    Private Sub MBi(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "")
        MBxvi(2, Riadok1, Riadok2, Riadok3)
    End Sub
    ''' <summary>
    ''' Compares the device's current date with the PC clock. It returns True, without blocking,
    ''' when the date cannot be read or is MinValue. A different calendar day warns and returns
    ''' False. On the same day, a gap of 3600 s or more only warns: device 10:00 against PC 11:05 is
    ''' 3900 s, so it warns and returns True. Device 23:30 against PC 00:10 the next day returns
    ''' False, although only 40 minutes apart.
    ''' </summary>
    Private Function TestDatumJeRozdiel() As Boolean
        Dim Datum As DateTime
        Dim NowDatum As DateTime = Now

        If Not Me.GetDate(eDatumTyp.Aktualny, Datum) Then
            Return True
        End If

        If Datum = DateTime.MinValue Then
            Return True
        End If

        If Datum.Date <> NowDatum.Date Then
            Me.MBv(String.Format("Nastavený dátum v {0} ({1}.{2}.{3}) a v počítači ({4}.{5}.{6}) je rozdielny!", FM.Nazov, Datum.Day, Datum.Month, Datum.Year, NowDatum.Day, NowDatum.Month, NowDatum.Year), , "Bez opravy dátumu nie sú povolené ďalšie operácie.")
            Return False
        End If

        If Math.Abs((Datum - NowDatum).TotalSeconds) >= (60 * 60) Then
            Me.MBv(String.Format("Rozdiel medzi nastaveným časom v {0} a časom v počítači je viac ako hodina!", FM.Nazov))
        End If

        Return True
    End Function
    ''' <summary>
    ''' Returns False whenever the day is not open or either date is unreadable or MinValue. Only
    ''' calendar dates are compared. JePotrebnaDU is True when the device date is later than the
    ''' business-day start, for example a day opened yesterday and checked today. JePosunutyDatum is
    ''' True when the device date is earlier than that start.
    ''' </summary>
    Private Function JeKontrolaDatumovChyba(ByVal p_Typ As eKontrolaDatumov) As Boolean

        Dim Aktualny As DateTime
        Dim Obchodny As DateTime
        Dim Vystup As Boolean = False

        If Not Me.DayOpened Then
            Return False
        End If

        If Not Me.GetDate(eDatumTyp.Aktualny, Aktualny) Then
            Return False
        End If
        If Not Me.GetDate(eDatumTyp.ZaciatokObchodnehoDna, Obchodny) Then
            Return False
        End If

        If Aktualny = DateTime.MinValue Or Obchodny = DateTime.MinValue Then
            Return False
        End If

        Select Case p_Typ
            Case eKontrolaDatumov.JePotrebnaDU
                If Aktualny.Date > Obchodny.Date Then
                    Vystup = True
                End If
            Case eKontrolaDatumov.JePosunutyDatum
                If Aktualny.Date < Obchodny.Date Then
                    Vystup = True
                End If
        End Select

        Return Vystup
    End Function
    ''' <summary>
    ''' Does nothing unless OK is set. Otherwise it reads F51, which needs exactly 4 fields, and
    ''' takes field 3 as a counter. Servis starts at 0, so an unreadable reply also raises the
    ''' service flag; a reading of 12 leaves it alone, while 5 sets it.
    ''' </summary>
    Private Sub ServisnyZasahKontrola()

        Dim Servis As Integer = 0
        Dim Variables As String()

        If Not Me.OK Then GoTo TheEnd

        Try
            Variables = Me.GetVariable("F51")
            If Variables Is Nothing Then GoTo Vyhodnotenie
            If Variables.Length <> 4 Then GoTo Vyhodnotenie

            Servis = Convert.ToInt32(Variables(3))
        Catch ex As Exception

        End Try
Vyhodnotenie:
        If Servis < 7 Then
            Me.VyzadovanaServisnaPrehliadkaPlanovana = True
        End If
TheEnd:
    End Sub

    ''' <summary>
    ''' Fetches the last receipt, or the journal for the single closure CisloDU, into a
    ''' 50000-character null buffer. Other document types skip the fetch and end up with an empty
    ''' payload. The method returns False only when the device fetch fails or a directory cannot be
    ''' created, and True otherwise, including when no output flag is set.
    ''' </summary>
    Private Function UlozPoslednyDokladNaDisk(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal CisloParagon As Integer, ByVal CisloDU As Integer, ByVal TypDokladu As eDokladTyp) As Boolean
        Dim VF_EndDocument As Char = Chr(28)        'Hex-1C = "FS" = File Separator
        Dim VF_EndRow As Char = Chr(5)              'Hex-05 = "ENQ" = enquiry
        Dim Servis As New String(ControlChars.NullChar, 50000)
        Dim RetCode As Integer
        Dim FullFileName As FileInfo
        Dim Payload As String
        Dim PaylodColumns As String
        Dim PayloadRows As String

        If TypDokladu = eDokladTyp.Paragon Then
            '_Pegas_GetLastParagon
            RetCode = Me._Pegas_GetLastParagon(Me.prp_deviceNumber, Servis, Servis.Length)
            If RetCode <> 0 Then
                Return False
            End If
        ElseIf TypDokladu = eDokladTyp.DennaUzavierka Then
            RetCode = Me._Pegas_getJournalStructZ(Me.prp_deviceNumber, CisloDU, CisloDU, Servis, Servis.Length)
            If RetCode <> 0 Then
                Return False
            End If
        End If

        ' The part of the buffer the device did not fill stays as null characters, so the nulls
        ' are trimmed first and then trailing spaces.
        Servis = Servis.TrimEnd(ControlChars.NullChar).TrimEnd(" "c)

        Payload = Servis
        PaylodColumns = String.Empty
        PayloadRows = String.Empty
        If TypDokladu = eDokladTyp.Paragon Then
            While Payload.Length > 0
                ' Each pass moves the text before the first ENQ (0x05) into PaylodColumns and
                ' drops it together with that ENQ. Rows then take the text up to the next FS
                ' (0x1C), or all the remaining text plus CRLF when there is no FS.
                PaylodColumns &= Servis.Substring(0, Servis.IndexOf(VF_EndRow)) & vbCrLf
                Servis = Servis.Remove(0, Servis.IndexOf(VF_EndRow) + 1)

                If Servis.IndexOf(VF_EndDocument) = -1 Then
                    PayloadRows &= Servis & vbCrLf
                    Servis = String.Empty
                Else
                    PayloadRows &= Servis.Substring(0, Servis.IndexOf(VF_EndDocument))
                    ' Remove keeps the FS at the start of Servis, and the loop stops once no FS
                    ' remains.
                    Servis = Servis.Remove(0, Servis.IndexOf(VF_EndDocument))
                End If

                If Servis.IndexOf(VF_EndDocument) = -1 Then Exit While
            End While
        ElseIf TypDokladu = eDokladTyp.DennaUzavierka Then
            PayloadRows = Servis
        End If

        If ProcessedJournal_Txt Then
            Select Case TypDokladu
                Case eDokladTyp.Paragon
                    ' The custom format pads without truncating. Rok 7, Mesiac 3, Den 9 and
                    ' receipt 42 give Printer\0007\03\09\0042.txt, while receipt 12345 gives
                    ' 12345.txt.
                    FullFileName = New FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}.txt", CestaHDD, Rok, Mesiac, Den, CisloParagon))
                Case eDokladTyp.DennaUzavierka
                    FullFileName = New FileInfo(String.Format("{0}Printer\{1:0000}\DU_{2:0000}.txt", CestaHDD, Rok, CisloDU))
                Case Else
                    FullFileName = New FileInfo(String.Format("{0}Printer\{1:0000}\ERROR_TXT_{2:0000}_{3:0000}.txt", CestaHDD, Rok, CisloParagon, CisloDU))
            End Select

            If Not My.Computer.FileSystem.DirectoryExists(FullFileName.DirectoryName) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(FullFileName.DirectoryName)
                Catch ex As Exception
                    Return False
                End Try
            End If

            ' Rows shorter than 10 characters, such as a closure payload that came back nearly
            ' empty, are replaced by the full raw payload.
            If PayloadRows.Length < 10 Then PayloadRows = Payload

            Ostatne.StrToFile(PayloadRows, FullFileName.FullName, True)
        End If
        ' Binary journal files are never written for daily closures. Receipts go under a folder
        ' named after the closure number, so closure 3 with receipt 42 gives
        ' Journal\0003\0042.bin.
        If ProcessedJournal_Bin And Not (TypDokladu = eDokladTyp.DennaUzavierka) Then
            Select Case TypDokladu
                Case eDokladTyp.Paragon
                    FullFileName = New FileInfo(String.Format("{0}Journal\{1:0000}\{2:0000}.bin", CestaHDD, CisloDU, CisloParagon))
                Case Else
                    FullFileName = New FileInfo(String.Format("{0}Journal\ERROR_{1:0000}_{2:0000}.bin", CestaHDD, CisloDU, CisloParagon))
            End Select

            If Not My.Computer.FileSystem.DirectoryExists(FullFileName.DirectoryName) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(FullFileName.DirectoryName)
                Catch ex As Exception
                    Return False
                End Try
            End If

            'prepise novymi datami/udajmi
            Ostatne.StrToFile(Payload, FullFileName.FullName, True)

            ' Sits inside the binary block, so CSV rows are added only when binary journaling is
            ' also enabled; they are built from the raw payload.
            If ProcessedJournal_Csv AndAlso (TypDokladu = eDokladTyp.Paragon) Then
                CSVPridajBlocek(Payload)
            End If
        End If

        Return True
    End Function
End Class
