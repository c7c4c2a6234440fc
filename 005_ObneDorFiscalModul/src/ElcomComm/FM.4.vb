' Wraps the fiscal printer's command interface in small helpers that translate return codes into
' Slovak messages, read identity data and counters, check the cover, paper and clock, handle
' pending service requests, and switch a few printer properties. Most helpers call SendCommand,
' GetProperty, GetData or SetProperty, treat any nonzero return as failure and then fall back to a
' default such as "--- DEMO ---", 0, 40 or False. Messages reach the user through MBx, MBv and
' MBi, which all go through MBxvi and show a modal MessageBox captioned with Nazov. The
' service-request check handles up to three pending requests in turn. The planned-inspection setup
' writes a due date into the printer when none can be parsed. Shared state updated here includes
' _Paragon_Cislo, _Paragon_CisloDU and the VyzadovanaServisnaPrehliadka flags.
Imports System.Math
Imports System.Windows.Forms
Namespace ElcomComm
Partial Public Class FM

    ''' <summary>
    ''' Minimum firmware number, compared as a Double against FirmwareNum in TlacitTransactionID; a
    ''' printer reporting 3.0704 is below 3.0832, so that setting is never sent to it.
    ''' </summary>
    Private Const constFirmware_PrintTransactionID As Double = 3.0832

    ''' <summary>
    ''' Texts shown by TestTlaciarnePredTlacou when the cover is open or the paper is empty.
    ''' </summary>
    Private Const ChybaOtvorenyKryt As String = "Tlačiareň má otvorený kryt!"
    Private Const ChybaPapier As String = "V tlačiarni chýba papier!"

    ''' <summary>
    ''' Maps a printer or communication return code to a Slovak description and hands it back
    ''' through the ByRef parameter, so the caller must pass a variable. Positive codes are reported
    ''' by the printer. Negative codes come from the communication layer or from this module's own
    ''' checks (the -29000 range). The description is built in a local and assigned only once at the
    ''' end.
    ''' </summary>
    Private Sub GetFiscalPrinterError(ByVal p_errorCode As Integer, ByRef p_errorDescription As String)
        Dim errorDescription As String = String.Empty

        Select Case p_errorCode
            ' Success: no assignment is made, so the caller receives an empty description.
            Case 0
            Case 106 : errorDescription = "Bola poslaná nesprávna hodnota jedného z parametrov."
            Case 108 : errorDescription = "Fiškálna tlačiareň je v režime OffLine."
            Case 109 : errorDescription = "Špecifikovaný objekt alebo údaj neexistuje."
            Case 207 : errorDescription = "Aktuálny stav fiškálnej tlačiarne nedovoľuje vykonanie tohto príkazu."
            Case 210 : errorDescription = "Kapacita záznamov daného typu vo fiškálnej tlačiareni zaplnená."
            Case 213 : errorDescription = "Parameter množstva bol poslaný nesprávne."
            Case 214 : errorDescription = "Jeden z finančných parametrov bol poslaný nesprávne."
            Case 215 : errorDescription = "Popisný parameter bol poslaný nesprávne."
            Case 216 : errorDescription = "Príkaz by spôsobil prekročenie maximálnej hodnoty jedného nákupu."
            Case 217 : errorDescription = "Parameter označenia daňovej skupiny bol poslaný nesprávne (napr. je mimo rozsah 1 až NumVatRates)."
            Case 218 : errorDescription = "Parameter jednotkovej ceny bol poslaný nesprávne."
            Case 219 : errorDescription = "Parameter dátumu bol poslaný nesprávne."
            Case 224 : errorDescription = "Pred vykonaním príkazu je potrebné vykonať dennú uzávierku."
            Case 225 : errorDescription = "Je potrebné potvrdiť aktivovanú požiadavku na servisný zásah alebo servisný zásah priamo vykonať."
            Case 111 : errorDescription = "Nastala chyba vnútorného zariadenia, ktorá neumožňuje, aby bol tlačený doklad riadne dokončený. Pre ďalšie zmysluplné pokračovanie v činnosti musí aplikácia zavolať príkaz resetPrintera potom môže tlač prerušeného dokladu zopakovať."
            Case 201 : errorDescription = "Kryt tlačiarne je otvorený."
            Case 203 : errorDescription = "V tlačiarni chýba papier."
            Case 209 : errorDescription = "Fiškálna tlačiareň detekovala chybu obvodu reálneho času."
            Case 211 : errorDescription = "Fiškálna pamäť je odpojená."

                'Šedá 100
                '=========
                'Pred menami konfiguračných premenných vymenovaných v popise niektorých chýb vždy patrí predpona "FP_"
            Case -101 : errorDescription = "Funkcia nie je podporovaná. Momentálne využité len pre ConnectTCP()."
            Case -102 : errorDescription = "Vyskytla sa neznáma/neočakávaná chyba pri vytváraní spojenia."
            Case -103 : errorDescription = "Konfiguračná premenná nie je podporovaná."
            Case -104 : errorDescription = "Popis chyby nebol nájdený. Len pre čítanie zo zoznamu chýb ak popis pre danú chybu nebol nájdený."
            Case -105 : errorDescription = "Aplikácia bola zrušená, alebo došlo ku chybe komunikačného vlákna. Táto chyba by sa mala objaviť len ak dôjde k chybe v operačnom systéme."
            Case -106 : errorDescription = "Komunikácia bola prerušená užívateľom. Táto chyba sa objaví po zavolaní funkcie Abort()."
            Case -107 : errorDescription = "Neplatný názov konfiguračnej premennej (nulový reťazec). Namiesto názvu konfiguračnej premennej bol zadaný neplatný parameter (napríklad 0)."
            Case -108 : errorDescription = "Neplatná hodnota reťazca konfiguračnej premennej (nulový reťazec). Namiesto hodnoty premennej bol zadaný neplatný parameter (napríklad 0)."
            Case -109 : errorDescription = "Nesprávna hodnota pre konfiguračnú premennú (nesprávny typ, alebo obsah dát). Napríklad ak je zadaný text namiesto čísla, alebo ak je zadaná hodnota mimo povoleného rozsahu hodnôt."
            Case -110 : errorDescription = "Konfiguračná premenná nemôže byť zmenená. Táto hodnota je len na čítanie."
            Case -111 : errorDescription = "Konfiguračná premenná môže byť použitá len pre aktívne spojenie s EFox-om. Napríklad nastavenie času trvania pre ďalší príkaz."
            Case -112 : errorDescription = "Konfiguračná premenná nemôže byť použitá len ako globálna (nepripojený EFox). Nastavenie je len globálne, alebo ho nie je možné meniť pre už vytvorené spojenie."
            Case -113 : errorDescription = "Hodnota konfiguračnej premennej je mimo povoleného rozsahu. Zadaná hodnota nie je v dovolenom rozsahu určenom pre dané nastavenie."

                'Šedá 200
                '=========
            Case -201 : errorDescription = "Bol prekročený maximálny počet súčasne aktívnych spojení. Nie je možné vytvoriť ďalšie spojenie s fiškálnou tlačiarňou."
            Case -202 : errorDescription = "Parameter f_hFPhandle je neplatný. Nie je vytvorené aktívne spojenie s fiškálnou tlačiarňou, ktoré by malo tento HANDLE identifikátor."
            Case -203 : errorDescription = "Zadaná komunikačná rýchlosť je chybná. Táto chyba je hlásená pri príliš nízkych komunikačných rýchlostiach."
            Case -204 : errorDescription = "Zadaná linková adresa zariadenia nie je podporovaná. Táto chyba je hlásená ak je zadaná linková adresa menej ako 2."
            Case -205 : errorDescription = "Nesprávna IP adresa, alebo zadaný formát nie je podporovaný. Momentálne nepoužívaná chyba, keďže TCP spojenie nie je podporované."
            Case -301 : errorDescription = "Vypršal čas pri prijímaní odpovede. Odpoveď od fiškálnej tlačiarne nedošla v určenom čase."
            Case -302 : errorDescription = "Vyskytla sa neznáma chyba pri prijímaní dát. Namiesto očakávanej odpovede od fiškálnej tlačiarne došli dáta, ktoré nebolo možné spracovať."
            Case -303 : errorDescription = "Prijaté dáta v odpovedí sú chybné. Bola prijatá nesprávna odpoveď od fiškálnej tlačiarne. Prišla odpoveď na iný príkaz ako bol zaslaný do fiškálnej tlačiarne, alebo prijaté dáta nie sú správna odpoveď na zaslaný príkaz."
            Case -304 : errorDescription = "Nebolo vytvorené spojenie na linkovej vrstve komunikácie. Chyba pri nastavení komunikačného rozhrania. Nepodporované rozhranie."
            Case -305 : errorDescription = "Vyskytla sa neopraviteľná chyba pri prijímaní paketu na sieťovej vrstve."
            Case -306 : errorDescription = "Vyskytla sa neopraviteľná chyba pri odosielaní paketu na sieťovej vrstve."
            Case -307 : errorDescription = "Vypršal čas pri prijímaní paketu na sieťovej vrstve."
            Case -308 : errorDescription = "Bol prijatý neúplný paket na linkovej vrstve."
            Case -309 : errorDescription = "Bol prijatý nesprávny paket na linkovej vrstve."
            Case -310 : errorDescription = "Bol prijatý poškodený paket na linkovej vrstve."
            Case -311 : errorDescription = "Bol prijatý neznámy paket na linkovej vrstve."

                'Červená -400
                '============
            Case -401 : errorDescription = "Neznámy príkaz. Požadovaný príkaz nie je podporovaný aktuálnou verziou komunikačného protokolu."
            Case -402 : errorDescription = "Prekročená maximálna dĺžka príkazu (názov + dáta). Celková dĺžka príkazu (názov príkazu + dáta pre príkaz) prekročila maximálnu podporovanú dĺžku."
            Case -403 : errorDescription = "Prekročená maximálna dĺžka názvu príkazu."
            Case -404 : errorDescription = "Prekročená maximálna dĺžka dát príkazu."
            Case -405 : errorDescription = "Prekročená maximálna dĺžka jedného z parametrov príkazu. Táto chyba by sa mala objaviť len pre rozšírené príkazy."
            Case -406 : errorDescription = "Nebola prijatá žiadna dátová odpoveď od fiškálnej tlačiarne."

                'Casová -500
                '===========
            Case -501 : errorDescription = "Nebol zadaný výstupný zásobník. Namiesto ukazovateľa na zásobník, kam má byť uložená návratová hodnota je neplatný parameter (napríklad 0)."
            Case -502 : errorDescription = "Chybná veľkosť výstupného zásobníka. Veľkosť zásobníka pre uloženie dát nie je kladné číslo."

                'Modrošedá -600
                '==============
            Case -601 : errorDescription = "Nastala chyba pri vytváraní komunikačného vlákna. Malo by sa vyskytnúť iba v prípade ak v operačnom systéme zlyhalo vytvorenie vlákna pre komunikáciu."
            Case -621 : errorDescription = "Komunikačný port nie je možné otvoriť. Komunikačný port neexistuje, alebo je obsadený iným zariadením."
            Case -622 : errorDescription = "Nastala chyba pri nastavení parametrov komunikačného portu. Pri otváraní komunikačného portu operačný systém vrátil chybu pri nastavovaní parametrov spojenia."
            Case -623 : errorDescription = "Komunikačný port je využívaný inou aplikáciou."
            Case -624 : errorDescription = "Komunikačný port neexistuje."
            Case -625 : errorDescription = "Nastala chyba pri posielaní dát na komunikačný port."
            Case -626 : errorDescription = "Nastala chyba pri čítaní dát z komunikačného portu."
            Case -641 : errorDescription = "Nastalo pretečenie zásobníka prijímaných dát."
            Case -20001 : errorDescription = "Nesprávne nakonfigurovaný komunikačný kanál. Komunikačný kanál musí byť zadaný vo formáte 'COMx', kde 'x' je číslo virtuálneho sériového portu, cez ktorý fiškálna tlačiareň EFox komunikuje."

                'Tyrkysovomodrá -29000
                '======================
            Case -29001 : errorDescription = "Neznámy typ finančnej uzávierky. (Nesprávne zadaný parameter metódy 'EndOfDay')."
            Case -29002 : errorDescription = "Zadaný typ platby nie je zadefinovaný vo fiškálnej tlačiarni !"
            Case -29003 : errorDescription = "Operáciu nie je možné vykonať pokiaľ nebola vytvorená komunikácia s fiškálnou tlačiarňou."

                'Dokumentacia 3.02 pre Firmware 3.0704
            Case 301 : errorDescription = "Nie sú splnené požadované podmienky pre vykonanie tohto príkazu."
            Case 302 : errorDescription = "Fiškálna tlačiareň je v režime READ_ONLY, je potrebné vymeniť fiškálnu pamäť."
            Case 303 : errorDescription = "Fiškálna tlačiareň je fiskalizovaná, operáciu nemožno vykonať po fiskalizácii."
            Case 304 : errorDescription = "V pamäti bitmáp nie je dostatok priestoru na uloženie bitmapy."
            Case 401 : errorDescription = "Aspoň jeden z poslaných parametrov nespĺňa formálne požiadavky definované pre jeho dátový typ."
            Case 403 : errorDescription = "V správe bolo poslané niektoré pole príkazu navyše."
            Case 404 : errorDescription = "V správe nebolo poslané niektoré pole príkazu."
            Case 405 : errorDescription = "V správe nebol poslaný niektorý z povinných parametrov."
            Case 406 : errorDescription = "Neznámy príkaz."
            Case 501 : errorDescription = "Žurnál ešte nebol prečítaný."
            Case 502 : errorDescription = "Záložné médium (JBM) je z fiškálnej tlačiarne vybraté, alebo je poškodené prípadne je naformátované nekompatibilným formátom."
            Case 321 : errorDescription = "Strihač papiera je v zlom stave."
            Case 503 : errorDescription = "Kryt záložného média (JBM) je otvorený."
            Case 504 : errorDescription = "Nedostatok miesta pre uloženie žurnálu."
            Case 505 : errorDescription = "Export dát na záložné médium sa nepodaril."
                'Neinformativne statusy pri tlacenych dokladoch (cisty firmware od ELCOMu)
            Case 901 : errorDescription = "Fiskálna účtenka je platná a započítaná do dennej uzávierky, ale vplyvom otvorenia krytu tlačiarne mohlo dôjsť k nedotlačeniu niektorých riadkov za fiskálnym logom."
            Case 902 : errorDescription = "Strihač papiera je v zlom stave, ale účtenka bola kompletne vytlačená."
            Case 903 : errorDescription = "Fiskálna účtenka je platná a započítaná do dennej uzávierky, ale vplyvom vonkajšieho zásahu alebo minutia sa papierovej pásky mohlo dôjsť k nedotlačeniu niektorých riadkov za fiskálnym logom."
            Case 291 : errorDescription = "Displej je odpojený."
            Case 292 : errorDescription = "Tlačiareň je odpojená."
            Case 293 : errorDescription = "Pri práci s fiškálnou pamäťou vznikla interná chyba."
            Case 294 : errorDescription = "Pri práci s displejom vznikla interná chyba."
            Case 295 : errorDescription = "Pri práci s tlačiarňou vznikla interná chyba."
            Case 296 : errorDescription = "Pri práci so žurnálmi vznikla interná chyba."
            Case 297 : errorDescription = "Interná chyba. Pri vykonávaní príkazu nastala nešpecifikovaná chyba."

            ' Every unlisted code lands here, and the integer is concatenated with its sign; for
            ' example, 999 gives "Pre kód chyby '999' nie je známy popis.".
            Case Else : errorDescription = "Pre kód chyby '" & p_errorCode & "' nie je známy popis."
        End Select

        p_errorDescription = errorDescription
    End Sub

    ''' <summary>
    ''' Sends soundImmediate with no data and ignores the response text. The command's return code
    ''' is passed on unchanged, and 0 means success.
    ''' </summary>
    Private Function ImmediatelySound() As Integer
        Dim responseData As String = String.Empty
        Dim returnCode As Integer

        returnCode = SendCommand("soundImmediate", String.Empty, responseData)

        If (returnCode <> 0) Then
            Return returnCode
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Asks the printer for the status of one transaction. The response is split on tabs and its
    ''' second field (index 1) is parsed as an integer, so "A&lt;Tab&gt;2" sets the status to 2. On
    ''' a nonzero return code, p_transactionStatus is left untouched and the code is returned.
    ''' </summary>
    Private Function GetTransactionStatus(ByVal p_transactionId As String, ByRef p_transactionStatus As Integer) As Integer
        Dim returnCode As Integer
        Dim responseData As String = String.Empty

        returnCode = SendCommand("getTransactionStatus", p_transactionId, responseData)

        If (returnCode <> 0) Then
            Return returnCode
        Else
            p_transactionStatus = CInt(responseData.Split(ControlChars.Tab)(1))
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Returns the first space-separated token of the ProtocolVersion property. If the property
    ''' cannot be read, it returns the "--- DEMO ---" placeholder instead.
    ''' </summary>
    Private Function VratProtokol() As String
        Dim TmpValue As String = ""
        Dim ret3 As String = "--- DEMO ---"

        If (GetProperty("ProtocolVersion", TmpValue) <> 0) Then Return (ret3)
        ret3 = TmpValue.Split(" "c)(0)

        Return ret3

    End Function

    ''' <summary>
    ''' Reads the same ProtocolVersion property as VratProtokol but takes the second token and
    ''' strips its parentheses, so "3.02 (3.0704)" yields "3.0704". A failed read gives the
    ''' placeholder.
    ''' </summary>
    Private Function VratFirmware() As String
        Dim TmpValue As String = ""
        Dim ret3 As String = "--- DEMO ---"

        If (GetProperty("ProtocolVersion", TmpValue) <> 0) Then Return (ret3)

        ret3 = TmpValue.Split(" "c)(1).Replace("(", "").Replace(")", "")

        Return ret3

    End Function

    ''' <summary>
    ''' Returns the serial number exactly as the printer reports it, or the placeholder when the
    ''' property read fails.
    ''' </summary>
    Private Function VratSN() As String
        Dim TmpValue As String = ""

        If (GetProperty("SerialNumber", TmpValue) <> 0) Then Return ("--- DEMO ---")

        Return TmpValue

    End Function

    ''' <summary>
    ''' Reads the printer ID data item and passes it through Ostatne.IbaCisla before returning it. A
    ''' failed read gives the placeholder.
    ''' </summary>
    Private Function VratDKP() As String
        Dim TmpValue As String = ""

        If (GetData(FP_GD_PRINTER_ID, TmpValue) <> 0) Then Return ("--- DEMO ---")
        TmpValue = Ostatne.IbaCisla(TmpValue)

        Return TmpValue

    End Function

    ''' <summary>
    ''' Returns the tax ID data item unchanged, or the placeholder when GetData fails.
    ''' </summary>
    Private Function VratIcDPH() As String
        Dim TmpValue As String = ""

        If (GetData(FP_GD_TPN_ID, TmpValue) <> 0) Then Return ("--- DEMO ---")
        Return TmpValue

    End Function
    ''' <summary>
    ''' Nacitaj z tlaciarne pocet talonov, ktore tlaciaren vytlacila ZA DEN
    ''' </summary>
    ''' <returns>pocet zaznamov v Zjazdovom talone zo ZACIATKU Z OBCHODNEHO DNA</returns>
    Private Function ZaDenPocetBlockov() As Integer
        Dim p_out_Data As String = ""
        Dim NumberOfValueID As Integer = 0
        ' A failed read and a non-numeric value both yield 0, so callers cannot tell an empty
        ' count from an error.
        If (GetData(FP_GD_FISCAL_REC_CNT, p_out_Data) <> 0) Then Return 0
        Try
            NumberOfValueID = Convert.ToInt32(p_out_Data)
        Catch ex As Exception
            NumberOfValueID = 0
        End Try
        Return NumberOfValueID
    End Function

    ''' <summary>
    ''' Checks the cover first and the paper second, so with the cover open and no paper only the
    ''' cover message appears. A failed status query returns False silently. A detected problem
    ''' shows an error box and returns False. True requires both queries to succeed and report no
    ''' problem.
    ''' </summary>
    Private Function TestTlaciarnePredTlacou() As Boolean
        Dim p_io_value As Boolean
        Dim p_io_valuePapier As Boolean

        '---- Test na otvorene veko tlaciarne
        If (GetCoverOpen(p_io_value) <> 0) Then Return (False)
        If (p_io_value) Then
            MBx(ChybaOtvorenyKryt)
            Return (False)
        End If

        '---- Test na prazdny papier
        If (GetRecEmpty(p_io_valuePapier) <> 0) Then Return (False)
        If (p_io_valuePapier) Then
            MBx(ChybaPapier)
            Return (False)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns True only when the query succeeds and reports the cover open; a failed query reads
    ''' as a closed cover.
    ''' </summary>
    Private Function TestOtvorenyKryt() As Boolean
        Dim p_io_value As Boolean
        Dim ret As Boolean = False

        '**---- Test na otvorene veko tlaciarne - start
        If (GetCoverOpen(p_io_value) <> 0) Then Return (False)
        If (p_io_value) Then Return (True)

        '---- Test na otvorene veko tlaciarne - end
        Return ret

    End Function

    ''' <summary>
    ''' Returns True only when the query succeeds and reports the receipt paper empty; a failed
    ''' query counts as paper present.
    ''' </summary>
    Private Function TestPapierChyba() As Boolean
        Dim p_io_value As Boolean
        Dim ret As Boolean = False

        '---- Test na koniec papiera - start
        If (GetRecEmpty(p_io_value) <> 0) Then Return (False)
        If (p_io_value) Then Return (True)

        '---- Test na koniec papiera - end
        Return ret

    End Function

    ''' <summary>
    ''' Same pattern for the near-end paper sensor: only a successful query reporting near-end
    ''' returns True.
    ''' </summary>
    Private Function TestPapierSkoroChyba() As Boolean
        Dim p_io_value As Boolean
        Dim ret As Boolean = False

        '---- Test na koniec papiera - start
        If (GetRecNearEnd(p_io_value) <> 0) Then Return (False)
        If (p_io_value) Then Return (True)

        '---- Test na koniec papiera - end
        Return ret

    End Function


    ''' <summary>
    ''' Precomputes the next receipt number and the next daily-close number as the printer's
    ''' counters plus one; a fiscal receipt count of "41" sets _Paragon_Cislo to 42. Each field
    ''' changes only when its own GetData call succeeds, otherwise it keeps its previous value.
    ''' </summary>
    Private Sub NacitajBuduce_ParagonCislo_CisloDU()
        Dim p_out_Data_PocetTalonov As String = ""
        Dim p_out_Data_DU As String = ""

        If (GetData(FP_GD_FISCAL_REC_CNT, p_out_Data_PocetTalonov) = 0) Then
            'TB10385
            _Paragon_Cislo = Convert.ToInt32(p_out_Data_PocetTalonov) + 1
        End If
        If (GetData(FP_GD_Z_REPORT_RCD_CNT, p_out_Data_DU) = 0) Then
            'TB10385
            _Paragon_CisloDU = Convert.ToInt32(p_out_Data_DU) + 1
        End If

    End Sub

    ''' <summary>
    ''' Zisti pocet znakov na riadok podla toho aky je na to typ tlaciarne.
    ''' </summary>
    ''' <returns>Pocet znakov na riadok<br/>40 - ak nemôže zistiť aktuálny typ tlačiarne</returns>
    Private Function PocetZnakovNaRiadok() As Integer
        Dim predvolenaHodnota = 40
        Dim nazovPremennej As String
        Dim vystup As String = String.Empty
        Dim ret As Integer = 0

        ' Printer variant 1 selects FontALineLength and variant 2 selects FontBLineLength. Any
        ' other variant, including the 0 that VratTypTlaciarne returns on failure, gives 40
        ' without querying a property.
        Select Case VratTypTlaciarne()
            Case 1
                nazovPremennej = "FontALineLength"
            Case 2
                nazovPremennej = "FontBLineLength"
            Case Else
                Return predvolenaHodnota
        End Select

        ' A failed property read or a non-numeric value also falls back to 40.
        If GetProperty(nazovPremennej, vystup) <> 0 Then
            Return predvolenaHodnota
        Else
            Try
                ret = Convert.ToInt32(vystup)
            Catch ex As Exception
                ret = predvolenaHodnota
            End Try
        End If
        Return ret

    End Function

    ''' <summary>
    ''' Reads PrinterVariant as an integer. Both a failed read and an unparsable value return 0,
    ''' which PocetZnakovNaRiadok treats as unknown.
    ''' </summary>
    Private Function VratTypTlaciarne() As Integer
        Dim vystup As String = String.Empty
        Dim ret As Integer = 0
        If GetProperty("PrinterVariant", vystup) <> 0 Then
            Return 0
        End If

        Try
            ret = Convert.ToInt32(vystup)
        Catch ex As Exception
            Return 0
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' Writes AutomaticDrawerOpening as "1" or "0". The SetProperty return code is discarded, so a
    ''' failed write goes unnoticed here.
    ''' </summary>
    Private Sub AutomatickeOtvaranieZasuvky(ByVal p_Zapnut As Boolean)

        Dim Value As String
        If (p_Zapnut) Then
            Value = "1"
        Else
            Value = "0"
        End If

        SetProperty("AutomaticDrawerOpening", Value)
    End Sub


    Private Sub TlacitTransactionID(ByVal p_Zapnut As Boolean)

        ' Older firmware is skipped before any property is touched, so on those printers the call
        ' does nothing whatever p_Zapnut is.
        If (FirmwareNum < constFirmware_PrintTransactionID) Then
            Exit Sub
        End If

        Dim Value As String
        If (p_Zapnut) Then
            Value = "1"
        Else
            Value = "0"
        End If

        SetProperty("TransactionIDPrinting", Value)
    End Sub

    ''' <summary>
    ''' Writes HeaderBitmap as "1"; TlaceneLogoVypnut writes "8" instead. Neither checks the return
    ''' code.
    ''' </summary>
    Private Sub TlaceneLogoZapnut()
        SetProperty("HeaderBitmap", "1")

    End Sub

    Private Sub TlaceneLogoVypnut()
        SetProperty("HeaderBitmap", "8")
    End Sub

    ''' <summary>
    ''' Joins up to three lines with newlines, skipping null or empty ones, so ("A", "", "C") shows
    ''' "A" and "C" on two lines. If only the first line is empty, the text starts with a newline.
    ''' Typ 0 shows an error icon, 1 an exclamation icon and 2 an information icon. Any other Typ
    ''' shows nothing.
    ''' </summary>
    Private Sub MBxvi(ByVal Typ As Integer, ByVal Riadok1 As String, ByVal Riadok2 As String, ByVal Riadok3 As String)
        Dim RiadokX As String = ""
        If (Not String.IsNullOrEmpty(Riadok1)) Then
            RiadokX = Riadok1
        End If
        If (Not String.IsNullOrEmpty(Riadok2)) Then
            RiadokX = String.Format("{0}{1}{2}", RiadokX, vbNewLine, Riadok2)
        End If
        If (Not String.IsNullOrEmpty(Riadok3)) Then
            RiadokX = String.Format("{0}{1}{2}", RiadokX, vbNewLine, Riadok3)
        End If
        Select Case Typ
            Case 0
                MessageBox.Show(RiadokX, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case 1
                MessageBox.Show(RiadokX, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 2
                MessageBox.Show(RiadokX, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub

    ''' <summary>
    ''' MBx, MBv and MBi differ only in the Typ they pass to MBxvi: error, warning and information
    ''' in that order.
    ''' </summary>
    Private Sub MBx(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "") 'Error
        MBxvi(0, Riadok1, Riadok2, Riadok3)
    End Sub

    Private Sub MBv(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "") 'Varovani
        MBxvi(1, Riadok1, Riadok2, Riadok3)
    End Sub

    Private Sub MBi(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "") 'Info
        MBxvi(2, Riadok1, Riadok2, Riadok3)
    End Sub


    ''' <summary>
    ''' Porovnáva súčasný čas s časom ktorý je nastavený v tlačiarni.
    ''' </summary>
    Private Function TestDatumJeRozdiel() As Boolean
        ' Returns False only when the printer's calendar date differs from the PC's, after warning
        ' that further operations are blocked. An unreadable or empty printer date returns True,
        ' so a read failure does not block. A clock gap of one hour or more on the same day only
        ' warns: printer 10:00 against PC 11:05 is 3900 s, which shows a warning and still returns
        ' True.
        Dim DatumAktualny, DatumTlacaren As Date
        DatumAktualny = Now

        If (Not GetDate(eDatumTyp.Aktualny, DatumTlacaren)) Then
            Return True
        End If

        ' Nothing for a Date is its default value (DateTime.MinValue), so this catches a date that
        ' was never filled in.
        If (DatumTlacaren = Nothing) Then
            Return True
        End If

        ' Only the date parts are compared, so printer 23:30 against PC 00:10 the next day counts
        ' as a date change and blocks.
        Dim JeZmenaDatumu As Boolean = (Not (DatumTlacaren.Date = DatumAktualny.Date))

        If JeZmenaDatumu Then
            MBv(String.Format("Nastavený dátum v {0} ({1}.{2}.{3}) a v počítači ({4}.{5}.{6}) je rozdielny!", Nazov, DatumTlacaren.Day, DatumTlacaren.Month, DatumTlacaren.Year, DatumAktualny.Day, DatumAktualny.Month, DatumAktualny.Year), "", "Bez opravy dátumu nie sú povolené ďalšie operácie.")
            Return False
        End If

        Dim jeVelkyCasovyRozdiel As Boolean = (Math.Abs((DatumTlacaren - DatumAktualny).TotalSeconds) >= 3600)
        If jeVelkyCasovyRozdiel Then
            MBv(String.Format("Rozdiel medzi nastaveným časom v {0} a časom v počítači je viac ako hodina!", Nazov))
        End If

        Return True

    End Function

    'Funkcia vráti true, ak systémový dátum nie je v poriadku a bolo treba robiť že či sa deň považuje za udaj, alebo je to zamerne nastaveny system
    Private Function JeKontrolaDatumovChyba(ByVal p_Typ As eKontrolaDatumov) As Boolean
        ' Works only while DayOpened reports an open business day and both printer dates read
        ' successfully; every other case returns False. JePotrebnaDU is True when the printer's
        ' current date is past the day's start date, for example a day opened yesterday.
        ' JePosunutyDatum is True when the current date is earlier than the start date. Times of
        ' day are ignored.
        Dim DatumAktualny, DatumDou As Date
        Dim ret As Boolean = False

        If (Not DayOpened()) Then Return (False)
        '---- Presne testovat datum
        If (Not GetDate(eDatumTyp.Aktualny, DatumAktualny)) Then Return (False)
        If (Not GetDate(eDatumTyp.ZaciatokObchodnehoDna, DatumDou)) Then Return (False)
        If ((DatumAktualny = Nothing) Or (DatumDou = Nothing)) Then Return (False)

        Select Case p_Typ
            Case eKontrolaDatumov.JePotrebnaDU
                If (DatumAktualny.Date > DatumDou.Date) Then
                    ret = True
                End If
            Case eKontrolaDatumov.JePosunutyDatum
                If (DatumAktualny.Date < DatumDou.Date) Then
                    ret = True
                End If
        End Select

        Return (ret)

    End Function


    Private Sub ServisnyZasahKontrola()
        Dim servisnyZasahTyp As Integer
        Dim datumVlozenia As Date
        Dim zasahPopis As String = ""
        Dim zasahPlanovanyDatum As String = ""

        ' Makes at most three passes. The loop ends early on a read error, a zero request type, a
        ' failed detail read, or a planned inspection that is neither within its window nor
        ' confirmed. An unrecognised type matches no case, so nothing is affirmed and the next
        ' pass begins.
        For i As Integer = 1 To 3
            'Ak by aspon raz bola chyba v InspectionRequest_Get tak skonci for
            If InspectionRequest_Get(servisnyZasahTyp) <> 0 OrElse servisnyZasahTyp = "0" Then
                Exit For
            End If

            Select Case servisnyZasahTyp
                Case eServisneZasahyTlaciarne.eServisnyZasahPlanova
                    VyzadovanaServisnaPrehliadkaPlanovana = True

                    If InspectionRequest_GetDetail(servisnyZasahTyp, zasahPopis, zasahPlanovanyDatum) <> 0 Then
                        Exit For
                    End If

                    Dim datumDo As Date
                    Try
                        ' The planned date is text in ddMMyyyyHHmm form, parsed with the invariant
                        ' culture. If parsing fails, datumDo keeps its default value and the
                        ' simple warning branch is taken, which neither affirms nor leaves the
                        ' loop. The grace limit datumVlozenia is the planned date plus 60 days.
                        Date.TryParseExact(zasahPlanovanyDatum, "ddMMyyyyHHmm", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, datumDo)
                        datumVlozenia = datumDo.AddDays(60)
                    Catch ex As Exception
                        datumDo = Nothing
                    End Try

                    If datumDo = Nothing Then
                        MBv("Fiskálna tlačiareň si vyžaduje plánovanú kontrolu!", zasahPopis & ".")
                    Else
                        'TB10018
                        Dim f As New frmServisnaPrehliadka(Me, datumDo, datumVlozenia)
                        Dim result As DialogResult = f.ShowDialog()

                        If datumVlozenia > Now Or result = DialogResult.OK Then
                            InspectionRequest_Affirm(servisnyZasahTyp)
                        Else
                            Exit For
                        End If
                    End If
                Case eServisneZasahyTlaciarne.eVymenaBaterie
                    ' Battery and fiscal-memory requests always warn and affirm once their detail
                    ' reads successfully; the affirm return codes are ignored.
                    VyzadovanaServisnaPrehliadkaBateria = True

                    If InspectionRequest_GetDetail(servisnyZasahTyp, zasahPopis, zasahPlanovanyDatum) <> 0 Then Exit For

                    MBv("Je potrebné vymeniť záložnú batériu fiskálnej tlačiarne!", zasahPopis & ".")

                    InspectionRequest_Affirm(servisnyZasahTyp)
                Case eServisneZasahyTlaciarne.eZaplnenaFiskalnaPamat
                    VyzadovanaServisnaPrehliadkaPamat = True

                    If InspectionRequest_GetDetail(servisnyZasahTyp, zasahPopis, zasahPlanovanyDatum) <> 0 Then Exit For

                    MBv("Fiskálna pamäť sa blíži k svojmu zaplneniu!", zasahPopis & ".")
                    InspectionRequest_Affirm(servisnyZasahTyp)
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Ak je definovany datum fiskalizacie a datum servisu nie je definovany, nastavi sa datum planovanej kontroly.
    ''' </summary>
    Private Sub ServisnyZasahPlanovanaKontrolaNastav()
        ' Acts only when the printer reports a fiscalization date and the planned-inspection
        ' detail reads successfully but holds no parsable date. The new due date is the
        ' fiscalization date plus 366 days.
        Dim servisnyZasahTyp As Integer = eServisneZasahyTlaciarne.eServisnyZasahPlanova
        Dim datumFiskalizacie As Date
        Dim datumDo As Date
        Dim datumVlozenia As Date
        Dim zasahPlanovanyDo As String = ""
        Dim zasahPlanovanyDatum As String = ""

        If GetDate(eDatumTyp.Fiskalizacia, datumFiskalizacie) = False Then Exit Sub
        If datumFiskalizacie = Nothing Then Exit Sub
        If InspectionRequest_GetDetail(servisnyZasahTyp, zasahPlanovanyDo, zasahPlanovanyDatum) <> 0 Then Exit Sub
        Try
            Date.TryParseExact(zasahPlanovanyDatum, "ddMMyyyyHHmm", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, datumDo)
        Catch ex As Exception
            datumDo = Nothing
        End Try
        If datumDo = Nothing Then
            'Pre cele dane fiskalizacie kym nemaju servis urceny v tlaciarni sa testuje a vygeneruje az na mieste v terene
            datumVlozenia = datumFiskalizacie.AddDays(366)
            ' If that date has already passed, the due date becomes now plus 7 to 37 days, because
            ' CInt(30 * Rnd()) rounds a value in [0, 30) to a whole number from 0 to 30.
            If datumVlozenia < Now Then datumVlozenia = Now.AddDays(7 + CInt(30 * Rnd()))
            ' The date is written in the same ddMMyyyyHHmm layout that ServisnyZasahKontrola
            ' parses: day 5, month 3 at 14:07 becomes "0503", then the four-digit year, then
            ' "1407".
            InspectionRequest_Reset(servisnyZasahTyp, datumVlozenia.Day.ToString("00") & datumVlozenia.Month.ToString("00") & datumVlozenia.Year.ToString() & datumVlozenia.Hour.ToString("00") & datumVlozenia.Minute.ToString("00"))
        End If
    End Sub

End Class
End Namespace
