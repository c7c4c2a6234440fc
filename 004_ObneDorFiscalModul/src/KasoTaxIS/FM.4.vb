' Implements the part of the fiscal module FM that works with the fiscal device through the
' TaxisDrvAPI Client: status and communication checks, running totals for the current working day,
' and the life cycle of receipts and invoice payments. A receipt is built in the shared _Paragon
' object: ParagonVytvorit creates it, the ParagonPolozkaPridat* and Paragon_PlatidlaPridat*
' methods add items and tenders, ParagonUzatvorit prints it and ParagonZahodit clears it. Invoice
' payments follow the same pattern through _UhradaFaMulti. Most entry points return False or 0
' when OK is False and report validation failures through MBx before returning False. Print
' results are left in shared fields such as _Paragon_Cislo and _Paragon_BlokCHDU for the caller to
' read.
Imports System.Drawing.Printing
Imports TaxisDrvAPI

Namespace KasoTaxIS
Partial Public Class FM

#Region "Interface"

#End Region

#Region "Premenne pocas behu aplikacie"
#End Region

    ''' <summary>
    ''' Maps a state string to a code: 1, 2 or 3, and 0 for any other string. Returns 0 when OK is
    ''' False. Otherwise sDispecer is set to "FP_FS_FISCAL" just before the Select, so every call
    ''' that gets past the OK check returns 2.
    ''' </summary>
    Public Function StavFM() As Integer
        Dim sDispecer As String = ""
        Dim hStav As Integer = 0
        If OK = False Then Return 0
        sDispecer = "FP_FS_FISCAL"
        Select Case sDispecer
            Case "FP_FS_PREFISCAL"
                hStav = 1
            Case "FP_FS_FISCAL"
                hStav = 2
            Case "FP_FS_READONLY"
                hStav = 3
        End Select
        Return hStav
    End Function

    ''' <summary>
    ''' Performs no detection and returns 0 on every call.
    ''' </summary>
    Public Function ComPortAutodetect() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Reports whether the device answers a status request. A failed status or any exception from
    ''' the client both give False, so callers cannot tell a device error from a transport error.
    ''' </summary>
    Public Function TestKomunikacie() As Boolean
        If OK = False Then Return False
        Try
            Dim cmd = Client.GetStatus
            Return cmd.OK
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the requested speed with KontrolovatPripojenie set, so the connection is checked as
    ''' part of the same command. Returns the response's OK flag, or False if OK is False or the
    ''' client throws.
    ''' </summary>
    Public Function NastavitTlaciaren(pRychlost As Integer) As Boolean
        If OK = False Then Return False
        Dim cmdParam = New TaxisNastavTlaciarentParams
        cmdParam.KontrolovatPripojenie = True
        cmdParam.Rychlost = pRychlost
        Try
            Dim cmdOdozva = Client.NastavRychlostTlaciarne(cmdParam)
            Return cmdOdozva.OK
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ignores pTyp and returns True on every call, so callers can use it without checking the
    ''' result.
    ''' </summary>
    Public Function NastavitAktivnuTlaciaren(pTyp As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Asks the client to show the device status. Success means only that no exception was thrown;
    ''' ZobrazStatus's own result is not inspected.
    ''' </summary>
    Public Function TlacitStatus() As Boolean
        Dim Chyba As Boolean
        If OK = False Then Return False
        Try
            Client.ZobrazStatus(True)
        Catch ex As Exception
            Chyba = True
        End Try
        Return Not (Chyba)
    End Function

    ''' <summary>
    ''' Returns today's local date with the time part set to midnight, not a date read from the
    ''' device.
    ''' </summary>
    Public Function DatumCasObchodnyDenVrat() As DateTime
        Return DateAndTime.Now.Date
    End Function

    ''' <summary>
    ''' Returns 0 when OK is False and the fixed value 999 otherwise; sDispecer is not used.
    ''' </summary>
    Public Function ZostavajuceDU() As Integer
        Dim sDispecer As String = ""
        Dim hZostavajuceDU As Integer = 0
        If OK = False Then Return 0
        hZostavajuceDU = 999
        Return hZostavajuceDU
    End Function

    ''' <summary>
    ''' Reads the date of the last document from TaxisInfo. Unlike most methods here it does not
    ''' check OK first. On any exception it returns Nothing, which for DateTime is the default
    ''' value, so callers should treat that value as "unknown".
    ''' </summary>
    Public Function PoslednyDoklad() As DateTime
        Try
            Dim iostav = Client.TaxisInfo()
            Return iostav.DatumPoslednehoDokladu
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#Region "Totalne hodnoty - Aktualny pracovny den"

    ''' <summary>
    ''' Returns the device's overall Total from TaxisInfo without checking OK; any exception gives
    ''' 0, which cannot be told apart from a real zero total.
    ''' </summary>
    Public Function TotalZaCelkom() As Double
        Try
            Dim iostav = Client.TaxisInfo()
            Return iostav.Total
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Each daily total reads UzavierkaPriebezna again and adds the registered and unregistered
    ''' parts of one category. A missing report or OK being False yields 0. Example:
    ''' SumaPrihlasene.PokladnicnyDoklad 120.50 plus SumaNeprihlasene.PokladnicnyDoklad 30.00 gives
    ''' 150.50.
    ''' </summary>
    Public Function TotalZaDenPredaj() As Double
        If OK = False Then Return 0
        '---------------------------------------------------------------------------
        Dim hHodnota As Double
        Dim ReportDay = UzavierkaPriebezna
        If ReportDay Is Nothing Then Return 0
        hHodnota = ReportDay.SumaPrihlasene.PokladnicnyDoklad + ReportDay.SumaNeprihlasene.PokladnicnyDoklad

        '---------------------------------------------------------------------------
        Return hHodnota
    End Function

    ''' <summary>
    ''' Adds the registered and unregistered deposit sums of the running report; 0 when OK is False
    ''' or no report is available.
    ''' </summary>
    Public Function TotalZaDenVklad() As Double
        If OK = False Then Return 0
        '---------------------------------------------------------------------------
        Dim hHodnota As Double
        Dim ReportDay = UzavierkaPriebezna
        If ReportDay Is Nothing Then Return 0
        hHodnota = ReportDay.SumaPrihlasene.Vklad + ReportDay.SumaNeprihlasene.Vklad

        '---------------------------------------------------------------------------
        Return hHodnota
    End Function

    ''' <summary>
    ''' Adds the registered and unregistered withdrawal sums and returns the absolute value, so the
    ''' caller always gets a non-negative amount. Example: a combined sum of -150.50 is returned as
    ''' 150.50.
    ''' </summary>
    Public Function TotalZaDenVyber() As Double
        If OK = False Then Return 0
        '---------------------------------------------------------------------------
        Dim hHodnota As Double
        Dim ReportDay = UzavierkaPriebezna
        If ReportDay Is Nothing Then Return 0
        hHodnota = ReportDay.SumaPrihlasene.Vyber + ReportDay.SumaNeprihlasene.Vyber

        '---------------------------------------------------------------------------
        Return Math.Abs(hHodnota)
    End Function

    ''' <summary>
    ''' Adds the registered and unregistered invoice-payment sums of the running report; 0 when OK
    ''' is False or no report is available.
    ''' </summary>
    Public Function TotalZaDenUhradaFaktury() As Double
        If OK = False Then Return 0
        '---------------------------------------------------------------------------
        Dim hHodnota As Double
        Dim ReportDay = UzavierkaPriebezna
        If ReportDay Is Nothing Then Return 0
        hHodnota = ReportDay.SumaPrihlasene.UhradaFaktury + ReportDay.SumaNeprihlasene.UhradaFaktury

        '---------------------------------------------------------------------------
        Return hHodnota
    End Function

    ''' <summary>
    ''' The count totals mirror the sum totals but read the Pocet* parts and return Integer.
    ''' Example: 12 registered plus 3 unregistered receipts gives 15.
    ''' </summary>
    Public Function TotalZaDenPocetPredaj() As Integer
        If OK = False Then Return 0
        '---------------------------------------------------------------------------
        Dim hHodnota As Integer
        Dim ReportDay = UzavierkaPriebezna
        If ReportDay Is Nothing Then Return 0
        hHodnota = ReportDay.PocetPrihlasene.PokladnicnyDoklad + ReportDay.PocetNeprihlasene.PokladnicnyDoklad

        '---------------------------------------------------------------------------
        Return hHodnota
    End Function

    ''' <summary>
    ''' Count of deposits, registered plus unregistered; 0 when OK is False or no report is
    ''' available.
    ''' </summary>
    Public Function TotalZaDenPocetVklad() As Integer
        If OK = False Then Return 0
        '---------------------------------------------------------------------------
        Dim hHodnota As Integer
        Dim ReportDay = UzavierkaPriebezna
        If ReportDay Is Nothing Then Return 0
        hHodnota = ReportDay.PocetPrihlasene.Vklad + ReportDay.PocetNeprihlasene.Vklad

        '---------------------------------------------------------------------------
        Return hHodnota
    End Function

    ''' <summary>
    ''' Count of withdrawals, registered plus unregistered. Unlike the withdrawal sum, no absolute
    ''' value is applied.
    ''' </summary>
    Public Function TotalZaDenPocetVyber() As Integer
        If OK = False Then Return 0
        '---------------------------------------------------------------------------
        Dim hHodnota As Integer
        Dim ReportDay = UzavierkaPriebezna
        If ReportDay Is Nothing Then Return 0
        hHodnota = ReportDay.PocetPrihlasene.Vyber + ReportDay.PocetNeprihlasene.Vyber

        '---------------------------------------------------------------------------
        Return hHodnota
    End Function

    ''' <summary>
    ''' Count of invoice payments, registered plus unregistered; 0 when OK is False or no report is
    ''' available.
    ''' </summary>
    Public Function TotalZaDenPocetUhradaFaktury() As Integer
        If OK = False Then Return 0
        '---------------------------------------------------------------------------
        Dim hHodnota As Integer
        Dim ReportDay = UzavierkaPriebezna
        If ReportDay Is Nothing Then Return 0
        hHodnota = ReportDay.PocetPrihlasene.UhradaFaktury + ReportDay.PocetNeprihlasene.UhradaFaktury

        '---------------------------------------------------------------------------
        Return hHodnota
    End Function

#End Region

    ''' <summary>
    ''' Returns False without asking the device when OK is False or ID is Nothing or empty;
    ''' otherwise returns the result of GetTransactionStatus for that ID.
    ''' </summary>
    Public Function ParagonExistuje(ID As String) As Boolean
        If OK = False Then Return False
        '-------------------------------------------------------------------
        If String.IsNullOrEmpty(ID) Then Return False
        Return GetTransactionStatus(ID)
    End Function

    ''' <summary>
    ''' Starts a new receipt. Only one can exist at a time, so a receipt left from an earlier sale
    ''' must be cleared with ParagonZahodit first; ParagonUzatvorit does not clear it. The printer
    ''' and date checks run before any state changes, so a failure leaves no half-created receipt.
    ''' </summary>
    Public Function ParagonVytvorit() As Boolean
        '-- Poznamka: ParagonVytvorit
        Dim Print_stav As String = ""
        '-------------------------------------------------------------------
        If OK = False Then Return False
        If Paragon IsNot Nothing Then MBx("Už existuje objekt bločku (ParagonVytvorit)!", "", "") : Return False
        If TestTlaciarnePredTlacou() = False Then Return False
        If TestDatumJeRozdiel() = False Then Return False
        ' Refreshes the upcoming receipt numbers before the object is created, so the new receipt
        ' starts from the device's current numbering.
        NacitajBuduce_ParagonCislo_CisloDU()
        ' Each receipt gets its own ID from VratUnikatneID16.
        _Paragon = New Paragon(VratUnikatneID16)
        ' Resets the printed flag so a success from the previous receipt is not reported for this
        ' one.
        _Paragon_VytlacenyOK = False
        Return True
    End Function

    ''' <summary>
    ''' Drops the current receipt without any device call; always succeeds, even if no receipt
    ''' exists.
    ''' </summary>
    Public Function ParagonZahodit() As Boolean
        _Paragon = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Refreshes the upcoming receipt numbers. When OK is False it returns Nothing, which a Boolean
    ''' function turns into False.
    ''' </summary>
    Public Function ParagonCislaNacitat() As Boolean
        If OK = False Then Return Nothing
        NacitajBuduce_ParagonCislo_CisloDU()
        Return True
    End Function

#Region "ParagonPolozkaPridat"

    ''' <summary>
    ''' The public item methods below are thin wrappers that choose the item type and fill unused
    ''' arguments with empty strings, so all validation lives in the private overload.
    ''' </summary>
    Public Function ParagonPolozkaPridat(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Normalna)
    End Function

    Public Function ParagonPolozkaPridatZlava(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Zlava)
    End Function

    Public Function ParagonPolozkaPridatPrirazka(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Prirazka)
    End Function

    Public Function ParagonPolozkaPridatZapornaPolozka(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Zaporna)
    End Function

    Public Function ParagonPolozkaPridatStorno(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String, Referencia As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, Referencia, String.Empty, ePolozkaTyp.Storno)
    End Function

    ''' <summary>
    ''' Returnable packaging always uses the fixed VAT index "D", so callers do not pass a VAT
    ''' index.
    ''' </summary>
    Public Function ParagonPolozkaPridatVratnyObal(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, MJ As String, Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, "D"c, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.ObalVratenie)
    End Function

    Public Function ParagonPolozkaPridatOpravaPriBlokovani(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.OpravaPriBlokovani)
    End Function

    ''' <summary>
    ''' A note item carries only ID and name; quantity and price are 0, which the private overload
    ''' accepts because numeric checks are skipped for ePolozkaTyp.Poznamka.
    ''' </summary>
    Public Function ParagonPolozkaPridatPoznamka(ID As String, Nazov As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, 0, 0, "C"c, String.Empty, String.Empty, String.Empty, String.Empty, ePolozkaTyp.Poznamka)
    End Function

    ''' <summary>
    ''' Sold packaging uses the same fixed VAT index "D" as returned packaging.
    ''' </summary>
    Public Function ParagonPolozkaPridatPredajObal(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, MJ As String, Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, "D"c, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.ObalPredaj)
    End Function

    ''' <summary>
    ''' A coupon is always added with quantity 1 and its price as the unit price; the coupon number
    ''' travels in the separate pCisloKuponu argument and must not be empty.
    ''' </summary>
    Public Function ParagonPolozkaPridatKupon(ID As String, Nazov As String, CisloKuponu As String, Cena As Double, DPH As Char, Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, 1, Cena, DPH, String.Empty, Poznamka, String.Empty, CisloKuponu, ePolozkaTyp.Kupon)
    End Function

    ''' <summary>
    ''' A deposit is always added with quantity 1.
    ''' </summary>
    Public Function ParagonPolozkaPridatZaloha(ID As String, Nazov As String, Cena As Double, DPH As Char, Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, 1, Cena, DPH, String.Empty, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Zaloha)
    End Function

    ''' <summary>
    ''' Validates one item and adds it to the current receipt. Every failed check shows a message
    ''' through MBx and returns False without changing the receipt. Quantity and unit price are
    ''' converted to Decimal so the rounding checks below use exact decimal arithmetic. pID and
    ''' pNazov have Trim called on them directly, so they must not be Nothing.
    ''' </summary>
    Private Function ParagonPolozkaPridat(pID As String, pNazov As String, pMnozstvo As Double, pJednotkovaCena As Double, pDphIndex As Char, pMJ As String, pPoznamka As String, pReferencia As String, pCisloKuponu As String, pTyp As ePolozkaTyp) As Boolean
        '-- Poznamka: ParagonPolozkaPridat
        Dim Kod As String
        Dim Mnozstvo As Decimal = pMnozstvo
        Dim JednotkovaCena As Decimal = pJednotkovaCena
        '-------------------------------------------------------------------
        If (Me.Paragon Is Nothing) Then MBx("Neexistuje objekt bločku (ParagonPolozkaPridat)!", "", "") : Return False
        ' The trimmed ID is used only for the empty check; the untrimmed pID is what gets stored
        ' in the receipt.
        Kod = pID.Trim
        If (String.IsNullOrEmpty(Kod)) Then MBx("Chýba ID položky (ParagonPolozkaPridat)!", "", "") : Return False
        '--
        If (String.IsNullOrEmpty(pNazov.Trim)) Then MBx("Chýba názov položky (ParagonPolozkaPridat)!", "", "") : Return False
        ' Every numeric rule below is skipped for note items, which have no quantity or price.
        If (pTyp <> ePolozkaTyp.Poznamka AndAlso Mnozstvo <= 0) Then MBx("Množstvo nemôže byť nulové alebo záporne (ParagonPolozkaPridat)!", "", "") : Return False
        If (pTyp <> ePolozkaTyp.Poznamka AndAlso Mnozstvo > 999999) Then MBx("Množstvo nemôže byť väčšie ako 999 999 (ParagonPolozkaPridat)!", "", "") : Return False
        ' Rejects quantities with more than three decimal places by comparing the value with
        ' itself rounded to three places. Example: 1.2345 rounds to 1.235, the difference 0.0005
        ' is above zero, so it is rejected; 1.234 passes.
        If (pTyp <> ePolozkaTyp.Poznamka AndAlso Math.Abs(Mnozstvo - Math.Round(Mnozstvo, 3, MidpointRounding.AwayFromZero)) > 0) Then MBx("Množstvo nemôže byť na viac ako 3 desatinné miesta (ParagonPolozkaPridat)!", "", "") : Return False
        If (pTyp <> ePolozkaTyp.Poznamka AndAlso JednotkovaCena <= 0) Then MBx("Cena nemôže byť nulová alebo záporná (ParagonPolozkaPridat)!", "", "") : Return False
        If (pTyp <> ePolozkaTyp.Poznamka AndAlso JednotkovaCena > 999999) Then MBx("Cena nemôže byť väčšia ako 999 999 (ParagonPolozkaPridat)!", "", "") : Return False
        ' Limits the line total to 9 999 999 even though each factor may reach 999 999. Example:
        ' quantity 20 at 999 999 gives 19 999 980 and is rejected.
        If (pTyp <> ePolozkaTyp.Poznamka AndAlso Mnozstvo * JednotkovaCena > 9999999) Then MBx("Cena krát množstvo nemôže byť väčšia ako 9 999 999 (ParagonPolozkaPridat)!", "", "") : Return False
        ' Rejects lines whose total rounds to less than one cent. Example: 0.001 × 1.00 rounds to
        ' 0.00 and is rejected, while 0.005 × 1.00 rounds away from zero to 0.01 and passes.
        If (pTyp <> ePolozkaTyp.Poznamka AndAlso Math.Round((Mnozstvo * JednotkovaCena), 2, MidpointRounding.AwayFromZero) < 0.01D) Then MBx("Cena krát množstvo nemôže byť menšia ako 0,01 (ParagonPolozkaPridat)!", "", "") : Return False
        ' A cancellation item must name the item it refers to, and a coupon item must carry its
        ' coupon number.
        If (pTyp = ePolozkaTyp.Storno AndAlso String.IsNullOrEmpty(pReferencia)) Then MBx("Nie je nastavená referencia pre storno položku (ParagonPolozkaPridat)!", "", "") : Return False
        If (pTyp = ePolozkaTyp.Kupon AndAlso String.IsNullOrEmpty(pCisloKuponu)) Then MBx("Nie je nastavené číslo kupónu (ParagonPolozkaPridat)!", "", "") : Return False
        '--
        Me.Paragon.PolozkaPridat(pID, pNazov, Mnozstvo, JednotkovaCena, pDphIndex, pMJ, pPoznamka, pReferencia, pCisloKuponu, pTyp)
        Return True
    End Function

#End Region

    ''' <summary>
    ''' Short form for receipts without a QR payment: the QR ID is empty, the date is the default
    ''' DateTime and the amount is 0.
    ''' </summary>
    Public Function ParagonUzatvorit(Hlavicka As String, Pata As String, Predavac As String, ParagonCislo As Integer, ParagonDatum As DateTime) As Boolean
        Return ParagonUzatvorit(Hlavicka, Pata, Predavac, ParagonCislo, ParagonDatum, String.Empty, Nothing, 0)
    End Function

    ''' <summary>
    ''' Prints the current receipt. It needs a receipt with at least one item; the header, footer,
    ''' seller, number, date and QR data are copied onto it before printing.
    ''' </summary>
    Public Function ParagonUzatvorit(Hlavicka As String, Pata As String, Predavac As String, ParagonCislo As Integer, ParagonDatum As DateTime, QrKodTransakciaId As String, QrKodTransakciaDatum As DateTime, QrKodTransakciaSuma As Decimal) As Boolean
        '-- Poznamka: ParagonUzatvorit
        Dim TextTlace As String = String.Empty
        Dim TextTlaceCH As String = String.Empty
        Dim CisloDokladuPDP As Integer
        '-------------------------------------------------------------------
        If OK = False Then Return False
        If Paragon Is Nothing Then MBx("Neexistuje objekt bločku (ParagonUzatvorit)!", "", "") : Return False
        If Paragon.Polozky.Count = 0 Then MBx("Bloček neobsahuje žiadne položky (ParagonUzatvorit)!", "", "") : Return False
        Me.Paragon.Hlavicka = Hlavicka
        Me.Paragon.Pata = Pata
        Me.Paragon.Predavac = Predavac
        Me.Paragon.ParagonCislo = ParagonCislo
        Me.Paragon.ParagonDatum = ParagonDatum
        Me.Paragon.QrKodTransakciaId = QrKodTransakciaId
        Me.Paragon.QrKodTransakciaDatum = QrKodTransakciaDatum
        Me.Paragon.QrKodTransakciaSuma = QrKodTransakciaSuma

        ' Numbers are refreshed again right before printing, since other documents may have been
        ' printed since the receipt was created.
        NacitajBuduce_ParagonCislo_CisloDU()
        ' The drawer is opened before printing when the tenders on the receipt require it.
        If ZasuvkaMaSaOtvorit(Me.Paragon.Platidla.ZasuvkuOtvorit) Then
            Me.OpenDrawer(1)
        End If

        ' PrintFiscalReceipt fills the printed text, the text stored in _Paragon_BlokCHDU, and the
        ' document number from the device. The returned success flag is kept in
        ' _Paragon_VytlacenyOK for callers.
        _Paragon_VytlacenyOK = PrintFiscalReceipt(TextTlace, TextTlaceCH, CisloDokladuPDP)
        _Paragon_BlokCHDU = TextTlaceCH
        ' The device number replaces _Paragon_Cislo only when it is positive, so a print that
        ' returns no number keeps the earlier value.
        If CisloDokladuPDP > 0 Then
            _Paragon_Cislo = CisloDokladuPDP
        End If

        ' A text copy is saved to disk under today's date only when printing succeeded and
        ' ParagonUlozitTextovuKopiu is on.
        If Paragon_VytlacenyOK And ParagonUlozitTextovuKopiu = True Then
            UlozDokladNaDisk(TextTlace, DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Paragon)
        End If
        ' The near-end-of-paper warning is shown after printing and does not change the result.
        If TestPapierSkoroChyba() = True Then MBv(ChybaSkoroPapier, "", "")
        Return Paragon_VytlacenyOK
    End Function

    ''' <summary>
    ''' Short form without QR payment data: empty QR ID, default DateTime and amount 0.
    ''' </summary>
    Public Function ParagonUhradaFa(TextUhrady As String, Suma As Double, Poznamka As String) As Boolean
        Return ParagonUhradaFa(TextUhrady, Suma, Poznamka, String.Empty, Nothing, 0)
    End Function

    ''' <summary>
    ''' Prints a single invoice payment in one call. Training mode blocks it. A fresh _UhradaFaMulti
    ''' is created here and replaces any existing one without the "already exists" check used by
    ''' ParagonUhradaFaMultiVytvorit.
    ''' </summary>
    Public Function ParagonUhradaFa(TextUhrady As String, Suma As Double, Poznamka As String, QrKodTransakciaId As String, QrKodTransakciaDatum As DateTime, QrKodTransakciaSuma As Decimal) As Boolean
        '-- Poznamka: ParagonUhradaFa
        Dim Chyba As Boolean
        Dim TextTlace As String = String.Empty
        Dim TextTlaceCH As String = String.Empty
        Dim CisloDokladuPDP As Integer
        '-------------------------------------------------------------------
        If OK = False Then Return False
        If TestTlaciarnePredTlacou() = False Then Return False
        If TreningovyRezimZapnuty Then MBx("Je zapnutý tréningový režim, úhrada faktúry nie je možná!", "", "") : Return False

        NacitajBuduce_ParagonCislo_CisloDU()
        _UhradaFaMulti = New UhradaFaMulti(VratUnikatneID16, Me)
        _UhradaFaMulti.QrKodTransakciaId = QrKodTransakciaId
        _UhradaFaMulti.QrKodTransakciaDatum = QrKodTransakciaDatum
        _UhradaFaMulti.QrKodTransakciaSuma = QrKodTransakciaSuma

        ' The drawer decision reads the tenders of the object created just above.
        If ZasuvkaMaSaOtvorit(Me.UhradaFaMulti.Platidla.ZasuvkuOtvorit) Then
            Me.OpenDrawer(1)
        End If

        ' The value stored in Chyba is used as the success flag: the text copy is saved only when
        ' it is True, and it is returned as the result.
        Chyba = PrintSimpleInvoice(TextTlace, TextTlaceCH, CisloDokladuPDP, ParagonUhradaFa_ID, TextUhrady, Suma, Poznamka)

        ' The text and the device number are handled the same way as for a receipt: the number is
        ' taken only when positive.
        _Paragon_BlokCHDU = TextTlaceCH
        If CisloDokladuPDP > 0 Then
            _Paragon_Cislo = CisloDokladuPDP
        End If
        If Chyba And ParagonUlozitTextovuKopiu = True Then
            UlozDokladNaDisk(TextTlace, DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.UhradaFa)
        End If
        If TestPapierSkoroChyba() = True Then MBv(ChybaSkoroPapier, "", "")
        Return Chyba
    End Function

    ''' <summary>
    ''' Drops the current invoice-payment object without any device call; always succeeds.
    ''' </summary>
    Public Function ParagonUhradaFaMultiZahodit() As Boolean
        _UhradaFaMulti = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Starts a multi-item invoice payment. As with receipts, only one may exist, so
    ''' ParagonUhradaFaMultiZahodit must be called before starting another. Training mode blocks it.
    ''' </summary>
    Public Function ParagonUhradaFaMultiVytvorit() As Boolean
        '-- Poznamka: ParagonUhradaFaMultiVytvorit
        Dim Print_stav As String = ""
        '-------------------------------------------------------------------
        If (OK = False) Then Return False
        If (Me.UhradaFaMulti IsNot Nothing) Then MBx("Už existuje objekt úhrady faktúry (ParagonUhradaFaMultiVytvorit)!", "", "") : Return False
        If (TestTlaciarnePredTlacou() = False) Then Return False
        If (TestDatumJeRozdiel() = False) Then Return False
        If (TreningovyRezimZapnuty) Then MBx("Je zapnutý tréningový režim, úhrada faktúry nie je možná!", "", "") : Return False
        ' Print_stav is still the empty string at this point, so ResetPrinter runs on every call
        ' that reaches this check.
        If (Print_stav = "OK") Then
        Else
            ResetPrinter()
        End If

        NacitajBuduce_ParagonCislo_CisloDU()
        _UhradaFaMulti = New UhradaFaMulti(VratUnikatneID16, Me)
        Return True
    End Function

    ''' <summary>
    ''' Adds one line to the invoice payment. Unlike receipt items, only a zero price is rejected,
    ''' so negative amounts are accepted; the upper limit is 999 999. Text must not be Nothing
    ''' because Trim is called on it.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPolozkaPridat(Text As String, Cena As Decimal, Poznamka As String) As Boolean
        If (Me.UhradaFaMulti Is Nothing) Then MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMultiPolozkaPridat)!", "", "") : Return False
        If (String.IsNullOrEmpty(Text.Trim)) Then MBx("Chýba názov položky (ParagonUhradaFaMultiPolozkaPridat)!", "", "") : Return False
        If (Cena = 0) Then MBx("Cena nemôže byť nulová (ParagonUhradaFaMultiPolozkaPridat)!", "", "") : Return False
        If (Cena > 999999) Then MBx("Cena nemôže byť väčšia ako 999 999 (ParagonUhradaFaMultiPolozkaPridat)!", "", "") : Return False
        '--
        Me.UhradaFaMulti.PolozkaPridat(Text, Cena, Poznamka)
        Return True
    End Function

    ''' <summary>
    ''' Short form without QR payment data: empty QR ID, default DateTime and amount 0.
    ''' </summary>
    Public Function ParagonUhradaFaMultiUzatvorit(Hlavicka As String, Pata As String, Predavac As String) As Boolean
        Return ParagonUhradaFaMultiUzatvorit(Hlavicka, Pata, Predavac, String.Empty, Nothing, 0)
    End Function

    ''' <summary>
    ''' Prints the multi-item invoice payment built so far, which must have at least one line.
    ''' Header, footer, seller and QR data are copied onto it, the numbers are refreshed and the
    ''' drawer is opened if the tenders require it.
    ''' </summary>
    Public Function ParagonUhradaFaMultiUzatvorit(Hlavicka As String, Pata As String, Predavac As String, QrKodTransakciaId As String, QrKodTransakciaDatum As DateTime, QrKodTransakciaSuma As Decimal) As Boolean
        '-- Poznamka: ParagonUhradaFaMultiUzatvorit
        Dim Chyba As Boolean
        Dim TextTlace As String = String.Empty
        Dim TextTlaceCH As String = String.Empty
        Dim CisloDokladuPDP As Integer
        '-------------------------------------------------------------------
        If (OK = False) Then Return False
        If (Me.UhradaFaMulti Is Nothing) Then MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMultiUzatvorit)!", "", "") : Return False
        If (Me.UhradaFaMulti.PolozkyPocet = 0) Then MBx("Úhrada faktúry neobsahuje žiadne položky (ParagonUhradaFaMultiUzatvorit)!", "", "") : Return False

        Me.UhradaFaMulti.Hlavicka = Hlavicka
        Me.UhradaFaMulti.Pata = Pata
        Me.UhradaFaMulti.Predavac = Predavac
        Me.UhradaFaMulti.QrKodTransakciaId = QrKodTransakciaId
        Me.UhradaFaMulti.QrKodTransakciaDatum = QrKodTransakciaDatum
        Me.UhradaFaMulti.QrKodTransakciaSuma = QrKodTransakciaSuma

        NacitajBuduce_ParagonCislo_CisloDU()
        If ZasuvkaMaSaOtvorit(Me.UhradaFaMulti.Platidla.ZasuvkuOtvorit) Then
            Me.OpenDrawer(1)
        End If

        ' Only the first line's text and the object's SumaCelkom are passed to PrintInvoice. The
        ' returned flag is treated as success, as in ParagonUhradaFa.
        Chyba = PrintInvoice(TextTlace, TextTlaceCH, CisloDokladuPDP, Me.UhradaFaMulti.ID, Me.UhradaFaMulti.Obsah(0).Text, Me.UhradaFaMulti.SumaCelkom)

        ' The text and the device number are handled as for a receipt; a text copy is saved only
        ' on success with the option enabled.
        _Paragon_BlokCHDU = TextTlaceCH
        If CisloDokladuPDP > 0 Then
            _Paragon_Cislo = CisloDokladuPDP
        End If
        If (Chyba And ParagonUlozitTextovuKopiu) Then
            UlozDokladNaDisk(TextTlace, DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.UhradaFa)
        End If
        If (TestPapierSkoroChyba() = True) Then MBv(ChybaSkoroPapier, "", "")
        Return Chyba
    End Function

    ''' <summary>
    ''' Each tender method checks that an invoice payment exists and then returns the Platidla
    ''' result unchanged, so limits on amounts are enforced there.
    ''' </summary>
    Public Function ParagonUhradaFaMulti_PlatidlaPridatHotovost(Ciastka As Decimal) As Boolean
        If (Me.UhradaFaMulti Is Nothing) Then MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatHotovost)!", "", "") : Return False
        Return Me.UhradaFaMulti.Platidla.PridatHotovost(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatKarta(Ciastka As Decimal) As Boolean
        If (Me.UhradaFaMulti Is Nothing) Then MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatKarta)!", "", "") : Return False
        Return Me.UhradaFaMulti.Platidla.PridatKarta(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatGastroListok(Ciastka As Decimal) As Boolean
        If (Me.UhradaFaMulti Is Nothing) Then MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatGastroListok)!", "", "") : Return False
        Return Me.UhradaFaMulti.Platidla.PridatGastroListok(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatPoukazka(Ciastka As Decimal) As Boolean
        If (Me.UhradaFaMulti Is Nothing) Then MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatPoukazka)!", "", "") : Return False
        Return Me.UhradaFaMulti.Platidla.PridatPoukazka(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatKupon(Ciastka As Decimal) As Boolean
        If (Me.UhradaFaMulti Is Nothing) Then MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatKupon)!", "", "") : Return False
        Return Me.UhradaFaMulti.Platidla.PridatKupon(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatVydavok(Ciastka As Decimal) As Boolean
        If (Me.UhradaFaMulti Is Nothing) Then MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatVydavok)!", "", "") : Return False
        Return Me.UhradaFaMulti.Platidla.PridatVydavok(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatQrKod(Ciastka As Decimal) As Boolean
        If (Me.UhradaFaMulti Is Nothing) Then MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatQrKod)!", "", "") : Return False
        Return Me.UhradaFaMulti.Platidla.PridatQrKod(Ciastka)
    End Function

    ''' <summary>
    ''' Receipt tender methods follow the same pattern as the invoice-payment ones but work on the
    ''' current receipt; the tenders recorded here later decide in ParagonUzatvorit whether the
    ''' drawer opens.
    ''' </summary>
    Public Function Paragon_PlatidlaPridatHotovost(Ciastka As Decimal) As Boolean
        If (Me.Paragon Is Nothing) Then MBx("Neexistuje objekt bločku (ParagonPlatidloPridatHotovost)!", "", "") : Return False
        Return Me.Paragon.Platidla.PridatHotovost(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatKarta(Ciastka As Decimal) As Boolean
        If (Me.Paragon Is Nothing) Then MBx("Neexistuje objekt bločku (ParagonPlatidloPridatKarta)!", "", "") : Return False
        Return Me.Paragon.Platidla.PridatKarta(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatGastroListok(Ciastka As Decimal) As Boolean
        If (Me.Paragon Is Nothing) Then MBx("Neexistuje objekt bločku (ParagonPlatidloPridatGastroListok)!", "", "") : Return False
        Return Me.Paragon.Platidla.PridatGastroListok(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatPoukazka(Ciastka As Decimal) As Boolean
        If (Me.Paragon Is Nothing) Then MBx("Neexistuje objekt bločku (ParagonPlatidloPridatPoukazka)!", "", "") : Return False
        Return Me.Paragon.Platidla.PridatPoukazka(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatKupon(Ciastka As Decimal) As Boolean
        If (Me.Paragon Is Nothing) Then MBx("Neexistuje objekt bločku (ParagonPlatidloPridatKupon)!", "", "") : Return False
        Return Me.Paragon.Platidla.PridatKupon(Ciastka)
    End Function

    ''' <summary>
    ''' Adds the amount through PridatVydavok on the receipt's tenders and returns its result.
    ''' </summary>
    Public Function Paragon_PlatidlaPridatVydavok(Ciastka As Decimal) As Boolean
        If (Me.Paragon Is Nothing) Then MBx("Neexistuje objekt bločku (Paragon_PlatidlaPridatVydavok)!", "", "") : Return False
        Return Me.Paragon.Platidla.PridatVydavok(Ciastka)
    End Function

    ''' <summary>
    ''' Adds a QR-code payment amount to the receipt's tenders and returns the Platidla result.
    ''' </summary>
    Public Function Paragon_PlatidlaPridatQrKod(Ciastka As Decimal) As Boolean
        If (Me.Paragon Is Nothing) Then MBx("Neexistuje objekt bločku (ParagonPlatidloPridatQrKod)!", "", "") : Return False
        Return Me.Paragon.Platidla.PridatQrKod(Ciastka)
    End Function

End Class
End Namespace
