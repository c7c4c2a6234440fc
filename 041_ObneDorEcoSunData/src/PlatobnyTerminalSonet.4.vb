' Converts between .NET values and the fixed-width byte fields of the Sonet terminal's native
' structures, and loads and wraps the native hcterm library. Outgoing values such as currency,
' amount and transaction number become exact-length ASCII byte arrays. Native responses are
' unpacked field by field into *_Sun result objects, and every byte field is decoded through
' KonvertujBytesNaTextAuto. The text formatters then build readable reports from those results, or
' straight from the raw structure. The library is loaded once per process under a shared lock, and
' the Dll_Wrapper_* methods turn native return codes into success/message pairs.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text
Imports ObneDor.Fw.Data

Partial Public Class PlatobnyTerminalSonet

    ''' <summary>
    ''' Goes through the enum's name, so the enum member names themselves must be the three-letter
    ''' codes the terminal expects.
    ''' </summary>
    Private Function KonvertujMenuNaBytes(mena As eSonetCurrencyCode) As Byte()
        Dim menaText As String = mena.ToString()
        Return KonvertujMenuNaBytes(menaText)
    End Function

    ''' <summary>
    ''' Encodes the code as ASCII with no terminating zero, so the caller gets exactly three bytes.
    ''' Any other length is passed to logAThrowEx.
    ''' </summary>
    Private Function KonvertujMenuNaBytes(mena As String) As Byte()
        Dim menaText As String = mena.ToString()
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(menaText)
        ' Characters outside ASCII become one replacement byte each, so a length check on bytes is
        ' the same as a check on the character count.
        If Not bytes.Length = 3 Then logAThrowEx("Error - mena musí mať presne 3 ASCII znaky.")
        Return bytes
    End Function

    ''' <summary>
    ''' Builds a 13-byte field: twelve zero-padded ASCII digits of the amount in cents, then a zero
    ''' byte at index 12.
    ''' </summary>
    Private Function KonvertujSumuNaBytes(suma As Decimal) As Byte()
        Dim vysledok(12) As Byte

        ' Negative amounts are rejected before rounding, so a value such as -0.001 is refused even
        ' though it would round to zero cents.
        If suma < 0D Then logAThrowEx("Suma nesmie byť záporná")

        ' Worked example: 12.345 becomes 1234.5 cents, which rounds away from zero to 1235.
        ' Half-cents always go up for non-negative input.
        Dim centy As Long = CLng(Decimal.Round(suma * 100D, 0, MidpointRounding.AwayFromZero))
        Dim centyText As String = centy.ToString(CultureInfo.InvariantCulture)
        ' Twelve digits is the field width. The largest accepted amount is 999999999999 cents, and
        ' one more cent makes a 13-character text.
        If centyText.Length > 12 Then logAThrowEx($"Suma {centyText} presahuje povolený počet znakov (max 12 číslic bez desatinného oddeľovača)")

        Dim doplnitNulami As Boolean = True
        If doplnitNulami Then
            ' With 1235 cents the padded text is "000000001235", which fills indexes 0 to 11. The
            ' zero byte that follows ends the field.
            Dim doplnene As String = centyText.PadLeft(12, "0"c)
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(doplnene)
            Buffer.BlockCopy(bytes, 0, vysledok, 0, 12)
            vysledok(12) = 0
        Else
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(centyText)
            Buffer.BlockCopy(bytes, 0, vysledok, 0, bytes.Length)
            vysledok(bytes.Length) = 0
        End If

        Return vysledok
    End Function

    ''' <summary>
    ''' Reverses KonvertujSumuNaBytes: a zero-terminated digit field in cents becomes a two-decimal
    ''' amount string. An empty or all-space field yields an empty string instead of "0.00".
    ''' </summary>
    Private Function KonvertujSonetSumaNaText(data As Byte()) As String
        Dim sumaText As String = KonvertujBytesNaTextAuto(data, True).Trim()
        If sumaText.IsEmpty() Then Return String.Empty

        ' Signs, separators and spaces inside the text are refused here, so the parse below only
        ' ever sees plain digits.
        If Not sumaText.All(Function(x) Char.IsDigit(x)) Then logAThrowEx($"Neplatný formát sumy zo Sonet terminálu: ""{sumaText}""")

        Dim suma As Decimal
        ' NumberStyles.None accepts digits only, matching the check above. Any failure left at
        ' this point is a value too large for Decimal.
        If Not Decimal.TryParse(sumaText, NumberStyles.None, CultureInfo.InvariantCulture, suma) Then logAThrowEx($"Neplatná suma zo Sonet terminálu: ""{sumaText}""")

        ' "000000001235" parses to 1235 and is divided to 12.35. It is formatted with the current
        ' culture, so the decimal separator follows the machine's settings.
        Return (suma / 100D).ToString("0.00", CultureInfo.CurrentCulture)
    End Function

    ''' <summary>
    ''' Turns a transaction number into exactly eight ASCII digits with no terminator. For example,
    ''' 42 becomes "00000042".
    ''' </summary>
    Private Function KonvertujSystemNumberNaBytes(cislo As Integer) As Byte()
        If cislo < 0 Then logAThrowEx("Číslo transakcie nesmie byť záporné")

        Dim cisloText As String = cislo.ToString(CultureInfo.InvariantCulture)
        ' The largest number that passes is 99999999. Nine digits would overflow the fixed
        ' eight-byte field.
        If cisloText.Length > 8 Then logAThrowEx("Číslo transakcie nesmie mať viac než 8 číslic")
        cisloText = cisloText.PadLeft(8, "0"c)

        Dim bytes As Byte() = Encoding.ASCII.GetBytes(cisloText)
        If Not bytes.Length = 8 Then logAThrowEx("Error - číslo transakcie nemá 8 bajtov.")
        Return bytes
    End Function

    ''' <summary>
    ''' Decodes a C-style field: only the bytes before the first zero byte are used. For example,
    ''' {65,66,0,67} gives "AB", and a field with no zero byte is decoded whole.
    ''' </summary>
    Private Function KonvertujBytesNaText(data As Byte(), pouziCp1250 As Boolean, Optional orezPraveMedzery As Boolean = True) As String
        If data Is Nothing OrElse data.Length = 0 Then Return String.Empty

        Dim dlzka As Integer = data.Length
        Dim kodovanie As Encoding
        Dim vysledok As String

        For i As Integer = 0 To data.Length - 1
            If data(i) = 0 Then
                dlzka = i
                Exit For
            End If
        Next

        ' Code page 1250 is fetched by number. On runtimes without built-in legacy code pages,
        ' this needs the code-pages provider registered, or GetEncoding throws.
        kodovanie = If(pouziCp1250, Encoding.GetEncoding(1250), Encoding.ASCII)
        vysledok = kodovanie.GetString(data, 0, dlzka)
        ' Only trailing spaces are removed. Leading spaces and other whitespace stay, which is why
        ' some callers add their own Trim.
        If orezPraveMedzery Then vysledok = vysledok.TrimEnd(" "c)
        Return vysledok
    End Function

    ''' <summary>
    ''' Chooses the decoding per field. If any byte of data appears in the table below, the whole
    ''' field is read as code page 1250; otherwise it is read as ASCII.
    ''' </summary>
    Private Function KonvertujBytesNaTextAuto(data As Byte(), Optional orezPraveMedzery As Boolean = True) As String
        If data Is Nothing OrElse data.Length = 0 Then Return String.Empty

        Dim cp1250Diakritika As Byte() = {193, 196, 200, 207, 201, 205, 197, 188, 210, 211, 212, 192, 138, 141, 218, 221, 142, 225, 228, 232, 239, 233, 237, 229, 190, 242, 243, 244, 224, 154, 157, 250, 253, 158}
        ' The scan covers the whole array, including bytes after the terminating zero. Leftover
        ' bytes there can switch the decoding even though they are not part of the text.
        Dim jeCp1250 As Boolean = data.Any(Function(b) cp1250Diakritika.Contains(b))
        Return KonvertujBytesNaText(data, jeCp1250, orezPraveMedzery)
    End Function

    ''' <summary>
    ''' Joins a ddMMyyyy date text and an HHmmss time text into one DateTime. Lengths other than 8
    ''' and 6, or Nothing, go to logAThrowEx.
    ''' </summary>
    Private Function KonvertujDatumACas(datum As String, cas As String) As DateTime
        If datum Is Nothing OrElse Not datum.Length = 8 Then logAThrowEx($"Neočakávaný formát dátumu ({datum}) pri konverzii textov na dátum")
        If cas Is Nothing OrElse Not cas.Length = 6 Then logAThrowEx($"Neočakávaný formát času ({cas}) pri konverzii textov na čas")

        Dim vysledok As DateTime
        ' Only this exact date and time pair maps to DateTime.MinValue. Report code treats
        ' MinValue as "no date" and skips it.
        If datum = "00002000" AndAlso cas = "000000" Then
            vysledok = DateTime.MinValue
        Else
            ' ParseExact throws FormatException for impossible values, such as a day 32 or an hour
            ' 24, so only well-formed terminal data gets past here.
            Dim datumCast As DateTime = DateTime.ParseExact(datum, "ddMMyyyy", CultureInfo.InvariantCulture)
            Dim casCast As DateTime = DateTime.ParseExact(cas, "HHmmss", CultureInfo.InvariantCulture)
            ' Date and time are parsed separately and merged. The result has an unspecified Kind,
            ' with no time zone attached.
            vysledok = New DateTime(datumCast.Year, datumCast.Month, datumCast.Day, casCast.Hour, casCast.Minute, casCast.Second)
        End If

        Return vysledok
    End Function

    ''' <summary>
    ''' Accepts a boxed RECEIPTREPRINTRSP32 or RECEIPTREPRINTRSP64 and copies the fields shared by
    ''' both layouts into one ReceiptReprintResponse_Sun.
    ''' </summary>
    Private Function KonvertujReceiptReprint(rsp32or64 As Object) As ReceiptReprintResponse_Sun
        If rsp32or64 Is Nothing Then logAThrowEx("Neočakávaná prázdna odpoveď RECEIPTREPRINTRSP")

        Dim vysledok As New ReceiptReprintResponse_Sun()
        Dim kodOdpovede As RSPCODE
        Dim typTransakcie As Byte
        Dim transakcia As TRANSACTIONINFO
        Dim mena As eSonetCurrencyCode
        Dim cisloDavky As UInteger
        Dim pid As Byte()
        Dim specifickyText As Byte()
        Dim paticka As RECEIPT_FOOTER_DATA

        ' Anything that is not the 32-bit layout is taken to be the 64-bit one. Any other type
        ' fails in the DirectCast below with InvalidCastException.
        If TypeOf rsp32or64 Is RECEIPTREPRINTRSP32 Then
            Dim rsp32 As RECEIPTREPRINTRSP32 = DirectCast(rsp32or64, RECEIPTREPRINTRSP32)
            kodOdpovede = rsp32.ResponseCode
            typTransakcie = rsp32.TransactionType
            transakcia = rsp32.Transaction
            mena = rsp32.Currency
            cisloDavky = rsp32.BatchNumber
            pid = rsp32.PID
            specifickyText = rsp32.SpecificText
            paticka = rsp32.FooterData
        Else
            Dim rsp64 As RECEIPTREPRINTRSP64 = DirectCast(rsp32or64, RECEIPTREPRINTRSP64)
            kodOdpovede = rsp64.ResponseCode
            typTransakcie = rsp64.TransactionType
            transakcia = rsp64.Transaction
            mena = rsp64.Currency
            cisloDavky = rsp64.BatchNumber
            pid = rsp64.PID
            specifickyText = rsp64.SpecificText
            paticka = rsp64.FooterData
        End If

        ' The tuple is used by position: the first item is the flag, the third its description and
        ' the fourth whether it counts as approved. The second item is not copied.
        Dim flag = KonvertujTransactionFlag_AllOtherRsps(kodOdpovede.TransactionFlag, False)
        vysledok.TransactionFlag = flag.Item1
        vysledok.TransactionFlagDesc = flag.Item3
        vysledok.TransactionFlag_IsApproved = flag.Item4
        vysledok.HostFlag = KonvertujRspCodeHostFlagNaEnum(kodOdpovede.HostFlag, False)
        vysledok.HostFlagDesc = EnumHelper.GetDescription(vysledok.HostFlag)
        vysledok.TransactionType = typTransakcie
        vysledok.ResponseTextCurrentLang = KonvertujBytesNaTextAuto(transakcia.ResponseText, True)
        vysledok.ResponseTextExtCurrentLang = KonvertujBytesNaTextAuto(transakcia.ResponseTextExt, True)
        vysledok.Line1 = KonvertujBytesNaTextAuto(transakcia.Line1, True)
        vysledok.Line2 = KonvertujBytesNaTextAuto(transakcia.Line2, True)
        vysledok.Line3 = KonvertujBytesNaTextAuto(transakcia.Line3, True)
        vysledok.Line4 = KonvertujBytesNaTextAuto(transakcia.Line4, True)

        ' Unlike KonvertujCardTransaction, the date is set only when both texts have the exact
        ' lengths. Otherwise DatumCas keeps its default and the report omits it.
        Dim datumText As String = KonvertujBytesNaTextAuto(transakcia.Date, True)
        Dim casText As String = KonvertujBytesNaTextAuto(transakcia.Time, True)
        If datumText.Length = 8 AndAlso casText.Length = 6 Then vysledok.DatumCas = KonvertujDatumACas(datumText, casText)

        vysledok.CardNumber = KonvertujBytesNaTextAuto(transakcia.CardNumber, True)
        Dim systemNumberText As String = KonvertujBytesNaTextAuto(transakcia.SystemNumber, True)
        ' SystemNumber goes through the ToInteger extension. A zero here makes the text report
        ' fall back to the caller's own number.
        vysledok.SystemNumber = systemNumberText.ToInteger()
        ' An empty amount field stays an empty string. Non-digit content goes to logAThrowEx and
        ' stops the whole conversion.
        vysledok.Amount = KonvertujSonetSumaNaText(transakcia.Amount)
        vysledok.Invoice = KonvertujBytesNaTextAuto(transakcia.Invoice, True)
        vysledok.AuthorizationCode = KonvertujBytesNaTextAuto(transakcia.AuthorizationCode, True)
        vysledok.TID = KonvertujBytesNaTextAuto(transakcia.TID, True)
        vysledok.MID = KonvertujBytesNaTextAuto(transakcia.MID, True)
        vysledok.CardName = KonvertujBytesNaTextAuto(transakcia.CardName, True)
        vysledok.Currency = mena
        vysledok.BatchNumber = cisloDavky
        vysledok.PID = KonvertujBytesNaTextAuto(pid, True)
        vysledok.SpecificText = KonvertujBytesNaTextAuto(specifickyText, True)
        vysledok.FooterLine1 = KonvertujBytesNaTextAuto(paticka.Line1, True)
        vysledok.FooterLine2 = KonvertujBytesNaTextAuto(paticka.Line2, True)
        vysledok.FooterLine3 = KonvertujBytesNaTextAuto(paticka.Line3, True)
        vysledok.FooterLine4 = KonvertujBytesNaTextAuto(paticka.Line4, True)

        Return vysledok
    End Function

    ''' <summary>
    ''' Builds a multi-line receipt copy: key fields with labels first, then the unlabelled terminal
    ''' texts, receipt lines and footer lines. Empty values are left out.
    ''' </summary>
    Private Function KonvertujReceiptReprintNaStringOutput(systemNumber As Integer, rsp As ReceiptReprintResponse_Sun) As String
        Dim sb As New StringBuilder()

        sb.AppendLine($"Potvrdenie o platbe - vytlačenie kópie: {rsp.TransactionFlagDesc}")
        If rsp.HostFlagDesc.IsNotEmpty() Then sb.AppendLine($"Detail: {rsp.HostFlagDesc}")
        ' systemNumber is used only when the response carries zero, so the report always shows
        ' some transaction number.
        If rsp.SystemNumber <> 0 Then
            sb.AppendLine($"Číslo transakcie: {rsp.SystemNumber}")
        Else
            sb.AppendLine($"SystemNumber: {systemNumber}")
        End If
        If rsp.Invoice.IsNotEmpty() Then sb.AppendLine($"Číslo transakcie priradené terminálom: {rsp.Invoice}")
        If rsp.Amount.IsNotEmpty() Then sb.AppendLine($"Suma: {rsp.Amount}")
        ' A currency of 0 is treated as "not set" and skipped.
        If rsp.Currency <> 0 Then sb.AppendLine($"Mena: {rsp.Currency}")
        ' DatumCas is printed only when it is later than MinValue, so both an unparsed date and
        ' the terminal's zero-date pair are hidden.
        If rsp.DatumCas > DateTime.MinValue Then sb.AppendLine($"Dátum a čas: {rsp.DatumCas:dd.MM.yyyy HH:mm:ss}")
        If rsp.AuthorizationCode.IsNotEmpty() Then sb.AppendLine($"Autorizačný kód: {rsp.AuthorizationCode}")
        If rsp.TID.IsNotEmpty() Then sb.AppendLine($"TID: {rsp.TID}")
        If rsp.MID.IsNotEmpty() Then sb.AppendLine($"MID: {rsp.MID}")
        If rsp.CardName.IsNotEmpty() Then sb.AppendLine($"Karta: {rsp.CardName}")
        If rsp.CardNumber.IsNotEmpty() Then sb.AppendLine($"Číslo karty: {rsp.CardNumber}")

        sb.AppendLine("Ďalšie informácie o transakcii a terminály:")
        If rsp.ResponseTextCurrentLang.IsNotEmpty() Then sb.AppendLine(rsp.ResponseTextCurrentLang)
        If rsp.ResponseTextExtCurrentLang.IsNotEmpty() Then sb.AppendLine(rsp.ResponseTextExtCurrentLang)
        If rsp.SpecificText.IsNotEmpty() Then sb.AppendLine(rsp.SpecificText)
        If rsp.Line1.IsNotEmpty() Then sb.AppendLine(rsp.Line1)
        If rsp.Line2.IsNotEmpty() Then sb.AppendLine(rsp.Line2)
        If rsp.Line3.IsNotEmpty() Then sb.AppendLine(rsp.Line3)
        If rsp.Line4.IsNotEmpty() Then sb.AppendLine(rsp.Line4)
        If rsp.FooterLine1.IsNotEmpty() Then sb.AppendLine(rsp.FooterLine1)
        If rsp.FooterLine2.IsNotEmpty() Then sb.AppendLine(rsp.FooterLine2)
        If rsp.FooterLine3.IsNotEmpty() Then sb.AppendLine(rsp.FooterLine3)
        If rsp.FooterLine4.IsNotEmpty() Then sb.AppendLine(rsp.FooterLine4)

        ' Trim removes the newline left by the last AppendLine, along with any surrounding
        ' whitespace.
        Return sb.ToString().Trim()
    End Function

    ''' <summary>
    ''' Unpacks a boxed 32- or 64-bit card transaction response. It keeps the raw structure in
    ''' exactly one of Rsp32 or Rsp64, leaves the other Nothing, and decodes the shared fields.
    ''' </summary>
    Private Function KonvertujCardTransaction(CARDTRANSACTIONRESPONSE32Alebo64 As Object) As CardTransactionResponse_Sun
        Dim vysledok As New CardTransactionResponse_Sun()
        Dim financnaOdpoved As New FINANCIALRSP()
        Dim transakcia As New TRANSACTIONINFO()

        ' The argument must not be Nothing, because GetType is called on it directly. The
        ' comparison is against exact types.
        Dim typ As Type = CARDTRANSACTIONRESPONSE32Alebo64.GetType()
        If typ = GetType(CARDTRANSACTIONRESPONSE32) Then
            Dim rsp32 As CARDTRANSACTIONRESPONSE32 = DirectCast(CARDTRANSACTIONRESPONSE32Alebo64, CARDTRANSACTIONRESPONSE32)
            financnaOdpoved = rsp32.FinancialRsp
            transakcia = financnaOdpoved.Transaction
            vysledok.Rsp32 = rsp32
            vysledok.Rsp64 = Nothing
        ElseIf typ = GetType(CARDTRANSACTIONRESPONSE64) Then
            Dim rsp64 As CARDTRANSACTIONRESPONSE64 = DirectCast(CARDTRANSACTIONRESPONSE32Alebo64, CARDTRANSACTIONRESPONSE64)
            financnaOdpoved = rsp64.FinancialRsp
            transakcia = financnaOdpoved.Transaction
            vysledok.Rsp32 = Nothing
            vysledok.Rsp64 = rsp64
        Else
            ' If logAThrowEx returns here, the code below runs on the empty FINANCIALRSP and
            ' TRANSACTIONINFO created above.
            logAThrowEx("Neočakávaný typ CARDTRANSACTIONRESPONSE32ALEBO64")
        End If

        Dim flag = KonvertujTransactionFlag_AllOtherRsps(financnaOdpoved.ResponseCode.TransactionFlag, False)
        vysledok.TransactionFlag = flag.Item1
        vysledok.TransactionFlagDesc = flag.Item3
        vysledok.TransactionFlag_IsApproved = flag.Item4
        vysledok.HostFlag = KonvertujRspCodeHostFlagNaEnum(financnaOdpoved.ResponseCode.HostFlag, False)
        vysledok.HostFlagDesc = EnumHelper.GetDescription(vysledok.HostFlag)
        vysledok.ResponseTextCurrentLang = KonvertujBytesNaTextAuto(transakcia.ResponseText, True)
        vysledok.ResponseTextExtCurrentLang = KonvertujBytesNaTextAuto(transakcia.ResponseTextExt, True)
        vysledok.Line1 = KonvertujBytesNaTextAuto(transakcia.Line1, True)
        vysledok.Line2 = KonvertujBytesNaTextAuto(transakcia.Line2, True)
        vysledok.Line3 = KonvertujBytesNaTextAuto(transakcia.Line3, True)
        vysledok.Line4 = KonvertujBytesNaTextAuto(transakcia.Line4, True)
        vysledok.CardName = KonvertujBytesNaTextAuto(transakcia.CardName, True)
        vysledok.CardNumber = KonvertujBytesNaTextAuto(transakcia.CardNumber, True)
        ' The date is parsed only for approved transactions. There the texts must be exactly 8 and
        ' 6 characters, or KonvertujDatumACas rejects them, so a declined transaction never fails
        ' on a missing date.
        If vysledok.TransactionFlag_IsApproved Then vysledok.DatumCas = KonvertujDatumACas(KonvertujBytesNaTextAuto(transakcia.Date, True), KonvertujBytesNaTextAuto(transakcia.Time, True))

        Return vysledok
    End Function

    ''' <summary>
    ''' Wraps a batch totals result: the raw structure is kept in Rsp, and only the batch number and
    ''' the decoded response flags are copied out.
    ''' </summary>
    Private Function KonvertujTotalSext(pTotalSext As TOTALSEXT) As TotalSextResponse_Sun
        Dim vysledok As New TotalSextResponse_Sun()
        vysledok.Rsp = pTotalSext
        vysledok.batchNumber = pTotalSext.BatchNumberGen

        Dim flag = KonvertujTransactionFlag_AllOtherRsps(pTotalSext.ResponseCode.TransactionFlag, False)
        vysledok.TransactionFlag = flag.Item1
        vysledok.TransactionFlagDesc = flag.Item3
        vysledok.TransactionFlag_IsApproved = flag.Item4
        vysledok.HostFlag = KonvertujRspCodeHostFlagNaEnum(pTotalSext.ResponseCode.HostFlag, False)
        vysledok.HostFlagDesc = EnumHelper.GetDescription(vysledok.HostFlag)

        Return vysledok
    End Function

    ''' <summary>
    ''' Writes an indented text dump of a totals result between two separator lines. Nesting follows
    ''' the structure: header, then each acquirer, then each issuer of that acquirer.
    ''' </summary>
    Private Function KonvertujTotalSextNaStringOutput(nazov As String, rsp As TOTALSEXT) As String
        Dim sb As New StringBuilder()
        Dim oddelovac As String = "------------------------------------------"

        ' Each level indents by two spaces. pridajBytes appends decoded byte-field text after the
        ' label.
        Dim pridajRiadok = Sub(riadok As String, uroven As Integer) sb.AppendLine(New String(" "c, uroven * 2) & riadok)
        Dim pridajBytes = Sub(popis As String, data As Byte(), uroven As Integer) sb.AppendLine(New String(" "c, uroven * 2) & popis & KonvertujBytesNaTextAuto(data, True))

        pridajRiadok(oddelovac, 0)
        ' The timestamp is the local time when the report is built, not a time taken from the
        ' terminal.
        pridajRiadok($"{Now:dd.MM.yyyy HH:mm:ss} Sonet {nazov}:", 0)
        pridajBytes("ID terminálu (PID): ", rsp.PID, 0)
        pridajRiadok($"Číslo dávky: {rsp.BatchNumberGen}", 0)
        ' These lines print the second and third tuple items of the flag conversion, and the
        ' second and third of the host-flag conversion, each under the same label.
        pridajRiadok($"Odpoveď: {KonvertujTransactionFlag_AllOtherRsps(rsp.ResponseCode.TransactionFlag, False).Item2}", 0)
        pridajRiadok($"Odpoveď: {KonvertujTransactionFlag_AllOtherRsps(rsp.ResponseCode.TransactionFlag, False).Item3}", 0)
        pridajRiadok($"Odpoveď: {KonvertujRspCodeHostFlagNaEnum_v2(rsp.ResponseCode.HostFlag, True).Item2}", 0)
        pridajRiadok($"Odpoveď: {KonvertujRspCodeHostFlagNaEnum_v2(rsp.ResponseCode.HostFlag, True).Item3}", 0)
        pridajRiadok($"Počet spracovateľov platieb (Acquirer): {rsp.AcquirerCount}", 0)

        ' The acquirers are a native array behind a raw pointer. Both a positive count and a
        ' non-zero pointer are required, and the memory must stay valid while this loop reads it.
        If rsp.AcquirerCount > 0 AndAlso rsp.Acquirers <> IntPtr.Zero Then
            Dim velkostAcquirer As Integer = Marshal.SizeOf(GetType(ACQUIRERSUMEXT))
            For i As Integer = 0 To rsp.AcquirerCount - 1
                ' Element i starts at base + i × structure size. For example, with a size of 100
                ' bytes, element 2 is read at base + 200. The Long arithmetic avoids overflow
                ' before the IntPtr is built.
                Dim adresaAcquirer As IntPtr = New IntPtr(rsp.Acquirers.ToInt64() + CLng(i) * CLng(velkostAcquirer))
                ' PtrToStructure copies the element into a managed structure, so the fields
                ' printed below come from that copy.
                Dim acquirer As ACQUIRERSUMEXT = DirectCast(Marshal.PtrToStructure(adresaAcquirer, GetType(ACQUIRERSUMEXT)), ACQUIRERSUMEXT)

                pridajRiadok($"Acquirer {i + 1}:", 1)
                pridajRiadok($"Acquirer odpoveď: {KonvertujTransactionFlag_AllOtherRsps(acquirer.ResponseCode.TransactionFlag, False).Item2}", 2)
                pridajRiadok($"Acquirer odpoveď: {KonvertujTransactionFlag_AllOtherRsps(acquirer.ResponseCode.TransactionFlag, False).Item3}", 2)
                pridajRiadok($"Acquirer odpoveď: {KonvertujRspCodeHostFlagNaEnum_v2(acquirer.ResponseCode.HostFlag, True).Item2}", 2)
                pridajRiadok($"Acquirer odpoveď: {KonvertujRspCodeHostFlagNaEnum_v2(acquirer.ResponseCode.HostFlag, True).Item3}", 2)
                pridajBytes("Acquirer odpoveď: ", acquirer.ResponseText, 2)
                pridajBytes("Acquirer názov: ", acquirer.AcquirerName, 2)
                pridajBytes("ID terminálu (TID): ", acquirer.TID, 2)
                pridajRiadok($"Číslo dávky: {acquirer.BatchNumber}", 2)
                pridajRiadok($"POS časová pečiatka: {acquirer.POSTimeStamp}", 2)
                pridajBytes("Autorizačný kód: ", acquirer.AuthorizationCode, 2)
                ' Counts and sums are printed as decoded text, exactly as the terminal sent them,
                ' without numeric conversion.
                pridajBytes("Debity počet: ", acquirer.Debits.DebitsCount, 2)
                pridajBytes("Debity suma: ", acquirer.Debits.DebitsAmount, 2)
                pridajBytes("Kredity počet: ", acquirer.Credits.CreditsCount, 2)
                pridajBytes("Kredity suma: ", acquirer.Credits.CreditsAmount, 2)
                pridajBytes("Reverzné debity počet: ", acquirer.DebitsReversal.DebitsCount, 2)
                pridajBytes("Reverzné debity suma: ", acquirer.DebitsReversal.DebitsAmount, 2)
                pridajBytes("Reverzné kredity počet: ", acquirer.CreditsReversal.CreditsCount, 2)
                pridajBytes("Reverzné kredity suma: ", acquirer.CreditsReversal.CreditsAmount, 2)
                pridajRiadok($"Počet vydavateľov (Issuer): {acquirer.IssuerCount}", 2)

                ' Issuers are handled the same way as acquirers: a count plus a pointer to a
                ' native array, with both checked before any read.
                If acquirer.IssuerCount > 0 AndAlso acquirer.Issuers <> IntPtr.Zero Then
                    Dim velkostIssuer As Integer = Marshal.SizeOf(GetType(ISSUERSUM))
                    For j As Integer = 0 To acquirer.IssuerCount - 1
                        ' The same stride arithmetic as for acquirers, using the size of
                        ' ISSUERSUM.
                        Dim adresaIssuer As IntPtr = New IntPtr(acquirer.Issuers.ToInt64() + CLng(j) * CLng(velkostIssuer))
                        Dim issuer As ISSUERSUM = DirectCast(Marshal.PtrToStructure(adresaIssuer, GetType(ISSUERSUM)), ISSUERSUM)

                        pridajRiadok($"Vydavateľ {j + 1}:", 2)
                        pridajBytes("Vydavateľ názov: ", issuer.IssuerName, 3)
                        pridajBytes("Debity počet: ", issuer.Debits.DebitsCount, 3)
                        pridajBytes("Debity suma: ", issuer.Debits.DebitsAmount, 3)
                        pridajBytes("Kredity počet: ", issuer.Credits.CreditsCount, 3)
                        pridajBytes("Kredity suma: ", issuer.Credits.CreditsAmount, 3)
                        pridajBytes("Reverzné debity počet: ", issuer.DebitsReversal.DebitsCount, 3)
                        pridajBytes("Reverzné debity suma: ", issuer.DebitsReversal.DebitsAmount, 3)
                        pridajBytes("Reverzné kredity počet: ", issuer.CreditsReversal.CreditsCount, 3)
                        pridajBytes("Reverzné kredity suma: ", issuer.CreditsReversal.CreditsAmount, 3)
                    Next
                End If
            Next
        End If

        pridajRiadok(oddelovac, 0)
        Return sb.ToString()
    End Function

#Region "Sonet DLL wrapper - DLL Importy, zamky, abstraktna vrstva v PlatobnyTerminalSonet class-e"

    ' Cesta ku HCTERM.DLL
    ' Zabezpeci spravny vyber x64 / x86 DLL kniznice SONETU
    Private Shared Function DajCestuKuHcterm() As String

        ' Application.StartupPath ties the lookup to the executable's folder, not the current
        ' directory. A 64-bit process looks in the x64 subfolder, and a 32-bit process uses the
        ' file next to the executable.
        Dim zakladnyAdresar As String = Application.StartupPath
        If Environment.Is64BitProcess Then
            Return IO.Path.Combine(zakladnyAdresar, "x64", "hcterm.dll")
        Else
            Return IO.Path.Combine(zakladnyAdresar, "hcterm.dll")
        End If
    End Function


    'Nacitaj kniznicu kompatibilnej bitovosti podla toho aka je bitovost programu
    Private Shared Function NacitajKniznicuSpravnejBitovosti(ByRef pChyba As String) As Boolean

        ' pChyba is cleared first, so a True result always comes with an empty message, including
        ' the already-loaded path.
        pChyba = String.Empty

        ' The lock and the handle are Shared. Concurrent callers in any instance load the library
        ' at most once per process.
        SyncLock _hctermZamok

            If _hctermHandle <> IntPtr.Zero Then Return True 'kniznica uz je nacitana

            Dim adresa_kniznice_hcterm As String = DajCestuKuHcterm()
            Dim bitovost_programu As String = If(Environment.Is64BitProcess, "64", "32")

            ' Checking for the file first separates a missing library from one that exists but
            ' will not load, and each case gets its own message.
            If Not IO.File.Exists(adresa_kniznice_hcterm) Then 'Ak error, tak da konkretnu hlasku o podstate problemu
                pChyba = $"Nenašla sa knižnica Sonetu pre {bitovost_programu}-bitovú verziu EcoSunu ({adresa_kniznice_hcterm})"
                Return False
            End If

            _hctermHandle = LoadLibraryEx(adresa_kniznice_hcterm, IntPtr.Zero, 8) 's 8 setne len kniznice z tejto cesty

            ' A zero handle leaves _hctermHandle at zero, so a later call will try loading again.
            If _hctermHandle = IntPtr.Zero Then 'Ak error, tak da konkretnu hlasku o podstate problemu
                Dim kod_chyby_win As Integer = Marshal.GetLastWin32Error()  'Specific Windows error code
                Dim text_chyby As String = New Win32Exception(kod_chyby_win).Message 'Human readable description
                pChyba = $"Knižnicu Sonetu {adresa_kniznice_hcterm} sa nepodarilo načítať - zrejme nie je {bitovost_programu}-bitová (Windows chyba {kod_chyby_win}: {text_chyby})"
                Return False
            End If

        End SyncLock

        Return True
    End Function

#Region "Dll wrappery - prevody nazvov, chybove kody etc"

    ''' <summary>
    ''' The return code of Dll_Close is not checked, so closing never reports failure to the caller.
    ''' </summary>
    Private Sub Dll_Wrapper_Close()
        Dim res = Dll_Close() 'nevieme co tam robi, navratove hodnoty neznamy
    End Sub

    ''' <summary>
    ''' Code 0 gives success, code 1 gives a failure with a message, and any other code goes to
    ''' logAThrowEx.
    ''' </summary>
    Private Function Dll_Wrapper_SetConfigFile(ByVal filename As String) As (Success As Boolean, Chyba As String)

        Dim vysledok = (Success:=False, Chyba:="$Nastavovanie cesty ku konfiguračnému súboru zlyhalo")

        Dim code = Dll_SetConfigFile(filename)  'input parameter – 1 string variable – complete filename + path
        Select Case code
            Case 0 'Ok
                vysledok = (Success:=True, Chyba:=String.Empty)
            Case 1 '	Input Error
                vysledok.Chyba = "$Nastavovanie cesty ku konfiguračnému súboru zlyhalo - zlý input error"
            Case Else
                logAThrowEx($"Neznámy návratový kód z Dll_SetConfigFile: {code}")
        End Select

        Return vysledok
    End Function

    'Specific functions for TCP connection are: 
    '    InitLib
    '    InitTCP
    'These functions replace RS-232; in traditional RS-232 configuration InitLib is used.
    Private Function Dll_Wrapper_InitLib() As (Success As Boolean, Chyba As String)
        ' The default message covers the case where logAThrowEx returns for an unknown code, so a
        ' failure result still carries text.
        Dim vysledok As (Success As Boolean, Chyba As String) = (False, "Neznámy návratový kód z Dll_InitLib")

        Dim code = Dll_InitLib()
        Select Case code
            Case 0 'Ok
                vysledok = (Success:=True, Chyba:=String.Empty)
            Case 1 '	Inicializácia pripojenia - error - nekompatibilná verzia
                vysledok.Chyba = "Inicializácia pripojenia - error - nekompatibilná verzia"
            Case 2 'Inicializácia pripojenia - error - konfiguračný súbor nenájdený
                vysledok.Chyba = "Inicializácia pripojenia - error - konfiguračný súbor nenájdený"
            Case 3 'Inicializácia pripojenia - error - vytvorenie komunikačného objektu zlyhalo
                vysledok.Chyba = "Inicializácia pripojenia - error - vytvorenie komunikačného objektu zlyhalo"
            Case Else
                logAThrowEx($"Neznámy návratový kód z Dll_InitLib: {code}")
        End Select

        Return vysledok
    End Function

    Private Function Dll_Wrapper_InitTCP() As (Success As Boolean, Chyba As String)
        Dim vysledok As (Success As Boolean, Chyba As String) = (False, "Neznámy návratový kód z Dll_InitTCP")

        ' Passes the class's TimeoutSekundy and InterfaceVerzia values. The result codes 0 to 3
        ' have the same meanings as for InitLib, with the TCP wording.
        Dim code = Dll_InitTCP(TimeoutSekundy, InterfaceVerzia)
        Select Case code
            Case 0 'Ok
                vysledok = (Success:=True, Chyba:=String.Empty)
            Case 1 '	Inicializácia TCP pripojenia - error - nekompatibilná verzia
                vysledok.Chyba = "Inicializácia TCP pripojenia - error - nekompatibilná verzia"
            Case 2 'Inicializácia TCP pripojenia - error - konfiguračný súbor nenájdený
                vysledok.Chyba = "Inicializácia TCP pripojenia - error - konfiguračný súbor nenájdený"
            Case 3 'Inicializácia TCP pripojenia - error - vytvorenie komunikačného objektu zlyhalo
                vysledok.Chyba = "Inicializácia TCP pripojenia - error - vytvorenie komunikačného objektu zlyhalo"
            Case Else
                logAThrowEx($"Neznámy návratový kód z Dll_InitTCP: {code}")
        End Select

        Return vysledok
    End Function

    'function retrieves the status of POS or fiscal printer
    '    return value

    '    Flags ORed together (for meaning of some flags, Please read the description below)

    '    134 1000 0110 							Success; POS device and printer ready and connected

    '    MaskForPOSError 		= 128 '1000 0000
    '    MaskForPrinterError 	= 64  '0100 0000
    Private Function Dll_Wrapper_IsReady() As eSonetIsReadyFlags

        Dim code = Dll_IsReady()

        ' The raw code is cast without checking, so combinations of several bits pass through as
        ' they are. Callers should test individual flags with And rather than compare for
        ' equality.
        Return CType(code, eSonetIsReadyFlags)
    End Function

#End Region

#End Region

End Class
