' Implements fiscal operations of FM on top of the TaxisDrvAPI client. An interval report gathers
' the daily closures for a date range from Client.DennaUzavierka, sums them, and prints them
' through the "INTU" text template. Two invoice-payment methods build UhradaFakturyParams from the
' shared UhradaFaMulti state and send them with Client.UhradaFaktury. They pass the returned HTML,
' block identifier and receipt number back through ByRef arguments. A journal block text is turned
' into one summary row and several item rows, which are appended to two semicolon-separated CSV
' files under CestaHDD\Journal.
Imports System.Globalization
Imports System.Management
Imports System.IO
Imports System.Windows.Forms
Imports System.Linq
Imports TaxisDrvAPI


Namespace KasoTaxIS
Partial Public Class FM
	' Povinné Fiškálne funkcie (Client and Kverkom are the fields declared in KasoTaxIS/FM)

	'tlač všeobecného reportu
	Private Function PrintIUReport(ByVal DatumCasOd As DateTime, ByVal DatumCasDo As DateTime, ByVal Podrobna As Boolean, ByVal Poznamka As String) As Boolean
		' Status stays Nothing when the call throws; the exception text goes into Err, and the
		' branch on Err below decides the outcome.
		Dim Status As DennaUzavierkaStatus = Nothing
		Dim TextResult As String
		Dim Params As New TaxisDrvAPITlacTextParams
		Dim Err As String = String.Empty
		Dim UzaverkaParams As DennaUzavierkaPars = New DennaUzavierkaPars
		UzaverkaParams.DatumOd = DatumCasOd
		' The query's upper bound is one day past DatumCasDo, so a range of day D1 to day D2 is
		' requested up to D2+1. The printed DFU_DATUM_DO still shows D2.
		UzaverkaParams.DatumDo = DatumCasDo.AddDays(1)

		Try
			Status = Client.DennaUzavierka(UzaverkaParams)
		Catch ex As Exception
			Err = ex.Message
		End Try

		If String.IsNullOrEmpty(Err) Then
			' A missing status or a missing closure list counts as a failure, because the loop
			' below needs the list.
			If Status Is Nothing OrElse Status.DenneUzavierky Is Nothing Then
				MBx("Tlač reportu zlyhala!", "Status Is Nothing.", "")
				Return False
			Else
				' A warning is only shown and printing continues; a non-zero ErrorCode aborts with
				' False.
				If Status.WarningCode <> 0 Then MBv("Tlač reportu hlási varovanie!", $"WarningCode: {Status.WarningCode}, Message: {Status.Message}", "")
				If Status.ErrorCode <> 0 Then
					MBx("Tlač reportu zlyhala!", $"ErrorCode: {Status.ErrorCode}, Message: {Status.Message}", "")
					Return False
				End If
				Dim PocetPrihlasenePokladnicnyDoklad As Integer = 0
				Dim PocetPrihlasenePlatbaFaktry As Integer = 0
				Dim PocetPrihlaseneVklad As Integer = 0
				Dim PocetPrihlaseneVyber As Integer = 0
				Dim PocetNeprihlasenePokladnicnyDoklad As Integer = 0
				Dim PocetNeprihlasenePlatbaFaktry As Integer = 0
				Dim PocetNeprihlaseneVklad As Integer = 0
				Dim PocetNeprihlaseneVyber As Integer = 0
				Dim SumaPrihlasenePokladnicnyDoklad As Decimal = 0.0
				Dim SumaPrihlasenePlatbaFaktry As Decimal = 0.0
				Dim SumaPrihlaseneVklad As Decimal = 0.0
				Dim SumaPrihlaseneVyber As Decimal = 0.0
				Dim SumaNeprihlasenePokladnicnyDoklad As Decimal = 0.0
				Dim SumaNeprihlasenePlatbaFaktry As Decimal = 0.0
				Dim SumaNeprihlaseneVklad As Decimal = 0.0
				Dim SumaNeprihlaseneVyber As Decimal = 0.0
				Dim SumaPZ As Decimal = 0.0
				Dim SumaKZ As Decimal = 0.0

				' The Count guard keeps FirstOrDefault/LastOrDefault from returning Nothing. The
				' opening balance is taken from the first closure and the closing balance from the
				' last, so both printed balances depend on the order the client returns the
				' closures in.
				If Status.DenneUzavierky.Count > 0 Then
					SumaPZ = Status.DenneUzavierky.FirstOrDefault.PociatocnyZostatok
					SumaKZ = Status.DenneUzavierky.LastOrDefault.KonecnyZostatok
				End If

				' Counts and amounts of every closure are added up, kept apart for the Prihlasene
				' and Neprihlasene groups. Example: two closures with 3 and 5 registered
				' PokladnicnyDoklad give DFU_PD_POCET_ONLINE = "8".
				For Each Uzavierka As DennaUzavierka In Status.DenneUzavierky
					PocetPrihlasenePokladnicnyDoklad += Uzavierka.PocetPrihlasene.PokladnicnyDoklad
					PocetPrihlasenePlatbaFaktry += Uzavierka.PocetPrihlasene.UhradaFaktury
					PocetPrihlaseneVklad += Uzavierka.PocetPrihlasene.Vklad
					PocetPrihlaseneVyber += Uzavierka.PocetPrihlasene.Vyber

					PocetNeprihlasenePokladnicnyDoklad += Uzavierka.PocetNeprihlasene.PokladnicnyDoklad
					PocetNeprihlasenePlatbaFaktry += Uzavierka.PocetNeprihlasene.UhradaFaktury
					PocetNeprihlaseneVklad += Uzavierka.PocetNeprihlasene.Vklad
					PocetNeprihlaseneVyber += Uzavierka.PocetNeprihlasene.Vyber

					SumaPrihlasenePokladnicnyDoklad += Uzavierka.SumaPrihlasene.PokladnicnyDoklad
					SumaPrihlasenePlatbaFaktry += Uzavierka.SumaPrihlasene.UhradaFaktury
					SumaPrihlaseneVklad += Uzavierka.SumaPrihlasene.Vklad
					SumaPrihlaseneVyber += Uzavierka.SumaPrihlasene.Vyber

					SumaNeprihlasenePokladnicnyDoklad += Uzavierka.SumaNeprihlasene.PokladnicnyDoklad
					SumaNeprihlasenePlatbaFaktry += Uzavierka.SumaNeprihlasene.UhradaFaktury
					SumaNeprihlaseneVklad += Uzavierka.SumaNeprihlasene.Vklad
					SumaNeprihlaseneVyber += Uzavierka.SumaNeprihlasene.Vyber
				Next


				' The report goes to both the display and the output printer, and the template is
				' selected by the id "INTU".
				Params.TlacVystup = TlacVystup.DisplejAVystupnaTlaciaren
				Params.SablonaId = "INTU"

				Params.PrintParams = New PrintParams
				Params.PrintParams.AddPrintParam("DFU_DATUM_OD", $"{DatumCasOd:dd.MM.yyyy}")
				Params.PrintParams.AddPrintParam("DFU_DATUM_DO", $"{DatumCasDo:dd.MM.yyyy}")

				' Prihlasene totals fill the *_ONLINE template keys and Neprihlasene totals fill
				' the *_OFFLINE keys.
				Params.PrintParams.AddPrintParam("DFU_PD_POCET_ONLINE", PocetPrihlasenePokladnicnyDoklad.ToString)
				Params.PrintParams.AddPrintParam("DFU_PD_POCET_OFFLINE", PocetNeprihlasenePokladnicnyDoklad.ToString)

				Params.PrintParams.AddPrintParam("DFU_UF_POCET_ONLINE", PocetPrihlasenePlatbaFaktry.ToString)
				Params.PrintParams.AddPrintParam("DFU_UF_POCET_OFFLINE", PocetNeprihlasenePlatbaFaktry.ToString)

				Params.PrintParams.AddPrintParam("DFU_VK_POCET_ONLINE", PocetPrihlaseneVklad.ToString)
				Params.PrintParams.AddPrintParam("DFU_VK_POCET_OFFLINE", PocetNeprihlaseneVklad.ToString)

				Params.PrintParams.AddPrintParam("DFU_VY_POCET_ONLINE", PocetPrihlaseneVyber.ToString)
				Params.PrintParams.AddPrintParam("DFU_VY_POCET_OFFLINE", PocetNeprihlaseneVyber.ToString)

				' "F2" with the invariant culture always gives two decimals and a dot separator,
				' e.g. 1234.5 becomes "1234.50" whatever the machine locale is.
				Params.PrintParams.AddPrintParam("DFU_PD_SUMA_ONLINE", SumaPrihlasenePokladnicnyDoklad.ToString("F2", CultureInfo.InvariantCulture))
				Params.PrintParams.AddPrintParam("DFU_PD_SUMA_OFFLINE", SumaNeprihlasenePokladnicnyDoklad.ToString("F2", CultureInfo.InvariantCulture))

				Params.PrintParams.AddPrintParam("DFU_UF_SUMA_ONLINE", SumaPrihlasenePlatbaFaktry.ToString("F2", CultureInfo.InvariantCulture))
				Params.PrintParams.AddPrintParam("DFU_UF_SUMA_OFFLINE", SumaNeprihlasenePlatbaFaktry.ToString("F2", CultureInfo.InvariantCulture))

				Params.PrintParams.AddPrintParam("DFU_VK_SUMA_ONLINE", SumaPrihlaseneVklad.ToString("F2", CultureInfo.InvariantCulture))
				Params.PrintParams.AddPrintParam("DFU_VK_SUMA_OFFLINE", SumaNeprihlaseneVklad.ToString("F2", CultureInfo.InvariantCulture))

				Params.PrintParams.AddPrintParam("DFU_VY_SUMA_ONLINE", SumaPrihlaseneVyber.ToString("F2", CultureInfo.InvariantCulture))
				Params.PrintParams.AddPrintParam("DFU_VY_SUMA_OFFLINE", SumaNeprihlaseneVyber.ToString("F2", CultureInfo.InvariantCulture))

				Params.PrintParams.AddPrintParam("DFU_SUMA_PZ", SumaPZ.ToString("F2", CultureInfo.InvariantCulture))
				Params.PrintParams.AddPrintParam("DFU_SUMA_KZ", SumaKZ.ToString("F2", CultureInfo.InvariantCulture))

				' The note is added only when it is non-empty, after it has been filtered through
				' IbaPovoleneZnaky.
				If Not String.IsNullOrEmpty(Poznamka) Then
					Params.PrintParams.AddPrintParam("Poznamka", IbaPovoleneZnaky(Poznamka))
				End If

				' Err is reset so that the failed closure query does not count here. Success means
				' a non-empty text came back; after an exception TextResult stays empty, so the
				' method returns False.
				TextResult = String.Empty
				Err = String.Empty
				Try
					TextResult = Client.TlacTextuSablona(Params)
				Catch ex As Exception
					Err = ex.Message
				End Try
				If Not String.IsNullOrEmpty(Err) Then MBx("Tlač reportu zlyhala!", $"Chyba: {Err}.", "")
				Return Not String.IsNullOrEmpty(TextResult)
			End If
		Else
			MBx("Tlač reportu zlyhala!", $"Chyba: {Err}.", "")
			Return False
		End If
	End Function

	''' <summary>
	''' The ByRef outputs are cleared first, so any failure leaves empty strings and 0. The only
	''' difference from PrintInvoice is that the note comes from the Poznamka argument, and no
	''' Hlavicka or Predavac is sent.
	''' </summary>
	Private Function PrintSimpleInvoice(ByRef pHTML As String, ByRef pBlokCHDU As String, ByRef pSkutocneCislo As Integer, ByVal IDfa As String, ByVal TextUhrady As String, ByVal Suma As Double, ByVal Poznamka As String) As Boolean
		Dim Status As TaxisDrvAPI.TaxisDrvAPISendStatus = Nothing
		Dim Params As UhradaFakturyParams
		Dim Err As String = String.Empty
		pHTML = String.Empty
		pBlokCHDU = String.Empty
		pSkutocneCislo = 0

		' When five-cent rounding is on and no tenders have been used yet, the whole Suma is
		' recorded as cash before the params are processed.
		If JeZaokruhlovanieNaPatCentov AndAlso Not Me.UhradaFaMulti.Platidla.Pouzite Then
			Me.UhradaFaMulti.Platidla.Inicializacia(Suma)
			Me.UhradaFaMulti.Platidla.PridatHotovost(Suma)
		End If

		Params = New UhradaFakturyParams
		Params.ExtId = IDfa
		Params.DKP = DKP
		Params.TlacVystup = TlacVystup.OdovzdatHtml
		Params.CisloFaktury = IbaPovoleneZnaky(TextUhrady)
		Params.Suma = Suma

		' Platidla.Spracuj is given the params after ExtId, DKP, output mode, invoice text and
		' Suma are set.
		Me.UhradaFaMulti.Platidla.Spracuj(Params)

		' The Platba value comes from Kverkom, which is given the whole UhradaFaMulti object.
		Params.Platba = Me.Kverkom.DajCiKontrolovatPotvrdenieUhradyPredTlacouDokladu(Me.UhradaFaMulti)

		' PrintParams is created if missing, so the AddPrintParam calls below have a collection to
		' fill.
		If Params.PrintParams Is Nothing Then Params.PrintParams = New TaxisDrvAPI.PrintParams
		Params.AddPrintParam("Poznamka", IbaPovoleneZnaky(Poznamka))
		Params.AddPrintParam("TextHlavicka", IbaPovoleneZnaky(ParagonTextHeader))
		Params.AddPrintParam("TextPaticka", IbaPovoleneZnaky(ParagonTextFooter))

		' A thrown exception is shown with its message and the method returns False before the
		' status is looked at.
		Try
			Status = Client.UhradaFaktury(Params)
		Catch ex As Exception
			Err = ex.Message
		End Try
		If Not String.IsNullOrEmpty(Err) Then
			MBx("Tlač úhrady faktúry zlyhala!", $"Chyba: {Err}.", "")
			Return False
		End If

		If Status Is Nothing Then
			MBx("Tlač úhrady faktúry zlyhala!", "Status Is Nothing.", "")
			Return False
		End If

		' ErrorStatusSpracuj returning True aborts the method. Warnings are handled but do not
		' stop the result from being taken.
		If ErrorStatusSpracuj(Status) Then Return False
		WarningStatusSpracuj(Status)

		pHTML = Status.HTML
		pBlokCHDU = Status.UniqueBlockIdentifier

		' A receipt number that is not numeric leaves pSkutocneCislo at 0.
		If IsNumeric(Status.ReceiptNumber) Then pSkutocneCislo = Convert.ToInt32(Status.ReceiptNumber)

		' The final result depends on PresloSkutocneDoCHDU, but pHTML and pBlokCHDU are already
		' filled even if it returns False.
		Return PresloSkutocneDoCHDU(Status, IDfa)
	End Function

	''' <summary>
	''' Sends the invoice payment and takes the header, footer and seller texts from UhradaFaMulti.
	''' In every other respect it behaves like PrintSimpleInvoice.
	''' </summary>
	Private Function PrintInvoice(ByRef pHTML As String, ByRef pBlokCHDU As String, ByRef pSkutocneCislo As Integer, ByVal IDfa As String, ByVal TextUhrady As String, ByVal Suma As Double) As Boolean
		Dim Status As TaxisDrvAPI.TaxisDrvAPISendStatus = Nothing
		Dim Params As UhradaFakturyParams
		Dim Err As String = String.Empty
		pHTML = String.Empty
		pBlokCHDU = String.Empty
		pSkutocneCislo = 0

		If JeZaokruhlovanieNaPatCentov AndAlso Not Me.UhradaFaMulti.Platidla.Pouzite Then
			Me.UhradaFaMulti.Platidla.Inicializacia(Suma)
			Me.UhradaFaMulti.Platidla.PridatHotovost(Suma)
		End If

		Params = New UhradaFakturyParams
		Params.ExtId = IDfa
		Params.DKP = DKP
		Params.TlacVystup = TlacVystup.OdovzdatHtml
		Params.CisloFaktury = IbaPovoleneZnaky(TextUhrady)
		Params.Suma = Suma

		Me.UhradaFaMulti.Platidla.Spracuj(Params)

		Params.Platba = Me.Kverkom.DajCiKontrolovatPotvrdenieUhradyPredTlacouDokladu(Me.UhradaFaMulti)

		If Params.PrintParams Is Nothing Then Params.PrintParams = New TaxisDrvAPI.PrintParams
		' UhradaFaMulti.Pata is sent under the "Poznamka" key, the same key PrintSimpleInvoice
		' uses for its note argument.
		Params.AddPrintParam("Hlavicka", IbaPovoleneZnaky(Me.UhradaFaMulti.Hlavicka))
		Params.AddPrintParam("Poznamka", IbaPovoleneZnaky(Me.UhradaFaMulti.Pata))
		Params.AddPrintParam("Predavac", IbaPovoleneZnaky(Me.UhradaFaMulti.Predavac))
		Params.AddPrintParam("TextHlavicka", IbaPovoleneZnaky(ParagonTextHeader))
		Params.AddPrintParam("TextPaticka", IbaPovoleneZnaky(ParagonTextFooter))

		Try
			Status = Client.UhradaFaktury(Params)
		Catch ex As Exception
			Err = ex.Message
		End Try
		If Not String.IsNullOrEmpty(Err) Then
			MBx("Tlač úhrady faktúry zlyhala!", $"Chyba: {Err}.", "")
			Return False
		End If

		If Status Is Nothing Then
			MBx("Tlač úhrady faktúry zlyhala!", "Status Is Nothing.", "")
			Return False
		End If

		If ErrorStatusSpracuj(Status) Then Return False
		WarningStatusSpracuj(Status)

		pHTML = Status.HTML
		pBlokCHDU = Status.UniqueBlockIdentifier

		If IsNumeric(Status.ReceiptNumber) Then pSkutocneCislo = Convert.ToInt32(Status.ReceiptNumber)

		Return PresloSkutocneDoCHDU(Status, IDfa)
	End Function

	''' <summary>
	'''	Zaradí blok z CHDU do CSV súborov
	''' </summary>
	Private Sub CSVPridajBlocek(ByVal Obsah As String)
		' Both CSV paths are fixed names in the Journal folder under CestaHDD, and both files are
		' only appended to.
		Dim BusinessDayCSV As FileInfo = New FileInfo(System.IO.Path.Combine(CestaHDD, "Journal\BussinessDay.csv"))
		Dim BusinessDayItemsCSV As FileInfo = New FileInfo(System.IO.Path.Combine(CestaHDD, "Journal\BussinessDayItems.csv"))
		Dim BusinessDayNewLine As String = ""
		Dim BusinessDayItemsNewLine As String = ""
		Dim IndexRiadku As Integer = 0
		Dim IndexZaciatkuBloku As Integer = 0
		Dim IndexKoncaBloku As Integer = 0
		Dim DICObchodnika As String = ""
		Dim CelkovaSuma As Double = 0.0
		Dim Rabat As Double = 0.0
		Dim Suma1 As Double = 0.0
		Dim Suma2 As Double = 0.0
		Dim Suma3 As Double = 0.0
		Dim Naklad1 As Double = 0.0
		Dim Naklad2 As Double = 0.0
		Dim Naklad3 As Double = 0.0
		Dim Vydaj1 As Double = 0.0
		Dim Vydaj2 As Double = 0.0
		Dim Vydaj3 As Double = 0.0
		Dim SumaOstatne As Double = 0.0
		Dim DatumCasZaciatkuPD As DateTime = Now
		Dim CisloReportu As Integer = 0
		Dim typVydaja As String
		Dim DatumCas As String
		Dim Cas As String
		' Records in Obsah are separated by Chr(0). Each record is tab-separated, and field 0 is
		' its tag, compared in upper case.
		For Each Radka As String In Obsah.Split(Chr(0))
			Select Case CSVPridajBlocekRiadokParameterUpper(Radka, 0)
				Case "BFR"
					' The DIC from field 4 of BFR is the first column of every item row and the
					' last column of the summary row. An item record that comes before BFR gets an
					' empty DIC.
					IndexZaciatkuBloku = IndexRiadku
					DICObchodnika = CSVPridajBlocekRiadokParameterUpper(Radka, 4)
				Case "EFR"
					IndexKoncaBloku = IndexRiadku
				' Field 1 picks group 1, 2 or 3. Field 4 goes to Suma, field 5 to Vydaj and field
				' 6 to Naklad; any unparsable field sets all three for that group to 0. A repeated
				' record for the same group overwrites the earlier values instead of adding to
				' them.
				Case "VGS"
					typVydaja = CSVPridajBlocekRiadokParameterUpper(Radka, 1)
					Select Case typVydaja
						Case "1"
							Try
								Naklad1 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 6), CultureInfo.InvariantCulture)
								Vydaj1 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 5), CultureInfo.InvariantCulture)
								Suma1 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 4), CultureInfo.InvariantCulture)
							Catch
								Naklad1 = 0.0
								Vydaj1 = 0.0
								Suma1 = 0.0
							End Try
						Case "2"
							Try
								Naklad2 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 6), CultureInfo.InvariantCulture)
								Vydaj2 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 5), CultureInfo.InvariantCulture)
								Suma2 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 4), CultureInfo.InvariantCulture)
							Catch
								Naklad2 = 0.0
								Vydaj2 = 0.0
								Suma2 = 0.0
							End Try
						Case "3"
							Try
								Naklad3 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 6), CultureInfo.InvariantCulture)
								Vydaj3 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 5), CultureInfo.InvariantCulture)
								Suma3 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 4), CultureInfo.InvariantCulture)
							Catch
								Naklad3 = 0.0
								Vydaj3 = 0.0
								Suma3 = 0.0
							End Try
						' Any other group value fills SumaOstatne from field 4 alone, and again a
						' later record replaces an earlier one.
						Case Else
							Try
								SumaOstatne = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 4), CultureInfo.InvariantCulture)
							Catch
								SumaOstatne = 0.0
							End Try
					End Select
				Case "RT"
					Try
						' Field 1 is the total and field 3 the rabat. If either fails to parse,
						' both are set to 0.
						CelkovaSuma = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 1), CultureInfo.InvariantCulture)
						Rabat = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 3), CultureInfo.InvariantCulture)
					Catch ex As Exception
						CelkovaSuma = 0.0
						Rabat = 0.0
					End Try
				Case "RDT"
					DatumCas = CSVPridajBlocekRiadokParameterUpper(Radka, 1)
					Cas = CSVPridajBlocekRiadokParameterUpper(Radka, 2)
					Try
						' The date field is read as DDMMYYYY (characters 0-1 day, 2-3 month, 4-7
						' year) and the time field as HHMMSS. A short or invalid value makes the
						' start time fall back to Now.
						DatumCasZaciatkuPD = New DateTime(Convert.ToInt32(DatumCas.Substring(4, 4)), Convert.ToInt32(DatumCas.Substring(2, 2)), Convert.ToInt32(DatumCas.Substring(0, 2)), Convert.ToInt32(Cas.Substring(0, 2)), Convert.ToInt32(Cas.Substring(2, 2)), Convert.ToInt32(Cas.Substring(4, 2)))
					Catch ex As Exception
						DatumCasZaciatkuPD = Now
					End Try
				Case "RN"
					Try
						' If field 1 does not parse, the report number stays 0.
						CisloReportu = Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Radka, 1), CultureInfo.InvariantCulture)
					Catch ex As Exception
						CisloReportu = 0
					End Try
				Case "PRI", "PRIV", "PRIR", "PRIRV"
					' Each item row has seven quoted columns: DIC, tag, the name in its original
					' case, field 2 with two decimals, field 3 with three, field 4 as an integer,
					' and field 5 with four decimals. These conversions have no Try, so a bad
					' field throws out of the method before either file is written.
					BusinessDayItemsNewLine &= String.Format("""{0}"";", DICObchodnika)
					BusinessDayItemsNewLine &= String.Format("""{0}"";", CSVPridajBlocekRiadokParameterUpper(Radka, 0))
					BusinessDayItemsNewLine &= String.Format("""{0}"";", CSVPridajBlocekRiadokParameter(Radka, 1))
					BusinessDayItemsNewLine &= String.Format("""{0}"";", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 2), CultureInfo.InvariantCulture).ToString("F2", CultureInfo.InvariantCulture))
					BusinessDayItemsNewLine &= String.Format("""{0}"";", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 3), CultureInfo.InvariantCulture).ToString("F3", CultureInfo.InvariantCulture))
					BusinessDayItemsNewLine &= String.Format("""{0}"";", Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Radka, 4)))
					BusinessDayItemsNewLine &= String.Format("""{0}""", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 5), CultureInfo.InvariantCulture).ToString("F4", CultureInfo.InvariantCulture))
					BusinessDayItemsNewLine &= vbCrLf
				Case "PRIA", "PRIAV"
					BusinessDayItemsNewLine &= String.Format("""{0}"";", DICObchodnika)
					' The second column joins the tag with field 1. Field 3 supplies both the
					' price column and the last column, and the quantity column is always "1.000".
					BusinessDayItemsNewLine &= String.Format("""{0}"";", CSVPridajBlocekRiadokParameterUpper(Radka, 0) & CSVPridajBlocekRiadokParameterUpper(Radka, 1))
					BusinessDayItemsNewLine &= String.Format("""{0}"";", CSVPridajBlocekRiadokParameter(Radka, 2))
					BusinessDayItemsNewLine &= String.Format("""{0}"";", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 3), CultureInfo.InvariantCulture).ToString("F2", CultureInfo.InvariantCulture))
					BusinessDayItemsNewLine &= String.Format("""{0}"";", Convert.ToDouble(1).ToString("F3", CultureInfo.InvariantCulture))
					BusinessDayItemsNewLine &= String.Format("""{0}"";", Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Radka, 4)))
					BusinessDayItemsNewLine &= String.Format("""{0}""", Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Radka, 3), CultureInfo.InvariantCulture).ToString("F4", CultureInfo.InvariantCulture))
					BusinessDayItemsNewLine &= vbCrLf
				' PRPA and PRPAV records match a case but produce no row.
				Case "PRPA", "PRPAV"
			End Select

			IndexRiadku += 1
		Next

		' The method writes exactly one summary row per call, even when some tags were absent, in
		' which case zeros or Now are used. The start time is formatted with the invariant
		' culture, and Me.Paragon_CisloDU is placed in the third column.
		BusinessDayNewLine = String.Format("""{0}"";""{1}"";""{2}"";", DatumCasZaciatkuPD.ToString(CultureInfo.InvariantCulture), CisloReportu, Me.Paragon_CisloDU)
		BusinessDayNewLine &= String.Format("""{0}"";", Rabat.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", CelkovaSuma.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", Suma1.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", Vydaj1.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", Naklad1.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", Suma2.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", Vydaj2.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", Naklad2.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", Suma3.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", Vydaj3.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", Naklad3.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}"";", SumaOstatne.ToString("F2", CultureInfo.InvariantCulture))
		BusinessDayNewLine &= String.Format("""{0}""", DICObchodnika)
		BusinessDayNewLine &= vbCrLf

		' Both strings are appended through StrToFile with True. The items string is empty when
		' the block had no PRI* records.
		StrToFile(BusinessDayNewLine, BusinessDayCSV.FullName, True)
		StrToFile(BusinessDayItemsNewLine, BusinessDayItemsCSV.FullName, True)
	End Sub

	''' <summary>
	'''	Získa 'X'-tý parameter na riadku a zmení ho na veľké písmená
	''' </summary>
	''' <param name="Riadok">Riadok odokumentu</param>
	''' <param name="Poradie">Poradie položky</param>
	''' <returns>Parameter veľkými písmenami</returns>
	Private Function CSVPridajBlocekRiadokParameterUpper(ByVal Riadok As String, ByVal Poradie As Integer) As String
		' Upper-casing lets tag matching and numeric fields ignore letter case. Fields that must
		' keep their case, such as item names, use CSVPridajBlocekRiadokParameter directly.
		Return CSVPridajBlocekRiadokParameter(Riadok, Poradie).ToUpper()
	End Function

	''' <summary>
	'''	Získa 'X'-tý parameter na riadku
	''' </summary>
	''' <param name="Riadok">Riadok odokumentu</param>
	''' <param name="Poradie">Poradie položky</param>
	''' <returns>Parameter na danej pozícii</returns>
	Private Function CSVPridajBlocekRiadokParameter(ByVal Riadok As String, ByVal Poradie As Integer) As String
		' Poradie is a zero-based index into the tab-split fields. An index past the last field
		' throws IndexOutOfRangeException, which only the Try-wrapped numeric reads above absorb.
		Dim split As String() = Riadok.Split(Chr(9)) '#9 - TabChar
		Return split(Poradie)
	End Function


End Class
End Namespace
