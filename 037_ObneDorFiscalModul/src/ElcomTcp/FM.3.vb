' Turns a semicolon-separated, CRLF-delimited export of closing records into a summed report for a
' date range, and manages the connection life cycle of the fiscal printer through the FiServ.exe
' TCP server. UzavierkaIntervalovaSubor_Spracovanie filters and sums rows using the ToDate,
' ToDecimal and ToInteger field readers. UzavierkaIntervalovaSubor_Generovanie lays the resulting
' sUzavierkaIntervalovaSubor_Sumar out as fixed-width text, and UzavierkaIntervalovaSubor_Ulozenie
' writes that text to a per-year folder under CestaHDD. Separately, New validates settings and
' loads efox.cfg, Inicializacia connects, calls Claim, reads printer properties and calls Release,
' and Destroy tears the connection down; Ping times a round trip.
Imports System.Globalization
Imports System.Windows.Forms
Imports ObneDor.FiscalModul.ElcomTcp.Tlac

Namespace ElcomTcp
    ''' <summary>
    ''' Slúži na definovanie triedy fiskálneho modulu výrobcu ELCOM.
    ''' </summary>
    Partial Public Class FM
        ''' <summary>
        ''' Returns the integer in field 2 of the last non-empty line, so content ending
        ''' "...;;57;..." followed by a trailing CRLF yields 57. Empty content, content with only
        ''' blank lines, or an unreadable field all give 0.
        ''' </summary>
        Private Function UzavierkaIntervalovaSubor_PoslednaUlozenaUzavierka(ByVal Obsah As String) As Integer
            Dim PoslednyRiadok As String = String.Empty
            Dim Riadky() As String
            Dim Riadok As String

            If Obsah.Length = 0 Then
                Return 0
            End If

            ' Splits on the CRLF pair only; the final CRLF of a file produces an empty last
            ' element, which the blank-line check below skips so it cannot become PoslednyRiadok.
            Riadky = Obsah.Split(New String() {ChrW(13) & ChrW(10)}, StringSplitOptions.None)
            For Each Riadok In Riadky
                ' Strips any lone CR or LF left inside an element, so a line ending in a stray CR
                ' still counts as empty or clean text.
                Riadok = Riadok.Replace(Chr(13), "").Replace(Chr(10), "")
                If Riadok.Length = 0 Then
                    Continue For
                End If
                PoslednyRiadok = Riadok
            Next

            If PoslednyRiadok.Length = 0 Then
                Return 0
            Else
                Return UzavierkaIntervalovaSubor_ToInteger(PoslednyRiadok, 2)
            End If
        End Function

        ''' <summary>
        ''' Returns the raw text of field Pozicia, or an empty string when the line has fewer
        ''' fields, because the IndexOutOfRangeException is caught and ignored.
        ''' </summary>
        Private Function UzavierkaIntervalovaSubor_ToString(ByVal Riadok As String, ByVal Pozicia As Integer) As String
            Dim Vysledok As String = String.Empty

            Try
                Vysledok = Riadok.Split(";"c)(Pozicia)
            Catch ex As Exception

            End Try

            Return Vysledok
        End Function

        ''' <summary>
        ''' Parses with the invariant culture, so "12.50" means twelve and a half whatever the
        ''' Windows locale. A missing field, empty text or non-numeric text all give 0, so such a
        ''' column adds nothing to the sums in Spracovanie.
        ''' </summary>
        Private Function UzavierkaIntervalovaSubor_ToDecimal(ByVal Riadok As String, ByVal Pozicia As Integer) As Decimal
            Dim Chyba As Boolean = False
            Dim Vysledok As Decimal

            Try
                Vysledok = Convert.ToDecimal(Riadok.Split(";"c)(Pozicia), CultureInfo.InvariantCulture)
            Catch ex As Exception
                Chyba = True
            End Try

            If Chyba Then
                Return 0
            Else
                Return Vysledok
            End If
        End Function

        ''' <summary>
        ''' Same rules as the decimal reader: invariant culture, and 0 on a missing field,
        ''' non-integer text such as "3.0" or a value beyond Int32 range.
        ''' </summary>
        Private Function UzavierkaIntervalovaSubor_ToInteger(ByVal Riadok As String, ByVal Pozicia As Integer) As Integer
            Dim Chyba As Boolean = False
            Dim Vysledok As Integer

            Try
                Vysledok = Convert.ToInt32(Riadok.Split(";"c)(Pozicia), CultureInfo.InvariantCulture)
            Catch ex As Exception
                Chyba = True
            End Try

            If Chyba Then
                Return 0
            Else
                Return Vysledok
            End If
        End Function

        ''' <summary>
        ''' Expects the field as eight digits in day, month, year order. Anything shorter than eight
        ''' characters, or forming an invalid date, returns Date.MinValue instead of throwing.
        ''' </summary>
        Private Function UzavierkaIntervalovaSubor_ToDate(ByVal Riadok As String, ByVal Pozicia As Integer) As Date
            Dim Chyba As Boolean = False
            Dim Vysledok As Date
            Dim Datum As String

            Try
                Datum = Riadok.Split(";"c)(Pozicia)
                ' Reorders into year-month-day text, e.g. "05032024" becomes
                ' "2024-03-05T00:00:00", so Convert.ToDateTime reads it without day/month
                ' ambiguity under the current culture.
                Datum = $"{Datum.Substring(4, 4):0000}-{Datum.Substring(2, 2):00}-{Datum.Substring(0, 2):00}T00:00:00"
                Vysledok = Convert.ToDateTime(Datum)
            Catch ex As Exception
                Chyba = True
            End Try

            If Chyba Then
                Return Date.MinValue
            Else
                Return Vysledok
            End If
        End Function

        ''' <summary>
        ''' Sums every row whose field-3 date lies within DatumOd..DatumDo inclusive. Returns False
        ''' only for empty content; otherwise it returns True even if no row matched, and then
        ''' Vysledok.OK is False and the range fields fall back to the requested dates.
        ''' </summary>
        Private Function UzavierkaIntervalovaSubor_Spracovanie(ByVal Obsah As String, ByVal DatumOd As Date, ByVal DatumDo As Date, ByRef Vysledok As sUzavierkaIntervalovaSubor_Sumar) As Boolean
            Dim RiadokPrvy As String = String.Empty
            Dim RiadokPosledny As String = String.Empty
            Dim Riadky() As String
            Dim Riadok As String
            Dim Sumar As sUzavierkaIntervalovaSubor_Sumar
            Dim Datum As Date

            If Obsah.Length = 0 Then
                Return False
            End If

            Sumar = New sUzavierkaIntervalovaSubor_Sumar
            Sumar.OK = False

            Riadky = Obsah.Split(New String() {ChrW(13) & ChrW(10)}, StringSplitOptions.None)

            For Each Riadok In Riadky
                Riadok = Riadok.Replace(Chr(13), "").Replace(Chr(10), "")
                If Riadok.Length = 0 Then
                    Continue For
                End If
                ' The parsed date has a midnight time, so a row dated on DatumDo matches whenever
                ' DatumDo is at or after midnight of that day. A row with an unreadable date gets
                ' Date.MinValue and matches only if DatumOd is Date.MinValue.
                Datum = UzavierkaIntervalovaSubor_ToDate(Riadok, 3)
                If (Datum >= DatumOd) And (Datum <= DatumDo) Then
                    Sumar.OK = True
                    ' The first matching row is kept once and the last is overwritten each time.
                    ' UzavierkaOd/Do and DatumOd/Do therefore come from file order, not from the
                    ' minimum and maximum values.
                    If String.IsNullOrEmpty(RiadokPrvy) Then
                        RiadokPrvy = Riadok
                    End If
                    RiadokPosledny = Riadok

                    ' Field layout used here: 4 gross, 5 negative gross, 7-13 gross for rates A-G,
                    ' 14-20 VAT for rates A-G, then count/amount pairs for 21-29. Field 6 is
                    ' deliberately not summed.
                    Sumar.FM_ZRPT_GROSS += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 4)
                    Sumar.FM_ZRPT_GROSSNEG += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 5)
                    Sumar.FM_ZRPT_GROSS1 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 7)
                    Sumar.FM_ZRPT_GROSS2 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 8)
                    Sumar.FM_ZRPT_GROSS3 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 9)
                    Sumar.FM_ZRPT_GROSS4 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 10)
                    Sumar.FM_ZRPT_GROSS5 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 11)
                    Sumar.FM_ZRPT_GROSS6 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 12)
                    Sumar.FM_ZRPT_GROSS7 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 13)
                    Sumar.FM_ZRPT_VAT1 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 14)
                    Sumar.FM_ZRPT_VAT2 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 15)
                    Sumar.FM_ZRPT_VAT3 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 16)
                    Sumar.FM_ZRPT_VAT4 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 17)
                    Sumar.FM_ZRPT_VAT5 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 18)
                    Sumar.FM_ZRPT_VAT6 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 19)
                    Sumar.FM_ZRPT_VAT7 += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 20)
                    ' Counts go through the integer reader, so a count written with a decimal
                    ' point contributes 0 rather than being rounded.
                    Sumar.FM_ZRPT_REC_CNT += UzavierkaIntervalovaSubor_ToInteger(Riadok, 21)
                    Sumar.FM_ZRPT_DISC_CNT += UzavierkaIntervalovaSubor_ToInteger(Riadok, 22)
                    Sumar.FM_ZRPT_DSC += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 23)
                    Sumar.FM_ZRPT_RFND_CNT += UzavierkaIntervalovaSubor_ToInteger(Riadok, 24)
                    Sumar.FM_ZRPT_RFND += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 25)
                    Sumar.FM_ZRPT_INVREC_CNT += UzavierkaIntervalovaSubor_ToInteger(Riadok, 26)
                    Sumar.FM_ZRPT_INVREC += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 27)
                    Sumar.FM_ZRPT_CNTNR_CNT += UzavierkaIntervalovaSubor_ToInteger(Riadok, 28)
                    Sumar.FM_ZRPT_CNTNR += UzavierkaIntervalovaSubor_ToDecimal(Riadok, 29)
                End If
            Next

            ' The total VAT is rebuilt from the seven per-rate sums rather than read from a
            ' column; it is 0 when no row matched.
            Sumar.FM_ZRPT_VAT = Sumar.FM_ZRPT_VAT1 + Sumar.FM_ZRPT_VAT2 + Sumar.FM_ZRPT_VAT3 + Sumar.FM_ZRPT_VAT4 + Sumar.FM_ZRPT_VAT5 + Sumar.FM_ZRPT_VAT6 + Sumar.FM_ZRPT_VAT7
            If Sumar.OK Then
                ' Field 6 is taken only from the last matching row, because it is printed as the
                ' cumulative turnover, which is a running figure rather than a per-row amount to
                ' add up.
                Sumar.FM_ZRPT_GT = UzavierkaIntervalovaSubor_ToDecimal(RiadokPosledny, 6)

                Sumar.UzavierkaOd = UzavierkaIntervalovaSubor_ToInteger(RiadokPrvy, 2)
                Sumar.UzavierkaDo = UzavierkaIntervalovaSubor_ToInteger(RiadokPosledny, 2)
                Sumar.DatumOd = UzavierkaIntervalovaSubor_ToDate(RiadokPrvy, 3)
                Sumar.DatumDo = UzavierkaIntervalovaSubor_ToDate(RiadokPosledny, 3)
            Else
                ' With no match, zero closing numbers and the caller's own dates keep the report
                ' header meaningful, e.g. "0000   01-03-2024".
                Sumar.FM_ZRPT_GT = 0
                Sumar.UzavierkaOd = 0
                Sumar.UzavierkaDo = 0
                Sumar.DatumOd = DatumOd
                Sumar.DatumDo = DatumDo
            End If

            Vysledok = Sumar

            Return True
        End Function

        ''' <summary>
        ''' Builds the report as CRLF-terminated lines of width SirkaTlace, always returning True.
        ''' Each row is the label padded to W minus the value's length followed by the value, so
        ''' values end flush at the right edge. W must be at least 33, the width of the three
        ''' 11-character columns, or PadRight receives a negative width.
        ''' </summary>
        Private Function UzavierkaIntervalovaSubor_Generovanie(ByVal Hlavicka As String, ByVal Sumar As sUzavierkaIntervalovaSubor_Sumar, ByRef Vysledok As String) As Boolean
            Dim R As String = String.Empty
            Dim W As Integer = SirkaTlace
            Dim Riadok() As String
            Dim s As String
            Dim X As String

            ' The header arrives as one string with NUL-separated lines, and each line is centred
            ' separately.
            Riadok = Hlavicka.Split(ChrW(0))
            For Each s In Riadok
                R &= PadCenter(s, W) & ChrW(13) & ChrW(10)
            Next

            R &= Replicate("*", W) & ChrW(13) & ChrW(10)

            ' For closing 12 on 5 March 2024 this gives "0012   05-03-2024", 17 characters, so
            ' with W = 40 the label "od:" is padded to 23 characters.
            X = $"{Sumar.UzavierkaOd:0000}   {Sumar.DatumOd.Day:00}-{Sumar.DatumOd.Month:00}-{Sumar.DatumOd.Year:0000}"
            R &= "od:".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = $"{Sumar.UzavierkaDo:0000}   {Sumar.DatumDo.Day:00}-{Sumar.DatumDo.Month:00}-{Sumar.DatumDo.Year:0000}"
            R &= "do:".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)

            X = $"{Sumar.FM_ZRPT_GT:f2}"
            R &= "Kumulovaný obrat".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = "Bez DPH".PadLeft(11) & "DPH".PadLeft(11) & "Obrat".PadLeft(11)
            R &= "Sadzba".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            ' The net column is derived as gross minus VAT for the same rate, e.g. gross 121.00
            ' with VAT 21.00 prints 100.00, 21.00, 121.00, each right-aligned in 11 characters.
            X = $"{(Sumar.FM_ZRPT_GROSS1 - Sumar.FM_ZRPT_VAT1):f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_VAT1:f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_GROSS1:f2}".PadLeft(11)
            R &= $"A {DPH_A:f2}%".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = $"{(Sumar.FM_ZRPT_GROSS2 - Sumar.FM_ZRPT_VAT2):f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_VAT2:f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_GROSS2:f2}".PadLeft(11)
            R &= $"B {DPH_B:f2}%".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = $"{(Sumar.FM_ZRPT_GROSS3 - Sumar.FM_ZRPT_VAT3):f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_VAT3:f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_GROSS3:f2}".PadLeft(11)
            R &= $"C {DPH_C:f2}%".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = $"{(Sumar.FM_ZRPT_GROSS4 - Sumar.FM_ZRPT_VAT4):f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_VAT4:f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_GROSS4:f2}".PadLeft(11)
            ' Rates D, E and G print a fixed 0.00% label instead of a stored rate, and row F
            ' carries a text label; only A, B and C use the DPH_A/B/C properties.
            R &= $"D {0:f2}%".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = $"{(Sumar.FM_ZRPT_GROSS5 - Sumar.FM_ZRPT_VAT5):f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_VAT5:f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_GROSS5:f2}".PadLeft(11)
            R &= $"E {0:f2}%".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = $"{(Sumar.FM_ZRPT_GROSS6 - Sumar.FM_ZRPT_VAT6):f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_VAT6:f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_GROSS6:f2}".PadLeft(11)
            R &= "F Faktúry".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = $"{(Sumar.FM_ZRPT_GROSS7 - Sumar.FM_ZRPT_VAT7):f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_VAT7:f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_GROSS7:f2}".PadLeft(11)
            R &= $"G {0:f2}%".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)

            R &= Replicate("-", W) & ChrW(13) & ChrW(10)

            ' The total row uses the summed field-4 gross and the rebuilt total VAT, so it need
            ' not equal the sum of rows A-G if the source columns disagree.
            X = $"{(Sumar.FM_ZRPT_GROSS - Sumar.FM_ZRPT_VAT):f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_VAT:f2}".PadLeft(11) & $"{Sumar.FM_ZRPT_GROSS:f2}".PadLeft(11)
            R &= "Celkom".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)


            ' Seventeen spaces take the place of the amount so the "x" of the count lines up with
            ' the rows below, whose amounts are padded to 17.
            X = $"{Sumar.FM_ZRPT_REC_CNT}x" & Space(17)
            R &= "Počet dokladov".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = $"{Sumar.FM_ZRPT_INVREC_CNT}x" & $"{Sumar.FM_ZRPT_INVREC:f2}".PadLeft(17)
            R &= "Neplatné doklady".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            ' A minus sign is prefixed only when the stored amount is positive, so a stored 5.00
            ' prints "-5.00", while an already negative value keeps its own sign and gets no extra
            ' prefix.
            X = $"{Sumar.FM_ZRPT_RFND_CNT}x" & $"{If(Sumar.FM_ZRPT_RFND > 0, "-", "")}{Sumar.FM_ZRPT_RFND:f2}".PadLeft(17)
            R &= "Vrátenie".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            X = $"{Sumar.FM_ZRPT_CNTNR_CNT}x" & $"{If(Sumar.FM_ZRPT_CNTNR > 0, "-", "")}{Sumar.FM_ZRPT_CNTNR:f2}".PadLeft(17)
            R &= "Záporné položky".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)

            X = $"{Sumar.FM_ZRPT_DISC_CNT}x" & $"{If(Sumar.FM_ZRPT_DSC > 0, "-", "")}{Sumar.FM_ZRPT_DSC:f2}".PadLeft(17)
            R &= "Zľava".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)
            ' Negative turnover has no count field, so only the amount is printed.
            X = $"{If(Sumar.FM_ZRPT_GROSSNEG > 0, "-", "")}{Sumar.FM_ZRPT_GROSSNEG:f2}".PadLeft(17)
            R &= "Záporný obrat".PadRight(W - X.Length) & X & ChrW(13) & ChrW(10)

            Vysledok = R

            Return True
        End Function

        ''' <summary>
        ''' Writes the report to CestaHDD &amp; "Printer\&lt;current
        ''' year&gt;\IU_&lt;od&gt;-&lt;do&gt;.txt", e.g. IU_0012-0018.txt. The year comes from the
        ''' current clock, not from the summary dates. Subor is set even when the method fails, and
        ''' a directory creation failure returns False before anything is written.
        ''' </summary>
        Private Function UzavierkaIntervalovaSubor_Ulozenie(ByVal Sumar As sUzavierkaIntervalovaSubor_Sumar, ByVal Obsah As String, ByRef Subor As System.IO.FileInfo) As Boolean
            Dim Chyba As Boolean = False

            Subor = New IO.FileInfo($"{CestaHDD}Printer\{Now.Year:0000}\IU_{Sumar.UzavierkaOd:0000}-{Sumar.UzavierkaDo:0000}.txt")

            If Not My.Computer.FileSystem.DirectoryExists(Subor.DirectoryName) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(Subor.DirectoryName)
                Catch ex As Exception
                    Chyba = True
                End Try

                If Chyba Then
                    Return False
                End If
            End If

            ' The method's result is whatever StrToFile reports for the write.
            Return StrToFile(Obsah, Subor.FullName, False)
        End Function

        ''' <summary>
        ''' All fields get defaults before the checks, then each missing or out-of-range argument
        ''' raises a plain Exception with a Slovak message. No connection is made here;
        ''' Inicializacia does that.
        ''' </summary>
        Public Sub New(ByVal CestaHDD As String, ByVal Adresa As String, ByVal TcpPort As Integer, ByVal ComPort As Integer, ByVal IdPC As String, ByVal IdUzivatel As String, ByVal ParagonTextovuKopiu As Boolean, ByVal TcpLog As Boolean, ByVal ZdielanieFP As Boolean)
            Tcp = New TcpIO()
            Uspora = New UspornyRezim()
            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo = ""
            TreningovyRezimZapnuty = False
            VyzadovanaServisnaPrehliadkaPlanovana = False
            VyzadovanaServisnaPrehliadkaBateria = False
            VyzadovanaServisnaPrehliadkaPamat = False
            _OK = False
            _Pripojene = False
            _Paragon = Nothing
            _ParagonInfo = Nothing
            _UhradaFaMulti = Nothing
            _Paragon_VytlacenyOK = False
            ' These VAT rates and the 16-character display width are only initial values held
            ' until later code assigns them.
            _DPH_A = 19.0
            _DPH_B = 10.0
            _DPH_C = 6.0
            _DPH_ZHora = True
            _JeMoznyPredaj = False
            _LCDPocetZnakov = 16
            _Zdielanie = False
            _JeMoznyPredajVratneObaly = False
            _JeMoznyPredajUhradaFa = False
            _paragon_Design = 3

            If String.IsNullOrEmpty(CestaHDD) Then
                Throw New Exception("Cesta HDD nie je zadaná!")
            End If
            If String.IsNullOrEmpty(Adresa) Then
                Throw New Exception("Adresa servera nie je zadaná!")
            End If
            If TcpPort < 1 Then
                Throw New Exception("Číslo TCP portu nie je správne zadané!")
            End If
            If ComPort < 1 Then
                Throw New Exception("Číslo COM portu nie je správne zadané!")
            End If
            If String.IsNullOrEmpty(IdPC) Then
                Throw New Exception("ID počítača nie je zadané!")
            End If
            If String.IsNullOrEmpty(IdUzivatel) Then
                Throw New Exception("ID užívateľa nie je zadané!")
            End If

            _CestaHDD = AddBs(CestaHDD)
            _Adresa = Adresa
            _TcpPort = TcpPort
            ' Only the port number is taken, and it is stored as text such as "COM3".
            _ComPort = $"COM{ComPort.ToString()}"
            ' Both identifiers pass through IbaPovoleneZnaky before storage, so Open in
            ' Inicializacia receives the filtered values.
            _IdPC = IbaPovoleneZnaky(IdPC)
            _IdUzivatel = IbaPovoleneZnaky(IdUzivatel)
            _Zdielanie = ZdielanieFP

            _Nastavenia = New Nastavenia()
            ' Settings live in efox.cfg inside CestaHDD; they are loaded and then saved once
            ' during construction.
            Me.Nastavenia.Subor = IO.Path.Combine(Me.CestaHDD, "efox.cfg")
            Me.Nastavenia.Nacitaj()
            Me.Nastavenia.Uloz()

            ' TCP logging is enabled only when EnableTcpLog is exactly 1; any other value turns it
            ' off.
            If Me.Nastavenia.EnableTcpLog = 1 Then
                UkladatTcpLog = True
            Else
                UkladatTcpLog = False
            End If
        End Sub

        ''' <summary>
        ''' Returns False if FiServ.exe is needed but cannot be started, or if connecting fails on
        ''' all attempts or the user declines a repair. On success it leaves OK True, printer
        ''' properties read, sale allowed or not per the daily-closing check, and the printer
        ''' released.
        ''' </summary>
        Public Function Inicializacia() As Boolean
            Dim PrinterState As String = ""
            Dim Pokus As Integer = 0
            Dim PocetPokusov As Integer = 3
            Dim Chyba As Boolean

            Splash.Text($"Štart {Nazov}", 0)

            ' A failure to switch off power saving is ignored, so it never blocks startup.
            Try
                Uspora.Vypnut()
                Splash.Text("Vypnutie úsporného režimu počítača", 0)
            Catch ex As Exception

            End Try

            Splash.Text("Test spusteného FiServ.exe", 0)
            ' AndAlso keeps this check to the address "localhost" (any letter case), and
            ' FiServStart is tried only when FiServ.exe is not already running.
            If Adresa.ToLower() = "localhost" AndAlso Not FiServJeSpusteny() AndAlso Not FiServStart() Then
                MBx($"Nie je spustený program FiServ.exe pre komunikáciu s {Nazov}!", "", "")
                Return False
            End If

            Tcp.LogNastavitCestu(IO.Path.Combine(CestaHDD, "tcp.log"))
            ' With logging on, tcp.log is started with the SystemInfo text before any traffic.
            If UkladatTcpLog Then
                StrToFile(SystemInfo(), IO.Path.Combine(CestaHDD, "tcp.log"), False)
            End If

            Chyba = False
            ' At most three attempts. From the second attempt on, the user is asked whether to
            ' repair, and a No exits with Chyba still True, so the method returns False. A Yes
            ' restarts FiServ.exe before reconnecting.
            Do
                Pokus += 1
                If Chyba Then
                    If MessageBox.Show("Pokúsiť sa automaticky opraviť problém s pripojením?", Nazov, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                        Exit Do
                    End If
                    Splash.Text("Reštart FiServ.exe", Pokus)
                    FiServRestart()
                End If
                Chyba = False

                Splash.Text("Pripojenie sa na FiServ.exe", Pokus)
                If Tcp.Connect(Adresa, TcpPort) <> eTcpIOChyby.OK Then
                    MBx($"Nie je možné pripojiť sa na server pre komunikáciu s {Nazov}!", $"Adresa: ""{Adresa}"", port: ""{TcpPort}"".", "")
                    Chyba = True
                Else
                    Splash.Text("Otvorenie komunikácie s FiServ.exe", Pokus)
                    If Not Open(IdPC, IdUzivatel) Then
                        Chyba = True
                    Else
                        _Pripojene = True

                        Splash.Text("Test používania tlačiarne inou aplikáciou", Pokus)
                        ' When another application holds the printer: with sharing on, the user is
                        ' warned and asked, with No as the default button; with sharing off, the
                        ' other application is forced off without asking.
                        If IsClaimed() = eStavTyp.ObsadenaInouAplikaciou Then
                            If Zdielanie Then
                                MBv($"{Nazov} už je používaný inou aplikáciou!", "", "")
                                If MessageBox.Show(String.Format("Odpojiť inú aplikáciu a vynútiť si pripojenie k {0}?" & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) & "Odpojenie inej aplikácie od {0} môže spôsobiť jej nefunkčnosť.", Nazov), $"Pripojenie k {Nazov}", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                                    ReleaseWithForceReq()
                                Else
                                    Chyba = True
                                    ' Continue Do jumps to the Loop Until test, so refusing the
                                    ' forced takeover uses up an attempt and the next pass starts
                                    ' with the repair question.
                                    Continue Do
                                End If
                            Else
                                ReleaseWithForceReq()
                            End If
                        End If

                        Splash.Text("Otvorenie komunikácie s tlačiarňou", Pokus)
                        If Not Claim(True) Then
                            MBx($"Nie je možné pripojiť sa na {Nazov}!", "", "Je potrebné preveriť pripojenie k zariadeniu, preveriť nastavenie pripojenia, prípadne reštartovať počítač.")
                            Chyba = True
                        End If
                    End If
                End If
            Loop Until Pokus >= PocetPokusov Or Not Chyba

            If Chyba Then
                Splash.Schovat()
                Return False
            End If

            ' OK becomes True only after a successful connect, Open and Claim.
            _OK = True

            Splash.Text("Načítanie stavu tlačiarne", 0)
            GetProperty("PrinterState", PrinterState)
            ' In monitor state the printer clock is set to the PC time only when
            ' SetDateTimeOnStart is 1. An unfinished report state is announced before the reset,
            ' and any other state is reset silently.
            If PrinterState = "FP_PS_MONITOR" Then
                If Me.Nastavenia.SetDateTimeOnStart = 1 Then
                    SetDate(Now)
                End If
            ElseIf PrinterState = "FP_PS_REPORT" Then
                MBv("Proces dennej uzávierky sa nedokončil!", "Žiadna iná operácia nie je možná bez opätovného spustenia dennej uzávierky.", "")
                ResetPrinter()
            Else
                ResetPrinter()
            End If

            Splash.Text("Načítanie vlastností tlačiarne", 0)
            _TypTlaciarne = VratTypTlaciarne()
            ' The characters-per-line value stored here is the width Generovanie later uses as
            ' SirkaTlace.
            _SirkaTlace = PocetZnakovNaRiadok()
            _Firmware = VratFirmware()
            _Protokol = VratProtokol()
            _SN = VratSN()
            _DKP = VratDKP()
            _IcDPH = VratIcDPH()
            _JeMoznyPredajVratneObaly = TestPouzitiaVratneObaly()
            _JeMoznyPredajUhradaFa = TestPouzitiaUhradaFa()

            Splash.Text("Načítanie DPH hladín tlačiarne", 0)
            NacitajDPH()

            Splash.Text("Nastavenie vlastností tlačiarne", 0)
            EndTraining()
            AutomatickeOtvaranieZasuvky(False)
            ' Only a PrintTransactionID of 0 disables printing the transaction ID; any other value
            ' enables it.
            If Me.Nastavenia.PrintTransactionID = 0 Then
                TlacitTransactionID(False)
            Else
                TlacitTransactionID(True)
            End If

            Splash.Text("Kontrola dátumov tlačiarne", 0)
            TestDatumJeRozdiel()

            Splash.Text("Kontrola dennej uzávierky tlačiarne", 0)
            ' When a daily closing is required, sale is blocked until one is run; otherwise it is
            ' allowed.
            If JeKontrolaDatumovChyba(eKontrolaDatumov.JePotrebnaDU) Then
                MBv("Je potrebné spustiť dennú uzávierku!", "Bez dennej uzávierky nie je možný ďalší predaj.", "")
                _JeMoznyPredaj = False
            Else
                _JeMoznyPredaj = True
            End If

            Splash.Text("Kontrola servisných zásahov tlačiarne", 0)
            ServisnyZasahPlanovanaKontrolaNastav()
            ServisnyZasahKontrola()

            Splash.Text("Kontrola krytu a papiera tlačiarne", 0)
            ' Cover and paper problems are only reported here; none of them makes the method
            ' return False.
            If TestOtvorenyKryt() Then
                MBx(ChybaOtvorenyKryt, "", "")
            End If
            If TestPapierChyba() Then
                MBx(ChybaPapier, "", "")
            End If
            If TestPapierSkoroChyba() Then
                MBv(ChybaSkoroPapier, "", "")
            End If

            NacitajBuduce_ParagonCislo_CisloDU()

            ' The printer is released at the end of initialisation.
            Release(False)

            Splash.Text("Inicializácia OK", 0)
            Threading.Thread.Sleep(100)
            Splash.Schovat()

            Return True
        End Function

        ''' <summary>
        ''' Restores power saving, ignoring errors, and releases the printer only if this
        ''' application holds it; a skipped release counts as success. It then closes, optionally
        ''' sends EXIT to FiServ.exe, and disconnects. The result is True only when both release and
        ''' close succeed.
        ''' </summary>
        Public Function Destroy() As Boolean
            Dim VysledokRelease As Boolean = True
            Dim VysledokClose As Boolean = True

            Try
                Uspora.ObnovitPovodne()
            Catch ex As Exception

            End Try

            If IsClaimed() = eStavTyp.ObsadenaMojouAplikaciou Then
                VysledokRelease = Release(True)
            End If

            VysledokClose = Close()

            ' FiServ.exe is asked to exit only when EndFiServOnShutdown is 1; with other values it
            ' stays running for later sessions.
            If Me.Nastavenia.EndFiServOnShutdown = 1 Then
                Tcp.Send("EXIT")
            End If

            Tcp.DisConnect()

            Return VysledokRelease And VysledokClose
        End Function

        ''' <summary>
        ''' Returns the round-trip time in milliseconds of a PING that gets a reply containing
        ''' "PONG" within 10000 ms. It returns -1 when not connected, when sending fails, on a read
        ''' error or timeout, or on any other reply.
        ''' </summary>
        Public Function Ping() As Integer
            Dim Odpoved As String = ""

            If Not Pripojene Then
                Return -1
            End If

            ' The clock starts before Send, so the measured time includes both the send and the
            ' wait for the reply.
            Dim Zaciatok As Date = Now

            If Tcp.Send("PING") <> eTcpIOChyby.OK Then
                Return -1
            End If

            Dim ChybaTcp As eTcpIOChyby = Tcp.Read(Odpoved, 10000)
            If ChybaTcp = eTcpIOChyby.OK AndAlso Odpoved.Contains("PONG") Then
                Return Convert.ToInt32((Now - Zaciatok).TotalMilliseconds)
            Else
                Return -1
            End If
        End Function

        Public Function ComPortAutodetect() As Integer
            Return 0
        End Function
    End Class
End Namespace
