' Closes a multi-invoice payment receipt on the fiscal module, discards the pending payment
' object, builds an interval closure report from fiscal memory, and tests communication with the
' device. Each device operation first checks the object-level OK flag and then calls Claim(False).
' Every path that gets past Claim calls Release(False) before it returns. The receipt path records
' journal line counts before and after printing so the journal copy of that receipt can be saved.
' The interval report keeps a CSV cache of daily closure records on disk and adds only the records
' the device holds beyond the last cached one.
Option Explicit On

Imports System.IO

Namespace ElcomTcp
Partial Public Class FM

#Region " Paragon "

#Region " Pamäte "

#End Region

#Region " Metódy "

#Region " Paragon: Nímica "

#End Region

#Region " Paragon: Úhrada "

    ''' <summary>
    ''' The result is False without claiming the device when OK is off, when no payment object
    ''' exists, or when it has zero items. Otherwise the result is the print outcome, which the
    ''' transaction status check at the end can still turn to False.
    ''' </summary>
    Public Function ParagonUhradaFaMultiUzatvorit(Hlavicka As String, Pata As String, Predavac As String) As Boolean
        Dim OK As Boolean
        Dim Pokus As Boolean
        Dim FiscalDocument As String
        Dim FM_FP_TRANS_STT As String = ""
        Dim CitacFmPred As Integer = 0
        Dim CitacFmPo As Integer = 0

        If Not Me.OK Then Return False

        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMultiUzatvorit)!", "", "")
            Return False
        End If

        If UhradaFaMulti.PolozkyPocet = 0 Then
            MBx("Úhrada faktúry neobsahuje žiadne položky (ParagonUhradaFaMultiUzatvorit)!", "", "")
            Return False
        End If

        If Not Claim(False) Then
            MBx(ChybaClaim, "", "")
            Return False
        End If

        NacitajBuduce_ParagonCislo_CisloDU()
        FiscalDocument = UhradaFaMulti.UhradaFaUzatvorit(Hlavicka, Pata, Predavac)

        ' These four fields are cleared so values left from an earlier receipt do not remain when
        ' the text copy is off or printing fails.
        UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred = ""
        UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo = ""
        UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred = ""
        UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo = ""

        'Před realizací fiškálního dokladu
        If ParagonUlozitTextovuKopiu Then
            '... pokud tisk je pozadovan, tak uložím aktuálni řádkovou velikost zurnalu
            GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)
            GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred)
        End If

        ' The daily receipt count is taken before printing and is used again only if the
        ' transaction status is not FP_TS_DONE.
        CitacFmPred = ZaDenPocetBlockov()

        OpenDrawer(1)
        ' OK comes only from the print result, so the journal copies below are saved only for a
        ' receipt that printed.
        Pokus = PrintFiscalReceipt(FiscalDocument)
        OK = Pokus

        'Po fiškálním dokladu
        If OK And ParagonUlozitTextovuKopiu Then
            GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)
            GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo)

            ' Year, month and day come from Now at the moment of each save call, not from the time
            ' of printing.
            Pokus = UlozPoslednyDokladNaDisk(eZurnalTyp.Text, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Paragon)
            If Not Pokus Then MBx("Nie je možné uložiť textový žurnál na disk!", "", "")

            Pokus = UlozPoslednyDokladNaDisk(eZurnalTyp.Binary, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Paragon)
            If Not Pokus Then MBx("Nie je možné uložiť binárny žurnál na disk!", "", "")
        End If

        ' The near-end-of-paper warning is checked whether or not printing succeeded, and it is
        ' shown through MBv rather than MBx.
        If TestPapierSkoroChyba() Then
            MBv(ChybaSkoroPapier, "", "")
        End If

        ' OK is left unchanged when this setting is not 1, when the status query fails, or when
        ' the status is FP_TS_DONE. Otherwise the daily count must have grown by exactly one. For
        ' example, 41 before and 42 after keeps OK, while 41 and 41 sets it to False. A count that
        ' grew by one does not turn a failed print into success.
        If Nastavenia.EnableGetTransactionStatus = 1 Then
            If GetTransactionStatus(UhradaFaMulti.ID, FM_FP_TRANS_STT) Then
                If FM_FP_TRANS_STT <> "FP_TS_DONE" Then
                    CitacFmPo = ZaDenPocetBlockov()
                    If CitacFmPred <> CitacFmPo - 1 Then
                        OK = False
                    End If
                End If
            End If
        End If

        Release(False)
        Return OK
    End Function

    ''' <summary>
    ''' After this, ParagonUhradaFaMultiUzatvorit reports the missing payment object until a new one
    ''' is set. The function always returns True.
    ''' </summary>
    Public Function ParagonUhradaFaMultiZahodit() As Boolean
        _UhradaFaMulti = Nothing
        Return True
    End Function

#End Region

#End Region

#End Region

#Region " Uzávierky "

#Region " Pamäte "

#End Region

#Region " Verejé "

    ''' <summary>
    ''' The date range is checked, the closure cache is brought up to date, and its contents are
    ''' parsed for the range. The report text is then generated and saved, and printed only if
    ''' AjVytlacit is set. Obsah is assigned only on full success. Every failure after Claim
    ''' releases the device and returns False.
    ''' </summary>
    Public Function UzavierkaIntervalovaSubor(RokOd As Integer, MesiacOd As Integer, DenOd As Integer, RokDo As Integer, MesiacDo As Integer, DenDo As Integer, AjVytlacit As Boolean, ByRef Obsah As String, ByRef Subor As System.IO.FileInfo) As Boolean
        ' The parts are zero-padded into an ISO-style midnight timestamp, so month 3 becomes 03.
        ' An impossible day makes Convert.ToDateTime throw, and the function then returns False
        ' before claiming the device.
        Dim DatumOd As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", RokOd, MesiacOd, DenOd)
        Dim DatumDo As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", RokDo, MesiacDo, DenDo)

        'Subor s centrálnou datovou zálohou FiscalMemory
        Dim SubCentrFiscMemory As New IO.FileInfo(Path.Combine(Me.CestaHDD, "Journal\FiscalMemoryZReport.csv"))

        Dim PoslednaUlozena As Integer
        Dim TotalObsahCentrFiscMem As String
        Dim SprUzavierkyDoplnit As Boolean

        Dim SDatumOd, SDatumDo As Date
        Dim ChybaKonvDatumu As Boolean
        Dim Pokus As Boolean

        Dim PocetUzavierok As String

        Dim ZaznamPCiPD As String = String.Empty
        Dim HlavickaFM As String

        'Polozky sumy jedne nebo vice uzaverek fiskalni pameti
        Dim SumarPolozkyIntervlUzavier As sUzavierkaIntervalovaSubor_Sumar

        'Polozky sumy jedne nebo vice uzaverek fiskalni pameti
        Dim SumarPolozkyIntervalUzavierky As String

        'Na vstupu se dodavaji data jako "2007-01-01T00:00:00". Konvertuje se na datum.

        Dim X As Integer
        Dim Xmax As Integer

        If Not OK Then Return False

        ChybaKonvDatumu = False
        Try
            SDatumOd = Convert.ToDateTime(DatumOd)
            SDatumDo = Convert.ToDateTime(DatumDo)
        Catch exErr As Exception
            ChybaKonvDatumu = True
        End Try
        If ChybaKonvDatumu Then Return False

        If Not Claim(False) Then
            MBx(ChybaClaim, "", "")
            Return False
        End If

        ChybaKonvDatumu = False
        PocetUzavierok = String.Empty
        ' If GetAccumulator fails, Xmax stays 0 and the check below rejects it. Non-numeric text
        ' sets the reused ChybaKonvDatumu flag instead.
        If GetAccumulator("FP_GD_Z_REPORT_RCD_CNT", PocetUzavierok) Then
            Try
                Xmax = Convert.ToInt32(PocetUzavierok)
            Catch exErr As Exception
                ChybaKonvDatumu = True
            End Try
        End If

        ' Release is needed here because the device was already claimed. A device with no closures
        ' yields False.
        If ChybaKonvDatumu Or Xmax < 1 Then
            Release(False)
            Return False
        End If

        ' The number of the last closure already in the cache sets where the loop resumes. If the
        ' cache ends at 40 and the device reports 43, only records 41 to 43 are read. If the cache
        ' is at or past Xmax, nothing is read.
        If SubCentrFiscMemory.Exists Then
            TotalObsahCentrFiscMem = Ostatne.FileToStr(SubCentrFiscMemory.FullName)
            PoslednaUlozena = UzavierkaIntervalovaSubor_PoslednaUlozenaUzavierka(TotalObsahCentrFiscMem)
        Else
            TotalObsahCentrFiscMem = String.Empty
            PoslednaUlozena = 0
        End If
        SprUzavierkyDoplnit = False

        ' ==================================================================== Načitanie pole fiškalnej pamäte a spracovaie výstupu
        For X = PoslednaUlozena + 1 To Xmax
            Splash.Text(String.Format("Moment, synchronizujú sa dáta ({0}/{1})", X, Xmax), 0)

            ZaznamPCiPD = String.Empty
            ' Each call reads a single record. A failed or empty read is skipped without stopping
            ' the loop. Null characters are stripped and CRLF is appended, so each record stays on
            ' its own line.
            Pokus = GetFiscalMemoryTableRecords(eFiscalMemoryTabulkaTyp.DenneUzavierky, X, 1, ZaznamPCiPD)
            If Pokus And Not String.IsNullOrEmpty(ZaznamPCiPD) Then
                TotalObsahCentrFiscMem = TotalObsahCentrFiscMem & ZaznamPCiPD.Replace(vbNullChar, "") & Chr(13) & Chr(10)
                SprUzavierkyDoplnit = True
            End If

        Next

        Splash.Schovat()

        ' The cache file is rewritten only when at least one new record was appended.
        If SprUzavierkyDoplnit Then
            Ostatne.StrToFile(TotalObsahCentrFiscMem, SubCentrFiscMemory.FullName, False)
        End If
        ' ====================================================================
        HlavickaFM = HlavickaFiscalMemory()

        SumarPolozkyIntervlUzavier = Nothing
        ' The whole cache, not only the newly read records, is parsed against the converted date
        ' range.
        If Not UzavierkaIntervalovaSubor_Spracovanie(TotalObsahCentrFiscMem, SDatumOd, SDatumDo, SumarPolozkyIntervlUzavier) Then
            MBx("Chyba spracovania súboru fiškálnej pamäte!", "", "")
            Release(False)
            Return False
        End If

        ' ==================================================================== zpracování údajů do polí
        SumarPolozkyIntervalUzavierky = String.Empty
        If Not UzavierkaIntervalovaSubor_Generovanie(HlavickaFM, SumarPolozkyIntervlUzavier, SumarPolozkyIntervalUzavierky) Then
            MBx("Chyba výpočtu súboru fiškálnej pamäte!", "", "")
            Release(False)
            Return False
        End If
        ' ==================================================================== zapis obsahu do filu

        Subor = Nothing
        ' Subor is cleared first so that it carries only the file produced by a successful save.
        If Not UzavierkaIntervalovaSubor_Ulozenie(SumarPolozkyIntervlUzavier, SumarPolozkyIntervalUzavierky, Subor) Then
            MBx("Chyba uloženia súboru intervalovej uzávierky!", "", "")
            Release(False)
            Return False
        End If

        ' Printing runs while the device is still claimed, and its result does not affect the
        ' return value.
        If AjVytlacit Then
            PrintNonFiscalReceipt(SumarPolozkyIntervalUzavierky, True)
        End If

        Release(False)
        Obsah = SumarPolozkyIntervalUzavierky

        Return True
    End Function

#End Region

#Region " Súkromé "

    ''' <summary>
    ''' Carries the parsed totals, counts, date range and closure numbers from the parsing step into
    ''' generation and saving. Its own OK flag is separate from the FM object's OK.
    ''' </summary>
    Private Structure sUzavierkaIntervalovaSubor_Sumar
        Public OK As Boolean

        'Hlavní sekce---------------------------------------------------------------------------------------
        'FP_GD_GROSS=FM_ZRPT_GROSS=675
        'FP_GD_GROSS_NEG=FM_ZRPT_GROSS_NEG=675
        'FP_GD_VAT=FM_ZRPT_VAT=675
        'FP_GD_GT=FM_ZRPT_GT=675
        Public FM_ZRPT_GROSS, FM_ZRPT_GROSSNEG, FM_ZRPT_VAT, FM_ZRPT_GT As Decimal

        '----------------SEKCE da SAZB
        'FP_GD_GROSS0=FM_ZRPT_GROSS1=675?
        'FP_GD_GROSS1=FM_ZRPT_GROSS2=675?
        'FP_GD_GROSS2=FM_ZRPT_GROSS3=675?
        'FP_GD_GROSS3=FM_ZRPT_GROSS4=675?
        'FP_GD_GROSS4=FM_ZRPT_GROSS5=675?
        'FP_GD_GROSS5=FM_ZRPT_GROSS6=675?
        'FP_GD_GROSS6=FM_ZRPT_GROSS7=675?
        Public FM_ZRPT_GROSS1, FM_ZRPT_GROSS2, FM_ZRPT_GROSS3, FM_ZRPT_GROSS4, FM_ZRPT_GROSS5, FM_ZRPT_GROSS6, FM_ZRPT_GROSS7 As Decimal
        'FP_GD_VAT0=FM_ZRPT_VAT1=675?
        'FP_GD_VAT1=FM_ZRPT_VAT2=675?
        'FP_GD_VAT2=FM_ZRPT_VAT3=675?
        'FP_GD_VAT3=FM_ZRPT_VAT4=675?
        'FP_GD_VAT4=FM_ZRPT_VAT5=675?
        'FP_GD_VAT5=FM_ZRPT_VAT6=675?
        'FP_GD_VAT6=FM_ZRPT_VAT7=675?
        Public FM_ZRPT_VAT1, FM_ZRPT_VAT2, FM_ZRPT_VAT3, FM_ZRPT_VAT4, FM_ZRPT_VAT5, FM_ZRPT_VAT6, FM_ZRPT_VAT7 As Decimal

        '----------------SEKCE STORNA +1?
        'FP_GD_REC_CNT=FM_ZRPT_REC_CNT=675
        'FP_GD_DISC_CNT=FM_ZRPT_DISC_CNT=675
        'FP_GD_DISC=FM_ZRPT_DSC=675
        Public FM_ZRPT_REC_CNT, FM_ZRPT_DISC_CNT As Integer
        Public FM_ZRPT_DSC As Decimal
        '----------------SEKCE REFUND +1?
        'FP_GD_RFND_CNT=FM_ZRPT_RFND_CNT=675
        'FP_GD_RFND=FM_ZRPT_RFND=675
        Public FM_ZRPT_RFND_CNT As Integer
        Public FM_ZRPT_RFND As Decimal
        '----------------SEKCE Faktúry +1?
        'FP_GD_INVREC_CNT =FM_ZRPT_INVREC_CNT=675
        'FP_GD_INVREC=FM_ZRPT_INVREC=675
        Public FM_ZRPT_INVREC_CNT As Integer
        Public FM_ZRPT_INVREC As Decimal
        '----------------SEKCE Vratné obaly +1
        'FP_GD_CNTNR_CNT=FM_ZRPT_CNTNR_CNT=675
        'FP_GD_CNTNR=FM_ZRPT_CNTNR=675
        Public FM_ZRPT_CNTNR_CNT As Integer
        Public FM_ZRPT_CNTNR As Decimal
        '-------------------------------------------------------------------------------

        'Od kedy prehľad
        'SET DateTime [2007-01-01T00:00:00]
        Public DatumOd As Date
        'Do kedy prehľad
        'SET DateTime [2007-04-05T00:00:00]
        Public DatumDo As Date
        Public UzavierkaOd, UzavierkaDo As Integer
    End Structure

#End Region

#End Region

#Region " DBG "

    ''' <summary>
    ''' Succeeds exactly when reading the PrinterState property succeeds. The value read into Buffer
    ''' is ignored, and the device is released before returning.
    ''' </summary>
    Public Function TestKomunikacie() As Boolean
        Dim Buffer As String = String.Empty

        If Not OK Then Return False
        If Not Claim(False) Then Return False
        Dim fPrinterState As Boolean = GetProperty("PrinterState", Buffer)
        Release(False)
        Return fPrinterState
    End Function

#End Region

#Region " Servis "

#Region " Nastavenia "


#End Region

#End Region

End Class
End Namespace
