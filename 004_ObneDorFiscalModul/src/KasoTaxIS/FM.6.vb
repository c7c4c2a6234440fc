' Wraps calls on Client for a fiscal cash register: unsent documents and sending them, location
' reports, loading authentication data, reading documents and daily closings, and QR payments.
' Most methods first check OK, build a parameter object, call Client inside Try and turn an
' exception or a Nothing result into False, showing MBx for errors and MBv for warnings. Document
' listing is layered: VratDnesneDoklady and VratZaDatumDoklady find a range of document numbers
' and fetch each one through VratDokladInfo. The QR methods need Me.Kverkom to be set, call Client
' outside any Try, and repeat a call once when its message reports a failed SSL/TLS channel.
Option Strict Off
Option Explicit On

#Disable Warning IDE0068 ' Use recommended dispose pattern'
#Disable Warning IDE0058 ' Expression value Is never used
#Disable Warning IDE0090 ' Use 'New(...)''
#Disable Warning IDE0018 ' Inline variable declaration
#Disable Warning IDE0059 ' Unnecessary assignment of a value

Imports System.Runtime.InteropServices
Imports TaxisDrvAPI
Imports ObneDor.FiscalModul.KasoTaxIS.Vyklad
Imports ObneDor.FiscalModul.KasoTaxIS.Ostatne

Namespace KasoTaxIS

Partial Public Class FM
	Public Const constDatumPlatnostiZaokruhlovaniaNaPatCentov As Date = #7/1/2022#

	Public Const constDatumNoveSadzbyDph As Date = #1/1/2025#

	''' <summary>
	''' pDoklady is replaced with a new list before any check, so the caller gets an empty list on
	''' every False path. An exception from the client is swallowed and reported only as False, with
	''' no message box.
	''' </summary>
	Public Function VratNeodoslaneDoklady(ByRef pDoklady As List(Of NeodoslanyDokladItem)) As Boolean
		pDoklady = New List(Of NeodoslanyDokladItem)
		If Not OK Then Return False

		Dim status As TaxisDrvAPI.ReportNeodoslaneStatus
		Try
			status = Client.ReportNeodoslanych()
		Catch ex As Exception
			status = Nothing
		End Try

		If status Is Nothing Then Return False

		Dim item As NeodoslanyDokladItem
		For Each dok As TaxisDrvAPI.Doklad In status.NeodoslaneDokaldy
			item = New NeodoslanyDokladItem
			item.Datum = dok.DatumVytvorenia
			item.Cislo = dok.CisloDokladu
			' Rounds to two decimals with midpoints away from zero, so 12.345 becomes 12.35, where
			' the default banker's rounding would give 12.34.
			item.Suma = Math.Round(Convert.ToDecimal(dok.Suma), 2, MidpointRounding.AwayFromZero)
			item.Typ = VratTypDokladuSlovom(dok.Typ)
			pDoklady.Add(item)
		Next
		Return True
	End Function

	''' <summary>
	''' Sends all pending documents in one client call and gathers a warning or error line from each
	''' returned status. An exception or a Nothing result shows an error box and returns False.
	''' </summary>
	Public Function OdosliVsetky() As Boolean

		Dim Neodoslane() As TaxisDrvAPI.TaxisDrvAPISendStatus = Nothing
		Dim strException As String = String.Empty
		Dim strWarningMessage As String = String.Empty
		Dim strErrorMessage As String = String.Empty

		If Not OK Then Return False

		Dim Params As New TaxisDrvAPI.TaxisDrvAPIOdosliNeodoslaneParams
		Params.Timeout = TimeOut
		Try
			Neodoslane = Client.OdosliNeodoslane(Params)
		Catch ex As Exception
			strException = ex.Message
		End Try

		If Not String.IsNullOrEmpty(strException) Then
			MBx("Odoslanie všetkých dokladov zlyhalo!", $"Chyba: {strException}.", "")
			Return False
		End If
		If Neodoslane Is Nothing Then
			MBx("Odoslanie všetkých dokladov zlyhalo!", "Status Is Nothing.", "")
			Return False
		End If

		For Each stat As TaxisDrvAPI.TaxisDrvAPISendStatus In Neodoslane
			If stat.WarningCode <> 0 Then strWarningMessage &= $"WarningCode: {stat.WarningCode}, Message: {stat.Message}{vbCrLf}"
			If stat.ErrorCode <> 0 Then strErrorMessage &= $"ErrorCode: {stat.ErrorCode}, Message: {stat.Message}{vbCrLf}"
		Next

		' Every appended line ends with vbCrLf, so trimming removes the trailing break before the
		' text goes into a message box.
		strWarningMessage = strWarningMessage.Trim(vbCrLf.ToCharArray)
		strErrorMessage = strErrorMessage.Trim(vbCrLf.ToCharArray)
		If Not String.IsNullOrEmpty(strWarningMessage) Then MBv("Odoslanie všetkých dokladov zlyhalo!", strWarningMessage, "")
		If Not String.IsNullOrEmpty(strErrorMessage) Then MBx("Odoslanie všetkých dokladov zlyhalo!", strErrorMessage, "")

		' Warnings alone also make the result False, even though they are shown only with MBv.
		Return String.IsNullOrEmpty(strWarningMessage) AndAlso String.IsNullOrEmpty(strErrorMessage)
	End Function

	''' <summary>
	''' Sends only the last unsent document. pCislo is cleared first and gets the receipt number
	''' whenever a status comes back, even one with a nonzero ErrorCode.
	''' </summary>
	Public Function OdosliPosledny(ByRef pCislo As String) As Boolean
		Dim Neodoslane As TaxisDrvAPI.TaxisDrvAPISendStatus = Nothing
		Dim strException As String = String.Empty
		pCislo = String.Empty

		If Not OK Then Return False

		Dim Params As New TaxisDrvAPI.TaxisDrvAPIOdosliNeodoslaneParams
		Params.Timeout = TimeOut
		Try
			Neodoslane = Client.OdosliPoslNeodoslany(Params)
		Catch ex As Exception
			strException = ex.Message
		End Try

		' An exception returns False without a message, unlike the other send methods.
		If Not String.IsNullOrEmpty(strException) Then Return False

		' A Nothing status counts as success and leaves pCislo empty.
		If Neodoslane Is Nothing Then
			Return True
		Else
			pCislo = Neodoslane.ReceiptNumber
		End If

		Return Neodoslane.ErrorCode = 0
	End Function

	''' <summary>
	''' Returns the OK state and makes no client call.
	''' </summary>
	Public Function TlacNeodoslaneDoklady() As Boolean

		If Not OK Then Return False

		Return True
	End Function

	''' <summary>
	''' pTyp picks which single group of values is sent: 1 for the trimmed address parts, 2 for the
	''' GPS pair, 3 for the trimmed pEc text. Any other value sends parameters with none of them
	''' set. The strings of the chosen group are trimmed, so they must not be Nothing.
	''' </summary>
	Public Function HlaseniePolohy(pTyp As Integer, pAdresaUlica As String, pAdresaSupisne As String, pAdresaOrientacne As String, pAdresaMesto As String, pAdresaPSC As String, pGpsLatitude As Single, pGpsLongitude As Single, pEc As String) As Boolean
		Dim Params As TaxisDrvAPI.HlaseniePolohyParams
		Dim Status As TaxisDrvAPI.TaxisDrvAPISendStatus = Nothing
		Dim strException As String = String.Empty

		If Not OK Then Return False

		Params = New TaxisDrvAPI.HlaseniePolohyParams
		Params.PovolUNemobilnej = False
		Select Case pTyp
			Case 1 ' Adresa
				Params.Adresa = New TaxisDrvAPI.HlaseniePolohyAdresa With {
					.Ulica = pAdresaUlica.Trim,
					.CisloSupisne = pAdresaSupisne.Trim,
					.CisloOrientacne = pAdresaOrientacne.Trim,
					.Mesto = pAdresaMesto.Trim,
					.PSC = pAdresaPSC.Trim
					}
			Case 2 ' GPS
				Params.Lat = pGpsLatitude
				Params.Lon = pGpsLongitude
			Case 3 ' EC
				Params.PopisPolohy = pEc.Trim
		End Select

		Try
			Status = Client.HlaseniePolohy(Params)
		Catch ex As Exception
			strException = ex.Message
		End Try

		If Not String.IsNullOrEmpty(strException) Then
			MBx("Hlásenie polohy zlyhalo!", $"Chyba: {strException}.", "")
			Return False
		End If
		If Status Is Nothing Then
			MBx("Hlásenie polohy zlyhalo!", "Status Is Nothing.", "")
			Return False
		End If

		' A warning is shown but does not change the result, which depends only on ErrorCode.
		If Status.WarningCode <> 0 Then MBv("Hlásenie polohy zlyhalo!", $"WarningCode: {Status.WarningCode}, Message: {Status.Message}", "")
		If Status.ErrorCode <> 0 Then MBx("Hlásenie polohy zlyhalo!", $"ErrorCode: {Status.ErrorCode}, Message: {Status.Message}", "")

		Return Status.ErrorCode = 0
	End Function

	''' <summary>
	''' Every ByRef output is reset first, so on any False return the caller sees pTyp 0, empty
	''' strings and zero coordinates.
	''' </summary>
	Public Function PoslednaPoloha(ByRef pTyp As Integer, ByRef pAdresaUlica As String, ByRef pAdresaSupisne As String, ByRef pAdresaOrientacne As String, ByRef pAdresaMesto As String, ByRef pAdresaPSC As String, ByRef pGpsLatitude As Single, ByRef pGpsLongitude As Single, ByRef pEc As String) As Boolean
		Dim Poloha As TaxisDrvAPI.HlaseniePolohyParams = Nothing
		Dim strException As String = String.Empty

		pTyp = 0
		pAdresaUlica = String.Empty
		pAdresaSupisne = String.Empty
		pAdresaOrientacne = String.Empty
		pAdresaMesto = String.Empty
		pAdresaPSC = String.Empty
		pGpsLatitude = 0
		pGpsLongitude = 0
		pEc = String.Empty

		Try
			Poloha = Client.DajPoslednuPolohu()
		Catch ex As Exception
			strException = ex.Message
		End Try

		If Not String.IsNullOrEmpty(strException) Then
			MBx("Zistenie poslednej hlásenej polohy zlyhalo!", $"Chyba: {strException}.", "")
			Return False
		End If
		If Poloha Is Nothing Then
			MBx("Zistenie poslednej hlásenej polohy zlyhalo!", "Status Is Nothing.", "")
			Return False
		End If

		' The stored location is read in priority order: address, then GPS, then free text. The
		' first one present sets pTyp to 1, 2 or 3.
		If Poloha.Adresa IsNot Nothing Then
			pTyp = 1
			pAdresaUlica = Poloha.Adresa.Ulica
			pAdresaSupisne = Poloha.Adresa.CisloSupisne
			pAdresaOrientacne = Poloha.Adresa.CisloOrientacne
			pAdresaMesto = Poloha.Adresa.Mesto
			pAdresaPSC = Poloha.Adresa.PSC
			Return True
		ElseIf Poloha.Lat * Poloha.Lon <> 0 Then
			pTyp = 2
			pGpsLatitude = Poloha.Lat
			pGpsLongitude = Poloha.Lon
			Return True
		ElseIf Not String.IsNullOrEmpty(Poloha.PopisPolohy) Then
			pTyp = 3
			pEc = Poloha.PopisPolohy
			Return True
		End If

		' A location with none of the three parts gives False with pTyp still 0.
		Return False
	End Function

	''' <summary>
	''' Formats the result of PoslednaPoloha for display. pTyp stays "Neznámy typ" and pText stays
	''' empty when the lookup fails.
	''' </summary>
	Public Function PoslednaPolohaString(ByRef pTyp As String, ByRef pText As String) As Boolean
		Dim Vysledok As Boolean
		Dim lTyp As Integer
		Dim lAdresaUlica As String = String.Empty
		Dim lAdresaSupisne As String = String.Empty
		Dim lAdresaOrientacne As String = String.Empty
		Dim lAdresaMesto As String = String.Empty
		Dim lAdresaPSC As String = String.Empty
		Dim lGpsLatitude As Single
		Dim lGpsLongitude As Single
		Dim lEc As String = String.Empty

		pTyp = "Neznámy typ"
		pText = String.Empty

		Vysledok = PoslednaPoloha(lTyp, lAdresaUlica, lAdresaSupisne, lAdresaOrientacne, lAdresaMesto, lAdresaPSC, lGpsLatitude, lGpsLongitude, lEc)

		If Vysledok Then
			Select Case lTyp
				' Parts are joined with single spaces, so empty parts leave double spaces in the
				' text.
				Case 1 : pTyp = "Adresa" : pText = $"{lAdresaUlica} {lAdresaSupisne} {lAdresaOrientacne} {lAdresaMesto} {lAdresaPSC}"
				' Invariant culture keeps a dot as the decimal separator whatever the system
				' locale, for example "Latitude: 48.1486, Longitude: 17.1077".
				Case 2 : pTyp = "GPS" : pText = $"Latitude: {lGpsLatitude.ToString(Globalization.CultureInfo.InvariantCulture)}, Longitude: {lGpsLongitude.ToString(Globalization.CultureInfo.InvariantCulture)}"
				Case 3 : pTyp = "EČ vozidla" : pText = lEc
			End Select
		End If

		Return Vysledok
	End Function

	''' <summary>
	''' Reads the XML file as text, takes the CertificateAlias value by plain string search and
	''' refuses to upload when it differs from DKP. Only a matching file is passed, with pHeslo, to
	''' Client.NahrajAU.
	''' </summary>
	Public Function NahrajAU(pCestaXML As String, pHeslo As String) As Boolean
		Dim Status As TaxisDrvAPI.TaxisDrvAPIInitResult = Nothing
		Dim strException As String = String.Empty
		Dim rstXML, startTag, endTag, CertificateAlias As String
		Dim startPos, endPos As Integer

		startTag = "<eu:CertificateAlias>"
		endTag = "</eu:CertificateAlias>"
		CertificateAlias = String.Empty

		rstXML = FileToStr(pCestaXML)
		If String.IsNullOrEmpty(rstXML) Then
			Return False
		End If

		startPos = rstXML.IndexOf(startTag)
		endPos = rstXML.IndexOf(endTag)
		' The product is positive when both tags are found past position 0. When only one tag is
		' found it is negative. When neither is found it is (-1)*(-1)=1, but then endPos -1 is not
		' greater than startPos 20, so the alias stays empty and the DKP check rejects the file.
		If startPos * endPos > 0 Then
			startPos += startTag.Length
			If endPos > startPos Then CertificateAlias = rstXML.Substring(startPos, endPos - startPos)
		End If

		If CertificateAlias <> DKP Then
			MBx("Autentifikačné údaje sú určené pre iné DKP!",
				$"DKP v CHDÚ: ""{DKP}"".",
				$"DKP v XML súbore: ""{CertificateAlias}"".")
			Return False
		End If

		Try
			Status = Client.NahrajAU(rstXML, pHeslo)
		Catch ex As Exception
			strException = ex.Message
		End Try

		' The checks run in this order: Nothing status, exception, ErrorCode (False), WarningCode
		' (shown, still True).
		If Status Is Nothing Then
			MBx("Nahratie nových autentifikačných údajov bolo neúspešné!", "Status Is Nothing.", "")
			Return False
		End If

		If Not String.IsNullOrEmpty(strException) Then
			MBx("Nahratie nových autentifikačných údajov bolo neúspešné! (Exception)", strException, "")
			Return False
		End If

		If Status.ErrorCode <> 0 Then
			MBx("Nahratie nových autentifikačných údajov skončilo s chybou!", $"ErrorCode: {Status.ErrorCode}, Message: {Status.Message}", "")
			Return False
		End If

		If Status.WarningCode <> 0 Then
			MBv("Nahratie nových autentifikačných údajov skončilo s varovaním!", $"WarningCode: {Status.WarningCode}, Message: {Status.Message}", "")
		End If

		Return True
	End Function

	''' <summary>
	''' Takes the newest document number from TaxisInfo and walks backwards until it reaches a
	''' document dated before today.
	''' </summary>
	Public Function VratDnesneDoklady(ByRef pDoklady As List(Of DokladItem)) As Boolean
		pDoklady = New List(Of DokladItem)
		If Not OK Then Return False

		Dim TaxisInfoStatus As TaxisDrvAPI.TaxisInfoStatus
		Try
			TaxisInfoStatus = Client.TaxisInfo()
		Catch ex As Exception
			TaxisInfoStatus = Nothing
		End Try

		If TaxisInfoStatus Is Nothing Then Return False

		' posledny doklad
		Dim KoniecBloku As Integer = TaxisInfoStatus.PosledneCisloDokladu

		' prechadzame az po prvy doklad dnesneho dna
		Dim Doklad As DokladItem
		' Example: last number 120, documents 118 to 120 dated today, 117 yesterday. The loop
		' collects 120, 119, 118 and stops at 117. Numbers with no readable document are skipped
		' and do not stop the walk.
		For i As Integer = KoniecBloku To 1 Step -1
			' Now.Date is passed, so each lookup uses the current year and month.
			Doklad = VratDokladInfo(Now.Date, i)
			If Doklad Is Nothing Then Continue For
			If Doklad.Datum < Now.Date Then Exit For
			pDoklady.Add(Doklad)
		Next

		' nastavime spravne poradie
		pDoklady.Reverse()

		Return True
	End Function

	Public Function VratZaDatumDoklady(ByRef pDoklady As List(Of DokladItem), pDatum As Date) As Boolean
		Dim DennaUzavierkaPars As TaxisDrvAPI.DennaUzavierkaPars
		Dim DennaUzavierkaStatus As TaxisDrvAPI.DennaUzavierkaStatus
		Dim Answ As TaxisDrvAPI.DennaUzavierka = Nothing
		Dim PrvyBlok, PoslednyBlok As Integer
		Dim Doklad As DokladItem

		' Today has no daily closing yet, so it goes through the backward walk instead.
		If pDatum.Date = Now.Date Then Return VratDnesneDoklady(pDoklady)

		pDoklady = New List(Of DokladItem)
		If Not OK Then Return False

		DennaUzavierkaPars = New TaxisDrvAPI.DennaUzavierkaPars
		' Asks for closings from the day before to the day after, then keeps only the one whose
		' DatumUzavierky falls on pDatum.
		DennaUzavierkaPars.DatumOd = pDatum.Date.AddDays(-1)
		DennaUzavierkaPars.DatumDo = pDatum.Date.AddDays(+1)

		Try
			DennaUzavierkaStatus = Client.DennaUzavierka(DennaUzavierkaPars)
		Catch ex As Exception
			DennaUzavierkaStatus = Nothing
		End Try

		If DennaUzavierkaStatus?.DenneUzavierky Is Nothing Then Return False

		For Each tmp As TaxisDrvAPI.DennaUzavierka In DennaUzavierkaStatus.DenneUzavierky
			If tmp.DatumUzavierky.Date = pDatum.Date Then Answ = tmp : Exit For
		Next

		' No closing for that date means no documents: the result is True with an empty list.
		If Answ Is Nothing Then Return True

		' Both ends of the range are taken from the closing's first and last block through
		' VratCisloDokladuChduBlok, with the arguments swapped for the end. A zero at either end
		' gives False.
		PrvyBlok = VratCisloDokladuChduBlok(Answ.PrvyBlok, Answ.PoslednyBlok)
		PoslednyBlok = VratCisloDokladuChduBlok(Answ.PoslednyBlok, Answ.PrvyBlok)
		If PrvyBlok = 0 Or PoslednyBlok = 0 Then Return False

		For i As Integer = PrvyBlok To PoslednyBlok
			' pDatum sets the year and month sent to the lookup. Numbers that return Nothing are
			' skipped.
			Doklad = VratDokladInfo(pDatum, i)
			If Doklad Is Nothing Then Continue For
			pDoklady.Add(Doklad)
		Next

		Return True
	End Function

	''' <summary>
	''' Maps every daily closing in the range into a DennaUzavierkaItem. pUzavierky is always a new
	''' list, and stays empty on a False result.
	''' </summary>
	Public Function VratDenneUzavierky(ByRef pUzavierky As List(Of DennaUzavierkaItem), pDatumOd As Date, pDatumDo As Date) As Boolean
		Dim DennaUzavierkaPars As TaxisDrvAPI.DennaUzavierkaPars
		Dim DennaUzavierkaStatus As TaxisDrvAPI.DennaUzavierkaStatus
		Dim item As DennaUzavierkaItem

		pUzavierky = New List(Of DennaUzavierkaItem)
		If Not OK Then Return False

		DennaUzavierkaPars = New TaxisDrvAPI.DennaUzavierkaPars
		DennaUzavierkaPars.DatumOd = pDatumOd.Date
		' The end date sent is the day after pDatumDo, so a request for the 1st to the 3rd asks
		' for the 1st to the 4th.
		DennaUzavierkaPars.DatumDo = pDatumDo.Date.AddDays(1)

		Try
			DennaUzavierkaStatus = Client.DennaUzavierka(DennaUzavierkaPars)
		Catch ex As Exception
			DennaUzavierkaStatus = Nothing
		End Try

		If DennaUzavierkaStatus?.DenneUzavierky Is Nothing Then Return False

		For Each uzaverka As TaxisDrvAPI.DennaUzavierka In DennaUzavierkaStatus.DenneUzavierky
			item = New DennaUzavierkaItem
			item.Datum = uzaverka.DatumUzavierky
			item.DatumVytvorenia = uzaverka.DatumVytvorenia
			item.BlokStart = uzaverka.PrvyBlok
			item.BlokKoniec = uzaverka.PoslednyBlok
			item.ZostatokPociatocny = uzaverka.PociatocnyZostatok
			item.ZostatokKoncovy = uzaverka.KonecnyZostatok
			' Each count and sum adds the Prihlasene and Neprihlasene groups of the closing for
			' that document type.
			item.PocetPD = uzaverka.PocetPrihlasene.PokladnicnyDoklad + uzaverka.PocetNeprihlasene.PokladnicnyDoklad
			item.PocetUF = uzaverka.PocetPrihlasene.UhradaFaktury + uzaverka.PocetNeprihlasene.UhradaFaktury
			item.PocetVK = uzaverka.PocetPrihlasene.Vklad + uzaverka.PocetNeprihlasene.Vklad
			item.PocetVY = uzaverka.PocetPrihlasene.Vyber + uzaverka.PocetNeprihlasene.Vyber
			item.SumaPD = uzaverka.SumaPrihlasene.PokladnicnyDoklad + uzaverka.SumaNeprihlasene.PokladnicnyDoklad
			item.SumaUF = uzaverka.SumaPrihlasene.UhradaFaktury + uzaverka.SumaNeprihlasene.UhradaFaktury
			item.SumaVK = uzaverka.SumaPrihlasene.Vklad + uzaverka.SumaNeprihlasene.Vklad
			item.SumaVY = uzaverka.SumaPrihlasene.Vyber + uzaverka.SumaNeprihlasene.Vyber
			' Converts the block numbers the same way as VratZaDatumDoklady, so both methods
			' report the same document range for a closing.
			item.DokladStart = VratCisloDokladuChduBlok(uzaverka.PrvyBlok, uzaverka.PoslednyBlok)
			item.DokladKoniec = VratCisloDokladuChduBlok(uzaverka.PoslednyBlok, uzaverka.PrvyBlok)

			pUzavierky.Add(item)
		Next

		Return True
	End Function

	''' <summary>
	''' Looks up one document by year, month and number taken from pDatum and pCislo. It returns
	''' Nothing on an exception, a Nothing status or a status whose OK is False, and callers skip
	''' those numbers.
	''' </summary>
	Public Function VratDokladInfo(pDatum As Date, pCislo As Integer) As DokladItem
		' Debug.Print produces output only in builds with DEBUG defined.
		Debug.Print($"DokladInfo: {pDatum:yyyy-MM-dd}/{pCislo}")
		Dim DokladInfoStatus As TaxisDrvAPI.TaxisDrvAPIDokladInfoStatus
		Dim Answ As DokladItem
		Dim DokladInfoParams As New TaxisDrvAPI.TaxisDrvAPIDokladInfoPars

		DokladInfoParams.Rok = pDatum.Year
		DokladInfoParams.Mesiac = pDatum.Month
		DokladInfoParams.CisloDokladu = pCislo

		Try
			DokladInfoStatus = Client.GetDokladInfo(DokladInfoParams)
		Catch ex As Exception
			DokladInfoStatus = Nothing
		End Try

		If DokladInfoStatus Is Nothing Then Return Nothing
		If Not DokladInfoStatus.OK Then Return Nothing

		Answ = New DokladItem
		Answ.Datum = DokladInfoStatus.Datum
		Answ.Cislo = DokladInfoStatus.CisloDokladu
		Answ.Suma = DokladInfoStatus.HodnotaDokladu
		Answ.Typ = VratTypDokladuSlovom(DokladInfoStatus.TypDokladu)
		Answ.ID = DokladInfoStatus.ExterneCislo
		Answ.Total = DokladInfoStatus.Total

		Return Answ
	End Function

	''' <summary>
	''' Returns a pair: whether QR payments can be used, and a message explaining why not. The
	''' checks run in order: RAS connection, then Kverkom present and enabled, then
	''' Kverkom.Validuj's own result.
	''' </summary>
	Public Function MozemRobitPlatbyQrKodom() As Tuple(Of Boolean, String)
		If Not RestAPI Then Return Tuple.Create(False, "Pre QR platby je vyžadované pripojenie Taxis kasy cez RAS, nie USB")
		If Me.Kverkom Is Nothing OrElse Not Me.Kverkom.Zapnut Then Return Tuple.Create(False, "QR platby nie sú v nastaveniach zapnuté")

		Return Me.Kverkom.Validuj()
	End Function

	<Obsolete("do not use - internal method only for unit tests")>
	Public Function DajQrKodPlatbyWrapper(suma As Decimal) As Boolean
		Return DajQrKodPlatby(suma).OK
	End Function

	''' <summary>
	''' Builds the payment request from pSuma, the two info texts and the Kverkom settings, and
	''' copies the response into a TaxisQrKodPlatbyStatusSun with an error description from Kverkom.
	''' Exceptions from the client are not caught here.
	''' </summary>
	Public Function DajQrKodPlatby(pSuma As Decimal, Optional pPayMeVersion As Decimal = 0, Optional pInfoPrePrijemcu As String = "", Optional pInfoKverkom As String = "") As TaxisQrKodPlatbyStatusSun
		Dim params = New TaxisDrvAPI.TaxisQrKodPlatbyParams()
		params.Suma = pSuma

		params.Info = pInfoPrePrijemcu
		' Text over 140 characters is cut to 137 characters plus "...", giving exactly 140. A
		' 200-character note becomes 140 characters. A Nothing value is passed through unchanged.
		If pInfoPrePrijemcu?.Length > 140 Then
			params.Info = pInfoPrePrijemcu.Substring(0, 137) & "..."
		End If
		If pInfoPrePrijemcu Is Nothing Then pInfoPrePrijemcu = String.Empty

		params.InfoKverkom = pInfoKverkom
		params.IBAN = Me.Kverkom.IBAN
		params.NazovUctu = Me.Kverkom.NazovUctu
		' When the setting is on, the due date is the current moment.
		If Me.Kverkom.PouzivatDatumSplatnosti Then
			params.DatumSplatnosti = Now
		End If
		params.TlacVystup = Me.Kverkom.Vystup

		' 1.3 and 2 pick the PayMe version explicitly. Any other value, including the default 0,
		' uses the version configured in Kverkom.
		Select Case pPayMeVersion
			Case 1.3D : params.VerziaPlatby = EPayme.PayMe1_3
			Case 2 : params.VerziaPlatby = EPayme.PayMe2_0
			Case Else : params.VerziaPlatby = Me.Kverkom.VerziaPlatby
		End Select
		params.KontextPlatby = Me.Kverkom.KontextRespTypPlatby

		params.Qr = New TaxisDrvAPI.TaxisQrKodParams()
		params.Qr.Create = True

		Dim rsp As TaxisDrvAPI.TaxisQrKodPlatbyStatus = Client.DajQrKodPlatby(params)
		' A failed call whose message reports the SSL/TLS channel error is repeated once, and the
		' second response is used as is. rsp must not be Nothing here, because its OK and Message
		' are read directly.
		If ZlyhalaQrKodFunkciaPreTlsCertifikat(rsp.OK, rsp.Message) Then rsp = Client.DajQrKodPlatby(params)

		Dim ret As New TaxisQrKodPlatbyStatusSun
		ret.OK = rsp.OK
		ret.Message = rsp.Message
		ret.ErrorCode = rsp.ErrorCode
		ret.ErrorCodeDesc = Me.Kverkom.DajErrorCodePopis(ret.ErrorCode)
		ret.WarningCode = rsp.WarningCode
		ret.IdTransakcie = rsp.IdTransakcie
		ret.Datum = rsp.Datum
		ret.Url = rsp.Url
		ret.Obrazok = rsp.Obrazok
		ret.HTML = rsp.HTML

		Return ret
	End Function

	''' <summary>
	''' Cancels a QR payment identified by its transaction id and creation date, with the same
	''' single retry, and copies the status fields into ZrusQrKodPlatbyStatusSun.
	''' </summary>
	Public Function ZrusQrKodPlatby(idTransakcie As String, datumVytvoreniaTransakcie As DateTime) As ZrusQrKodPlatbyStatusSun
		Dim params = New TaxisDrvAPI.TaxisZrusQrKodPlatbyParams()
		params.IdTransakcie = idTransakcie
		params.Datum = datumVytvoreniaTransakcie
		params.TlacVystup = Me.Kverkom.Vystup

		Dim rsp As TaxisDrvAPI.TaxisZrusQrKodPlatbyStatus = Client.ZrusQrKodPlatby(params)
		If ZlyhalaQrKodFunkciaPreTlsCertifikat(rsp.OK, rsp.Message) Then rsp = Client.ZrusQrKodPlatby(params)

		Dim ret As New ZrusQrKodPlatbyStatusSun
		ret.OK = rsp.OK
		ret.Message = rsp.Message
		ret.ErrorCode = rsp.ErrorCode
		ret.ErrorCodeDesc = Me.Kverkom.DajErrorCodePopis(ret.ErrorCode)
		ret.WarningCode = rsp.WarningCode
		ret.HTML = rsp.HTML

		Return ret
	End Function

	''' <summary>
	''' Returns both the mapped status and the raw client response. DatumOd is set only when a date
	''' is given, because the default Nothing is Date.MinValue.
	''' </summary>
	Public Function DajQrTransakcie(Optional datumOd As Date = Nothing) As Tuple(Of QrTransakcieStatusSun, TaxisDrvAPI.TaxisQrTransakcieStatus)
		Dim params = New TaxisDrvAPI.TaxisQrTransakcieParams()
		If datumOd <> Nothing Then params.DatumOd = datumOd

		Dim rsp As TaxisDrvAPI.TaxisQrTransakcieStatus = Client.DajQrTransakcie(params)
		If ZlyhalaQrKodFunkciaPreTlsCertifikat(rsp.OK, rsp.Message) Then rsp = Client.DajQrTransakcie(params)

		Dim ret As New QrTransakcieStatusSun
		ret.OK = rsp.OK
		ret.Message = rsp.Message
		ret.ErrorCode = rsp.ErrorCode
		ret.ErrorCodeDesc = Me.Kverkom.DajErrorCodePopis(ret.ErrorCode)
		ret.WarningCode = rsp.WarningCode

		' Transakcie is always a list, left empty when the response has no transactions.
		ret.Transakcie = New List(Of StatusTransakciaSun)
		If rsp.Transakcie IsNot Nothing Then
			For Each t As TaxisDrvAPI.PlatobnaTransakciaQr In rsp.Transakcie
				Dim tt = New StatusTransakciaSun()

				tt.IdTransakcie = t.IdTransakcie
				tt.Status = t.Status
				tt.Suma = t.Suma
				tt.Mena = t.Mena
				tt.NazovUctu = t.NazovUctu
				tt.CisloUctu = t.CisloUctu
				tt.Datum = t.Datum
				tt.Hash = t.Hash
				ret.Transakcie.Add(tt)
			Next
		End If

		Return Tuple.Create(ret, rsp)
	End Function

	''' <summary>
	''' Returns the raw client status for one transaction after the same single TLS retry.
	''' </summary>
	Public Function DajInfoQrPlatby(IdTransakcie As String) As TaxisDrvAPI.TaxisInfoQrKoduPlatbyStatus
		Dim params = New TaxisDrvAPI.TaxisInfoQrKoduPlatbyParams()
		params.IdTransakcie = IdTransakcie

		Dim rsp As TaxisDrvAPI.TaxisInfoQrKoduPlatbyStatus = Client.DajInfoQrPlatby(params)
		If ZlyhalaQrKodFunkciaPreTlsCertifikat(rsp.OK, rsp.Message) Then rsp = Client.DajInfoQrPlatby(params)

		Return rsp
	End Function

	''' <summary>
	''' True only for a failed response whose message contains the .NET text for a failed SSL/TLS
	''' channel. Any other failure is not retried.
	''' </summary>
	Private Function ZlyhalaQrKodFunkciaPreTlsCertifikat(rspOk As Boolean, rspMsg As String) As Boolean
		Return (Not rspOk) AndAlso rspMsg.Contains("The request was aborted: Could not create SSL/TLS secure channel")
	End Function

End Class
End Namespace
