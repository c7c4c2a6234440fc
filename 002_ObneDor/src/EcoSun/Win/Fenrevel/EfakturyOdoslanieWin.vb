' Sends a batch of invoice documents as Peppol BIS 3 XML through an API client, one document at a
' time. Each outcome goes to a progress list, or only to the log when running without dialogs.
' Generovat drives the loop: PripravOpakovanyPokus decides whether an earlier attempt blocks a
' resend, then VytvorEfakturu and Peppol.Validacia build and check the XML, the unit of work is
' committed, and OdosielanieFaktury fetches a token, marks the record as being sent, posts the XML
' and maps the evaluated result onto the record's delivery state. Each document's
' tEfakturaOdoslana record, with its idempotency key and audit events, is the shared state that
' lets later runs tell an accepted, rejected or unknown earlier attempt apart.
Imports System.IO
Imports System.Net
Imports DevExpress.XtraEditors.DXErrorProvider
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Peppol
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
	''' <summary>
	''' Odoslanie eFaktúr pomocou <see cref="EfakturyBaseWin"/>.
	''' </summary>
	Public Class EfakturyOdoslanieWin
		Inherits EfakturyBaseWin

		#Region "fields & properties"

		''' <summary>
		''' Application data, used here for the temp folder path and for building status-code
		''' explanations.
		''' </summary>
		Private ReadOnly Property ADE As AplikaciaDataEcosun

		''' <summary>
		''' Výber podľa filtra
		''' </summary>
		Private ReadOnly Property ZoznamDokladov As List(Of tDokladFS)

		''' <summary>
		''' Nastavenia Peppolu
		''' </summary>
		Private ReadOnly Property PeppolParams As PeppolParams

		''' <summary>
		''' Voliteľné polia exportu Peppolu
		''' </summary>
		Private ReadOnly Property PeppolParamsExportVolitelnePolia As PeppolParamsExportVolitelnePolia

		''' <summary>
		''' Taken from the first document in the constructor; every Uow.CommitChanges call in this
		''' class persists through it.
		''' </summary>
		Private ReadOnly Property Uow As UnitOfWorkEcoSun

		''' <summary>
		''' Set on each Generovat call; when True, AktualizujProgress and PridajVysledok only log
		''' and skip the Info list and DoEvents.
		''' </summary>
		Private Property RezimBezDialogov As Boolean

		''' <summary>
		''' Chyba v posiela eFaktúr
		''' </summary>
		Public Property Chyba As String

		#End Region

		#Region "constructor"

		Public Sub New(pAplikaciaDataEcoSun As AplikaciaDataEcosun, pZoznamDokladov As List(Of tDokladFS), pPeppolParams As PeppolParams, pPeppolVolitelnePolia As PeppolParamsExportVolitelnePolia)
			MyBase.New(pAplikaciaDataEcoSun)
			' A null list and an empty list both raise ArgumentNullException, which guarantees
			' that pZoznamDokladov(0) below exists.
			If pZoznamDokladov Is Nothing OrElse pZoznamDokladov.Count = 0 Then Throw New ArgumentNullException()

			_ADE = pAplikaciaDataEcoSun
			_ZoznamDokladov = pZoznamDokladov
			_PeppolParams = pPeppolParams
			' A missing optional-fields object is replaced by a default instance, so the Peppol
			' constructor and ZachytParametre get an object rather than Nothing.
			_PeppolParamsExportVolitelnePolia = If(pPeppolVolitelnePolia, New PeppolParamsExportVolitelnePolia())
			' The first document must be an XpoEcoSun, otherwise this cast throws and the window
			' cannot be constructed.
			_Uow = CType(pZoznamDokladov(0), XpoEcoSun).Uow
		End Sub

		#End Region

		Public Function Validator() As Boolean
			Return True
		End Function

		''' <summary>
		''' Returns True only if every document ends accepted, whether now, in an earlier run or
		''' restored from audit; any blocked retry, build, validation or send failure clears
		''' vsetkoOk, but the loop still continues with the next document.
		''' </summary>
		Public Function Generovat(Optional bezDialogov As Boolean = False) As Boolean
			RezimBezDialogov = bezDialogov
			Log($"EfakturyOdoslanieWin.Generovat(): začiatok, dokladov={ZoznamDokladov.Count}")
			If Not Validator() Then
				Log("EfakturyOdoslanieWin.Generovat(): STOP - vstupná validácia neprešla")
				Return False
			End If

			' One client serves the whole batch; if it cannot be created, nothing is processed and
			' no progress is shown.
			Dim apiClient As SAPILHosting = InicializujApiClient(baseUrl, clientID, clientSecret)
			If apiClient Is Nothing Then
				Log("EfakturyOdoslanieWin.Generovat(): Error - API klient sa nepodarilo vytvoriť")
				PridajVysledok(ErrorType.Critical, "Nepodarilo sa vytvoriť pripojenie na ePoštára. Skontrolujte či máte vyplnené meno a heslo v nastaveniach", Nothing, "Chyba")
				Return False
			End If

			' poradie is the 1-based number of the document being processed and drives the
			' progress bar.
			Dim poradie As Integer = 0
			Dim vsetkoOk As Boolean = True

			For Each dok As tDokladFS In ZoznamDokladov
				Try
					poradie += 1
					' Progress is set to poradie-1 here and to poradie in Finally; with 3
					' documents the bar goes 0,1 then 1,2 then 2,3, including documents left
					' through Continue For.
					AktualizujProgress(poradie - 1)
					Log($"EfakturyOdoslanieWin.Generovat(): doklad {dok.CisloFa}, poradie={poradie}/{ZoznamDokladov.Count}, začiatok")
					' A document already accepted is listed as information and skipped without
					' affecting the overall result.
					If dok.eFakturaOdoslanie IsNot Nothing AndAlso EfakturaOdoslaniePravidla.JePrijataPostarom(dok.eFakturaOdoslanie.Stav) Then
						Log($"EfakturyOdoslanieWin.Generovat(): doklad {dok.CisloFa} preskočený - už bol prijatý ePoštárom, providerDocumentId={dok.eFakturaOdoslanie.ProviderDocumentId}")
						' The document must be a tDokladFenrevelShop. Otherwise the cast throws and the
						' outer handler reports a failure.
						PridajVysledok(ErrorType.Information, dok.CisloFa.ToString & ", " & CType(dok, tDokladFenrevelShop).Organizacia.Nazov, "Doklad už bol odoslaný", "Už odoslané")
						Continue For
					End If

					' False means either an acceptance was just restored from audit or an unknown
					' outcome blocks the resend; Stav is checked again because
					' ObnovRozpracovanyPokus may have just set OdoslanaAPrijataPostarom, which
					' keeps the batch result OK.
					If Not PripravOpakovanyPokus(dok) Then
						If dok.eFakturaOdoslanie Is Nothing OrElse Not EfakturaOdoslaniePravidla.JePrijataPostarom(dok.eFakturaOdoslanie.Stav) Then vsetkoOk = False
						Continue For
					End If

					' vytvorenie eFaktúry
					Dim pp As Peppol = New Peppol(PeppolParams, PeppolParamsExportVolitelnePolia)
					' These are filled by VytvorEfakturu through ByRef parameters.
					Dim peppolFa As Peppol.PeppolBis3Document = Nothing
					Dim priloha As tPrilohaRocna = Nothing
					Dim fiPriloha As FileInfo = Nothing

					Try
						VytvorEfakturu(dok, pp, peppolFa, priloha, fiPriloha)
					Catch ex As Exception
						vsetkoOk = False
						Log($"EfakturyOdoslanieWin.Generovat(): Error pri vytvorení dokladu {dok.CisloFa} - {ex}")
						PridajVysledok(ErrorType.Critical, $"Vytvorenie eFaktúry {dok.CisloFa} skončilo chybou", ex.ToString, "Chyba")
						Continue For
					End Try

					' validácia
					Dim peppolValidacia As (ok As Boolean, sprava As String) = pp.Validacia(peppolFa, dok)
					' On failed validation, LogValidationError stores the error state and an audit
					' event; each message line is then listed. A failure while logging is reported
					' too, and the document is skipped either way.
					If Not peppolValidacia.ok Then
						vsetkoOk = False
						Log($"EfakturyOdoslanieWin.Generovat(): Error validácie dokladu {dok.CisloFa}" & vbCrLf & peppolValidacia.sprava)
						Try
							LogValidationError(dok, peppolValidacia.sprava)
						Catch ex As Exception
							Log($"EfakturyOdoslanieWin.Generovat(): Error pri zápise neúspešnej validácie dokladu {dok.CisloFa} - {ex}")
							PridajVysledok(ErrorType.Critical, "Zlyhal zápis error validácie", ex.ToString, "Chyba")
						End Try
						PridajRiadkyValidacie(dok, peppolValidacia.sprava, False)
						Continue For
					ElseIf peppolValidacia.sprava.IsNotEmpty() Then
						Log($"EfakturyOdoslanieWin.Generovat(): upozornenia validácie dokladu {dok.CisloFa}" & vbCrLf & peppolValidacia.sprava)
						PridajRiadkyValidacie(dok, peppolValidacia.sprava, True)
					End If

					' Persists the new or updated record and its attachment before any network
					' call, so the idempotency key is stored before the request can reach the
					' provider.
					Uow.CommitChanges()

					' odoslanie
					Dim jeDobropis As Boolean = peppolFa.JeCreditNote
					Dim response As APISAPIResult(Of Object)
					Try
						' fiPriloha is always set when VytvorEfakturu returned normally, which is
						' the only way to reach this line.
						response = OdosielanieFaktury(fiPriloha.FullName, jeDobropis, apiClient, peppolFa, priloha, dok.eFakturaOdoslanie)
					Catch ex As Exception
						vsetkoOk = False
						Log($"EfakturyOdoslanieWin.Generovat(): Error pri odosielaní dokladu {dok.CisloFa} - {ex}")
						PridajVysledok(ErrorType.Critical, $"Odosielanie eFaktúry {dok.CisloFa} skončilo chybou", ex.ToString, "Chyba")
						Continue For
					End Try
					' Only the accepted branch of OdosielanieFaktury returns a success result;
					' token failures, rejections, unknown outcomes and exceptions all come back as
					' failures.
					If response.IsSuccess Then
						Log($"EfakturyOdoslanieWin.Generovat(): doklad {dok.CisloFa} odoslaný úspešne, providerDocumentId={dok.eFakturaOdoslanie.ProviderDocumentId}")
						PridajVysledok(ErrorType.Information, dok.CisloFa.ToString & ", " & CType(dok, tDokladFenrevelShop).Organizacia.Nazov, String.Empty, "OK")
					Else
						vsetkoOk = False
						Log($"EfakturyOdoslanieWin.Generovat(): Error pri odoslaní dokladu {dok.CisloFa}, status={CInt(response.StatusCode)}, správa={response.ErrorMessage}, detail={If(response.FullError Is Nothing, String.Empty, response.FullErrorStr)}, exception={If(response.Exception Is Nothing, String.Empty, response.Exception.ToString)}")
						PridajVysledok(ErrorType.Critical, $"Odosielanie eFaktúry {dok.CisloFa} zlyhalo", Me.DajVysvetlenieStatusKodu(Of Object)(ADE, response), "Chyba")
					End If
				Catch ex As Exception
					vsetkoOk = False
					Log($"EfakturyOdoslanieWin.Generovat(): Error pri doklade {dok.CisloFa} - {ex}")
					PridajVysledok(ErrorType.Critical, $"Zlyhalo odoslanie eFaktúry {dok.CisloFa}", ex.ToString, "Chyba")
					' If the failure came after the state was set to Odosielana, the request may
					' have reached the provider; VysledokOdoslaniaNeznamy makes
					' PripravOpakovanyPokus block an automatic resend on the next run. This commit
					' goes through the document's own unit of work.
					If dok.eFakturaOdoslanie IsNot Nothing AndAlso dok.eFakturaOdoslanie.Stav = eFakturaStavDorucenia.Odosielana Then
						dok.eFakturaOdoslanie.Stav = eFakturaStavDorucenia.VysledokOdoslaniaNeznamy
						CType(dok, XpoEcoSun).Uow.CommitChanges()
					End If
				Finally
					' Runs on Continue For as well, so every document advances the progress bar.
					AktualizujProgress(poradie)
				End Try
			Next

			Log($"EfakturyOdoslanieWin.Generovat(): koniec, dokladov={ZoznamDokladov.Count}, všetkoOk={vsetkoOk}")
			Return vsetkoOk
		End Function

		''' <summary>
		''' The line is always logged; DoEvents lets the window repaint while this synchronous loop
		''' runs on the UI thread.
		''' </summary>
		Private Sub AktualizujProgress(poradie As Integer)
			Log($"Info.List progress: {poradie}/{ZoznamDokladov.Count}")
			If RezimBezDialogov Then Return

			Info.ListProgress(poradie, 0, ZoznamDokladov.Count)
			Application.DoEvents()
		End Sub

		Private Sub PridajVysledok(typ As ErrorType, text As String, detail As String, vysledok As String)
			' A Nothing detail is logged as an empty string; in dialog mode one list row gets the
			' type, text, detail and result label.
			Log($"Info.List riadok: typ={typ}, text={text}, detail={If(detail, String.Empty)}, výsledok={vysledok}")
			If RezimBezDialogov Then Return

			Info.ListRiadokPridat(typ, text, detail)
			Info.ListRiadokPridatVysledok(vysledok)
			Application.DoEvents()
		End Sub

		Private Sub PridajRiadkyValidacie(dok As tDokladFS, sprava As String, validaciaOk As Boolean)
			' Splits on CRLF, LF or CR and drops empty pieces, so "[WARN] a\n\n[INFO] b" with
			' validaciaOk True gives two rows: Warning "Upozornenie" and Information "Oznam".
			Dim polozky As String() = (If(sprava, String.Empty)).Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
			' A blank message still yields one summary row, either success or a failure without a
			' description.
			If polozky.Length = 0 Then
				Dim typPolozky As ErrorType = If(validaciaOk, ErrorType.Information, ErrorType.Critical)
				PridajVysledok(typPolozky, If(validaciaOk, $"{dok.CisloFa} - Validácia prebehla úspešne.", $"Validácia {dok.CisloFa} zlyhala bez popisu."), String.Empty, If(validaciaOk, "OK", "Chyba"))
				Return
			End If

			For Each polozka As String In polozky
				Dim textPolozky As String = polozka.Trim
				Dim typPolozky As ErrorType = DajTypValidacnejSpravy(textPolozky, validaciaOk)
				PridajVysledok(typPolozky, $"{dok.CisloFa} - {textPolozky}", String.Empty, DajVysledokValidacnejSpravy(typPolozky))
			Next
		End Sub

		Private Shared Function DajTypValidacnejSpravy(sprava As String, validaciaOk As Boolean) As ErrorType
			' Tags are matched case-insensitively by upper-casing; critical tags are checked
			' first, so a line with both [ERROR] and [WARN] counts as Critical. Untagged lines
			' follow the overall validation result.
			Dim upravena As String = sprava.ToUpperInvariant
			If upravena.Contains("[ERROR]") OrElse upravena.Contains("[FATAL]") OrElse upravena.Contains("[CHYBA]") OrElse upravena.Contains("[NEOVERENE]") OrElse upravena.Contains("[VALIDATOR]") Then Return ErrorType.Critical
			If upravena.Contains("[WARNING]") OrElse upravena.Contains("[WARN]") OrElse upravena.Contains("[UPOZORNENIE]") Then Return ErrorType.Warning
			If upravena.Contains("[INFO]") Then Return ErrorType.Information
			Return If(validaciaOk, ErrorType.Information, ErrorType.Critical)
		End Function

		Private Shared Function DajVysledokValidacnejSpravy(typ As ErrorType) As String
			Select Case typ
				Case ErrorType.Critical
					Return "Chyba"
				Case ErrorType.Warning
					Return "Upozornenie"
			End Select
			' Everything other than Critical and Warning, which here means Information, is
			' labelled "Oznam".
			Return "Oznam"
		End Function

		''' <summary>
		''' Returns True when a send may go ahead. No record, or any state not listed here such as
		''' PripravenaNaOdoslanie, proceeds. Other states depend on the newest audit event matching
		''' the current key: only a proven definitive rejection allows a new attempt, and the rest
		''' is blocked as unknown.
		''' </summary>
		Private Function PripravOpakovanyPokus(dok As tDokladFS) As Boolean
			Dim efa As tEfakturaOdoslana = dok.eFakturaOdoslanie
			If efa Is Nothing Then Return True

			Select Case efa.Stav
				Case eFakturaStavDorucenia.Odosielana
					Return ObnovRozpracovanyPokus(dok, efa)

				Case eFakturaStavDorucenia.VysledokOdoslaniaNeznamy
					If JeLegacyPokusDefinitivneOdmietnuty(efa) Then
						ZacniNovyPokus(efa, dok.CisloFa.ToString)
						Return True
					End If
					ZobrazNeznamyVysledok(dok)
					Return False

				' After a proven rejection this falls through to Return True. The new attempt set
				' up by ZacniNovyPokus is not committed here but by the commit in Generovat after
				' the build and validation succeed.
				Case eFakturaStavDorucenia.ChybaOdoslania, eFakturaStavDorucenia.DefinitivneOdmietnuta
					If JeLegacyPokusDefinitivneOdmietnuty(efa) Then
						ZacniNovyPokus(efa, dok.CisloFa.ToString)
					Else
						' A failed or rejected state without a matching audit event is downgraded
						' to unknown and committed, so later runs block it through the
						' VysledokOdoslaniaNeznamy branch.
						efa.Stav = eFakturaStavDorucenia.VysledokOdoslaniaNeznamy
						Uow.CommitChanges()
						ZobrazNeznamyVysledok(dok)
						Return False
					End If
			End Select

			Return True
		End Function

		''' <summary>
		''' Resolves an attempt left in Odosielana from the newest audit event only, since
		''' DajUdalostiPokusov sorts newest first. No events, or any other evaluation such as
		''' unknown or infrastructure error, marks the outcome unknown and blocks the resend.
		''' </summary>
		Private Function ObnovRozpracovanyPokus(dok As tDokladFS, efa As tEfakturaOdoslana) As Boolean
			Dim udalosti As List(Of tEfakturaUdalost) = DajUdalostiPokusov(efa)
			If udalosti.Count > 0 Then
				Dim posledna As tEfakturaUdalost = udalosti(0)
				Select Case DajVysledokUdalosti(posledna, efa.IdempotencyKey)
					Case eEfakturaVysledokPokusu.PrijatyPostarom
						' The provider document id is taken from the stored response of that
						' audited request, so the record matches what the provider returned.
						Dim response As DocSendResponse = JsonConvert.DeserializeObject(Of DocSendResponse)(posledna.ResponseValue)
						efa.ProviderDocumentId = response.ProviderDocumentId
						efa.Stav = eFakturaStavDorucenia.OdoslanaAPrijataPostarom
						Uow.CommitChanges()
						PridajVysledok(ErrorType.Information, $"{dok.CisloFa}, {CType(dok, tDokladFenrevelShop).Organizacia.Nazov}", "Predchádzajúce prijatie eFaktúry ePoštárom bolo obnovené z auditu.", "Už odoslané")
						' False, but with Stav now OdoslanaAPrijataPostarom, so Generovat skips
						' the send without counting a failure.
						Return False

					Case eEfakturaVysledokPokusu.DefinitivneOdmietnuty
						' prepíšeme idempotency key, aby bol odoslaný nový request a audit k predošlému requestu zostal autentický
						ZacniNovyPokus(efa, dok.CisloFa.ToString)
						Return True
				End Select
			End If

			efa.Stav = eFakturaStavDorucenia.VysledokOdoslaniaNeznamy
			Uow.CommitChanges()
			ZobrazNeznamyVysledok(dok)
			Return False
		End Function

		''' <summary>
		''' Replaces the idempotency key with a new hyphenated GUID and resets date, provider id and
		''' state; nothing is committed here. Audit events keep the old key inside their
		''' RequestValue, so they stop matching in DajVysledokUdalosti.
		''' </summary>
		Private Sub ZacniNovyPokus(efa As tEfakturaOdoslana, cisloDokladu As String)
			Dim povodnyKey As String = efa.IdempotencyKey
			efa.IdempotencyKey = Guid.NewGuid.ToString("D")
			efa.DatumOdoslania = DateTime.Now
			efa.ProviderDocumentId = String.Empty
			efa.Stav = eFakturaStavDorucenia.PripravenaNaOdoslanie
			Log($"ZacniNovyPokus(): doklad={cisloDokladu}, definitívne odmietnutý pokus {povodnyKey} bol ukončený, nový idempotencyKey={efa.IdempotencyKey}")
		End Sub

		Private Shared Function JeLegacyPokusDefinitivneOdmietnuty(efa As tEfakturaOdoslana) As Boolean
			Dim udalosti As List(Of tEfakturaUdalost) = DajUdalostiPokusov(efa)
			' Without any audit event the earlier outcome cannot be proven, so the resend stays
			' blocked.
			If udalosti.Count = 0 Then Return False

			Return DajVysledokUdalosti(udalosti(0), efa.IdempotencyKey) = eEfakturaVysledokPokusu.DefinitivneOdmietnuty
		End Function

		Private Shared Function DajVysledokUdalosti(udalost As tEfakturaUdalost, idempotencyKey As String) As eEfakturaVysledokPokusu
			' Any doubt yields VysledokNeznamy: no event, no current key, or a recorded exception
			' on the event.
			If udalost Is Nothing OrElse String.IsNullOrWhiteSpace(idempotencyKey) OrElse Not String.IsNullOrWhiteSpace(udalost.Exception) Then Return eEfakturaVysledokPokusu.VysledokNeznamy

			Try
				' Parse errors in the stored JSON are caught below and also give VysledokNeznamy.
				Dim requestJson As JObject = JObject.Parse(udalost.RequestValue)
				Dim idempotencyToken As JToken = requestJson("IdempotencyKey")
				' The event counts only if its request carried exactly the current key (ordinal,
				' case-sensitive); this ties it to the current attempt, not to one replaced by
				' ZacniNovyPokus.
				If idempotencyToken Is Nothing OrElse idempotencyToken.Type <> JTokenType.String OrElse Not String.Equals(CStr(idempotencyToken), idempotencyKey, StringComparison.Ordinal) Then Return eEfakturaVysledokPokusu.VysledokNeznamy

				Dim statusKod As Integer
				' A stored "409" becomes HttpStatusCode 409; a blank or non-numeric value gives
				' unknown.
				If Not Integer.TryParse(udalost.StatusCode, statusKod) Then Return eEfakturaVysledokPokusu.VysledokNeznamy

				' Rebuilds an APISAPIResult from the stored values and evaluates it with the same
				' Vyhodnot used for live sends, so decisions from audit and from a live response
				' agree.
				If udalost.Success Then
					Dim response As DocSendResponse = JsonConvert.DeserializeObject(Of DocSendResponse)(udalost.ResponseValue)
					Return EfakturaOdoslaniePravidla.Vyhodnot(APISAPIResult(Of DocSendResponse).SuccessFromResponse(response, CType(statusKod, HttpStatusCode), udalost.FullURL, Nothing))
				End If

				Dim chybaApi As APIError = JsonConvert.DeserializeObject(Of APIError)(udalost.FullError)
				If chybaApi Is Nothing Then Return eEfakturaVysledokPokusu.VysledokNeznamy
				Return EfakturaOdoslaniePravidla.Vyhodnot(APISAPIResult(Of DocSendResponse).FailureFromResponse(CType(statusKod, HttpStatusCode), udalost.ErrorMessage, chybaApi, udalost.FullURL, Nothing))
			Catch ex As JsonException
				Return eEfakturaVysledokPokusu.VysledokNeznamy
			Catch ex As ArgumentException
				Return eEfakturaVysledokPokusu.VysledokNeznamy
			End Try
		End Function

		''' <summary>
		''' Keeps only events with an XML attachment and a request body, newest DatumVolania first;
		''' callers read only index 0.
		''' </summary>
		Private Shared Function DajUdalostiPokusov(efa As tEfakturaOdoslana) As List(Of tEfakturaUdalost)
			Return efa.Udalosti.
				Cast(Of tEfakturaUdalost)().
				Where(Function(x) x.PrilohaXML IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(x.RequestValue)).
				OrderByDescending(Function(x) x.DatumVolania).
				Select(Function(x) x).
				ToList()
		End Function

		Private Sub ZobrazNeznamyVysledok(dok As tDokladFS)
			' Only adds a row; the caller sets any state change.
			PridajVysledok(ErrorType.Critical, $"{dok.CisloFa}, {CType(dok, tDokladFenrevelShop).Organizacia.Nazov}", "Výsledok predchádzajúceho odoslania nie je známy. Nový pokus je zablokovaný, aby nevznikla duplicitná eFaktúra.", "Overiť odoslanie")
		End Sub

		Private Sub LogValidationError(dok As tDokladFS, sprava As String)
			Log($"LogValidationError(): doklad {dok.CisloFa}, zápis neúspešnej validácie")
			' eFakturaOdoslanie is never Nothing here, because VytvorEfakturu created it before
			' validation ran.
			dok.eFakturaOdoslanie.Stav = eFakturaStavDorucenia.ChybaValidaciePredOdoslielanim
			Uow.CommitChanges()

			' The validation text is stored as a failed audit event with status 0 and zero
			' duration, since no request was sent.
			Dim params As New EfakturaSapiUdalostParametre With {.DateStart = DateTime.Now, .TrvanieMs = 0, .Priloha = Nothing, .Uow = Uow}
			ZapisUdalosti(Of String, tEfakturaOdoslana)(
				params,
				dok.eFakturaOdoslanie,
				APISAPIResult(Of String).Failure(CType(0, HttpStatusCode), sprava),
				Nothing,
				True
			)
		End Sub

		''' <summary>
		''' Creates or updates the delivery record, converts the document, serializes it to
		''' &lt;CisloFa&gt;.xml in the temp folder and attaches the file as a new attachment on each
		''' call; outputs are returned through ByRef parameters.
		''' </summary>
		Private Sub VytvorEfakturu(ByRef dok As tDokladFS, ByRef pp As Peppol, ByRef peppolFa As Peppol.PeppolBis3Document, ByRef priloha As tPrilohaRocna, ByRef fiPriloha As FileInfo)
			Log($"VytvorEfakturu(): začiatok, doklad={dok.CisloFa}")

			' stav a príloha
			If dok.eFakturaOdoslanie Is Nothing Then
				dok.eFakturaOdoslanie = New tEfakturaOdoslana(Uow) With {
					.CisloDokladu = dok.CisloFa.ToString,
					.Stav = eFakturaStavDorucenia.PripravenaNaOdoslanie,
					.DatumOdoslania = DateTime.Now,
					.IdempotencyKey = Guid.NewGuid.ToString("D"),
					.DemoRezim = JeDemoRezim,
					.Doklad = dok
				}
			Else
				' MinValue marks a date that was never set; an existing date is kept.
				If dok.eFakturaOdoslanie.DatumOdoslania = DateTime.MinValue Then
					dok.eFakturaOdoslanie.DatumOdoslania = DateTime.Now
				End If
				' An existing key is reused, so rebuilding the same attempt sends the same key
				' again.
				If String.IsNullOrWhiteSpace(dok.eFakturaOdoslanie.IdempotencyKey) Then
					dok.eFakturaOdoslanie.IdempotencyKey = Guid.NewGuid.ToString("D")
				End If
				dok.eFakturaOdoslanie.DemoRezim = JeDemoRezim
			End If
			' The document type is refreshed on every build, for new and existing records alike.
			dok.eFakturaOdoslanie.TypDokladu = tEfakturaOdoslana.DajTypDokladu(dok)

			' konverzia
			peppolFa = pp.KonvertujDoklad(dok)
			' serializácia do XML
			Dim sf As String = Path.Combine(ADE.Cesty.Temp, dok.CisloFa.ToString & ".xml")
			pp.Serializuj(peppolFa, sf)
			' nová príloha
			priloha = New tPrilohaRocna(Uow)
			' úplný názov suboru
			fiPriloha = New FileInfo(sf)
			PridajPrilohu.NaplnPrilohuZoSuboru(fiPriloha.FullName, "Peppol BIS 3 XML", fiPriloha.CreationTime, False, priloha, fiPriloha, ADE, False, False)
			' pripojenie prílohy
			dok.eFakturaOdoslanie.Prilohy.Add(priloha)
			Log($"VytvorEfakturu(): OK, doklad={dok.CisloFa}, idempotencyKey={dok.eFakturaOdoslanie.IdempotencyKey}, príloha={priloha.NazovSuboru}")
		End Sub

		''' <summary>
		''' Joins the buyer's endpoint scheme and id with a colon, e.g. scheme "abc" and id "123"
		''' give "abc:123"; the sender string below is built the same way.
		''' </summary>
		Private Shared Function DajPrijemcuPeppolParticipantId(peppolFa As Peppol.PeppolBis3Document) As String
			Dim koncovyBod = peppolFa.P054_BG07_AccountingCustomerParty.Party.EndpointID
			Return koncovyBod.P063_BT49_schemeID & ":" & koncovyBod.P062_BT49_EndpointID
		End Function

		''' <summary>
		''' Makes two blocking calls, a token fetch and the XML post, and writes each one as an
		''' audit event with its duration. The record is committed as Odosielana before posting, and
		''' the evaluated response then decides the final state and the returned result.
		''' </summary>
		Private Function OdosielanieFaktury(xmlPath As String, jeDobropis As Boolean, apiClient As SAPILHosting, peppolFa As PeppolBis3Document, priloha As tPrilohaRocna, efa As tEfakturaOdoslana) As APISAPIResult(Of Object)
			Dim posielajuca As String = peppolFa.P030_BG04_AccountingSupplierParty.Party.EndpointID.P040_BT34_EndpointID
			Dim posielajucaSchemeId As String = peppolFa.P030_BG04_AccountingSupplierParty.Party.EndpointID.P041_BT34_schemeID
			Dim prijimajuca As String = DajPrijemcuPeppolParticipantId(peppolFa)
			Log($"OdosielanieFaktury(): začiatok, doklad={peppolFa.P001_BT1_ID}, sender={posielajucaSchemeId}:{posielajuca}, receiver={prijimajuca}, idempotencyKey={efa.IdempotencyKey}")

			' odoslanie
			Dim result As APISAPIResult(Of Object)
			Dim sw As Stopwatch = New Stopwatch
			sw.Restart()
			Try

				' Task.Run with GetResult runs the async call on the thread pool, keeping its
				' continuations off the UI synchronization context while blocking.
				Dim dateStart As DateTime = DateTime.Now
				' získanie tokenu
				Dim token As APISAPIResult(Of String) = Task.Run(Of APISAPIResult(Of String))(Function() apiClient.NacitanieValidAccessTokenAsync(posielajuca)).GetAwaiter.GetResult
				sw.Stop()
				Dim trvanieMs As Long = sw.ElapsedMilliseconds
				Dim params As New EfakturaSapiUdalostParametre With {.DateStart = dateStart, .TrvanieMs = trvanieMs, .Priloha = Nothing, .Uow = Uow}
				ZapisUdalosti(Of String, tEfakturaOdoslana)(params, efa, token, Nothing, True)
				' A token failure returns before the state changes, so the record keeps its state
				' and can be retried.
				If Not token.IsSuccess Then
					Log($"OdosielanieFaktury(): Error pri získaní tokenu, doklad={peppolFa.P001_BT1_ID}, status={CInt(token.StatusCode)}, správa={token.ErrorMessage}")
					Return token.AsFailure(Of Object)("")
				Else
					Log($"OdosielanieFaktury(): token získaný, doklad={peppolFa.P001_BT1_ID}, trvanieMs={trvanieMs}")
				End If

				sw.Restart()
				dateStart = DateTime.Now

				' Committed before the request, so if the process ends mid-send, the next run
				' finds Odosielana and resolves it through ObnovRozpracovanyPokus.
				efa.Stav = eFakturaStavDorucenia.Odosielana
				efa.SaveAndCommit()
				' odoslanie faktúry
				Dim odoslanie As APISAPIResult(Of DocSendResponse) = Task.Run(Of APISAPIResult(Of DocSendResponse))(Function() apiClient.PosliXMLFakturu(token.Value, xmlPath, posielajucaSchemeId & ":" & posielajuca, prijimajuca, peppolFa.P001_BT1_ID, efa.IdempotencyKey, efa.DatumOdoslania, jeDobropis)).GetAwaiter.GetResult
				sw.Stop()

				trvanieMs = sw.ElapsedMilliseconds
				' The send event stores the XML attachment and a snapshot of the export options
				' used.
				params = New EfakturaSapiUdalostParametre With {.DateStart = dateStart, .TrvanieMs = trvanieMs, .Priloha = priloha, .ParametreExportu = EfakturaKontrolaZmien.ZachytParametre(Me.PeppolParamsExportVolitelnePolia), .Uow = Uow}
				ZapisUdalosti(Of DocSendResponse, tEfakturaOdoslana)(params, efa, odoslanie, Nothing, True)

				Dim vysledok As eEfakturaVysledokPokusu = EfakturaOdoslaniePravidla.Vyhodnot(odoslanie)
				Select Case vysledok
					Case eEfakturaVysledokPokusu.PrijatyPostarom
						efa.ProviderDocumentId = odoslanie.Value.ProviderDocumentId
						efa.Stav = eFakturaStavDorucenia.OdoslanaAPrijataPostarom
						Uow.CommitChanges()
						Log($"OdosielanieFaktury(): OK, doklad={peppolFa.P001_BT1_ID}, providerDocumentId={efa.ProviderDocumentId}, trvanieMs={trvanieMs}")
						result = APISAPIResult(Of Object).Success(Nothing, HttpStatusCode.OK, String.Empty, Nothing)

					Case eEfakturaVysledokPokusu.DefinitivneOdmietnuty
						efa.Stav = eFakturaStavDorucenia.DefinitivneOdmietnuta
						efa.SaveAndCommit()
						Log($"OdosielanieFaktury(): definitívne odmietnuté, doklad={peppolFa.P001_BT1_ID}, status={CInt(odoslanie.StatusCode)}, správa={odoslanie.ErrorMessage}, detail={If(odoslanie.FullError Is Nothing, String.Empty, odoslanie.FullErrorStr)}")
						' A rejection can arrive as a successful HTTP call, so it is turned into a
						' failure result either way.
						If Not odoslanie.IsSuccess Then
							result = odoslanie.AsFailure(Of Object)("")
						Else
							result = APISAPIResult(Of Object).FailureFromResponse(odoslanie.StatusCode, "ePoštár dokument odmietol.", odoslanie.URL, odoslanie.RequestObject)
						End If

					Case eEfakturaVysledokPokusu.VysledokNeznamy, eEfakturaVysledokPokusu.ChybaInfrastruktury
						efa.Stav = eFakturaStavDorucenia.VysledokOdoslaniaNeznamy
						efa.SaveAndCommit()
						Log($"OdosielanieFaktury(): výsledok neznámy, doklad={peppolFa.P001_BT1_ID}, typ={vysledok}, status={CInt(odoslanie.StatusCode)}, správa={odoslanie.ErrorMessage}")
						If Not odoslanie.IsSuccess Then
							result = odoslanie.AsFailure(Of Object)("")
						Else
							' A successful HTTP call without a clear outcome is returned as an
							' uncertain failure, matching the unknown state just stored.
							result = APISAPIResult(Of Object).FailureUncertain(odoslanie.StatusCode, "ePoštár nepotvrdil jednoznačný výsledok odoslania.", Nothing, odoslanie.URL, odoslanie.ResponseReceived, odoslanie.RequestObject)
						End If

					Case Else
						' Any other evaluation means the request was not sent, so the record
						' returns to PripravenaNaOdoslanie and the next run may send it again with
						' the same key.
						efa.Stav = eFakturaStavDorucenia.PripravenaNaOdoslanie
						efa.SaveAndCommit()
						Log($"OdosielanieFaktury(): request nebol odoslaný, doklad={peppolFa.P001_BT1_ID}, status={CInt(odoslanie.StatusCode)}, správa={odoslanie.ErrorMessage}")
						result = odoslanie.AsFailure(Of Object)("")
				End Select
			Catch ex As Exception
				If sw.IsRunning Then sw.Stop()
				Log($"OdosielanieFaktury(): Error, doklad={peppolFa?.P001_BT1_ID} - {ex}")
				' Only an attempt already in Odosielana is downgraded to unknown; an exception
				' during the token stage leaves the state unchanged. The caller gets an uncertain
				' 500 failure.
				If efa IsNot Nothing AndAlso efa.Stav = eFakturaStavDorucenia.Odosielana Then
					efa.Stav = eFakturaStavDorucenia.VysledokOdoslaniaNeznamy
					efa.SaveAndCommit()
				End If
				result = APISAPIResult(Of Object).FailureUncertain(HttpStatusCode.InternalServerError, ex.Message, ex, String.Empty, False, Nothing)
			End Try

			Return result
		End Function

	End Class
End Namespace
