' Saves fiscal-device journal records to disk as receipt or daily-closing files, appends receipt
' summaries and items to two CSV files, reads VAT and item-type settings, and sends XML commands
' over TCP. UlozPoslednyDokladNaDisk reads a line range through GetJournalLines and, for
' binary-journal receipts, hands the raw NUL-separated records to CSVPridajBlocek; CSVVymaz
' empties the same two CSV files. The line-count fields for each journal type must be filled
' before a save, and CestaHDD is the root of every written path. PosliPrikaz is the shared
' send/receive path: it matches the echoed command, turns the result code into a return value,
' messages and error.log entries, and resends after a successful Claim.
Namespace ElcomTcp
Partial Public Class FM

	Private Function UlozPoslednyDokladNaDisk(ByVal TypZurnalu As eZurnalTyp, ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal CisloParagon As Integer, ByVal CisloDU As Integer, ByVal TypDokladu As eDokladTyp) As Boolean

		Dim PocetRiadovPred As Integer = 0
		Dim PocetRiadovPo As Integer = 0
		Dim TextChyba As Boolean = False
		Dim Data As String = ""
		Dim doklad As System.IO.FileInfo
		Dim Obsah As String = ""

		Select Case TypZurnalu

			Case eZurnalTyp.Text

				' Both counters are set elsewhere before this call; if either is empty, nothing is
				' read or written.
				If String.IsNullOrEmpty(UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred) Or String.IsNullOrEmpty(UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo) Then Return False

				Try
					PocetRiadovPred = Convert.ToInt32(UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)
					PocetRiadovPo = Convert.ToInt32(UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)
				Catch ex As Exception
					' A parse failure is only flagged here, and the method returns False after the
					' path is chosen.
					TextChyba = True
				End Try

				Select Case TypDokladu
					Case eDokladTyp.Paragon
						' CestaHDD is concatenated, not combined, so it must end with a path
						' separator; CisloParagon 42 becomes "0042.txt" inside year\month\day
						' folders.
						doklad = New IO.FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}.txt", CestaHDD, Rok, Mesiac, Den, CisloParagon))
					Case eDokladTyp.DennaUzavierka
						' Daily closings are keyed only by year and closing number, so the month
						' and day are ignored.
						doklad = New IO.FileInfo(String.Format("{0}Printer\{1:0000}\DU_{2:0000}.txt", CestaHDD, Rok, CisloDU))
					Case Else
						' Any other document type still gets a file, marked by an ERROR_TXT_
						' prefix, rather than aborting the save.
						doklad = New IO.FileInfo(String.Format("{0}Printer\{1:0000}\ERROR_TXT_{2:0000}_{3:0000}.txt", CestaHDD, Rok, CisloParagon, CisloDU))
				End Select

			Case eZurnalTyp.Binary

				If String.IsNullOrEmpty(UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred) Or String.IsNullOrEmpty(UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo) Then Return False

				Try
					PocetRiadovPred = Convert.ToInt32(UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred)
					PocetRiadovPo = Convert.ToInt32(UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo)
				Catch ex As Exception
					TextChyba = True
				End Try

				Select Case TypDokladu
					Case eDokladTyp.Paragon
						' Binary receipts go into a folder named by the closing number, so Rok,
						' Mesiac and Den are not used here.
						doklad = New IO.FileInfo(String.Format("{0}Journal\{1:0000}\{2:0000}.bin", CestaHDD, CisloDU, CisloParagon))
					Case Else
						doklad = New IO.FileInfo(String.Format("{0}Journal\ERROR_{1:0000}_{2:0000}.bin", CestaHDD, CisloDU, CisloParagon))
				End Select

			Case Else
				Return False

		End Select

		If TextChyba = True Then Return False

		' The flag is reused to signal a failure to create the directory.
		TextChyba = False

		If My.Computer.FileSystem.DirectoryExists(doklad.DirectoryName) = False Then
			Try
				My.Computer.FileSystem.CreateDirectory(doklad.DirectoryName)
			Catch ex As Exception
				TextChyba = True
			End Try

			If TextChyba = True Then Return False
		End If

		If GetJournalLines(TypZurnalu, PocetRiadovPred + 1, PocetRiadovPo - PocetRiadovPred, Data) = False Then
			Return False
		Else

			' The CSV parser receives the raw NUL-separated data, because it splits the records
			' itself.
			If TypZurnalu = eZurnalTyp.Binary And TypDokladu = eDokladTyp.Paragon Then CSVPridajBlocek(Data)

			' Each NUL-separated record becomes one CRLF-terminated line; a trailing NUL yields
			' one extra empty line.
			For Each StrRiadokX In Data.Split(Chr(0))
				Obsah = Obsah & StrRiadokX.Replace(Chr(0), "") & Chr(13) & Chr(10)
			Next

			' StrToFile gets True here, the flag that CSVVymaz passes as False with empty text to
			' clear a file.
			Return Ostatne.StrToFile(Obsah, doklad.FullName, True)
		End If

	End Function

	''' <summary>
	''' Do CSV suboru pridá výkaz z blocku.
	''' </summary>
	''' <remarks></remarks>
	Private Sub CSVPridajBlocek(ByVal Obsah As String)

		Dim Riadok As String

		' The A/B/C variables hold fields 6, 5 and 4 of the VGS records for groups 1–3; unset ones
		' stay 0.
		Dim ObsahSumat As Double = 0
		Dim ObsahStorna As Double = 0
		Dim ObsahA As Double
		Dim ObsahB As Double
		Dim ObsahC As Double
		Dim ObsahPA As Double
		Dim ObsahPB As Double
		Dim ObsahPC As Double

		Dim subVA As Double
		Dim subVB As Double
		Dim subVC As Double

		Dim subV As Double

		' Item_Date falls back to the current time when no RDT record arrives or its fields do not
		' parse.
		Dim Item_Date As DateTime = Now
		Dim Item_NC As Integer = 0

		Const CsvSubor_BussinessDay As String = "Journal\BussinessDay.csv"
		Const CsvSubor_BussinessDayItems As String = "Journal\BussinessDayItems.csv"

		' These relative paths must match the ones in CSVVymaz.
		Dim fiCsvBussinessDay As New IO.FileInfo(IO.Path.Combine(CestaHDD, CsvSubor_BussinessDay))
		Dim fiCsvBussinessDayItems As New IO.FileInfo(IO.Path.Combine(CestaHDD, CsvSubor_BussinessDayItems))

		Dim Obsahbd As String = ""
		Dim ObsahbdItems As String = ""

		Dim DokladCount As Integer = 0

		Dim CisloPokladne As String = ""

		' Each record is tab-separated with its tag in field 0. Split always yields field 0, so
		' reading the tag cannot fail. A later record with the same tag overwrites earlier values,
		' so each call writes exactly one summary row.
		For Each Riadok In Obsah.Split(Chr(0))

			Select Case CSVPridajBlocekRiadokParameterUpper(Riadok, 0)

				Case "BFR"

					' The register number from BFR field 4 starts every item row and ends the
					' summary row; items met before a BFR record get an empty value.
					CisloPokladne = CSVPridajBlocekRiadokParameterUpper(Riadok, 4)

				Case "EFR"

					'nič.

				Case "VGS"

					' VGS field 1 selects groups 1–3; any other value only sets subV from field 4.
					Select Case CSVPridajBlocekRiadokParameterUpper(Riadok, 1)

						Case "1"

							'suma za dph1
							Try
								' Invariant culture means the decimal separator is '.'. A missing
								' field or bad number zeroes all three values of the group.
								ObsahA = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 6), Globalization.CultureInfo.InvariantCulture)
								ObsahPA = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), Globalization.CultureInfo.InvariantCulture)
								subVA = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), Globalization.CultureInfo.InvariantCulture)
							Catch ex As Exception
								ObsahA = 0
								ObsahPA = 0
								subVA = 0
							End Try

						Case "2"

							'suma za dph2
							Try
								ObsahB = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 6), Globalization.CultureInfo.InvariantCulture)
								ObsahPB = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), Globalization.CultureInfo.InvariantCulture)
								subVB = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), Globalization.CultureInfo.InvariantCulture)
							Catch ex As Exception
								ObsahB = 0
								ObsahPB = 0
								subVB = 0
							End Try

						Case "3"

							'suma za dph3
							Try
								ObsahC = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 6), Globalization.CultureInfo.InvariantCulture)
								ObsahPC = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), Globalization.CultureInfo.InvariantCulture)
								subVC = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), Globalization.CultureInfo.InvariantCulture)
							Catch ex As Exception
								ObsahC = 0
								ObsahPC = 0
								subVC = 0
							End Try

						Case Else

							'suma za ostatne
							Try
								subV = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), Globalization.CultureInfo.InvariantCulture)
							Catch ex As Exception
								subV = 0
							End Try

					End Select

				Case "RT"

					Try
						' RT field 1 holds the storno amount and field 3 the total; both are reset
						' together on failure.
						ObsahStorna = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 1), Globalization.CultureInfo.InvariantCulture)
						ObsahSumat = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 3), Globalization.CultureInfo.InvariantCulture)
					Catch ex As Exception
						ObsahStorna = 0
						ObsahSumat = 0
					End Try

				Case "RDT"

					' The date is read as DDMMYYYY (day from characters 0–1, month 2–3, year 4–7)
					' and the time as HHMMSS; a short field or an invalid date falls back to Now.
					Dim tmpDate As String = CSVPridajBlocekRiadokParameterUpper(Riadok, 1)
					Dim tmpTime As String = CSVPridajBlocekRiadokParameterUpper(Riadok, 2)

					Try
						Item_Date = New DateTime( _
						Convert.ToInt32(tmpDate.Substring(4, 4)), _
						Convert.ToInt32(tmpDate.Substring(2, 2)), _
						Convert.ToInt32(tmpDate.Substring(0, 2)), _
						Convert.ToInt32(tmpTime.Substring(0, 2)), _
						Convert.ToInt32(tmpTime.Substring(2, 2)), _
						Convert.ToInt32(tmpTime.Substring(4, 2)))
					Catch ex As Exception
						Item_Date = Now
					End Try

				Case "RN"

					Try
						Item_NC = Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Riadok, 1), Globalization.CultureInfo.InvariantCulture)
					Catch ex As Exception
						Item_NC = 0
					End Try

				' Item row: register, tag, field 1 in original case, field 2 to 2 decimals, field
				' 3 to 3 decimals, field 4 as an integer, and field 5 to 4 decimals. These
				' conversions are not in a Try, so a malformed field throws out of this method and
				' out of the caller before the text file is written.
				Case "PRI", "PRIV", "PRIR", "PRIRV"

					'polozka redukovana
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", CisloPokladne)
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", CSVPridajBlocekRiadokParameterUpper(Riadok, 0))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", CSVPridajBlocekRiadokParameter(Riadok, 1))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 2), Globalization.CultureInfo.InvariantCulture).ToString("F2", Globalization.CultureInfo.InvariantCulture))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 3), Globalization.CultureInfo.InvariantCulture).ToString("F3", Globalization.CultureInfo.InvariantCulture))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Riadok, 4)))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}""", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), Globalization.CultureInfo.InvariantCulture).ToString("F4", Globalization.CultureInfo.InvariantCulture))
					ObsahbdItems = ObsahbdItems & Chr(13) & Chr(10)

				Case "PRIA", "PRIAV"

					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", CisloPokladne)
					' Here the tag is joined with field 1, the name comes from field 2, the
					' quantity is fixed at 1.000, and field 3 fills both the price and the last
					' column.
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", CSVPridajBlocekRiadokParameterUpper(Riadok, 0) & CSVPridajBlocekRiadokParameterUpper(Riadok, 1))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", CSVPridajBlocekRiadokParameter(Riadok, 2))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 3), Globalization.CultureInfo.InvariantCulture).ToString("F2", Globalization.CultureInfo.InvariantCulture))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", (1).ToString("F3", Globalization.CultureInfo.InvariantCulture))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}"";", Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Riadok, 4)))
					ObsahbdItems = ObsahbdItems & String.Format("""{0}""", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 3), Globalization.CultureInfo.InvariantCulture).ToString("F4", Globalization.CultureInfo.InvariantCulture))
					ObsahbdItems = ObsahbdItems & Chr(13) & Chr(10)

				Case "PRPA", "PRPAV"

			End Select

			DokladCount += 1

		Next

		' Summary row: date, receipt number, the class's Paragon_CisloDU, total and storno, then
		' fields 4, 5 and 6 for each of groups 1–3, then subV and the register; values are quoted
		' and separated by semicolons.
		Obsahbd = Obsahbd & String.Format("""{0}"";""{1}"";""{2}"";", Item_Date.ToString(Globalization.CultureInfo.InvariantCulture), Item_NC, Paragon_CisloDU)

		Obsahbd = Obsahbd & String.Format("""{0}"";", ObsahSumat.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", ObsahStorna.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", subVA.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", ObsahPA.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", ObsahA.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", subVB.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", ObsahPB.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", ObsahB.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", subVC.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", ObsahPC.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", ObsahC.ToString("F2", Globalization.CultureInfo.InvariantCulture))
		Obsahbd = Obsahbd & String.Format("""{0}"";", subV.ToString("F2", Globalization.CultureInfo.InvariantCulture))

		Obsahbd = Obsahbd & String.Format("""{0}""", CisloPokladne)
		Obsahbd = Obsahbd & Chr(13) & Chr(10)

		' Both files are written on every call; the item text is empty if no item records were
		' found.
		Call Ostatne.StrToFile(Obsahbd, fiCsvBussinessDay.FullName, True)
		Call Ostatne.StrToFile(ObsahbdItems, fiCsvBussinessDayItems.FullName, True)

	End Sub

	''' <summary>
	''' The upper-case form is used for tags and numbers; item names use the raw form to keep their
	''' case.
	''' </summary>
	Private Function CSVPridajBlocekRiadokParameterUpper(ByVal Riadok As String, ByVal Poradie As Integer) As String
		Return CSVPridajBlocekRiadokParameter(Riadok, Poradie).ToUpper
	End Function

	Private Function CSVPridajBlocekRiadokParameter(ByVal Riadok As String, ByVal Poradie As Integer) As String
		' A record with fewer tab fields than Poradie+1 throws IndexOutOfRangeException; the
		' guarded callers turn that into zeros.
		Return Riadok.Split(Chr(9))(Poradie)
	End Function

	''' <summary>
	''' Vymaze CSV subor pre DBF prevod.
	''' </summary>
	''' <remarks></remarks>
	Private Sub CSVVymaz()

		Const CsvSubor_BussinessDay As String = "Journal\BussinessDay.csv"
		Const CsvSubor_BussinessDayItems As String = "Journal\BussinessDayItems.csv"

		Dim fiCsvBussinessDay As New IO.FileInfo(IO.Path.Combine(CestaHDD, CsvSubor_BussinessDay))
		Dim fiCsvBussinessDayItems As New IO.FileInfo(IO.Path.Combine(CestaHDD, CsvSubor_BussinessDayItems))

		' Writing empty text with the flag False empties both files that CSVPridajBlocek fills.
		Call Ostatne.StrToFile("", fiCsvBussinessDay.FullName, False)
		Call Ostatne.StrToFile("", fiCsvBussinessDayItems.FullName, False)

	End Sub

	''' <summary>
	''' Zisti nastavenie percent DPH vázané na sadzby 1, 2, 3, 4 a uloží ich do Enum TabulkaDPH().
	''' </summary>
	''' <remarks></remarks>
	Private Sub NacitajDPH()

		Dim Data As String = ""
		Dim DataType As String = ""
		Dim Chyba As Boolean = True

		Const DefaultDph_Type As String = "FP_VF_NORMAL"

		' An entry is accepted when the read succeeds and its type is FP_VF_NORMAL or empty. Val
		' takes the leading number, so "20.00" gives 20. On failure a message is shown and the
		' earlier rate is kept.
		If GetVatEntries(1, Data, DataType) = True AndAlso (DataType.Equals(DefaultDph_Type) Or String.IsNullOrEmpty(DataType)) Then
			_DPH_A = Val(Data)
			Chyba = False
		End If

		If Chyba = True Then
			MBx("Nie je možné načítať nastavenie DPH z " & Nazov & "!", "Skupina 1.", "")
		End If

		Data = ""
		DataType = ""
		Chyba = True

		If GetVatEntries(2, Data, DataType) = True AndAlso (DataType.Equals(DefaultDph_Type) Or String.IsNullOrEmpty(DataType)) Then
			_DPH_B = Val(Data)
			Chyba = False
		End If

		If Chyba = True Then
			MBx("Nie je možné načítať nastavenie DPH z " & Nazov & "!", "Skupina 2.", "")
		End If

		Data = ""
		DataType = ""
		Chyba = True

		If GetVatEntries(3, Data, DataType) = True AndAlso (DataType.Equals(DefaultDph_Type) Or String.IsNullOrEmpty(DataType)) Then
			_DPH_C = Val(Data)
			Chyba = False
		End If

		If Chyba = True Then
			MBx("Nie je možné načítať nastavenie DPH z " & Nazov & "!", "Skupina 3.", "")
		End If

		Data = ""
		DataType = ""
		Chyba = True

		' Group 4 is only checked, never stored, and it must be zero.
		If GetVatEntries(4, Data, DataType) = True AndAlso (DataType.Equals(DefaultDph_Type) Or String.IsNullOrEmpty(DataType)) AndAlso Val(Data) = 0 Then
			Chyba = False
		End If

		If Chyba = True Then
			MBx("Nie je možné načítať nastavenie DPH z " & Nazov & "!", "Skupina 4 musí byť rovná nule.", "")
		End If

	End Sub

	''' <summary>
	''' Zisti, či je nastavené použítie položky Vratné obaly.
	''' </summary>
	''' <remarks>
	''' True - je nastavené
	''' </remarks>
	Private Function TestPouzitiaVratneObaly() As Boolean
		' Returns True only when entry 5 reads successfully, has type FP_VF_CONTAINER or empty,
		' and has value 0.
		TestPouzitiaVratneObaly = False
		Dim Data As String
		Dim DataType As String
		Data = ""
		DataType = ""
		If GetVatEntries(5, Data, DataType) = True AndAlso (DataType.Equals("FP_VF_CONTAINER") Or String.IsNullOrEmpty(DataType)) AndAlso Val(Data) = 0 Then
			TestPouzitiaVratneObaly = True
		End If
	End Function

	Private Function TestPouzitiaUhradaFa() As Boolean
		TestPouzitiaUhradaFa = False
		Dim Data As String
		Dim DataType As String
		Data = ""
		DataType = ""
		' Same test as the returnable-packaging check, but on entry 6 with type FP_VF_SIMPINVOICE.
		If GetVatEntries(6, Data, DataType) = True AndAlso (DataType.Equals("FP_VF_SIMPINVOICE") Or String.IsNullOrEmpty(DataType)) AndAlso Val(Data) = 0 Then
			TestPouzitiaUhradaFa = True
		End If
	End Function

	Private Function PosliPrikaz(ByVal XmlStringPoziadavka As String, _
	 Optional ByVal TimeOut As Integer = 10000, _
	 Optional ByVal HladanyElement1 As String = "", _
	 Optional ByRef Odpoved1 As String = "", _
	 Optional ByVal HladanyElement2 As String = "", _
	 Optional ByRef Odpoved2 As String = "", _
	 Optional ByRef XmlStringOdpoved As String = "") As Boolean

		'zariadi komunikáciu, vymazanie bufferu, poslanie príkazu, poslanie vyhodnotenia a vrátenie návratových hodnôt

		Dim strData As String = ""

		Dim xio As XmlIO

		Dim Result As Boolean = False

		' 9 is the length of "<Command>"; the request must contain a <Command>…</Command> element,
		' whose name is used to match the reply.
		Dim Prikaz As String = XmlStringPoziadavka.Substring(XmlStringPoziadavka.IndexOf("<Command>") + 9)
		Prikaz = Left(Prikaz, Prikaz.IndexOf("</Command>"))

		' Clearing the buffer first keeps a stale reply from being taken as the answer to this
		' command.
		Tcp.BufferReset()

		If Tcp.Send(XmlStringPoziadavka) = eTcpIOChyby.OK Then

			If Tcp.Read(strData, TimeOut) = eTcpIOChyby.OK Then

				' A PONG reply, or a reply echoing another command, leaves the result False with
				' no message.
				If strData <> "PONG" Then

					xio = New XmlIO(strData)

					Dim Command As String = xio.VratHodnotaXmlNodePodlaNazov("Command")
					If Command = Prikaz Then

						Dim Code As String = xio.VratHodnotaXmlNodePodlaNazov("Code")

						Select Case Code

							Case "0"

								If String.IsNullOrEmpty(HladanyElement1) = False Then Odpoved1 = xio.VratHodnotaXmlNodePodlaNazov(HladanyElement1)

								If String.IsNullOrEmpty(HladanyElement2) = False Then Odpoved2 = xio.VratHodnotaXmlNodePodlaNazov(HladanyElement2)

								' The raw reply is copied only if the caller passes a non-empty
								' initial value, so callers wanting the XML must seed the
								' argument.
								If String.IsNullOrEmpty(XmlStringOdpoved) = False Then XmlStringOdpoved = strData

								Result = True

							Case "1201" 'Fiscal Error Code: FEC_CLAIM_IS_NOT_REGISTERED_OR_NOT_FREE

								' After a successful Claim the same request is resent recursively,
								' with a pause at each level; this repeats while the device keeps
								' answering 1201 and Claim keeps succeeding.
								If Claim(True) Then
									Return PosliPrikaz(XmlStringPoziadavka, TimeOut, HladanyElement1, Odpoved1, HladanyElement2, Odpoved2, XmlStringOdpoved)
								Else
									ZapisErrorLog(Command, Code, vbCrLf & "Nie je v stave Claimed")
								End If

							Case "502" 'SC_SD_CARD_ERROR

								Dim ChybaText As String = vbCrLf & "Chýba SD karta, alebo nie je správne vložená!"

								MBx("Pri komunikácii došlo ku chybe!", String.Format("Príkaz: ""{0}"", kód chyby ""{1}"".", Command, Code), ChybaText)
								ZapisErrorLog(Command, Code, ChybaText)

							Case "505" 'SC_RUBBER_CAP_IS_OPEN

								Dim ChybaText As String = vbCrLf & "Gumený kryt na SD karte nie je správne zatvorený!"

								MBx("Pri komunikácii došlo ku chybe!", String.Format("Príkaz: ""{0}"", kód chyby ""{1}"".", Command, Code), ChybaText)
								ZapisErrorLog(Command, Code, ChybaText)

							Case "901", "902", "903" 'SC_WARNING, SC_WARNING1, SC_WARNING2

								' Warnings 901–903 are shown and logged, but the command still
								' counts as successful.
								Dim ChybaText As String = vbCrLf & UpravErrorText(xio.VratHodnotaXmlNodePodlaNazov("Description"))

								MBv("Pri komunikácii došlo k varovaniu!", String.Format("Príkaz: ""{0}"", kód chyby ""{1}"".", Command, Code), ChybaText)
								ZapisErrorLog(Command, Code, ChybaText)

								Result = True

							Case Else

								Dim ChybaText As String = vbCrLf & UpravErrorText(xio.VratHodnotaXmlNodePodlaNazov("Description"))

								' Any other code shows an error, logs it, and returns False.
								MBx("Pri komunikácii došlo ku chybe!", String.Format("Príkaz: ""{0}"", kód chyby ""{1}"".", Command, Code), ChybaText)
								ZapisErrorLog(Command, Code, ChybaText)

						End Select
					End If
				End If
			Else
				' Any non-OK read is reported as a timeout; a failed send returns False with no
				' message.
				MBx("Pri komunikácii došlo k uplynutiu časového limitu čakania na odpoveď!", String.Format("Príkaz: ""{0}"".", Prikaz), "")
			End If
		End If

		' The pause runs after every command, including failures.
		System.Threading.Thread.Sleep(ThreadSleepPosliPrikaz)

		Return Result

	End Function

	Private Sub ZapisErrorLog(ByVal Prikaz As String, ByVal Code As String, ByVal Chyba As String)

		Dim Obsah As String = ""

		Obsah &= String.Format("{0}{1}", Now.ToString, vbCrLf)
		Obsah &= String.Format("Verzia: {0} ({1}), Firmware: {2}{3}", Verzia, VerziaDatum, Firmware, vbCrLf)
		Obsah &= String.Format("Príkaz: {0}{1}", Prikaz, vbCrLf)
		Obsah &= String.Format("Kód   : {0}{1}", Code, vbCrLf)
		' Substring(2) removes the leading vbCrLf that every caller here adds to the text; text
		' shorter than two characters would throw.
		Obsah &= String.Format("Chyba : {0}{1}", Chyba.Substring(2), vbCrLf)
		Obsah &= String.Format("------{0}", vbCrLf)

		' Each entry is written to error.log under CestaHDD with the same append flag as the CSV
		' rows.
		Call Ostatne.StrToFile(Obsah, IO.Path.Combine(CestaHDD, "error.log"), True)

	End Sub

	Private Function VratUnikatneID16() As String
		'vygeneruje cisté náhodné 16ciferné ID

		Dim DeviceID16 As String

		' The ID is built from six characters of a tripled GUID, six of a tripled random file
		' name, each filtered by Ostatne.IbaPismena and upper-cased, and four random letters. Left
		' returns fewer characters if the filter leaves fewer than six, so the ID can be shorter
		' than 16.
		DeviceID16 = Left(Ostatne.IbaPismena(String.Format("{0}{0}{0}", System.Guid.NewGuid)).ToUpper, 6)
		DeviceID16 = DeviceID16 & Left(Ostatne.IbaPismena(String.Format("{0}{0}{0}", System.IO.Path.GetRandomFileName)).ToUpper, 6)

		Dim s As String = ""

		For I As Integer = 1 To 4
			s = s & VratNahodnePismeno()
		Next

		DeviceID16 = DeviceID16 & s

		Return DeviceID16

	End Function

	Private Function VratNahodnePismeno() As String
		Randomize()
		' Rnd()*25 lies in [0,25), and CInt rounds it to 0–25, giving "A" to "Z"; "A" and "Z" come
		' up about half as often as the other letters.
		Return Chr(CInt(Rnd() * 25) + 65)
	End Function

	Private Function Open(ByVal Pocitac As String, ByVal Uzivatel As String) As Boolean

		' The resource template is filled with the computer and user names and sent with the
		' default 10-second timeout, and no reply values are read.
		Dim XmlStringPoziadavka As String = String.Format(My.Resources.Connect_Open, Pocitac, Uzivatel)

		Return PosliPrikaz(XmlStringPoziadavka)

	End Function

End Class
End Namespace
