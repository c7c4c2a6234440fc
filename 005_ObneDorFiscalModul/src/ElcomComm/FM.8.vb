' Builds an interval closure report for a fiscal printer. It first tops up a local CSV cache with
' daily closure records read from the device's fiscal memory, then sums every cached record whose
' date falls in the requested range. The totals are formatted as fixed-width receipt text, saved
' under a per-year folder and can also be printed. UzavierkaIntervalovaSubor drives the chain of
' processing, formatting and saving, passing the summary structure between them; each step returns
' False to stop the chain, and the caller then shows a message. A communication test runs a
' printer state query on a BackgroundWorker and waits at most 2.5 seconds for it, and two small
' classes sit alongside: a property holder and a wrapper that keeps Windows from sleeping.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Text


Namespace ElcomComm
Partial Public Class FM

    Private Const ThreadSleepPosliPrikaz As Integer = 10  'treba nastavit prilis velke cislo, cca 1000 pri lan.

    Private Enum eTypKomunikacie As Integer
        Nedefinovane = 0
        USB = 1
        COM = 2
        LAN = 3
    End Enum

    ''' <summary>
    ''' Running totals for one interval report. OK turns True once any record falls in the range.
    ''' Amounts and counts are summed over the matching records, except FM_ZRPT_GT, which is copied
    ''' from the last matching record, and FM_ZRPT_VAT, which is the sum of the seven per-rate VAT
    ''' fields.
    ''' </summary>
    Private Structure sUzavierkaIntervalovaSubor_Sumar
        Public OK As Boolean
        Public FM_ZRPT_GROSS As Decimal                                          'Kumulovany obrat celkovy
        Public FM_ZRPT_GROSSNEG As Decimal
        Public FM_ZRPT_VAT As Decimal
        Public FM_ZRPT_GT As Decimal

        Public FM_ZRPT_GROSS1 As Decimal                                        'Obrat v sadzbe A
        Public FM_ZRPT_GROSS2 As Decimal                                         'Obrat v sadzbe B
        Public FM_ZRPT_GROSS3 As Decimal                                         'Obrat v sadzbe C
        Public FM_ZRPT_GROSS4 As Decimal                                         'Obrat v sadzbe D
        Public FM_ZRPT_GROSS5 As Decimal                                         'Obrat v sadzbe E
        Public FM_ZRPT_GROSS6 As Decimal                                         'Obrat v sadzbe Faktur
        Public FM_ZRPT_GROSS7 As Decimal                                         'Obrat v System Sell

        Public FM_ZRPT_VAT1 As Decimal                                          'Vyska DPH sadzba A
        Public FM_ZRPT_VAT2 As Decimal                                          'Vyska DPH sadzba B
        Public FM_ZRPT_VAT3 As Decimal                                          'Vyska DPH sadzba C
        Public FM_ZRPT_VAT4 As Decimal                                          'Vyska DPH sadzba D
        Public FM_ZRPT_VAT5 As Decimal                                          'Vyska DPH sadzba E
        Public FM_ZRPT_VAT6 As Decimal                                          'Vyska DPH sadzba Faktur
        Public FM_ZRPT_VAT7 As Decimal                                          'Vyska DPH System Sell

        Public FM_ZRPT_REC_CNT As Integer                                        'Pocet dokladov (vratane stornovanych, vratenych a neplatnych)
        Public FM_ZRPT_DISC_CNT As Integer                                       'Pocet zliav (vseobecnych)
        Public FM_ZRPT_DSC As Decimal                                          'Vyska zliav (vseobecnych)

        Public FM_ZRPT_RFND_CNT As Integer                                       'Pocet vratiek
        Public FM_ZRPT_RFND As Decimal                                         'Vyska vratiek

        Public FM_ZRPT_INVREC_CNT As Integer                                     'Pocet neplatnych dokladov
        Public FM_ZRPT_INVREC As Decimal                                       'Vyska neplatnych dokladov

        Public FM_ZRPT_CNTNR_CNT As Integer                                      'Pocet zapornych  dokladov
        Public FM_ZRPT_CNTNR As Decimal                                        'Vyska zapornych  dokladov

        ''' <summary>
        ''' Date and closure number of the first and last matching record; when nothing matches, the
        ''' dates echo the requested bounds and both numbers are 0.
        ''' </summary>
        Public DatumOd As DateTime
        Public DatumDo As DateTime
        Public UzavierkaOd As Integer
        Public UzavierkaDo As Integer
    End Structure

    ''' <summary>
    ''' Returns False only when Obsah is empty; otherwise it always fills Vysledok and returns True,
    ''' even if no record matched, so an empty interval shows only as Vysledok.OK = False with zero
    ''' totals. Records are expected in ascending closure order, as the caller appends them, so the
    ''' first and last matching lines give the interval's start and end closures.
    ''' </summary>
    Private Function UzavierkaIntervalovaSubor_Spracovanie(ByVal Obsah As String, ByVal DatumOd As DateTime, ByVal DatumDo As DateTime, ByRef Vysledok As sUzavierkaIntervalovaSubor_Sumar) As Boolean

        'Nacita subor so vstupnymi datami a vsetky zaznamy zscita do spolocneho suctu
        Dim DDS As New DateTime
        Dim UKody() As String
        Dim SUzavierkaOd As String = String.Empty
        Dim SUzavierkaDo As String = String.Empty
        Dim TempSumar As New sUzavierkaIntervalovaSubor_Sumar

        If Obsah.Length = 0 Then
            Return False
        End If

        TempSumar = New sUzavierkaIntervalovaSubor_Sumar
        TempSumar.OK = False

        ' Splits on CRLF only; the Replace below strips any stray lone CR or LF left inside a
        ' record, and blank lines, including the one after the trailing CRLF the caller appends,
        ' are skipped.
        UKody = Obsah.Split(New String() {vbCrLf}, StringSplitOptions.None)

        For Each s As String In UKody

            s = s.Replace(vbCr, "").Replace(vbLf, "")
            If s.Length = 0 Then
                Continue For
            End If

            ' The helper reads the record's date at index 3. Both bounds are inclusive and
            ' compared as full DateTime values; the caller passes each bound at 00:00:00.
            DDS = UzavierkaIntervalovaSubor_ToDate(s, 3)
            If (DDS >= DatumOd) And (DDS <= DatumDo) Then
                TempSumar.OK = True

                ' SUzavierkaOd is set once, on the first matching record; SUzavierkaDo is
                ' overwritten on every match and ends as the last one.
                If String.IsNullOrEmpty(SUzavierkaOd) Then
                    SUzavierkaOd = s
                End If
                SUzavierkaDo = s

                'treba pripocitat az ked viem ze taky bol datum a viem ze tie hodnoty akumulujem

                TempSumar.FM_ZRPT_GROSS += UzavierkaIntervalovaSubor_ToDecimal(s, 4)        'Obrat kumulovany
                TempSumar.FM_ZRPT_GROSSNEG += UzavierkaIntervalovaSubor_ToDecimal(s, 5)     'Obrat zaporny

                ' Index 6 is not summed here; it is read once, after the loop, from the last
                ' matching record.
                TempSumar.FM_ZRPT_GROSS1 += UzavierkaIntervalovaSubor_ToDecimal(s, 7)       'Obrat v sadzbe A
                TempSumar.FM_ZRPT_GROSS2 += UzavierkaIntervalovaSubor_ToDecimal(s, 8)       'Obrat v sadzbe B
                TempSumar.FM_ZRPT_GROSS3 += UzavierkaIntervalovaSubor_ToDecimal(s, 9)       'Obrat v sadzbe C
                TempSumar.FM_ZRPT_GROSS4 += UzavierkaIntervalovaSubor_ToDecimal(s, 10)      'Obrat v sadzbe D
                TempSumar.FM_ZRPT_GROSS5 += UzavierkaIntervalovaSubor_ToDecimal(s, 11)      'Obrat v sadzbe E


                TempSumar.FM_ZRPT_GROSS6 += UzavierkaIntervalovaSubor_ToDecimal(s, 12)      'Obrat v sadzbe Faktur
                TempSumar.FM_ZRPT_GROSS7 += UzavierkaIntervalovaSubor_ToDecimal(s, 13)      'Obrat v System sell
                TempSumar.FM_ZRPT_VAT1 += UzavierkaIntervalovaSubor_ToDecimal(s, 14)        'DPH A
                TempSumar.FM_ZRPT_VAT2 += UzavierkaIntervalovaSubor_ToDecimal(s, 15)        'DPH B
                TempSumar.FM_ZRPT_VAT3 += UzavierkaIntervalovaSubor_ToDecimal(s, 16)        'DPH C
                TempSumar.FM_ZRPT_VAT4 += UzavierkaIntervalovaSubor_ToDecimal(s, 17)        'DPH D
                TempSumar.FM_ZRPT_VAT5 += UzavierkaIntervalovaSubor_ToDecimal(s, 18)        'DPH E
                TempSumar.FM_ZRPT_VAT6 += UzavierkaIntervalovaSubor_ToDecimal(s, 19)        'DPH Faktury
                TempSumar.FM_ZRPT_VAT7 += UzavierkaIntervalovaSubor_ToDecimal(s, 20)        'DPH System Sell

                ' Indices 21 to 29 alternate between counts, read with the integer helper, and
                ' their amounts, read with the decimal helper; index 21 is a count with no paired
                ' amount.
                TempSumar.FM_ZRPT_REC_CNT += UzavierkaIntervalovaSubor_ToInteger(s, 21)    'Pocet dokladov 
                TempSumar.FM_ZRPT_DISC_CNT += UzavierkaIntervalovaSubor_ToInteger(s, 22)    'Pocet zliav
                TempSumar.FM_ZRPT_DSC += UzavierkaIntervalovaSubor_ToDecimal(s, 23)         'vyska zlav
                TempSumar.FM_ZRPT_RFND_CNT += UzavierkaIntervalovaSubor_ToInteger(s, 24)    'Pocet vratenych
                TempSumar.FM_ZRPT_RFND += UzavierkaIntervalovaSubor_ToDecimal(s, 25)        'Vyska vratenych
                TempSumar.FM_ZRPT_INVREC_CNT += UzavierkaIntervalovaSubor_ToInteger(s, 26)  'Pocet neplatnych
                TempSumar.FM_ZRPT_INVREC += UzavierkaIntervalovaSubor_ToDecimal(s, 27)      'vyska neplatnych
                TempSumar.FM_ZRPT_CNTNR_CNT += UzavierkaIntervalovaSubor_ToInteger(s, 28)   'Pocet zapornych
                TempSumar.FM_ZRPT_CNTNR += UzavierkaIntervalovaSubor_ToDecimal(s, 29)       'vyska zapornych

            End If
        Next

        'DPH celkom sa vyrata zo sadzieb
        TempSumar.FM_ZRPT_VAT = TempSumar.FM_ZRPT_VAT1 + TempSumar.FM_ZRPT_VAT2 + TempSumar.FM_ZRPT_VAT3 +
                                TempSumar.FM_ZRPT_VAT4 + TempSumar.FM_ZRPT_VAT5 + TempSumar.FM_ZRPT_VAT6 +
                                TempSumar.FM_ZRPT_VAT7

        ' SUzavierkaOd and SUzavierkaDo are non-empty only when something matched, so the helpers
        ' below never receive an empty record.
        If TempSumar.OK Then
            'Kumulovany obrat sa prevezme zo spravy dennej uzavierky
            TempSumar.FM_ZRPT_GT = UzavierkaIntervalovaSubor_ToDecimal(SUzavierkaDo, 6)
            TempSumar.UzavierkaOd = UzavierkaIntervalovaSubor_ToInteger(SUzavierkaOd, 2)

            TempSumar.UzavierkaDo = UzavierkaIntervalovaSubor_ToInteger(SUzavierkaDo, 2)

            TempSumar.DatumOd = UzavierkaIntervalovaSubor_ToDate(SUzavierkaOd, 3)
            TempSumar.DatumDo = UzavierkaIntervalovaSubor_ToDate(SUzavierkaDo, 3)
        Else
            ' No match: the report is still produced, with zero totals, closure numbers printed as
            ' 0000 and the requested dates.
            TempSumar.FM_ZRPT_GT = 0
            TempSumar.UzavierkaOd = 0
            TempSumar.UzavierkaDo = 0

            TempSumar.DatumOd = DatumOd
            TempSumar.DatumDo = DatumDo
        End If

        Vysledok = TempSumar

        Return True

    End Function

    ''' <summary>
    ''' Builds the report as CRLF-separated lines, each SirkaTlace wide when the value fits: the
    ''' label is right-padded to SirkaTlace minus the value's length and the value follows. With
    ''' width 40, the 17-character period value "0001   01-01-2015" gets "od:" padded to 23
    ''' characters. Returns False when the print width is 0. A width under 33 makes the PadRight
    ''' argument negative for the rate rows, which throws.
    ''' </summary>
    Private Function UzavierkaIntervalovaSubor_Generovanie(ByVal Hlavicka As String, ByVal Sumar As sUzavierkaIntervalovaSubor_Sumar, ByRef Vysledok As String) As Boolean
        Dim Temp As New System.Text.StringBuilder
        Dim Radok As String = String.Empty
        Dim SirkaTlace As Integer

        SirkaTlace = Me.SirkaTlace
        If SirkaTlace = 0 Then
            Return False
        End If

        ' Header lines arrive separated by Chr(0); each one is centred on its own.
        For Each s As String In Hlavicka.Split(Chr(0))
            Temp.Append(PadCenter(s, SirkaTlace) & vbCrLf)
        Next

        Temp.Append(Replicate("*", SirkaTlace) & vbCrLf)

        ' Closure number as four digits, three spaces, then dd-MM-yyyy: 17 characters in all.
        Radok = String.Format("{0:0000}   {1:00}-{2:00}-{3:0000}", Sumar.UzavierkaOd, Sumar.DatumOd.Day, Sumar.DatumOd.Month, Sumar.DatumOd.Year)
        Temp.Append("od:".PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)
        Radok = String.Format("{0:0000}   {1:00}-{2:00}-{3:0000}", Sumar.UzavierkaDo, Sumar.DatumDo.Day, Sumar.DatumDo.Month, Sumar.DatumDo.Year)
        Temp.Append("do:".PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        ' Amounts use two decimals in the current culture's number format, so the decimal
        ' separator follows the machine's settings.
        Radok = String.Format("{0:f2}", Sumar.FM_ZRPT_GT)

        Temp.Append("Kumulovaný obrat".PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        ' Three right-aligned 11-character columns, 33 characters in all, for net, VAT and gross;
        ' every rate row below uses the same widths so the columns line up.
        Radok = "Bez DPH".PadLeft(11) & "DPH".PadLeft(11) & "Obrat".PadLeft(11)
        Temp.Append("Sadzba".PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        ' Net is derived as gross minus VAT: gross 121.00 with VAT 21.00 prints 100.00, 21.00 and
        ' 121.00.
        Radok = String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS1 - Sumar.FM_ZRPT_VAT1).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_VAT1).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS1).PadLeft(11)
        Temp.Append(String.Format("A {0:f2}%", Me.DPH_A).PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        Radok = String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS2 - Sumar.FM_ZRPT_VAT2).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_VAT2).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS2).PadLeft(11)
        Temp.Append(String.Format("B {0:f2}%", Me.DPH_B).PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)


        Radok = String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS3 - Sumar.FM_ZRPT_VAT3).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_VAT3).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS3).PadLeft(11)
        Temp.Append(String.Format("C {0:f2}%", Me.DPH_C).PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        Radok = String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS4 - Sumar.FM_ZRPT_VAT4).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_VAT4).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS4).PadLeft(11)
        ' Rates D, E and G get a fixed 0.00% label rather than a configured rate, and F gets a
        ' text label only.
        Temp.Append(String.Format("D {0:f2}%", 0).PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)


        Radok = String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS5 - Sumar.FM_ZRPT_VAT5).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_VAT5).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS5).PadLeft(11)
        Temp.Append(String.Format("E {0:f2}%", 0).PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)
 
        Radok = String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS6 - Sumar.FM_ZRPT_VAT6).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_VAT6).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS6).PadLeft(11)
        Temp.Append("F Faktúry".PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        Radok = String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS7 - Sumar.FM_ZRPT_VAT7).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_VAT7).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS7).PadLeft(11)
        Temp.Append(String.Format("G {0:f2}%", 0).PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        Temp.Append(Replicate("-", SirkaTlace) & vbCrLf)

        ' FM_ZRPT_GROSS comes from index 4 of the records, not from adding the seven per-rate
        ' gross values, while FM_ZRPT_VAT is the sum of the seven rates.
        Radok = String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS - Sumar.FM_ZRPT_VAT).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_VAT).PadLeft(11) _
              & String.Format("{0:f2}", Sumar.FM_ZRPT_GROSS).PadLeft(11)

        Temp.Append(("Celkom").PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        ' The count is followed by 17 spaces so its "x" lines up with the count rows below, whose
        ' amounts are padded to 17.
        Radok = String.Format("{0}x", Sumar.FM_ZRPT_REC_CNT) & Space(17)
        Temp.Append(("Počet dokladov").PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        Radok = String.Format("{0}x", Sumar.FM_ZRPT_INVREC_CNT) & String.Format("{0:f2}", Sumar.FM_ZRPT_INVREC).PadLeft(17)

        Temp.Append(("Neplatné doklady").PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)
        ' A minus sign is prepended only when the stored amount is positive, so 12.50 prints as
        ' -12.50; zero prints as 0.00 and an already negative value keeps its own sign.
        Radok = String.Format("{0}x", Sumar.FM_ZRPT_RFND_CNT) & String.Format("{0}{1:f2}", If(Sumar.FM_ZRPT_RFND > 0, "-", ""), Sumar.FM_ZRPT_RFND).PadLeft(17)
        Temp.Append(("Vrátenie").PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        Radok = String.Format("{0}x", Sumar.FM_ZRPT_CNTNR_CNT) & String.Format("{0}{1:f2}", If(Sumar.FM_ZRPT_CNTNR > 0, "-", ""), Sumar.FM_ZRPT_CNTNR).PadLeft(17)
        Temp.Append(("Záporné položky").PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        Radok = String.Format("{0}x", Sumar.FM_ZRPT_DISC_CNT) & String.Format("{0}{1:f2}", If(Sumar.FM_ZRPT_DSC > 0, "-", ""), Sumar.FM_ZRPT_DSC).PadLeft(17)
        Temp.Append(("Zľava").PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        Radok = String.Format("{0}{1:f2}", If(Sumar.FM_ZRPT_GROSSNEG > 0, "-", ""), Sumar.FM_ZRPT_GROSSNEG).PadLeft(17)
        Temp.Append(("Záporný obrat").PadRight(SirkaTlace - Radok.Length) & Radok & vbCrLf)

        Vysledok = Temp.ToString
        Return True

    End Function

    ''' <summary>
    ''' Saves to CestaHDD + Printer\&lt;current year&gt;\IU_&lt;first&gt;-&lt;last&gt;.txt, for
    ''' example IU_0012-0040.txt for closures 12 to 40, or IU_0000-0000.txt when nothing matched;
    ''' the year folder is today's, not the interval's. CestaHDD is joined by plain concatenation,
    ''' so it must end with a path separator. Subor is set even when saving fails.
    ''' </summary>
    Private Function UzavierkaIntervalovaSubor_Ulozenie(ByVal Sumar As sUzavierkaIntervalovaSubor_Sumar, ByVal Obsah As String, ByRef Subor As IO.FileInfo) As Boolean
        Dim ErrorG As Boolean

        Subor = New IO.FileInfo(String.Format("{0}Printer\{1:0000}\IU_{2:0000}-{3:0000}.txt", CestaHDD, Now.Year, Sumar.UzavierkaOd, Sumar.UzavierkaDo))

        ErrorG = False
        If Not My.Computer.FileSystem.DirectoryExists(Subor.DirectoryName) Then
            Try
                My.Computer.FileSystem.CreateDirectory(Subor.DirectoryName)
            Catch ex As Exception
                ErrorG = True
            End Try
            If ErrorG Then
                Return False
            End If
        End If

        Return StrToFile(Obsah, Subor.FullName, False)

    End Function
   
    'Bez apostrofov, napr.:
    'UzavierkaIntervalovaSubor(1,1,1,2015,1,1,False,'',NULL)
    'UzavierkaIntervalovaSubor(2014,1,1,2014,12,31,False,'',NULL)
    Function UzavierkaIntervalovaSubor(ByVal RokOd As Integer, ByVal MesiacOd As Integer, ByVal DenOd As Integer, ByVal RokDo As Integer, ByVal MesiacDo As Integer, ByVal DenDo As Integer, ByVal AjVytlacit As Boolean, ByRef Obsah As String, ByRef Subor As IO.FileInfo) As Boolean
        Dim CheckUzavierkaIntervalovaSuborDoStr As String
        Dim CheckUzavierkaIntervalovaSuborOdStr As String
        Dim SubFM_IN As IO.FileInfo
        Dim FMIN As String = String.Empty
        Dim PosU As Integer
        Dim FMOUT As String
        Dim Dovnutra As Boolean
        Dim Sumar As sUzavierkaIntervalovaSubor_Sumar
        Dim CheckUzavierkaIntervalovaSuborOdDa As Date
        Dim CheckUzavierkaIntervalovaSuborDoDa As Date
        Dim Chyba As Boolean
        Dim InTermExit As Boolean
        Dim PocetUzavierok As Integer
        Dim SData As String
        Dim Hlavicka As String

        ' Both dates are built as text and parsed, so an impossible date such as month 13 or 31
        ' February throws and the function returns False.
        CheckUzavierkaIntervalovaSuborOdStr = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", RokOd, MesiacOd, DenOd)
        CheckUzavierkaIntervalovaSuborDoStr = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", RokDo, MesiacDo, DenDo)

        SubFM_IN = New IO.FileInfo(IO.Path.Combine(CestaHDD, "Journal\FiscalMemoryZReport.csv"))

        If Not Me.OK Then
            Return False
        End If

        Chyba = False
        Try
            CheckUzavierkaIntervalovaSuborOdDa = Convert.ToDateTime(CheckUzavierkaIntervalovaSuborOdStr)
            CheckUzavierkaIntervalovaSuborDoDa = Convert.ToDateTime(CheckUzavierkaIntervalovaSuborDoStr)
        Catch ex As Exception
            Chyba = True
        End Try
        If Chyba Then
            Return False
        End If

        'Zisti pocet fiskalnych uzavierok
        InTermExit = False
        SData = String.Empty
        ' GetData returning 0 means success. On failure or a non-numeric reply PocetUzavierok
        ' stays 0, and with no closures on the device the function returns False.
        If Me.GetData(FM.FP_GD_Z_REPORT_RCD_CNT, SData) = 0 Then
            Try
                PocetUzavierok = Convert.ToInt32(SData)
            Catch ex As Exception
                InTermExit = True
            End Try
        End If
        If PocetUzavierok < 1 Then
            Return False
        End If

        'Do zoznamu pridaj vsetky chybajuce dni uzavierok a sprav uzavierku na vsetky dni, ktore v zozname nie su
        'Nacita subor s ulozenymi uzavierkami a urci posledny zaznam v subore
        If SubFM_IN.Exists Then
            ' PosU is the last closure number the helper finds in the cache; with no cache file it
            ' is 0, so every closure is fetched.
            FMIN = FileToStr(SubFM_IN.FullName)
            PosU = UzavierkaIntervalovaSubor_PoslednaUlozenaUzavierka(FMIN)
        Else
            FMIN = String.Empty
            PosU = 0
        End If

        Dovnutra = False

        ' Fetches only closures PosU+1 through PocetUzavierok; with PosU 38 and a device count of
        ' 40, closures 39 and 40 are read. Each record has Chr(0) removed and a CRLF appended,
        ' keeping one record per line in ascending order, which the processing step relies on. A
        ' failed or empty fetch is skipped silently.
        For i As Integer = PosU + 1 To PocetUzavierok
            SplashText(String.Format("Moment, synchronizujú sa dáta ({0}/{1})", i, PocetUzavierok), 0)
            SData = String.Empty
            If Me.GetFiscalMemoryTableRecords(eFiscalMemoryTabulkaTyp.DenneUzavierky, i, SData) Then
                If Not String.IsNullOrEmpty(SData) Then
                    FMIN &= SData.Replace(Chr(0), "") & vbCrLf
                    Dovnutra = True
                End If
            End If
        Next
        SplashSchovat()

        ' The cache is rewritten in full, and only when at least one record was added.
        If Dovnutra Then
            Ostatne.StrToFile(FMIN, SubFM_IN.FullName, False)
        End If

        'generovanie vystupneho suboru
        Hlavicka = Me.HlavickaFiscalMemory()

        Sumar = New sUzavierkaIntervalovaSubor_Sumar
        ' This fails only when there is no data at all, with no cache and nothing fetched; an
        ' interval with no matching closures still yields a zero report.
        If Not UzavierkaIntervalovaSubor_Spracovanie(FMIN, CheckUzavierkaIntervalovaSuborOdDa, CheckUzavierkaIntervalovaSuborDoDa, Sumar) Then
            MBx("Chyba spracovania súboru fiškálnej pamäte!", "", "")
            Return False
        End If

        FMOUT = String.Empty
        If Not UzavierkaIntervalovaSubor_Generovanie(Hlavicka, Sumar, FMOUT) Then
            MBx("Chyba výpočtu súboru fiškálnej pamäte!", "", "")
            Return False
        End If

        Subor = Nothing
        If Not UzavierkaIntervalovaSubor_Ulozenie(Sumar, FMOUT, Subor) Then
            MBx("Chyba uloženia súboru intervalovej uzávierky!", "", "")
            Return False
        End If

        If AjVytlacit Then
            ' Printing happens after the file is saved, and its result is not checked.
            Me.PrintNonFiscalReceipt(FMOUT, True)
        End If

        'vysledkem tejto funkcie je obsah sumaru.
        Obsah = FMOUT
        Return True

    End Function

    ''' <summary>
    ''' Runs the printer state query on a BackgroundWorker and busy-waits on the calling thread for
    ''' up to 2500 ms. The worker signals completion through CancelAsync, which sets
    ''' CancellationPending and ends the wait early. The result comes back through the shared field
    ''' TestKomunikacieVysledok, reset to False first, so a query slower than 2.5 seconds returns
    ''' False.
    ''' </summary>
    Public Function TestKomunikacie() As Boolean
        TestKomunikacieVysledok = False
        ' Assigning a new worker to this WithEvents field attaches TestBGW_DoWork through its
        ' Handles clause.
        TestKomunikacieBGW = New BackgroundWorker
        TestKomunikacieBGW.WorkerSupportsCancellation = True
        TestKomunikacieBGW.WorkerReportsProgress = True
        TestKomunikacieBGW.RunWorkerAsync()

        Dim PotrebnyCas As TimeSpan
        Dim DatumSpustenia As DateTime = Now
        Do
            PotrebnyCas = Now - DatumSpustenia
            If TestKomunikacieBGW.CancellationPending Then Exit Do
        Loop While PotrebnyCas.TotalMilliseconds <= 2500

        TestKomunikacieBGW.Dispose()
        TestKomunikacieBGW = Nothing

        Return TestKomunikacieVysledok

    End Function

    ''' <summary>
    ''' A return of 0 from the state query counts as success. CancelAsync only flags completion to
    ''' the waiting loop; it is allowed because WorkerSupportsCancellation was set before the worker
    ''' started.
    ''' </summary>
    Private Sub TestBGW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles TestKomunikacieBGW.DoWork
        Dim PomocnaPremenna As Integer
        TestKomunikacieVysledok = (GetFiscalPrinterState(PomocnaPremenna) = 0)
        TestKomunikacieBGW.CancelAsync()
    End Sub

End Class

''' <summary>
''' Holds one journal item's values as plain auto-properties, with no validation or logic of its
''' own.
''' </summary>
Public Class BinaryJournalItem
    Public Property DatumCas As DateTime
    Public Property Cislo As Integer
    Public Property CisloDU As Integer
    Public Property Sumar As Decimal
    Public Property SumarHruby As Decimal
    Public Property Dph1Spolu As Decimal
    Public Property Dph1Bez As Decimal
    Public Property Dph1 As Decimal
    Public Property Dph2Spolu As Decimal
    Public Property Dph2Bez As Decimal
    Public Property Dph2 As Decimal
    Public Property Dph3Spolu As Decimal
    Public Property Dph3Bez As Decimal
    Public Property Dph3 As Decimal
    Public Property Dph0Spolu As Decimal
    Public Property ID As String
End Class

''' <summary>
''' Keeps Windows from going to sleep through SetThreadExecutionState. Vypnut must run before
''' ObnovitPovodne, and both on the same thread, since the continuous setting belongs to the calling
''' thread.
''' </summary>
Public Class UspornyRezim
    ''' <summary>
    ''' The flag 0x80000000 written as a signed Integer, because the API flag has its top bit set.
    ''' </summary>
    Private Const ES_CONTINUOUS As Integer = -2147483648
    Private Const ES_SYSTEM_REQUIRED As Integer = &H1

    Private PovodnyStav As Integer

    Private Declare Function SetThreadExecutionState Lib "kernel32.dll" (ByVal esFlags As Integer) As Integer

    Sub Vypnut()
        ' The API returns the previous state, or 0 on failure, which raises the exception; the
        ' previous state is kept so ObnovitPovodne can put it back.
        PovodnyStav = SetThreadExecutionState(ES_CONTINUOUS Or ES_SYSTEM_REQUIRED)
        If PovodnyStav = 0 Then Throw New Exception("Nie je možné zabrániť prechodu do úsporného režimu.")
    End Sub

    Sub ObnovitPovodne()
        ' Restores the flags that Vypnut saved, which ends the request to keep the system awake.
        SetThreadExecutionState(PovodnyStav)
    End Sub
End Class

End Namespace
