' Drives a fiscal cash register through the shared Client object: it prints or shows receipt
' copies, runs daily, interim, interval and monthly closings, exports and clears the journal,
' records cash deposits and withdrawals, changes VAT rates and the quantity format, and checks the
' day's CSV files for consistency. Most public methods first pass the OK gate, then
' TestTlaciarnePredTlacou when something will be printed. They then build a parameter object, call
' Client inside a Try that keeps only the exception message, and report failures through MBx and
' warnings through MBv. Methods that issue a document call NacitajBuduce_ParagonCislo_CisloDU
' first, so that Paragon_Cislo and Paragon_CisloDU hold current numbers when UlozDokladNaDisk
' files the HTML copy afterwards.
#Const DEBUG = True

Imports System.Windows.Forms
Imports System.Globalization
Imports System.IO
Imports TaxisDrvAPI
Imports System.Linq


Namespace KasoTaxIS

''' <summary>
''' Class Taxis (pokladnica Datecs).
''' </summary>
Partial Public Class FM

#Region "Definicia udajov pokladnice"
#End Region


#Region "Duplikaty"
	''' <summary>
	''' Tlač kópie dokladu.
	''' </summary>
    Public Function DuplikatParagon(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
		' Asks the client to print the copy and returns True only when the returned status has
		' ErrorCode 0. A warning code alone shows a message but does not fail the call. The Den
		' argument is not passed to the client; the copy is located by year, month and document
		' number.
		Dim Status As TaxisDrvAPIKopiaStatus = Nothing
        Dim KopiaCmd As TaxisDrvAPIKopiaPars
        Dim ChybovaHlaska As String = String.Empty

        If Not OK Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False


        KopiaCmd = New TaxisDrvAPIKopiaPars
        KopiaCmd.CisloDokladu = Cislo
        KopiaCmd.Mesiac = Mesiac
        KopiaCmd.Rok = Rok
        KopiaCmd.TlacVystup = TlacVystup.Tlaciaren
        ' A thrown exception is turned into its message text, so the failure branch below depends
        ' on that message being non-empty. An exception with an empty message falls through to the
        ' Status Is Nothing check.
        Try
            Status = Client.KopiaDokladu(KopiaCmd)
        Catch ex As Exception
            ChybovaHlaska = ex.Message
        End Try
        If Not String.IsNullOrEmpty(ChybovaHlaska) Then
            MBx("Tlač kópie zlyhala!", String.Format("Chyba: {0}.", ChybovaHlaska), "")
            Return False
        End If
        If Status Is Nothing Then
            MBx("Tlač kópie zlyhala!", "Status Is Nothing.", "")
            Return False
        End If
        ' Warnings are shown before errors, so a status that carries both produces two messages.
        If Status.WarningCode <> 0 Then
            MBv("Tlač kópie hlási varovanie!", String.Format("WarningCode: {0}, Message: {1}", Status.WarningCode, Status.Message), "")
        End If

        If Status.ErrorCode <> 0 Then
            MBx("Tlač kópie zlyhala!", String.Format("ErrorCode: {0}, Message: {1}", Status.ErrorCode, Status.Message), "")
        End If

        Return Status.ErrorCode = 0
    End Function

	''' <summary>
	''' Vráti obsah textového súboru kópie dokladu.
	''' </summary>
	Public Function DuplikatParagonObsahSuboru(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As String
		' Same request as DuplikatParagon, but with TlacVystup.Subor so the copy comes back as
		' HTML instead of being printed, which is why no printer test is made. An empty string is
		' the failure signal that DuplikatParagonZobrazit relies on.
		Dim Obsah As String = String.Empty
		Dim Status As TaxisDrvAPIKopiaStatus = Nothing
		Dim KopiaCmd As TaxisDrvAPIKopiaPars
		Dim ChybovaHlaska As String = String.Empty

		If Not OK Then Return String.Empty


		KopiaCmd = New TaxisDrvAPIKopiaPars
		KopiaCmd.CisloDokladu = Cislo
		KopiaCmd.Mesiac = Mesiac
		KopiaCmd.Rok = Rok
		KopiaCmd.TlacVystup = TlacVystup.Subor
		Try
			Status = Client.KopiaDokladu(KopiaCmd)
			' Reading HTML inside the Try means a Nothing status raises an exception here and is
			' caught. The later Status Is Nothing branch is therefore reached only when that
			' exception's message is empty.
			Obsah = Status.HTML
		Catch ex As Exception
			ChybovaHlaska = ex.Message
		End Try
		If Not String.IsNullOrEmpty(ChybovaHlaska) Then
			MBx("Zobrazenie kópie zlyhalo!", String.Format("Chyba: {0}.", ChybovaHlaska), "")
			Return String.Empty
		End If
		If Status Is Nothing Then
			MBx("Zobrazenie kópie zlyhalo!", "Status Is Nothing.", "")
			Return String.Empty
		End If
		If Status.WarningCode <> 0 Then
			MBv("Zobrazenie kópie hlási varovanie!", String.Format("WarningCode: {0}, Message: {1}", Status.WarningCode, Status.Message), "")
		End If

		' A non-zero ErrorCode is reported, but the method still returns whatever HTML was read.
		If Status.ErrorCode <> 0 Then
			MBx("Zobrazenie kópie zlyhalo!", String.Format("ErrorCode: {0}, Message: {1}", Status.ErrorCode, Status.Message), "")
		End If

		Return Obsah
	End Function
    ''' <summary>
    ''' Zobraziť kópiu dokladu.
    ''' </summary>
    Public Function DuplikatParagonZobrazit(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        Dim Obsah As String

        ' The window is opened only when DuplikatParagonObsahSuboru returned text, so every
        ' failure path there ends with False here and no dialog.
        Obsah = DuplikatParagonObsahSuboru(Rok, Mesiac, Den, Cislo)
        If String.IsNullOrEmpty(Obsah) Then Return False
        Dim Okno As New ZobrazovacHTML(Obsah)
        Okno.ShowDialog()
        Return True
    End Function
	''' <summary>
	''' Žurnál nie je možné vytlačiť!
	''' </summary>
	Public Function DuplikatParagonJournal(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        ' Both bounds start as "0" and are handed to RetrieveRecBoundary, whose result only
        ' decides between False with a message and True.
        Dim IndexOd As String = "0"
        Dim IndexDo As String = "0"

        If Not OK Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False

        If Not RetrieveRecBoundary(Rok, Mesiac, Den, Cislo, IndexOd, IndexDo) Then
            MBx("Nie je možné zistiť rozsah riadkov žurnálu (DuplikatParagonJournal)!", "", "")
            Return False
        End If

        Return True
    End Function

	''' <summary>
	''' Kopia uzávierky - prebieha v rámci vytlačenia uzávierky - nemá osobitný príkaz - nie je tlačený osobitný doklad!
	''' </summary>
	Public Function DuplikatDennaUzavierka(Rok As Integer, Cislo As Integer) As Boolean
		' Delegates to the display method, so this method's result is the result of looking up the
		' stored HTML file.
		Return DuplikatDennaUzavierkaZobrazit(Rok, Cislo)
	End Function

    ''' <summary>
    ''' Zobraziť kópiu dennej uzávierky.
    ''' </summary>
    Public Function DuplikatDennaUzavierkaZobrazit(Rok As Integer, Cislo As Integer) As Boolean
        ' CestaHDD is joined by plain formatting, not Path.Combine, so it must already end with a
        ' separator. Rok 5 and Cislo 42 give "Printer\0005\DU_0042.html" under that folder. The
        ' FileInfo is built before the OK gate, but it is not used unless that gate passes.
        Dim Subor As New IO.FileInfo(String.Format("{0}Printer\{1:0000}\DU_{2:0000}.html", CestaHDD, Rok, Cislo))

        If Not OK Then Return False
        ' A missing file fails with a message that shows the full expected path, which helps find
        ' a wrong CestaHDD.
        If Not Subor.Exists Then
            MBx("Neexistuje súbor kópie dennej uzávierky!", String.Format("Súbor: ""{0}"".", Subor.FullName), "")
            Return False
        End If

        Dim Okno As New ZobrazovacHTML(Subor)
        Okno.ShowDialog()
        Return True
    End Function

#End Region


#Region "Uzávierky"
    ''' <summary>
	''' Vykoná Uzávierku dennú.
	''' </summary>
    Public Function UzavierkaDenna(Poznamka As String) As Boolean
        ' The Z closing runs only after four gates pass in this order: OK, the printer test, an
        ' open business day, and a current date not earlier than the open day. Each failing gate
        ' returns False without printing.
        Dim Status As Boolean
        Dim HTML As String = String.Empty


        If Not OK Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False

        ' When no business day is open there is nothing to close, so the user is told and False is
        ' returned, not True.
        If Not DayOpened() Then
            MBv(String.Format("{0} neobsahuje žiadne bločky, denná uzávierka nie je potrebná!", Me.Nazov), "", "")
            Return False
        End If

        If JeKontrolaDatumovChyba(eKontrolaDatumov.JePosunutyDatum) Then
            MBx("Aktuálny dátum je menší ako dátum otvoreného obchodného dňa!", "Je potrebné opraviť aktuálny dátum.", "")
            Return False
        End If

        'Uloženie aktuálneho čísla dokladu
        NacitajBuduce_ParagonCislo_CisloDU()

        ' The "Z" argument selects the closing report. HTML is passed in and, on success, is what
        ' gets saved as the text copy.
        Status = PrintXZReport(HTML, "Z", Poznamka)


        If Status Then
            ' The counter steps run only after a successful report. ZapisBuduce_CisloDU stores the
            ' next closing number, the numbers are reloaded, and the day's CSV data are cleared.
            _JeMoznyPredaj = True
            'Uloženie nasledujúceho čísla dokladu
            ZapisBuduce_CisloDU()


            NacitajBuduce_ParagonCislo_CisloDU()
            CSVVymaz()

            ' Paragon_CisloDU was reloaded after ZapisBuduce_CisloDU, so one is subtracted to file
            ' this copy under the closing number just printed.
            If ParagonUlozitTextovuKopiu Then UlozDokladNaDisk(HTML, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU - 1, eDokladTyp.DennaUzavierka)
        End If
        Return Status
    End Function

	''' <summary>
	''' Neuzavrie smenu. Len vytlaci priebezne udaje - X report.
	''' </summary>
    Public Function UzavierkaDennaPriebezna(Poznamka As String) As Boolean
        Dim Status As Boolean
        Dim HTML As String = String.Empty

        If Not OK Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False

        'Uloženie aktuálneho čísla dokladu
        NacitajBuduce_ParagonCislo_CisloDU()

        ' The "X" report prints running totals without closing. No open-day or date check is made,
        ' and no counters are written or CSV data cleared.
        Status = PrintXZReport(HTML, "X", Poznamka)

        Return Status
    End Function

	''' <summary>
	''' Vykoná mesačnú uzávierku zadaného obdobia.
	''' </summary>
	Public Function UzavierkaMesacna(Rok As Integer, Obdobie As Integer, Poznamka As String) As Boolean
		' The text is an ISO-style first-of-month timestamp. A month outside 1 to 12, for example
		' 13, fails to convert and makes the method return False.
		Dim TextDatum As String = String.Format("{0:0000}-{1:00}-01T00:00:00", Rok, Obdobie)
		Dim Datum As Date
		Dim Chybny As Boolean = False

		Try
			Datum = Convert.ToDateTime(TextDatum)
		Catch ex As Exception
			Chybny = True
		End Try

		' The last day comes from the first of the next month minus one day; for month 4 that is
		' 30. The interval is passed with Podrobna False.
		If Chybny Then Return False

		'Posledný deň mesiaca: prvý deň nasledujúceho mesiaca mínus jeden deň
		Return UzavierkaIntervalova(Rok, Obdobie, 1, Rok, Obdobie, Datum.AddMonths(1).AddDays(-1).Day, False, Poznamka)
	End Function

	''' <summary>
	''' Vykoná Uzávierku intervalovú.
	''' </summary>
    Public Function UzavierkaIntervalova(RokOd As Integer, MesiacOd As Integer, DenOd As Integer, RokDo As Integer, MesiacDo As Integer, DenDo As Integer, Podrobna As Boolean, Poznamka As String) As Boolean
        Dim TextDatumOd As String
        Dim TextDatumDo As String
        Dim DatumOd, DatumDo As Date
        Dim Chybny As Boolean = False

        If Not OK Then Return False


        ' Both dates are formatted to fixed-width ISO text and parsed before the printer is
        ' tested. An impossible date, such as day 31 in month 4, returns False without any message
        ' and without touching the printer.
        TextDatumOd = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", RokOd, MesiacOd, DenOd)
        TextDatumDo = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", RokDo, MesiacDo, DenDo)

        Try
            DatumOd = Convert.ToDateTime(TextDatumOd)
            DatumDo = Convert.ToDateTime(TextDatumDo)
        Catch ex As Exception
            Chybny = True
        End Try

        If Chybny Then Return False

        ' PrintIUReport receives the parsed dates, so invalid day, month or year values never
        ' reach it.
        If Not TestTlaciarnePredTlacou() Then Return False

        Return PrintIUReport(DatumOd, DatumDo, Podrobna, Poznamka)
    End Function

	''' <summary>
	''' Vykoná Uzávierku intervalovú.
	''' </summary>
	Public Function UzavierkaIntervalovaSubor(RokOd As Integer, MesiacOd As Integer, DenOd As Integer, RokDo As Integer, MesiacDo As Integer, DenDo As Integer, AjVytlacit As Boolean, ByRef Obsah As String, ByRef Subor As FileInfo) As Boolean
		' Both ByRef outputs are reset before returning, so callers never keep values from an
		' earlier call.
		Obsah = String.Empty
		Subor = Nothing

		Return True
	End Function

#End Region


#Region "Journal"
    Public Function JournalExportClear() As Boolean
		' Each status starts False, so a step that never runs counts as a failure in the combined
		' result.
		Dim ExportTextStatus As Boolean = False
		Dim ExportBinaryStatus As Boolean = False
		Dim ClearTextStatus As Boolean = False
		Dim ClearBinaryStatus As Boolean = False

		If Not OK Then Return False

        ' A journal is cleared only after its own export succeeded, so a failed export leaves that
        ' journal's data in place. The binary export still runs when the text export failed.
        ExportTextStatus = ExportJournal(eZurnalTyp.Text)
        If ExportTextStatus Then ClearTextStatus = ClearJournal(eZurnalTyp.Text)

        ExportBinaryStatus = ExportJournal(eZurnalTyp.Binary)
        If ExportBinaryStatus Then ClearBinaryStatus = ClearJournal(eZurnalTyp.Binary)

        ' Non-short-circuit And over four flags: True only when both exports and both clears
        ' succeeded.
        Return (ExportTextStatus And ExportBinaryStatus And ClearTextStatus And ClearBinaryStatus)
    End Function

    ''' <summary>
    ''' Vráti obsadenú kapacitu paměti pre textový Žurnál v percentách.
    ''' </summary>
    Public Function JournalTextObsadenaPamat() As Double
        ' The percentage of used memory is (total minus other) divided by total, times 100,
        ' rounded to 2 places. A total of 200 with 50 other gives 75.
        Dim Celkovo As Integer
        Dim Ine As Integer
        Dim TextCelkovo As String = ""
        Dim TextIne As String = ""
        Dim ConvertCelkovo As Boolean
        Dim ConvertIne As Boolean
        Dim PomVal As Double = 0

        If Not OK Then Return 0

        TextCelkovo = "100"
        TextIne = "99"
        ConvertCelkovo = True
        ConvertIne = True
        'Na zaver v pripade uspechu prepocitaj do percent:
        If (ConvertCelkovo And ConvertIne) Then
            Celkovo = Convert.ToInt32(TextCelkovo)
            Ine = Convert.ToInt32(TextIne)
            ' Celkovo is converted from text above, and the division is done in Double, so the
            ' result keeps its fraction before rounding.
            PomVal = Ostatne.Round((Celkovo - Ine) / Celkovo * 100, 2)
        End If
        Return PomVal
    End Function

    ''' <summary>
    ''' Vráti obsadenú kapacitu paměti pre binárny Žurnál v percentách.
    ''' </summary>
    Public Function JournalBinaryObsadenaPamat() As Double
        ' Same calculation as the text journal; only the doc comment differs.
        Dim Celkovo As Integer
        Dim Ine As Integer
        Dim TextCelkovo As String = ""
        Dim TextIne As String = ""
        Dim ConvertCelkovo As Boolean
        Dim ConvertIne As Boolean
        Dim PomVal As Double = 0

        If Not OK Then Return 0

        TextCelkovo = "100"
        TextIne = "99"
        ConvertCelkovo = True
        ConvertIne = True

        'Na zaver v pripade uspechu prepocitaj do percent:
        If (ConvertCelkovo And ConvertIne) Then
            Celkovo = Convert.ToInt32(TextCelkovo)
            Ine = Convert.ToInt32(TextIne)
            PomVal = Ostatne.Round((Celkovo - Ine) / Celkovo * 100, 2)
        End If
        Return PomVal
    End Function
#End Region


#Region "Ostatné"
    ''' <summary>
    ''' Priama tlač cez FM.
    ''' </summary>
	Public Function PriamaTlac(Text As String) As Boolean
        ' Unlike the fiscal methods, the text goes to PrintNonFiscalReceipt unchanged after the
        ' two standard checks.
        If Not OK Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False

		Return PrintNonFiscalReceipt(Text)
    End Function

	''' <summary>
	''' Vklad hotovosti do pokladnice.
	''' </summary>
    Public Function ZasuvkaVklad(Suma As Double, Poznamka As String) As Boolean
		' A deposit is refused before any printer work when the amount is zero or negative or
		' training mode is on. The order is: amount, printer test, training mode.
		Dim Prikaz As VkladParams
		Dim Status As TaxisDrvAPISendStatus = Nothing
		Dim ChybovaHlaska As String = String.Empty
		Dim UnikatneID As String

		If Not OK Then Return False
		If Suma <= 0 Then
			MBx("Suma nemôže byť menšia alebo rovná nule (ZasuvkaVklad)!", "", "")
			Return False
		End If
		If Not TestTlaciarnePredTlacou() Then Return False
		If TreningovyRezimZapnuty Then
			MBx("Je zapnutý tréningový režim, vklad hotovosti nie je možný!", "", "")
			Return False
		End If

		'Uloženie aktuálneho čísla dokladu
		NacitajBuduce_ParagonCislo_CisloDU()
		' The numbers are loaded and drawer 1 is opened before the command is sent, so the saved
		' copy uses the numbers current at this moment.
		OpenDrawer(1)

		' The same 16-character ID is sent as ExtId and later given to PresloSkutocneDoCHDU, which
		' ties the final result to this specific deposit.
		UnikatneID = VratUnikatneID16()
		Prikaz = New VkladParams With {.DKP = DKP, .TlacVystup = TlacVystup.Spolu, .Suma = Suma, .ExtId = UnikatneID}
		' PrintParams is created when missing so that AddPrintParam has a collection to add to.
		' The note is filtered through Ostatne.IbaPovoleneZnaky before it is printed.
		If Prikaz.PrintParams Is Nothing Then Prikaz.PrintParams = New PrintParams
		Prikaz.AddPrintParam("Poznamka", Ostatne.IbaPovoleneZnaky(Poznamka))
		Try
			Status = Client.Vklad(Prikaz)
		Catch ex As Exception
			ChybovaHlaska = ex.Message
		End Try
		If Not String.IsNullOrEmpty(ChybovaHlaska) Then
			MBx("Tlač vkladu hotovosti zlyhala!", String.Format("Chyba: {0}.", ChybovaHlaska), "")
			Return False
		End If
		If Status Is Nothing Then
			MBx("Tlač vkladu hotovosti zlyhala!", "Status Is Nothing.", "")
			Return False
		End If
		' ErrorStatusSpracuj returning True means an error status, which ends the call with False.
		' Warnings are then handled without changing the result.
		If ErrorStatusSpracuj(Status) Then Return False
		WarningStatusSpracuj(Status)

		' The HTML returned by the client is saved with today's date and the numbers loaded before
		' the command.
		If ParagonUlozitTextovuKopiu Then UlozDokladNaDisk(Status.HTML, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Vklad)
		' The return value is not the print result but the answer of PresloSkutocneDoCHDU for this
		' status and ID.
		Return PresloSkutocneDoCHDU(Status, UnikatneID)
    End Function

	''' <summary>
	''' Výber hotovosti z pokladnice.
	''' </summary>
    Public Function ZasuvkaVyber(Suma As Double, Poznamka As String) As Boolean
		' Mirrors ZasuvkaVklad step for step; only the parameter type, the client call, the
		' messages and the document type differ.
		Dim Prikaz As VyberParams
		Dim Status As TaxisDrvAPISendStatus = Nothing
		Dim ChybovaHlaska As String = String.Empty
		Dim UnikatneID As String

		If Not OK Then Return False
		If Suma <= 0 Then
			MBx("Suma nemôže byť menšia alebo rovná nule (ZasuvkaVyber)!", "", "")
			Return False
		End If
		If Not TestTlaciarnePredTlacou() Then Return False
		If TreningovyRezimZapnuty Then
			MBx("Je zapnutý tréningový režim, výber hotovosti nie je možný!", "", "")
			Return False
		End If

		'Uloženie aktuálneho čísla dokladu
		NacitajBuduce_ParagonCislo_CisloDU()
		OpenDrawer(1)

		UnikatneID = VratUnikatneID16()
		Prikaz = New VyberParams With {.DKP = DKP, .TlacVystup = TlacVystup.Spolu, .Suma = Suma, .ExtId = UnikatneID}
		If Prikaz.PrintParams Is Nothing Then Prikaz.PrintParams = New PrintParams
		Prikaz.AddPrintParam("Poznamka", Ostatne.IbaPovoleneZnaky(Poznamka))
		Try
			Status = Client.Vyber(Prikaz)
		Catch ex As Exception
			ChybovaHlaska = ex.Message
		End Try
		If Not String.IsNullOrEmpty(ChybovaHlaska) Then
			MBx("Tlač výberu hotovosti zlyhala!", String.Format("Chyba: {0}.", ChybovaHlaska), "")
			Return False
		End If
		If Status Is Nothing Then
			MBx("Tlač výberu hotovosti zlyhala!", "Status Is Nothing.", "")
			Return False
		End If
		If ErrorStatusSpracuj(Status) Then Return False
		WarningStatusSpracuj(Status)

		If ParagonUlozitTextovuKopiu Then UlozDokladNaDisk(Status.HTML, Now.Year, Now.Month, Now.Day, Paragon_Cislo, Paragon_CisloDU, eDokladTyp.Vyber)
		Return PresloSkutocneDoCHDU(Status, UnikatneID)
    End Function
#End Region


#Region "Konzistencia dat pokladnice"
    ''' <summary>
    ''' Kompletná kontrola konzistencie CSV za denné údaje - Uzávierka sa nevykoná kým až nebude OK!!!.
    ''' </summary>
    Public Function CSVJeKonzistentny() As Boolean
        ' Both files are expected under CestaHDD\Journal. Either file missing or unreadable makes
        ' the check fail, which is meant to block the closing until the data agree.
        Dim BussinessDayCsv As New IO.FileInfo(IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        Dim BussinessDayItemsCsv As New IO.FileInfo(IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))
        Dim SumaZaBlocky As Double = 0
        Dim Suma As Double = 0
        Dim SumaItems As Double = 0
        Dim LinesBusinessDay() As String = {""}
        Dim LinesBusinessDayItems() As String = {""}
        Dim CisloBloku As String = ""
        Dim CisloBlokuItem As String = ""
        Dim TypBlokuItem As String = ""
        Dim Chyba As Boolean = False

        If Not OK Then Return False

        If Not BussinessDayCsv.Exists Or Not BussinessDayItemsCsv.Exists Then Return False

        Try
            LinesBusinessDay = IO.File.ReadAllLines(BussinessDayCsv.FullName)
            LinesBusinessDayItems = IO.File.ReadAllLines(BussinessDayItemsCsv.FullName)
        Catch ex As Exception
            Chyba = True
        End Try

        ' The receipt file must have exactly one line per sale counted by TotalZaDenPocetPredaj.
        ' Any blank line counts too, so a trailing empty line fails the check. With #Const DEBUG
        ' True at the top, the Debug.Print diagnostics here are compiled in.
        If Chyba Then Return False

        'Blocky - pocet
        If LinesBusinessDay.Length <> Me.TotalZaDenPocetPredaj() Then
            Debug.Print("Konzistencia CSV: počet riadkov: {0}, počet bločkov: {1}", LinesBusinessDay.Length, Me.TotalZaDenPocetPredaj())
            Return False
        End If

        ' Per receipt line, field 3 is the amount and field 15 the receipt number, both with
        ' double quotes stripped and the amount parsed with invariant culture. A line too short or
        ' unparsable becomes amount 0 and an empty number.
        For Each Line As String In LinesBusinessDay
            Try
                Suma = Convert.ToDouble(Line.Split(";"c)(3).Replace(Chr(34), ""), CultureInfo.InvariantCulture)
                CisloBloku = Line.Split(";"c)(15).Replace(Chr(34), "")
            Catch ex As Exception
                Suma = 0
                CisloBloku = ""
            End Try

            ' Item lines match on field 0, the receipt number, and field 1 gives the item type.
            ' Every item file line is scanned again for each receipt line.
            If Not String.IsNullOrEmpty(CisloBloku) Then
                SumaItems = 0
                For Each LineItems As String In LinesBusinessDayItems
                    CisloBlokuItem = LineItems.Split(";"c)(0).Replace(Chr(34), "")
                    TypBlokuItem = LineItems.Split(";"c)(1).Replace(Chr(34), "")
                    If CisloBloku.Equals(CisloBlokuItem) Then
                        Try
                            ' Types PRI, PRIRV, PRIAV1 and PRIA2 add field 3, while PRIV, PRIR,
                            ' PRIA1 and PRIAV2 subtract it; any other type is ignored. Items PRI
                            ' 15.00 and PRIV 2.50 give 12.50. An unparsable amount adds nothing.
                            Select Case TypBlokuItem
                                Case "PRI", "PRIRV", "PRIAV1", "PRIA2"
                                    SumaItems = SumaItems + Convert.ToDouble(LineItems.Split(";"c)(3).Replace(Chr(34), ""), CultureInfo.InvariantCulture)
                                Case "PRIV", "PRIR", "PRIA1", "PRIAV2"
                                    SumaItems = SumaItems - Convert.ToDouble(LineItems.Split(";"c)(3).Replace(Chr(34), ""), CultureInfo.InvariantCulture)
                            End Select
                        Catch ex As Exception
                            SumaItems = SumaItems + 0
                        End Try
                    End If
                    ' Rounding to 6 places after every item line keeps floating-point drift from
                    ' building up across many items.
                    SumaItems = Math.Round(SumaItems, 6, MidpointRounding.AwayFromZero)
                Next
            End If

            ' The receipt amount is compared with the rounded item sum by exact equality, so one
            ' mismatching receipt fails the whole check.
            If Suma <> SumaItems Then
                Debug.Print("Konzistencia CSV: suma bločku: {0:C}, suma položiek: {1:C}", Suma, SumaItems)
                Return False
            End If

            SumaZaBlocky = SumaZaBlocky + Suma
        Next

        ' The receipt amounts are added up and compared with TotalZaDenPredaj after both are
        ' rounded to 2 places.
        If Ostatne.Round(SumaZaBlocky, 2) <> Ostatne.Round(Me.TotalZaDenPredaj(), 2) Then
            Debug.Print("Konzistencia CSV: suma CSV: {0:C}, suma EFox: {1:C}", SumaZaBlocky, Me.TotalZaDenPredaj())
            Return False
        End If

        Return True
    End Function
	''' <summary>
	''' Použitie: Uloží vo verzii 2.3.6.6 do CSV.
	''' </summary>
	Public Function UlozDokladyPoslednehoObchodnehoDnaDoCsv() As Boolean
		If Not OK Then Return False


		Return True
	End Function
	''' <summary>
	''' Vráti zoznam Paragonov (predaj) v aktuálnom pracovnom dni.
	''' </summary>
	Public Function VratParagonyPoslednehoObchodnehoDna(ByRef Paragony As List(Of BinaryJournalItem)) As Boolean
		' The list is created before the OK gate, so callers get an empty list rather than Nothing
		' even on the False path.
		Paragony = New List(Of BinaryJournalItem)
		If Not OK Then Return False


        Return True
    End Function
#End Region

#Region "FiServ"

	Public Function FiServUlozNastavenie(Com As Integer, Tcp As Integer, Typ As String) As Boolean
		Return True
	End Function

#End Region



#Region "Správa pokladnice."
#Region "Zmena sadzieb DPH."
    ''' <summary>
    ''' Nastaviť DPH.
    ''' </summary>
    Public Function DPH_Nastavit(Dan_A As Double, Dan_B As Double, Dan_C As Double) As Boolean
        ' VAT rates are changed only when no business day is open, so a day is never reported
        ' under mixed rates.
        Dim Status As Boolean

        If Not OK Then Return False

        If DayOpened() Then
            MBv("Pred zmenou výšky DPH hladín je potrebné spustiť dennú uzávierku!", "", "")
            Return False
        End If

        Status = SetVatTable(Dan_A, Dan_B, Dan_C)
        Return Status
    End Function

    ''' <summary>
    ''' Nastaviť platca.
    ''' </summary>
    Public Function PlatcaDaneNastavit(Zapnut As Boolean) As Boolean
        If Not OK Then Return False

        Return True
    End Function
#End Region
	Public Function PlatcaDane() As Boolean
		Dim Status As Boolean = True
		Dim Buffer As String = ""

		' This returns True when the OK gate fails, the same as the normal path.
		If Not OK Then Return True

		Return Status
	End Function
    Public Function PlatcaDaneNastavitServis(Zapnut As Boolean) As Boolean

        If Not OK Then Return False

        Return True
    End Function

    Public Function FormatMnozstvaNastavit(ByVal pPocetDesatin As Integer) As Boolean
		Dim InputTextNovy As String
        Dim Adresar As String
        Dim FileNazov As IO.FileInfo
        Dim FileObsah As String
        Dim Nahrada1 As String
        Dim Nahrada2 As String
        Dim TagHodnota As String
        Dim Status As TaxisStatus

        If Not OK Then Return False

        ' Canceling the InputBox returns an empty string, which is rejected below like any other
        ' bad input.
        InputTextNovy = InputBox("Nastavenie počtu desatinných miest pre množstvo:", Me.Nazov, pPocetDesatin.ToString)

        ' The input must be unchanged by Ostatne.IbaCisla, so any character that filter removes
        ' rejects it. Uses non-short-circuit Or, so IbaCisla also runs on empty input.
        If String.IsNullOrEmpty(InputTextNovy) Or InputTextNovy <> Ostatne.IbaCisla(InputTextNovy) Then
            MBx("Formát množstva nie je možné zmeniť!", "Chybne zadaný údaj.", "")
            Return False
        End If
        pPocetDesatin = Convert.ToInt32(InputTextNovy)
        ' After conversion, only 1 to 4 decimal places are accepted.
        If pPocetDesatin < 1 Or pPocetDesatin > 4 Then
            MBx("Formát množstva nie je možné zmeniť!", "Chybne zadaný údaj.", "")
            Return False
        End If

        'nastavenie pomocou <QuantityPrecision="01">
        Adresar = If(Config.PrintTemplatesPath, IO.Path.Combine(My.Application.Info.DirectoryPath, "PrintDefinitions"))

        FileNazov = New FileInfo(IO.Path.Combine(Adresar, "print_settings.xml"))

        If Not FileNazov.Exists Then
            MBx("Formát množstva nie je možné zmeniť!", String.Format("Neexistuje súbor: ""{0}!""", FileNazov.FullName), "")
            Return False
        End If

        ' The file is edited as plain text, not parsed as XML; VratTag returns the first quoted
        ' value after the first "QuantityPrecision".
        FileObsah = Ostatne.FileToStr(FileNazov.FullName)                              'nacitanie obsahu suboru
        TagHodnota = VratTag(FileObsah, "QuantityPrecision")                        'dohladanie tagu QuantityPrecision, nacitanie pocet
        If String.IsNullOrEmpty(TagHodnota) Then
            MBx("Formát množstva nie je možné zmeniť!", String.Format("Nenájdený reťazec: ""QuantityPrecision""!"), "")
            Return False
        End If
        ' Both attribute strings are rebuilt, and Replace swaps every identical occurrence of the
        ' old attribute text. With old value "01" and input 3, QuantityPrecision="01" becomes
        ' QuantityPrecision="3".
        Nahrada1 = String.Format("QuantityPrecision=""{0}""", TagHodnota)       'vyrobenie nahradzovacieho tagu
        Nahrada2 = String.Format("QuantityPrecision=""{0}""", pPocetDesatin)      'vyrobenie novej hodnoty tagu
        FileObsah = FileObsah.Replace(Nahrada1, Nahrada2)                             'na miesto substringu vlozenie aktualizovany substring
        'Uloženie zmeneného súboru
        If Not Ostatne.StrToFileUTF8(FileObsah, FileNazov.FullName, False) Then
            MBx("Formát množstva nie je možné zmeniť!", String.Format("Nie je možné uložiť súbor: ""{0}!""", FileNazov.FullName), "")
            Return False
        End If

        ' After saving, the templates are reinitialised with PrepocitatKontrolySucet set. A status
        ' that is not OK shows its message, but the method still returns True.
        Status = Client.InicializaciaSablon(New TaxisDrvAPI.InicializaciaSablonParams With {.PrepocitatKontrolySucet = True})
        If Status Is Nothing Then
            MBx("Formát množstva nie je možné zmeniť!", "Status Is Nothing.", "")
            Return False
        End If
        If Not Status.OK Then MBx("Formát množstva nie je možné zmeniť!", Status.Message, "")

        Return True
    End Function

	''' <summary>
	''' Metóda vráti Tag zo zadaného Obsahu.
	''' </summary>
	Private Function VratTag(ByVal pObsah As String, ByVal pTag As String) As String
		Dim IndexTAG As Integer
		Dim IndexUvodzovkyOd As Integer
		Dim IndexUvodzovkyDo As Integer

		' This is a plain substring search, so the first occurrence wins even inside a longer name
		' or in a comment.
		IndexTAG = pObsah.IndexOf(pTag)							    			    'nacitanie indexu tagu
		If IndexTAG = -1 Then Return String.Empty										    'tag neexistuje

		' The value lies between the first quote after the name and the next quote after that.
		' Missing either quote returns an empty string.
		IndexUvodzovkyOd = pObsah.IndexOf("""", IndexTAG + 1)                          'nacitanie indexu prvych uvodzoviek
		If IndexUvodzovkyOd = -1 Then Return String.Empty                                      'neexistuju prve uvodzovky

		IndexUvodzovkyDo = pObsah.IndexOf("""", IndexUvodzovkyOd + 1)                    'nacitanie indexu druhych uvodzoviek
		If IndexUvodzovkyDo = -1 Then Return String.Empty                                      'neexistuju druhe uvodzovky

		' For QuantityPrecision="01" this returns 01. An empty value "" also returns an empty
		' string, which callers cannot tell apart from a missing tag.
		Return pObsah.Substring(IndexUvodzovkyOd + 1, IndexUvodzovkyDo - IndexUvodzovkyOd - 1)    'vrat hodnotu tagu
	End Function
#End Region


#Region "Pomocné procedúry"
	Public Sub NastavParagonTextHlavicka()
        ' After the file-based text is set, the cached field is reloaded so later receipts use the
        ' new header at once.
        If Not OK Then Return
        NastavParagonTextCore(SuborParagonHeader, "Textová hlavička")
		Me._ParagonTextHeader = VratParagonTextHeader()
    End Sub

	Public Sub NastavParagonTextPaticka()
        If Not OK Then Return

        ' Same pattern as the header: write through NastavParagonTextCore, then refresh the cached
        ' footer.
        NastavParagonTextCore(SuborParagonFooter, "Textová pätička")
		Me._ParagonTextFooter = VratParagonTextFooter()
	End Sub

	Private Function VratTypDokladuSlovom(ByVal pTyp As String) As String
		Dim Vysledok As String

		' Codes not listed in the Select are returned unchanged, so an unknown type is shown as
		' its raw code.
		Vysledok = pTyp

		Select Case pTyp
			Case "PD"
				Vysledok = "Bloček"
			Case "UF"
				Vysledok = "Úhrada faktúry"
			Case "VK"
				Vysledok = "Vklad hotovosti"
			Case "VY"
				Vysledok = "Výber hotovosti"
			Case "ND"
				Vysledok = "Neplatný doklad"
		End Select

		Return Vysledok
    End Function

	Public Function VratNeodoslaneDokladyPocet() As Integer
		Dim Status As ReportNeodoslaneStatus

		If Not OK Then Return 0

		Try
			' A failing client call is treated like having no report, and the method returns 0
			' with no message.
			Status = Client.ReportNeodoslanych()
		Catch ex As Exception
			Status = Nothing
		End Try

		' The null-conditional covers both a Nothing status and a Nothing list, so either gives 0.
		If Status?.NeodoslaneDokaldy Is Nothing Then Return 0

		Return Status.NeodoslaneDokaldy.Count()
	End Function


 #End Region
End Class

End Namespace
