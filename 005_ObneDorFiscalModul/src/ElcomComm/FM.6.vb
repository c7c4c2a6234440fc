' Drives a fiscal printer for the FM class: validating receipt lines, printing single and
' multi-line invoice payments, reprinting earlier receipts and closures from the device journal or
' from copies on disk, printing X, Z, interval and monthly reports, and reading or changing
' journal, training, VAT and daily total settings. Most public methods first check OK and, before
' printing, TestTlaciarnePredTlacou, then call lower-level device wrappers that signal success
' with 0 or True. The payment methods share the UhradaFaMulti object, the upcoming receipt numbers
' and four journal line count fields, which are recorded before and after printing and then used
' when the copy is saved to disk. A multi-line payment must be created, filled, closed and then
' discarded, in that order.
Imports System.IO
Imports ObneDor.FiscalModul.ElcomComm.FM.Enumeracie

Namespace ElcomComm
    Partial Public Class FM
        ''' <summary>
        ''' Compared against ProtokolNum in PlatcaDaneNastavit and PlatcaDaneNastavitServis as a
        ''' plain Double comparison, so any protocol number of 0.45 or higher passes.
        ''' </summary>
        Private Const constProtokol_PlatcaDane As Double = 0.45 ' od tejto verzie protokolu sa da menit platca dane
        ''' <summary>
        ''' Shown as a non-blocking notice after a payment document is printed whenever
        ''' TestPapierSkoroChyba reports low paper; the print result is returned unchanged either
        ''' way.
        ''' </summary>
        Private Const ChybaSkoroPapier As String = "V tlačiarni dochádza papier!"


#Region "PREDAJ"

#Region "NORMALNY PREDAJ - POLOZKY"

#Region "POMOCNE"

        ''' <summary>
        ''' Validates one line for the open receipt and forwards it to Paragon.PolozkaPridat; each
        ''' failed rule shows a message and returns False without touching Paragon. Note-type lines
        ''' skip all quantity and price limits. The product is checked in both directions: quantity
        ''' 0.001 at price 5 gives 0.005, below 0.01, so it is refused, and 1000 at 10000 gives 10
        ''' 000 000, above 9 999 999, so it is refused too, even though each value alone stays
        ''' within 999 999.
        ''' </summary>
        Private Function ParagonPolozkaPridat(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As String, MJ As String, Poznamka As String, Typ As ePolozkaTyp) As Boolean
            If Me.Paragon Is Nothing Then
                MBx("Neexistuje objekt bločku (ParagonPolozkaPridat)!", "", "")
                Return False
            End If
            ' Trimming before the test means an ID made only of spaces counts as missing; the name
            ' below follows the same rule.
            If String.IsNullOrEmpty(ID.Trim) Then
                MBx("Chýba ID položky (ParagonPolozkaPridat)!", "", "")
                Return False
            End If
            If String.IsNullOrEmpty(Nazov.Trim) Then
                MBx("Chýba názov položky (ParagonPolozkaPridat)!", "", "")
                Return False
            End If
            If Typ <> ePolozkaTyp.Poznamka AndAlso Mnozstvo <= 0.0 Then
                MBx("Množstvo nemôže byť nulové alebo záporne (ParagonPolozkaPridat)!", "", "")
                Return False
            End If
            If Typ <> ePolozkaTyp.Poznamka AndAlso Mnozstvo > 999999.0 Then
                MBx("Množstvo nemôže byť väčšie ako 999 999 (ParagonPolozkaPridat)!", "", "")
                Return False
            End If
            If Typ <> ePolozkaTyp.Poznamka AndAlso JednotkovaCena <= 0.0 Then
                MBx("Cena nemôže byť nulová alebo záporná (ParagonPolozkaPridat)!", "", "")
                Return False
            End If
            If Typ <> ePolozkaTyp.Poznamka AndAlso JednotkovaCena > 999999.0 Then
                MBx("Cena nemôže byť väčšia ako 999 999 (ParagonPolozkaPridat)!", "", "")
                Return False
            End If
            If Typ <> ePolozkaTyp.Poznamka AndAlso Mnozstvo * JednotkovaCena > 9999999.0 Then
                MBx("Cena krát množstvo nemôže byť väčšia ako 9 999 999 (ParagonPolozkaPridat)!", "", "")
                Return False
            End If
            If Typ <> ePolozkaTyp.Poznamka AndAlso Mnozstvo * JednotkovaCena < 0.01 Then
                MBx("Cena krát množstvo nemôže byť menšia ako 0,01 (ParagonPolozkaPridat)!", "", "")
                Return False
            End If

            ' Returnable-packaging lines are accepted only when JeMoznyPredajVratneObaly is set;
            ' the message ties this to a fifth VAT group being configured.
            If Typ = ePolozkaTyp.VratnyObal AndAlso Not JeMoznyPredajVratneObaly Then
                MBx("Nie je nastavená piata DPH skupina pre používanie vratných obalov (ParagonPolozkaPridat)!", "", "")
                Return False
            End If

            Paragon.PolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, Typ)
            Return True
        End Function

#End Region

#End Region

#Region "NORMALNY PREDAJ - UHRADA FAKTURY"

        ''' <summary>
        ''' Prints a single-amount invoice payment document. Order: verify fiscal state and
        ''' configuration, refresh the upcoming receipt numbers, record journal line counts, open
        ''' the drawer, print, record counts again and save the copy to disk. Returns the print
        ''' result; a failure to save the disk copy only shows a message and does not change it.
        ''' </summary>
        Public Function ParagonUhradaFa(p_TextUhrady As String, p_Suma As Double, p_Poznamka As String) As Boolean

            ' Overenie

            ' Overenie stavu fiskalizacie
            If OK = False Then Return False
            ' Overenie konfiguracie FM
            If Not JeMoznyPredajUhradaFa Then Return False

            ' Called before printing so that Paragon_Cislo and Paragon_CisloDU, passed to
            ' UlozPoslednyDokladNaDisk afterwards, are refreshed for this document.
            NacitajBuduce_ParagonCislo_CisloDU()

            ' The four count fields are cleared first so that a journal not processed in this call
            ' leaves an empty value instead of a count left over from an earlier document.
            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo = ""
            ' Counts taken here pair with the counts taken after printing; the binary count serves
            ' both the binary and the CSV journal settings.
            If Me.ParagonUlozitTextovuKopiu Then
                If Me.ProcessedJournal_Txt Then
                    GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)
                End If
                If Me.ProcessedJournal_Bin Or Me.ProcessedJournal_Csv Then
                    GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred)
                End If
            End If

            ' The drawer is triggered with argument 1 before the document is printed, so it is
            ' opened even when printing then fails.
            CashDraverOpen(1)

            ' Replaces any existing UhradaFaMulti with a fresh object carrying a value from
            ' VratUnikatneID16; an unfinished multi payment started with
            ' ParagonUhradaFaMultiVytvorit is dropped by this assignment.
            Me._UhradaFaMulti = New UhradaFaMulti(VratUnikatneID16, Me)

            'Tlac dokladu

            Dim p As Boolean = PrintSimpleInvoice(Me.ParagonUhradaFa_ID, p_TextUhrady, p_Suma, p_Poznamka)

            ' The copy is saved only when printing succeeded; the date passed to
            ' UlozPoslednyDokladNaDisk is taken from Now at save time.
            If p And Me.ParagonUlozitTextovuKopiu Then
                If Me.ProcessedJournal_Txt Then
                    GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)
                    If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Text, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Paragon) Then
                        MBx("Nie je možné uložiť textový žurnál na disk!", "", "")
                    End If
                End If
                If Me.ProcessedJournal_Bin Or Me.ProcessedJournal_Csv Then
                    GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo)
                    If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Binary, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Paragon) Then
                        MBx("Nie je možné uložiť binárny žurnál na disk!", "", "")
                    End If
                End If
            End If

            If TestPapierSkoroChyba() Then MBv(ChybaSkoroPapier, "", "")

            Return p

        End Function

#End Region

#Region "OVERENIE STAVU PARAGONU"
        ''' <summary>
        ''' Asks the device for the status of transaction p_Id; it counts as existing when started
        ''' or finished, while any other status, a failed query, an empty ID or a fiscal state that
        ''' is not OK give False.
        ''' </summary>
        Public Function ParagonExistuje(ByVal p_Id As String) As Boolean

            Dim ts As String = ""
            Dim existuje As Boolean = False

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            If String.IsNullOrEmpty(p_Id) Then Return False

            If GetTransactionStatus(p_Id, ts) Then
                If (ts = "FP_TS_DONE") Or (ts = "FP_TS_STARTED") Then
                    existuje = True
                End If
            End If

            Return existuje

        End Function
#End Region

#End Region

#Region "MULTI PLATBA ZA FAKTURU"

        ''' <summary>
        ''' Starts a multi-line invoice payment. The call order is this method,
        ''' ParagonUhradaFaMultiPolozkaPridat for each line, ParagonUhradaFaMultiUzatvorit to print,
        ''' then ParagonUhradaFaMultiZahodit to drop the object; closing does not clear
        ''' UhradaFaMulti, so a new payment is refused here until the old one is discarded.
        ''' </summary>
        Public Function ParagonUhradaFaMultiVytvorit() As Boolean
            Dim state As String = ""
            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            If Me.UhradaFaMulti IsNot Nothing Then
                MBx("Už existuje objekt úhrady faktúry (ParagonUhradaFaMultiVytvorit)!", "", "")
                Return False
            End If

            If Not JeMoznyPredajUhradaFa Then Return False

            ' Test tlaciarne
            If Not TestTlaciarnePredTlacou() Then Return False

            'Test platnosti datumu
            If Not TestDatumJeRozdiel() Then Return False

            ' When PrinterState can be read and holds anything other than "1", the printer is
            ' reset before the payment starts; if the property cannot be read, no reset happens.
            If Me.GetProperty("PrinterState", state) = 0 Then
                If state <> "1" Then
                    Me.ResetFiscalPrinter()
                End If
            End If

            NacitajBuduce_ParagonCislo_CisloDU()

            ' ParagonUhradaFaMultiUzatvorit later queries the transaction status using the ID
            ' given to this object.
            Me._UhradaFaMulti = New UhradaFaMulti(VratUnikatneID16, Me)
            Return True

        End Function
        ''' <summary>
        ''' Adds one line to the open multi payment. Only zero and values above 999 999 are refused,
        ''' so negative amounts pass through to UhradaFaMulti.PolozkaPridat.
        ''' </summary>
        Public Function ParagonUhradaFaMultiPolozkaPridat(Text As String, Cena As Double, Poznamka As String) As Boolean

            If Me.UhradaFaMulti Is Nothing Then
                MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMultiPolozkaPridat)!", "", "")
                Return False
            End If
            If String.IsNullOrEmpty(Text.Trim) Then
                MBx("Chýba názov položky (ParagonUhradaFaMultiPolozkaPridat)!", "", "")
                Return False
            End If
            If Cena = 0.0 Then
                MBx("Cena nemôže byť nulová (ParagonUhradaFaMultiPolozkaPridat)!", "", "")
                Return False
            End If
            If Cena > 999999.0 Then
                MBx("Cena nemôže byť väčšia ako 999 999 (ParagonUhradaFaMultiPolozkaPridat)!", "", "")
                Return False
            End If

            Me.UhradaFaMulti.PolozkaPridat(Text, Cena, Poznamka)

            Return True

        End Function

        ''' <summary>
        ''' Prints the collected multi payment with the same sequence as ParagonUhradaFa, then
        ''' cross-checks the outcome against the device's transaction status and its daily receipt
        ''' count.
        ''' </summary>
        Public Function ParagonUhradaFaMultiUzatvorit(p_Hlavicka As String, p_Pata As String, p_Predavac As String) As Boolean

            ' Overenie stavu fiskalizacie
            Dim Stav As String = ""
            Dim pocetZaDenZac As Integer = 0
            Dim pocetZaDenKon As Integer = 0

            If Me.OK = False Then Return False

            If Me.UhradaFaMulti Is Nothing Then
                MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMultiUzatvorit)!", "", "")
                Return False
            End If
            ' An object with no lines is refused before the drawer is opened or anything is
            ' printed.
            If Me.UhradaFaMulti.PolozkyPocet = 0 Then
                MBx("Úhrada faktúry neobsahuje žiadne položky (ParagonUhradaFaMultiUzatvorit)!", "", "")
                Return False
            End If

            NacitajBuduce_ParagonCislo_CisloDU()

            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo = ""
            If Me.ParagonUlozitTextovuKopiu Then
                If Me.ProcessedJournal_Txt Then
                    GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)
                End If
                If Me.ProcessedJournal_Bin Or Me.ProcessedJournal_Csv Then
                    GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred)
                End If
            End If

            ' Daily receipt count before printing; compared below with the count taken after
            ' printing.
            pocetZaDenZac = ZaDenPocetBlockov()

            CashDraverOpen(1)

            ' Tlac dokladu

            Dim p As Boolean = PrintMultiInvoice(p_Hlavicka, p_Pata, p_Predavac)
            If p And Me.ParagonUlozitTextovuKopiu Then
                If Me.ProcessedJournal_Txt Then
                    GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)
                    If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Text, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Paragon) Then
                        MBx("Nie je možné uložiť textový žurnál na disk!", "", "")
                    End If
                End If
                If Me.ProcessedJournal_Bin Or Me.ProcessedJournal_Csv Then
                    GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo)
                    If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Binary, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Paragon) Then
                        MBx("Nie je možné uložiť binárny žurnál na disk!", "", "")
                    End If
                End If
            End If

            If TestPapierSkoroChyba() Then MBv(ChybaSkoroPapier, "", "")

            ' When status checking is enabled and the transaction is reported as anything other
            ' than done, the result rests on the receipt counter: with 10 before, a count of 11
            ' after keeps p, while 10 after makes 10 <> 9 and returns False even though printing
            ' reported success. A failed status query leaves p unchanged.
            If Me.Nastavenia.EnableGetTransactionStatus = 1 Then
                If Me.GetTransactionStatus(Me.UhradaFaMulti.ID, Stav) Then
                    If Stav <> "FP_TS_DONE" Then
                        pocetZaDenKon = ZaDenPocetBlockov()
                        If pocetZaDenZac <> pocetZaDenKon - 1 AndAlso p Then
                            Return False
                        End If
                    End If
                End If
            End If

            Return p
        End Function

        ''' <summary>
        ''' Only drops the reference; nothing is sent to the printer and the result is always True.
        ''' </summary>
        Public Function ParagonUhradaFaMultiZahodit() As Boolean
            Me._UhradaFaMulti = Nothing
            Return True
        End Function

#End Region

#Region "UZAVIERKA"

#Region "PRE TLAC ZADANEJ UZAVIERKY"
        ''' <summary>
        ''' Reprints a receipt from the device journal: RetrieveRecBoundary gives the first and last
        ''' journal line of the receipt identified by date and number, and PrintJournalContent
        ''' prints that range once both strings are converted to integers.
        ''' </summary>
        Public Function DuplikatParagonJournal(p_Rok As Integer, p_Mesiac As Integer, p_Den As Integer, p_Cislo As Integer) As Boolean
            Dim uvodRozsahZac As String = "0"
            Dim uvodRozsahKon As String = "0"
            If Not OK Then Return False

            If Not TestTlaciarnePredTlacou() Then Return False

            'zisti rozsah zaciatok-koniec
            If Not RetrieveRecBoundary(p_Rok, p_Mesiac, p_Den, p_Cislo, uvodRozsahZac, uvodRozsahKon) Then
                MBx("Nie je možné zistiť rozsah riadkov žurnálu (DuplikatParagonJournal)!", "", "")
                Return False
            End If
            Return PrintJournalContent(Convert.ToInt32(uvodRozsahZac), Convert.ToInt32(uvodRozsahKon))

        End Function


        ''' <summary>
        ''' Reprints a receipt copy saved on disk as a non-fiscal receipt. The path is CestaHDD
        ''' followed directly by Printer\year\month\day\number.txt with zero padding, so number 7
        ''' becomes 0007.txt; CestaHDD therefore needs a trailing separator.
        ''' </summary>
        Public Function DuplikatParagon(p_Rok As Integer, p_Mesiac As Integer, p_Den As Integer, p_Cislo As Integer) As Boolean

            Dim sb As New IO.FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}.txt", Me.CestaHDD, p_Rok, p_Mesiac, p_Den, p_Cislo))
            Dim str As String = ""

            If Not OK Then Return False

            If Not sb.Exists Then
                MBx("Neexistuje súbor kópie bločku!", "Súbor: """ & sb.FullName & """.", "")
                Return False
            End If

            If Not TestTlaciarnePredTlacou() Then Return False
            str = Ostatne.FileToStr(sb.FullName)

            Return PrintNonFiscalReceipt(str, True)

        End Function

        ''' <summary>
        ''' Returns the text of the same disk copy that DuplikatParagon prints, without printing; an
        ''' empty string means the fiscal state is not OK or the file is missing, the latter also
        ''' shown as a message.
        ''' </summary>
        Public Function DuplikatParagonObsahSuboru(p_Rok As Integer, p_Mesiac As Integer, p_Den As Integer, p_Cislo As Integer) As String
            Dim vratobsah As String = String.Empty
            Dim sb As New IO.FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}.txt", Me.CestaHDD, p_Rok, p_Mesiac, p_Den, p_Cislo))

            If Not OK Then Return vratobsah

            If Not sb.Exists Then
                MBx("Neexistuje súbor kópie bločku!", "Súbor: """ & sb.FullName & """.", "")
                Return vratobsah
            End If

            vratobsah = Ostatne.FileToStr(sb.FullName)

            Return vratobsah

        End Function

        ''' <summary>
        ''' Reprints a daily closure copy stored as DU_number.txt directly in the year folder, so
        ''' number 12 becomes DU_0012.txt.
        ''' </summary>
        Public Function DuplikatDennaUzavierka(p_Rok As Integer, p_Cislo As Integer) As Boolean

            Dim sb As New IO.FileInfo(String.Format("{0}Printer\{1:0000}\DU_{2:0000}.txt", Me.CestaHDD, p_Rok, p_Cislo))
            Dim str As String = ""

            If Not OK Then Return False

            If Not sb.Exists Then
                MBx("Neexistuje súbor kópie dennej uzávierky!", "Súbor: """ & sb.FullName & """.", "")
                Return False
            End If

            If Not TestTlaciarnePredTlacou() Then Return False
            str = Ostatne.FileToStr(sb.FullName)

            Return PrintNonFiscalReceipt(str, True)

        End Function
        ''' <summary>
        ''' Returns the count from GetRemainingFiscalMemory only when that call reports 0; any
        ''' failure also yields 0, so 0 covers both an exhausted count and a failed query.
        ''' </summary>
        Public Function ZostavajuceDU() As Integer
            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return 0
            Dim TotalN As Integer = 0

            If GetRemainingFiscalMemory(TotalN) = 0 Then
                Return TotalN
            End If

            Return 0

        End Function


#End Region

#Region "ZOSTAVY UZAVIERKY - PRIEBEZNA, INTERVALOVE, DENNA, MESACNA"

#Region "PRIEBEZNA, INTERVALOVE"

        ''' <summary>
        ''' Prints report type "X"; unlike UzavierkaDenna it needs no open business day, changes no
        ''' sale flag and saves no copy to disk.
        ''' </summary>
        Public Function UzavierkaDennaPriebezna(p_Poznamka As String) As Boolean
            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            ' Test tlaciarne
            If Not TestTlaciarnePredTlacou() Then Return False

            Me.NacitajBuduce_ParagonCislo_CisloDU()
            Return PrintXZReport("X", p_Poznamka)

        End Function

        ''' <summary>
        ''' Prints the daily closure, report type "Z". It needs an open business day and a current
        ''' date not earlier than that day's date. After success it re-enables sales, clears CSV
        ''' data through CSVVymaz and, when text copies are kept, stores the closure as
        ''' eDokladTyp.DennaUzavierka.
        ''' </summary>
        Public Function UzavierkaDenna(p_Poznamka As String) As Boolean
            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            ' Test tlaciarne
            If Not TestTlaciarnePredTlacou() Then Return False

            If DayOpened() = False Then
                MBv(String.Format("{0} neobsahuje žiadne bločky, denná uzávierka nie je potrebná!", Nazov), "", "")
                Return False
            End If

            If JeKontrolaDatumovChyba(eKontrolaDatumov.JePosunutyDatum) Then
                MBx("Aktuálny dátum je menší ako dátum otvoreného obchodného dňa!", "Je potrebné opraviť aktuálny dátum.", "")
                Return False
            End If

            ' Only the text journal is counted here; the binary journal is not copied for a
            ' closure.
            If Me.ParagonUlozitTextovuKopiu AndAlso Me.ProcessedJournal_Txt Then GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)

            NacitajBuduce_ParagonCislo_CisloDU()

            Dim p As Boolean = PrintXZReport("Z", p_Poznamka)
            If p Then
                _JeMoznyPredaj = True

                CSVVymaz()
                If Me.ParagonUlozitTextovuKopiu AndAlso Me.ProcessedJournal_Txt Then
                    GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)
                    If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Text, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.DennaUzavierka) Then MBv("Nie je možné uložiť textovú kópiu dokladu na disk!", "", "")
                End If

            End If
            Return p

        End Function

        ''' <summary>
        ''' Dates are formatted as ISO strings and parsed only to validate them: an impossible date
        ''' such as month 4 day 31 throws, and the method returns False before anything is printed.
        ''' The detail flag and note go straight to PrintReport.
        ''' </summary>
        Public Function UzavierkaIntervalova(p_RokOd As Integer, p_MesiacOd As Integer, p_DenOd As Integer, p_RokDo As Integer, p_MesiacDo As Integer, p_DenDo As Integer, p_Podrobna As Boolean, p_Poznamka As String) As Boolean

            Dim str_Od As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", p_RokOd, p_MesiacOd, p_DenOd)
            Dim str_Do As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", p_RokDo, p_MesiacDo, p_DenDo)

            Dim dt_Od, dt_Do As DateTime

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            Try
                dt_Od = Convert.ToDateTime(str_Od)
                dt_Do = Convert.ToDateTime(str_Do)
            Catch ex As Exception
                Return False
            End Try

            If Not TestTlaciarnePredTlacou() Then Return False
            Return PrintReport(dt_Od, dt_Do, p_Podrobna, p_Poznamka)

        End Function

        ''' <summary>
        ''' Reports a whole month by delegating to UzavierkaIntervalova. The last day is the first
        ''' of the next month minus one day: month 2 of a leap year gives 29, month 4 gives 30. An
        ''' invalid month makes the parse fail and returns False.
        ''' </summary>
        Public Function UzavierkaMesacna(p_Rok As Integer, p_Mesiac As Integer, p_Poznamka As String) As Boolean

            Dim str_Od As String = String.Format("{0:0000}-{1:00}-01T00:00:00", p_Rok, p_Mesiac)
            Dim dt_Od As DateTime

            Try
                dt_Od = Convert.ToDateTime(str_Od)
            Catch ex As Exception
                Return False
            End Try

            Return UzavierkaIntervalova(p_Rok, p_Mesiac, 1, p_Rok, p_Mesiac, dt_Od.AddMonths(1).AddDays(-1).Day, False, p_Poznamka)

        End Function
#End Region

#End Region

#End Region

#Region "SERVISNE FUNKCIE, NESTANDARDNE FUNKCIE"

        ''' <summary>
        ''' Prints arbitrary text as a non-fiscal receipt after the usual state and printer checks.
        ''' </summary>
        Public Function PriamaTlac(p_Text As String) As Boolean

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            ' Test tlaciarne
            If Not TestTlaciarnePredTlacou() Then Return False

            Return PrintNonFiscalReceipt(p_Text, True)

        End Function

#End Region

#Region "JOURNAL MANAGEMENT"

#Region "GET JOURNAL INFO"
        ''' <summary>
        ''' Percentage of text journal memory in use, rounded to two places, from values read after
        ''' a successful GetTxtJournalInfo call: size 1000 with 250 free gives (1000 - 250) / 1000 *
        ''' 100 = 75.0. Returns 0.0 when the fiscal state is not OK or the info call does not return
        ''' 0.
        ''' </summary>
        Public Function JournalTextObsadenaPamat() As Double
            Dim Vratit As Double = 0.0

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return 0.0

            If GetTxtJournalInfo() = 0 Then
                Vratit = Ostatne.Round((prp_txtSize - prp_txtFreeSpace) / prp_txtSize * 100, 2)
            End If

            Return Vratit

        End Function
        ''' <summary>
        ''' Same computation for the binary journal, using prp_binSize and prp_binFreeSpace after
        ''' GetBinJournalInfo.
        ''' </summary>
        Public Function JournalBinaryObsadenaPamat() As Double
            Dim Vratit As Double = 0.0

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return 0.0

            If GetBinJournalInfo() = 0 Then
                Vratit = Ostatne.Round((prp_binSize - prp_binFreeSpace) / prp_binSize * 100, 2)
            End If

            Return Vratit

        End Function

        'EXPORT JOURNALA
        Public Function JournalExportClear() As Boolean

            ' Each journal is cleared only after its own export succeeded, so a failed export
            ' never leads to clearing that journal. Text and binary are handled independently: if
            ' the text export fails, the binary journal is still exported and cleared. True
            ' requires all four steps to succeed.
            Dim b = False
            Dim bt = False
            Dim t As Boolean = False
            Dim tt As Boolean = False

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            If ExportTxtJournal() = 0 Then
                b = True
            Else
                b = False
            End If
            If b Then
                If ClearTxtJournal() = 0 Then
                    bt = True
                Else
                    bt = False
                End If
            End If

            If ExportBinJournal() = 0 Then
                t = True
            Else
                t = False
            End If
            If t Then
                If ClearBinJournal() = 0 Then
                    tt = True
                Else
                    tt = False
                End If
            End If
            Return b And t And bt And tt

        End Function

#End Region

#End Region

#Region "TRENINGOVE REZIMY"

        ''' <summary>
        ''' The flag is stored before the device call, so it reflects the request even when the
        ''' device call fails. Switching off returns True only when EndTraining returns 0.
        ''' </summary>
        Public Function TreningovyRezim(p_Zapnut As Boolean) As Boolean

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            Me.TreningovyRezimZapnuty = p_Zapnut

            If p_Zapnut Then

                If (BeginTraining() = 0) Then
                    Return True
                Else
                    Return True
                End If

            Else

                If (EndTraining() = 0) Then
                    Return True
                Else
                    Return False
                End If

            End If

        End Function

#End Region

#Region "FISERV"
        Public Function FiServUlozNastavenie(Com As Integer, Tcp As Integer, Typ As String) As Boolean

            Return True

        End Function

#End Region

#Region "DPH"
        ''' <summary>
        ''' Sets the three VAT rates through SetVatTable; refused with a message while a business
        ''' day is open, so a daily closure must come first.
        ''' </summary>
        Public Function DPH_Nastavit(p_Dan_A As Double, p_Dan_B As Double, p_Dan_C As Double) As Boolean

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            ' Test, ci je otvoreny den
            If DayOpened() = True Then
                MBv("Pred zmenou výšky DPH hladín je potrebné spustiť dennú uzávierku!", "", "")
                Return False
            End If

            ' Nastavenie.
            Return SetVatTable(p_Dan_A, p_Dan_B, p_Dan_C)

        End Function

        ' Nastavit platca dane
        Public Function PlatcaDaneNastavit(p_Zapnut As Boolean) As Boolean

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            ' Overenie, ci protokol podporuje nastavenie platnosti DPH
            If ProtokolNum < constProtokol_PlatcaDane Then
                ' With a protocol older than constProtokol_PlatcaDane the property is not written
                ' at all.
                Return False
            End If

            ' The taxpayer setting maps to the VatSummaryPrinting property, read back by
            ' PlatcaDane: on writes "1", off writes "0", and True comes only when SetProperty
            ' returns 0.
            If p_Zapnut Then

                If (SetProperty("VatSummaryPrinting", "1") = 0) Then
                    Return True
                Else
                    Return False
                End If

            Else

                If (SetProperty("VatSummaryPrinting", "0") = 0) Then
                    Return True
                Else
                    Return False
                End If

            End If

        End Function
        ''' <summary>
        ''' Variant of PlatcaDaneNastavit: on an older protocol it proceeds unless a business day is
        ''' open, while on a supported protocol it writes the property without checking the day.
        ''' </summary>
        Public Function PlatcaDaneNastavitServis(p_Zapnut As Boolean) As Boolean

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return False

            ' Overenie, ci protokol podporuje nastavenie platnosti DPH
            If ProtokolNum < constProtokol_PlatcaDane Then
                If DayOpened() Then
                    Return False
                End If
            End If

            If p_Zapnut Then

                If (SetProperty("VatSummaryPrinting", "1") = 0) Then
                    Return True
                Else
                    Return False
                End If

            Else

                If (SetProperty("VatSummaryPrinting", "0") = 0) Then
                    Return True
                Else
                    Return False
                End If

            End If

        End Function

        ''' <summary>
        ''' Reports the taxpayer setting from VatSummaryPrinting. It defaults to True: only a
        ''' successful read returning "0" gives False, and a fiscal state that is not OK or a failed
        ''' read also give True.
        ''' </summary>
        Public Function PlatcaDane() As Boolean

            Dim vatSummaryPrinting = True

            Dim state As String = ""

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return True

            If GetProperty("VatSummaryPrinting", state) = 0 Then
                If state = "0" Then vatSummaryPrinting = False
            End If

            Return vatSummaryPrinting
        End Function
#End Region

#Region "TOTALATOR AKTUALNEJ UZAVERKY - DENNEJ"

        ''' <summary>
        ''' Converts the text GetData returns for item 2 with Val, which reads leading digits with a
        ''' period as decimal separator regardless of culture: "123.45" gives 123.45, while "12,5"
        ''' gives 12. A failed GetData leaves 0.0.
        ''' </summary>
        Public Function TotalZaDenObrat() As Double
            Dim totalzadenObratText As String = ""
            Dim vrat As Double = 0.0

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return 0.0

            If GetData(2, totalzadenObratText) = 0 Then
                Try
                    vrat = Val(totalzadenObratText)
                Catch
                    vrat = 0.0
                End Try
            End If
            Return vrat
        End Function

        ''' <summary>
        ''' Wraps ZaDenPocetBlockov with the fiscal state check; returns 0 when the state is not OK.
        ''' </summary>
        Public Function TotalZaDenPocetBlockov() As Integer
            Dim vrat As Integer = 0
            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return 0
            vrat = ZaDenPocetBlockov()
            Return vrat
        End Function

        ''' <summary>
        ''' Same conversion as TotalZaDenObrat, applied to GetData item 8.
        ''' </summary>
        Public Function TotalZaDenVklad() As Double
            Dim totalzadenVkladText As String = ""
            Dim vrat As Double = 0.0

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return 0.0

            If GetData(8, totalzadenVkladText) = 0 Then
                Try
                    vrat = Val(totalzadenVkladText)
                Catch
                    vrat = 0.0
                End Try
            End If


            Return vrat
        End Function

        ''' <summary>
        ''' Same conversion as TotalZaDenObrat, applied to GetData item 9.
        ''' </summary>
        Public Function TotalZaDenVyber() As Double
            Dim totalzadenVyberText As String = ""
            Dim vrat As Double = 0.0

            ' Overenie stavu fiskalizacie
            If Me.OK = False Then Return 0.0

            If GetData(9, totalzadenVyberText) = 0 Then
                Try
                    vrat = Val(totalzadenVyberText)
                Catch
                    vrat = 0.0
                End Try
            End If

            Return vrat
        End Function

#End Region

    End Class

End Namespace
