' Public operations of FM for a fiscal printer: dates, the customer display, the cash drawer,
' printer status, receipts, closing reports, the journal, training mode, VAT settings and the
' FiServ configuration. Most methods follow one pattern: return early if OK is false, take the
' device with Claim(False), run one or more lower-level calls, then Release(False) on every path
' after a successful Claim. A receipt goes through ParagonVytvorit, the ParagonPolozkaPridat*
' methods and ParagonUzatvorit, sharing _Paragon and _Paragon_VytlacenyOK. After a successful
' print, a copy is saved to disk using journal line counts taken before and after printing.
Imports System.IO
Namespace ElcomTcp
Partial Public Class FM

#Region "Funkcie: Všeobecné"
	''' <summary>
	''' Returns Nothing on any failure, which for a DateTime is its default value. Callers must test
	''' for that value, not for an exception.
	''' </summary>
	Function DatumCasVrat() As DateTime
		Dim DatumCasAktualny As DateTime
		If Not OK Then
			Return Nothing
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return Nothing
		ElseIf Not GetDate(eDatumTyp.Aktualny, DatumCasAktualny) Then
			Release(False)
			Return Nothing
		Else
			Release(False)
			' A successful call that still leaves the default value is treated the same as a
			' failure.
			If DatumCasAktualny = Nothing Then
				Return Nothing
			Else
				Return DatumCasAktualny
			End If
		End If
	End Function

	''' <summary>
	''' Expects exactly 14 digits, split 4-2-2-2-2-2 into an ISO-like "YYYY-MM-DDTHH:MM:SS" string
	''' before parsing. Any other length fails before the device is touched.
	''' </summary>
	Function DatumCasNastav(ByVal YYYYMMDDHHMMSS As String) As Boolean
		Dim RetVal As Boolean
		Dim NoweDatumCas As DateTime
		Dim RetStr As String
		Dim ReturnErr As Boolean = False
		If Not OK Then
			Return False
		ElseIf YYYYMMDDHHMMSS.Length <> 14 Then
			Return False
		Else
			RetStr = String.Format("{0}-{1}-{2}T{3}:{4}:{5}", YYYYMMDDHHMMSS.Substring(0, 4), YYYYMMDDHHMMSS.Substring(4, 2), YYYYMMDDHHMMSS.Substring(6, 2), YYYYMMDDHHMMSS.Substring(8, 2), YYYYMMDDHHMMSS.Substring(10, 2), YYYYMMDDHHMMSS.Substring(12, 2))
			Try
				' Impossible values, such as month 13 or minute 61, make Convert.ToDateTime throw.
				' That becomes a False return without claiming the device.
				NoweDatumCas = Convert.ToDateTime(RetStr)
			Catch ex As Exception
				ReturnErr = True
			End Try

			If ReturnErr Then
				Return False
			ElseIf Not Claim(False) Then
				MBx(ChybaClaim, "", "")
				Return False
			Else
				' The result of SetDate is kept so that Release can run before returning it.
				RetVal = SetDate(NoweDatumCas)
				Release(False)
				Return RetVal
			End If
		End If
	End Function

	''' <summary>
	''' Returns the start of the currently open business day, or Nothing (the default DateTime) when
	''' no day is open or the read fails.
	''' </summary>
	Function DatumCasObchodnyDenVrat() As DateTime
		Dim DatumCasObchodnyDen As DateTime
		If Not OK Then
			Return Nothing
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return Nothing
		ElseIf Not DayOpened() Then
			Release(False)
			Return Nothing
		ElseIf Not GetDate(eDatumTyp.ZaciatokObchodnehoDna, DatumCasObchodnyDen) Then
			Release(False)
			Return Nothing
		ElseIf DatumCasObchodnyDen = Nothing Then
			Release(False)
			Return Nothing
		Else
			Release(False)
			Return DatumCasObchodnyDen
		End If
	End Function
#End Region

#Region "Funkcie: LCD displej poprekážkový"
	''' <summary>
	''' Each row is forced to exactly LCDPocetZnakov characters, so the text fully overwrites the
	''' previous row contents.
	''' </summary>
	Function LCDText(ByVal Riadok1 As String, ByVal Riadok2 As String) As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		Else
			' If either row is blank after trimming, the whole display is cleared first. "Or"
			' evaluates both sides, so both arguments must be non-null.
			If Riadok1.Trim.Length = 0 Or Riadok2.Trim.Length = 0 Then
				ClearDisplayAllRows()
			End If
			' Pads with spaces, then cuts. With LCDPocetZnakov = 20, "Ahoj" becomes "Ahoj" plus 16
			' spaces, and a 25-character text loses its last 5 characters.
			Riadok1 = Left(Riadok1.PadRight(LCDPocetZnakov), LCDPocetZnakov)
			Riadok2 = Left(Riadok2.PadRight(LCDPocetZnakov), LCDPocetZnakov)
			RetVal = DisplayText(Riadok1, Riadok2)
			Release(False)
			Return RetVal
		End If
	End Function
	Function LCDDatumCas() As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		Else
			RetVal = DisplayDateTime()
			Release(False)
			Return RetVal
		End If
	End Function
	Function LCDTextVymazat() As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		Else
			RetVal = ClearDisplayAllRows()
			Release(False)
			Return RetVal
		End If
	End Function
	''' <summary>
	''' The drawer number is passed straight to OpenDrawer without a range check.
	''' </summary>
	Function ZasuvkaOtvorit(ByVal CisloZasuvky As Integer) As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		Else
			RetVal = OpenDrawer(CisloZasuvky)
			Release(False)
			Return RetVal
		End If
	End Function

	''' <summary>
	''' Records a cash deposit. The amount must be positive and is checked before the device is
	''' claimed, so a bad amount never touches the printer.
	''' </summary>
	Function ZasuvkaVklad(ByVal Suma As Double, ByVal Poznamka As String) As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Suma <= 0 Then
			MBx("Suma nemôže byť menšia alebo rovná nule (ZasuvkaVklad)!", "", "")
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		Else
			' Drawer 1 is opened before the receipt prints. Its result is ignored, so the method's
			' return value reflects only PrintCashInReceipt.
			OpenDrawer(1)
			RetVal = PrintCashInReceipt(Suma, Poznamka)
			Release(False)
			Return RetVal
		End If
	End Function
	''' <summary>
	''' Records a cash withdrawal as a non-fiscal text receipt built here, rather than through a
	''' dedicated device command as the deposit uses.
	''' </summary>
	Function ZasuvkaVyber(ByVal Suma As Double, ByVal Poznamka As String) As Boolean
		Dim RetVal As Boolean
		Dim Obsah As String = ""
		If Not OK Then
			Return False
		ElseIf Suma <= 0 Then
			MBx("Suma nemôže byť menšia alebo rovná nule (ZasuvkaVyber)!", "", "")
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		Else
			OpenDrawer(1)
			' "{0:0.00}" gives two decimals with the current culture's separator. For example,
			' Suma = 12.5 prints as 12.50 or 12,50 followed by " EUR".
			Obsah &= String.Format("Výber: {0:0.00} EUR{1}", Suma, vbNewLine)
			Obsah &= String.Format("{0}{1}", Poznamka, vbNewLine)
			' The timestamp line is day-month-year then hours:minutes, zero-padded, for example
			' 05-03-…  09:07. Now is read separately for each field, so the fields can straddle a
			' minute change.
			Obsah &= String.Format("{0:00}-{1:00}-{2:0000}  {3:00}:{4:00}", Now.Day, Now.Month, Now.Year, Now.Hour, Now.Minute)
			RetVal = PrintNonFiscalReceipt(Obsah, True)
			Release(False)
			Return RetVal
		End If
	End Function
#End Region

#Region "Funkcie: Tlačiareň"
	''' <summary>
	''' Unlike its neighbours, this method claims the device without checking OK first.
	''' </summary>
	Function Reset() As Boolean
		Dim RetVal As Boolean
		If Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		Else
			RetVal = ResetPrinter()
			Release(False)
			Return RetVal
		End If
	End Function
	''' <summary>
	''' Returns either the raw PrinterState value or one of the "Chyba - …" strings. Callers must
	''' tell the two apart by content.
	''' </summary>
	Function Stav() As String
		Dim RetVal As String = ""
		If Not OK Then
			Return "Chyba - !OK"
		ElseIf Not Claim(False) Then 'Ak nie je Claim
			MBx(ChybaClaim, "", "")
			Return "Chyba - Claim"

		ElseIf Not GetProperty("PrinterState", RetVal) Then 'Vráti stav tlačiarne
			Release(False)
			Return "Chyba - PrinterState"
		Else
			Release(False)
			Return RetVal
		End If
	End Function
	Function Beep() As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then 'Ak nie je Claim
			MBx(ChybaClaim, "", "")
			Return False
		Else
			RetVal = ImmediatelySound()
			Release(False)
			Return RetVal
		End If
	End Function
	''' <summary>
	''' Maps FiscalState to 1 (prefiscal), 2 (fiscal) or 3 (read-only). Failure to read, or any
	''' other value, yields 0.
	''' </summary>
	Function StavFM() As Integer
		Dim FiscalState As String = ""
		Dim RetVal As Integer = 0
		If Not OK Then
			Return 0
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return 0
		Else
			If GetProperty("FiscalState", FiscalState) Then
				Select Case FiscalState
					Case "FP_FS_PREFISCAL" : RetVal = 1
					Case "FP_FS_FISCAL" : RetVal = 2
					Case "FP_FS_READONLY" : RetVal = 3
				End Select
			End If
			Release(False)
			Return RetVal
		End If
	End Function
	''' <summary>
	''' Returns the RemainingFiscalMemory property as an integer, or 0 when the method is not OK,
	''' the claim fails or the property cannot be read.
	''' </summary>
	Function ZostavajuceDU() As Integer
		Dim RetStr As String = ""
		Dim RetVal As Integer = 0
		If Not OK Then
			Return 0
		ElseIf Not Claim(False) Then 'Ak nie je Claim
			MBx(ChybaClaim, "", "")
			Return 0
		Else
			If GetProperty("RemainingFiscalMemory", RetStr) Then
				' Convert.ToInt32 throws if the property text is not an integer. No handler is
				' present here.
				RetVal = Convert.ToInt32(RetStr)
			End If
			Release(False)
			Return RetVal
		End If
	End Function
#End Region

#Region "Funkcie: Paragóny"

	''' <summary>
	''' Starts a new receipt. Creation is refused while Paragon still holds an object:
	''' ParagonUzatvorit leaves it set, and only ParagonZahodit sets _Paragon to Nothing.
	''' </summary>
	Function ParagonVytvorit() As Boolean
		Dim ElcomVal As String = ""
		If Not OK Then
			Return False
		ElseIf Paragon IsNot Nothing Then
			MBx("Už existuje objekt bločku (ParagonVytvorit)!", "", "")
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		ElseIf Not TestDatumJeRozdiel() Then
			Release(False)
			Return False
		Else
			' When the printer reports a state other than FP_PS_MONITOR, it is reset so the new
			' receipt starts from that state. If the state cannot be read, no reset happens.
			If GetProperty("PrinterState", ElcomVal) Then 'Vráti stav tlačiarne
				If ElcomVal <> "FP_PS_MONITOR" Then
					ResetPrinter()
				End If
			End If
			' Reads the upcoming receipt and closure numbers while the device is still claimed.
			NacitajBuduce_ParagonCislo_CisloDU()
			Release(False)
			' The receipt object is built after Release and gets a fresh 16-character unique ID.
			' The printed flag is cleared so an earlier receipt's result cannot leak into this
			' one.
			_Paragon = New Paragon(VratUnikatneID16(), Me)
			_Paragon_VytlacenyOK = False
			Return True
		End If
	End Function

	''' <summary>
	''' Prints the current receipt as a fiscal document and returns _Paragon_VytlacenyOK. A receipt
	''' with zero items is rejected before claiming.
	''' </summary>
	Function ParagonUzatvorit(ByVal Hlavicka As String, ByVal Pata As String, ByVal Predavac As String, ByVal SumaPlatby As Double, ByVal SposobPlatby As String) As Boolean
		Dim Buffer As String
		Dim LastPaymentStatus As String = ""
		Dim KontrolaPocetBlockov_SystemPred As Integer = 0
		Dim KontrolaPocetBlockov_SystemPo As Integer = 0
		If Not OK Then
			Return False
		ElseIf Paragon Is Nothing Then
			MBx("Neexistuje objekt bločku (ParagonUzatvorit)!", "", "")
			Return False
		ElseIf Paragon.PolozkyPocet = 0 Then
			MBx("Bloček neobsahuje žiadne položky (ParagonUzatvorit)!", "", "")
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		Else

			' The numbers are read again right before printing, because Paragon_Cislo and
			' Paragon_CisloDU are used below to name the saved copy.
			NacitajBuduce_ParagonCislo_CisloDU()
			Buffer = Paragon.ParagonUzatvorit(Hlavicka, Pata, Predavac, SumaPlatby, SposobPlatby)

			' The four counters are emptied so values from a previous document never carry over.
			' They are filled only when a text copy is kept.
			UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred = ""
			UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo = ""
			UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred = ""
			UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo = ""
			If ParagonUlozitTextovuKopiu Then
				GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)
				GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred)
			End If
			' The day's receipt count before printing is the baseline for the transaction-status
			' check further down.
			KontrolaPocetBlockov_SystemPred = ZaDenPocetBlockov()
			OpenDrawer(1)
			' Design 3 leaves the printer's FormatProfile unchanged. Any other value is written as
			' the profile number before printing.
			If Paragon_Design <> 3 Then
				SetProperty("FormatProfile", Paragon_Design.ToString)
			End If
			_Paragon_VytlacenyOK = PrintFiscalReceipt(Buffer)
			' The disk copy and both journal snapshots are taken only after a successful print.
			' Their failures only show a message and do not change the returned result.
			If Paragon_VytlacenyOK And ParagonUlozitTextovuKopiu Then
				Paragon.UlozNaDisk(Paragon_CisloDU, Paragon_Cislo)
				GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)
				GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo)

				If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Text, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Paragon) Then
					MBx("Nie je možné uložiť textový žurnál na disk!", "", "")
				End If
				If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Binary, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Paragon) Then
					MBx("Nie je možné uložiť binárny žurnál na disk!", "", "")
				End If
			End If
			' The near-end-of-paper warning is shown whether or not printing succeeded.
			If TestPapierSkoroChyba() Then
				MBv(ChybaSkoroPapier, "", "")
			End If
			' Optional cross-check. When the transaction is not reported as FP_TS_DONE, printing
			' is counted as successful only if the day's receipt count grew by exactly one. For
			' example, 10 before and 11 after keeps True, while 10 and 10 turns it to False. A
			' failed status query skips the check.
			If Nastavenia.EnableGetTransactionStatus = 1 Then
				If GetTransactionStatus(Paragon_ID, LastPaymentStatus) Then
					If LastPaymentStatus <> "FP_TS_DONE" Then
						KontrolaPocetBlockov_SystemPo = ZaDenPocetBlockov()
						If KontrolaPocetBlockov_SystemPred <> KontrolaPocetBlockov_SystemPo - 1 Then
							_Paragon_VytlacenyOK = False
						End If
					End If
				End If
			End If

			Release(False)
			Return Paragon_VytlacenyOK
		End If
	End Function
	''' <summary>
	''' Drops the receipt object without touching the device, which allows ParagonVytvorit to
	''' succeed again. It always returns True.
	''' </summary>
	Function ParagonZahodit() As Boolean
		_Paragon = Nothing
		Return True
	End Function

	Function ParagonPolozkaPridat(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
		Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Normalna)
	End Function
	Function ParagonPolozkaPridatZlava(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
		Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Zlava)
	End Function
	Function ParagonPolozkaPridatPrirazka(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
		Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Prirazka)
	End Function
	Function ParagonPolozkaPridatZapornaPolozka(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
		Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Zaporna)
	End Function
	Function ParagonPolozkaPridatStorno(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
		Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Storno)
	End Function
	''' <summary>
	''' Returnable packaging is forced into VAT group "5". The shared validator also requires
	''' JeMoznyPredajVratneObaly for this type.
	''' </summary>
	Function ParagonPolozkaPridatVratnyObal(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal MJ As String, ByVal Poznamka As String) As Boolean
		Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, "5", MJ, Poznamka, ePolozkaTyp.VratnyObal)
	End Function
	Function ParagonPolozkaPridatOpravaPriBlokovani(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
		Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.OpravaPriBlokovani)
	End Function
	''' <summary>
	''' A note line carries only ID and name. Zero quantity and price pass because the validator
	''' skips the numeric checks for ePolozkaTyp.Poznamka.
	''' </summary>
	Function ParagonPolozkaPridatPoznamka(ByVal ID As String, ByVal Nazov As String) As Boolean
		Return ParagonPolozkaPridat(ID, Nazov, 0, 0, String.Empty, String.Empty, String.Empty, ePolozkaTyp.Poznamka)
	End Function
	''' <summary>
	''' Shared validator for all item kinds. Checks run in order, and the first failure shows its
	''' message and returns False. The device is never claimed, because items are only collected in
	''' the Paragon object until closing.
	''' </summary>
	Private Function ParagonPolozkaPridat(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String, ByVal Typ As ePolozkaTyp) As Boolean
		If Paragon Is Nothing Then
			MBx("Neexistuje objekt bločku (ParagonPolozkaPridat)!", "", "")
			Return False
		ElseIf String.IsNullOrEmpty(ID.Trim) Then
			MBx("Chýba ID položky (ParagonPolozkaPridat)!", "", "")
			Return False
		ElseIf String.IsNullOrEmpty(Nazov.Trim) Then
			MBx("Chýba názov položky (ParagonPolozkaPridat)!", "", "")
			Return False
		ElseIf Typ <> ePolozkaTyp.Poznamka AndAlso Mnozstvo <= 0 Then
			MBx("Množstvo nemôže byť nulové alebo záporne (ParagonPolozkaPridat)!", "", "")
			Return False
		ElseIf Typ <> ePolozkaTyp.Poznamka AndAlso Mnozstvo > 999999 Then
			MBx("Množstvo nemôže byť väčšie ako 999 999 (ParagonPolozkaPridat)!", "", "")
			Return False
		ElseIf Typ <> ePolozkaTyp.Poznamka AndAlso JednotkovaCena <= 0 Then
			MBx("Cena nemôže byť nulová alebo záporná (ParagonPolozkaPridat)!", "", "")
			Return False
		ElseIf Typ <> ePolozkaTyp.Poznamka AndAlso JednotkovaCena > 999999 Then
			MBx("Cena nemôže byť väčšia ako 999 999 (ParagonPolozkaPridat)!", "", "")
			Return False
		ElseIf Typ <> ePolozkaTyp.Poznamka AndAlso Mnozstvo * JednotkovaCena > 9999999 Then
			MBx("Cena krát množstvo nemôže byť väčšia ako 9 999 999 (ParagonPolozkaPridat)!", "", "")
			Return False
		ElseIf Typ <> ePolozkaTyp.Poznamka AndAlso Mnozstvo * JednotkovaCena < 0.01 Then
			MBx("Cena krát množstvo nemôže byť menšia ako 0,01 (ParagonPolozkaPridat)!", "", "")
			Return False
		ElseIf Typ = ePolozkaTyp.VratnyObal AndAlso Not JeMoznyPredajVratneObaly Then
			MBx("Nie je nastavená piata DPH skupina pre používanie vratných obalov (ParagonPolozkaPridat)!", "", "")
			Return False
		Else
			Paragon.PolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, Typ)
			Return True
		End If
	End Function

	''' <summary>
	''' Reprints a receipt from the printer's own journal. RetrieveRecBoundary finds its first and
	''' last journal lines, and that range is printed.
	''' </summary>
	Function DuplikatParagonJournal(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer) As Boolean
		Dim RetVal As Boolean
		Dim OD As String = "0"
		Dim DO_ As String = "0"
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		ElseIf Not RetrieveRecBoundary(Rok, Mesiac, Den, Cislo, OD, DO_) Then
			MBx("Nie je možné zistiť rozsah riadkov žurnálu (DuplikatParagonJournal)!", "", "")
			Release(False)
			Return False
		Else
			' OD and DO_ come back as strings and are converted here. Non-numeric values would
			' throw.
			RetVal = PrintJournalContent(Convert.ToInt32(OD), Convert.ToInt32(DO_))
			Release(False)
			Return RetVal
		End If
	End Function

	''' <summary>
	''' Reprints the saved text copy as a non-fiscal receipt. The file's existence is checked before
	''' the device is claimed.
	''' </summary>
	Function DuplikatParagon(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer) As Boolean
		Dim RetVal As Boolean
		' The path is CestaHDD + Printer\yyyy\MM\dd\nnnn.txt. For example, Mesiac 3, Den 7 and
		' Cislo 42 give …\03\07\0042.txt. CestaHDD must end with a separator for the concatenation
		' to form a valid path.
		Dim FI As New FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}.txt", CestaHDD, Rok, Mesiac, Den, Cislo))
		Dim Obsah As String = ""
		If Not OK Then
			Return False
		ElseIf Not FI.Exists Then
			MBx("Neexistuje súbor kópie bločku!", "Súbor: """ & FI.FullName & """.", "")
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		Else
			Obsah = Ostatne.FileToStr(FI.FullName)
			RetVal = PrintNonFiscalReceipt(Obsah, True)
			Release(False)
			Return RetVal
		End If
	End Function
	''' <summary>
	''' Same file as DuplikatParagon, but returns its text instead of printing it. No device is
	''' involved, and the result is an empty string when OK is false or the file is missing.
	''' </summary>
	Function DuplikatParagonObsahSuboru(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer) As String
		Dim RetVal As String = String.Empty
		Dim FI As New FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}.txt", CestaHDD, Rok, Mesiac, Den, Cislo))
		If Not OK Then
			Return RetVal
		ElseIf Not FI.Exists Then
			MBx("Neexistuje súbor kópie bločku!", "Súbor: """ & FI.FullName & """.", "")
			Return RetVal
		Else
			RetVal = Ostatne.FileToStr(FI.FullName)
			Return RetVal
		End If
	End Function

	Public Function DuplikatDennaUzavierka(ByVal Rok As Integer, ByVal Cislo As Integer) As Boolean
		Dim RetVal As Boolean
		' Daily-closure copies live one level up, per year only, as DU_nnnn.txt. For example,
		' Cislo 7 gives DU_0007.txt.
		Dim FI As New FileInfo(String.Format("{0}Printer\{1:0000}\DU_{2:0000}.txt", CestaHDD, Rok, Cislo))
		Dim Obsah As String = ""
		If Not OK Then
			Return False
		ElseIf Not FI.Exists Then
			MBx("Neexistuje súbor kópie dennej uzávierky!", "Súbor: """ & FI.FullName & """.", "")
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		Else
			Obsah = Ostatne.FileToStr(FI.FullName)
			RetVal = PrintNonFiscalReceipt(Obsah, True)
			Release(False)
			Return RetVal
		End If
	End Function
#End Region

#Region "Funkcie: Uzávierky"
	''' <summary>
	''' Prints an "X" report, which leaves the business day open and saves nothing to disk.
	''' </summary>
	Function UzavierkaDennaPriebezna(ByVal Poznamka As String) As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		Else
			NacitajBuduce_ParagonCislo_CisloDU()
			RetVal = PrintXZReport("X", Poznamka)
			Release(False)
			Return RetVal
		End If
	End Function
	''' <summary>
	''' Prints the "Z" daily closure. It requires an open day and an acceptable clock, then unblocks
	''' selling and saves a text copy.
	''' </summary>
	Function UzavierkaDenna(ByVal Poznamka As String) As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		ElseIf Not DayOpened() Then
			MBv(String.Format("{0} neobsahuje žiadne bločky, denná uzávierka nie je potrebná!", Nazov), "", "")
			Release(False)
			Return False
		ElseIf JeKontrolaDatumovChyba(eKontrolaDatumov.JePosunutyDatum) Then
			MBx("Aktuálny dátum je menší ako dátum otvoreného obchodného dňa!", "Je potrebné opraviť aktuálny dátum.", "")
			Release(False)
			Return False
		Else

			' Only the text journal is bracketed here, unlike receipts, which also bracket the
			' binary journal.
			If ParagonUlozitTextovuKopiu Then
				GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)
			End If
			NacitajBuduce_ParagonCislo_CisloDU()
			RetVal = PrintXZReport("Z", Poznamka)
			If RetVal Then
				' A successful Z report re-enables selling and clears the CSV data. A failed one
				' changes neither.
				_JeMoznyPredaj = True
				CSVVymaz()
				If ParagonUlozitTextovuKopiu Then
					GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)

					If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Text, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.DennaUzavierka) Then
						MBv("Nie je možné uložiť textovú kópiu dokladu na disk!", "", "")
					End If
				End If
			End If
			Release(False)
			Return RetVal
		End If
	End Function

	''' <summary>
	''' Both bounds are set to midnight of their day and parsed before claiming, so an impossible
	''' date returns False without touching the printer.
	''' </summary>
	Function UzavierkaIntervalova(ByVal RokOd As Integer, ByVal MesiacOd As Integer, ByVal DenOd As Integer, ByVal RokDo As Integer, ByVal MesiacDo As Integer, ByVal DenDo As Integer, ByVal Podrobna As Boolean, ByVal Poznamka As String) As Boolean
		Dim ElcomOd As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", RokOd, MesiacOd, DenOd)
		Dim ElcomDo As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", RokDo, MesiacDo, DenDo)
		Dim DatumZaciatokObchodnehoDna As DateTime
		Dim DatumZaciatokObchodnehoDnaKoniec As DateTime
		Dim ReturnErr As Boolean = False
		If Not OK Then
			Return False
		Else
			Try
				DatumZaciatokObchodnehoDna = Convert.ToDateTime(ElcomOd)
				DatumZaciatokObchodnehoDnaKoniec = Convert.ToDateTime(ElcomDo)
			Catch ex As Exception
				ReturnErr = True
			End Try

			If ReturnErr Then
				Return False
			ElseIf Not Claim(False) Then
				MBx(ChybaClaim, "", "")
				Return False
			ElseIf Not TestTlaciarnePredTlacou() Then
				Release(False)
				Return False
			Else
				Dim RetVal As Boolean = PrintReport(DatumZaciatokObchodnehoDna, DatumZaciatokObchodnehoDnaKoniec, Podrobna, Poznamka)
				Release(False)
				Return RetVal
			End If
		End If
	End Function

	''' <summary>
	''' Covers one whole month in summary form by delegating to UzavierkaIntervalova, which also
	''' performs the OK and claim checks.
	''' </summary>
	Function UzavierkaMesacna(ByVal Rok As Integer, ByVal Obdobie As Integer, ByVal Poznamka As String) As Boolean
		Dim ElcomOd As String = String.Format("{0:0000}-{1:00}-01T00:00:00", Rok, Obdobie)
		Dim DatumZaciatokObchodnehoDna As DateTime
		Dim DatumZaciatokObchodnehoDnaKoniec As DateTime
		Dim ReturnErr As Boolean = False
		Try
			DatumZaciatokObchodnehoDna = Convert.ToDateTime(ElcomOd)
		Catch ex As Exception
			ReturnErr = True
		End Try

		If ReturnErr Then
			Return False
		Else
			' The last day is the 1st of the next month minus one day. For example, Obdobie 2 in a
			' leap year gives 29, and Obdobie 12 rolls into January and gives 31.
			DatumZaciatokObchodnehoDnaKoniec = DatumZaciatokObchodnehoDna.AddMonths(1)
			DatumZaciatokObchodnehoDnaKoniec = DatumZaciatokObchodnehoDnaKoniec.AddDays(-1)
			Return UzavierkaIntervalova(Rok, Obdobie, 1, Rok, Obdobie, DatumZaciatokObchodnehoDnaKoniec.Day, False, Poznamka)
		End If
	End Function
	''' <summary>
	''' Prints arbitrary text as a non-fiscal receipt.
	''' </summary>
	Function PriamaTlac(ByVal Text As String) As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf Not TestTlaciarnePredTlacou() Then
			Release(False)
			Return False
		Else
			RetVal = PrintNonFiscalReceipt(Text, True)
			Release(False)
			Return RetVal
		End If
	End Function

#End Region

#Region "Funkcie: Žurnál"
	''' <summary>
	''' Returns the used share of the text journal in percent. Both properties are read while the
	''' device is claimed, and the maths runs after Release.
	''' </summary>
	Function JournalTextObsadenaPamat() As Double
		Dim Velkost As String = ""
		Dim VolnyPriestor As String = ""
		Dim RetVal As Boolean
		Dim RetVal1 As Integer
		Dim RetVal2 As Integer
		Dim Vysledok As Double = 0
		If Not OK Then
			Return 0
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return 0
		Else
			RetVal = GetProperty("TJSize", Velkost)
			' And (not AndAlso) runs the second read even if the first fails. A failure of either
			' read leaves the result 0.
			RetVal = RetVal And GetProperty("TJFreeSpace", VolnyPriestor)
			Release(False)
			If RetVal Then
				RetVal1 = Convert.ToInt32(Velkost)
				RetVal2 = Convert.ToInt32(VolnyPriestor)
				' (size − free) / size × 100, rounded to 2 places. For example, size 1000 and free
				' 250 give 75.
				Vysledok = Ostatne.Round(((RetVal1 - RetVal2) / RetVal1) * 100, 2)
			End If
			Return Vysledok
		End If
	End Function
	''' <summary>
	''' Same calculation as the text journal, using the BJSize and BJFreeSpace properties.
	''' </summary>
	Function JournalBinaryObsadenaPamat() As Double
		Dim Velkost As String = ""
		Dim VolnyPriestor As String = ""
		Dim RetVal As Boolean
		Dim RetVal1 As Integer
		Dim RetVal2 As Integer
		Dim Vysledok As Double = 0
		If Not OK Then
			Return 0
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return 0
		Else
			RetVal = GetProperty("BJSize", Velkost)
			RetVal = RetVal And GetProperty("BJFreeSpace", VolnyPriestor)
			Release(False)
			If RetVal Then
				RetVal1 = Convert.ToInt32(Velkost)
				RetVal2 = Convert.ToInt32(VolnyPriestor)
				Vysledok = Ostatne.Round(((RetVal1 - RetVal2) / RetVal1) * 100, 2)
			End If
			Return Vysledok
		End If
	End Function
	''' <summary>
	''' Each journal is cleared only after its own export succeeded. The two journals are handled
	''' independently, so one can be cleared while the other is not. The result is True only if all
	''' four steps succeeded.
	''' </summary>
	Function JournalExportClear() As Boolean
		Dim RetVal1 As Boolean = False
		Dim RetVal2 As Boolean = False
		Dim Exp1 As Boolean = False
		Dim Exp2 As Boolean = False
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		Else
			Exp1 = ExportJournal(eZurnalTyp.Text)
			If Exp1 Then
				RetVal1 = ClearJournal(eZurnalTyp.Text)
			End If

			Exp2 = ExportJournal(eZurnalTyp.Binary)
			If Exp2 Then
				RetVal2 = ClearJournal(eZurnalTyp.Binary)
			End If

			Release(False)
			Return Exp1 And Exp2 And RetVal1 And RetVal2
		End If
	End Function
#End Region

#Region "Funkcie: Tréningový režim"
	''' <summary>
	''' The TreningovyRezimZapnuty flag is set to the requested state before the device call, and it
	''' is not reverted if BeginTraining or EndTraining fails.
	''' </summary>
	Function TreningovyRezim(ByVal Zapnut As Boolean) As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		Else
			TreningovyRezimZapnuty = Zapnut
			If Zapnut Then
				RetVal = BeginTraining()
			Else
				RetVal = EndTraining()
			End If
			Release(False)
			Return RetVal
		End If
	End Function
#End Region

#Region "Funkcie: COM/TCP"
	''' <summary>
	''' Rewrites the FiServ configuration file from the FiServ_Config resource, filling format
	''' arguments 0, 1 and 2 with Com, Tcp and Typ. No device claim is involved.
	''' </summary>
	Function FiServUlozNastavenie(ByVal Com As Integer, ByVal Tcp As Integer, ByVal Typ As String) As Boolean
		Dim FI As New FileInfo(IO.Path.Combine(Ostatne.VratProgramFilesX86Adresar(), "ObneDor\EFox\FiServ\FiServ.exe.config"))
		If Not FI.Exists Then
			MBx(String.Format("Nie je možné nájsť súbor: ""{0}""!", FI.FullName), "Ovládač pravdepodobne nie je štandardne nainštalovaný, je potrebné súbor ""FiServ.exe.config"" nájsť a upraviť manuálne.", "")
			Return False
		Else
			' A running FiServ only triggers a warning. The file is still written, and both
			' programs must be restarted for the change to apply.
			If FiServJeSpusteny() Then
				MBv("Program ""FiServ.exe"" je spustený!", "Pre aplikovanie zmien COM, TCP portov a typu tlačiarne je potrebný reštart tohto programu a aj FiServ.", "")
			End If
			Return Ostatne.StrToFile(String.Format(My.Resources.FiServ_Config, Com, Tcp, Typ), FI.FullName, False)
		End If

	End Function
#End Region

#Region "Funkcie: Sadzba DPH"
	''' <summary>
	''' VAT rates can only change while no business day is open, so a daily closure must run first.
	''' </summary>
	Function DPH_Nastavit(ByVal Dan_A As Double, ByVal Dan_B As Double, ByVal Dan_C As Double) As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		ElseIf DayOpened() Then
			MBv("Pred zmenou výšky DPH hladín je potrebné spustiť dennú uzávierku!", "", "")
			Release(False)
			Return False
		Else
			RetVal = SetVatTable(Dan_A, Dan_B, Dan_C)
			Release(False)
			Return RetVal
		End If
	End Function
#End Region

#Region "Funkcie: Platca DPH"
	''' <summary>
	''' Returns False without a message when the protocol number is below constProtokol_PlatcaDane.
	''' Otherwise it writes VatSummaryPrinting as "1" or "0".
	''' </summary>
	Function PlatcaDaneNastavit(ByVal Zapnut As Boolean) As Boolean
		Dim RetVal As Boolean
		If Not OK Then
			Return False
		ElseIf ProtokolNum < constProtokol_PlatcaDane Then
			Return False
		ElseIf Not Claim(False) Then
			MBx(ChybaClaim, "", "")
			Return False
		Else
			If Zapnut Then
				RetVal = SetProperty("VatSummaryPrinting", "1")
			Else
				RetVal = SetProperty("VatSummaryPrinting", "0")
			End If
			Release(False)
			Return RetVal
		End If
	End Function
#End Region

End Class
End Namespace
