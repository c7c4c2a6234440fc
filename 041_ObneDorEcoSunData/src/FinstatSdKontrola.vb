' Checks a document's or an organisation's company ID (ICO) and VAT ID (ICDPH) against a company
' record that a subclass supplies through GetCompanyDetails, and reports the outcome as an
' eFinstatKontrolaVysledok value. A single check can run directly or on a BackgroundWorker. The
' worker's result is written into a control's Tag, and a manually driven validation provider shows
' it as a warning. Batch checks walk a query or a list, drive the shared progress window, and mark
' failing records with the current user's id in OznacVx before committing. Lookup-based checks
' return Nedefinovany until OK is true. Every public check returns early when
' FinstatPristupPovoleny is false.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.ComponentModel
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public MustInherit Class FinstatSdKontrola

#Region " Inicializacia "

	''' <summary>
	''' Control whose Tag receives the background result. Each SpustitKontroluBGW call overwrites
	''' it, so only the most recent control is updated.
	''' </summary>
	Private Prvok As Control
	''' <summary>
	''' Created on the first SpustitKontroluBGW call only, so the validation rule stays attached to
	''' the control passed on that first call.
	''' </summary>
	Private DXProvider As bDXValidationProvider

	''' <summary>
	''' Declared WithEvents, so DoWork and RunWorkerCompleted are attached to every new worker
	''' assigned here and detached from the one it replaces.
	''' </summary>
	Private WithEvents BGW As BackgroundWorker
	''' <summary>
	''' Defaults to False. While it is False, every lookup-based check returns Nedefinovany without
	''' calling GetCompanyDetails.
	''' </summary>
	Protected Overridable Property OK As Boolean

#End Region

#Region " Ovladanie prepinacov "

	''' <summary>
	''' Bundles both inputs into one object, because RunWorkerAsync passes a single argument to
	''' DoWork.
	''' </summary>
	Private Class SpustacieParametre
		Public Doklad As tDoklad
		Public TypKontroly As eTypKontroly
	End Class

	''' <summary>
	''' Ignores the value argument and reads the check result from the control's Tag, where
	''' BGW_RunWorkerCompleted stores it.
	''' </summary>
	Private Class ValidaciaBackgroundICDPH
		Inherits ValidationRule

		Public Overrides Function Validate(control As Control, value As Object) As Boolean
			ErrorText = VratErrorText(control)
			ErrorType = ErrorType.Warning

			' Passes when no message was produced, so OK, MimoSR and Nedefinovany all validate
			' without a warning.
			Return ErrorText.IsEmpty
		End Function

		Private Function VratErrorText(pControl As Control) As String
			Dim rErrorText As String = String.Empty
			Dim Stav As eFinstatKontrolaVysledok

			' Any other Tag leaves Stav at the enum's default, which yields text only if that
			' default is one of the four cases below.
			If TypeOf pControl.Tag Is eFinstatKontrolaVysledok Then Stav = pControl.Tag

			Select Case Stav
				Case eFinstatKontrolaVysledok.PristupZamietnuty
					rErrorText = "Finstat: Prístup zamietnutý"

				Case eFinstatKontrolaVysledok.NeexistujuceICO
					rErrorText = "Neexistujúce IČO"

				Case eFinstatKontrolaVysledok.ChybaICDPH
					rErrorText = "Chybné IČDPH"

				Case eFinstatKontrolaVysledok.ChybaNazov
					rErrorText = "Chybný názov"

			End Select
			Return rErrorText
		End Function
	End Class

#End Region

	''' <summary>
	''' Returns True here. When it returns False, each public check exits immediately: with
	''' PristupZamietnuty, False, Nothing, or no work at all.
	''' </summary>
	Public ReadOnly Overridable Property FinstatPristupPovoleny As Boolean
		Get
			Return True
		End Get
	End Property
	Public ReadOnly Overridable Property FinstatPristupPovolenySprava As String
		Get
			Return ""
		End Get
	End Property


	''' <summary>
	''' Inicializacia is overridable, so the derived override runs here, before the derived class's
	''' own constructor body and field initializers.
	''' </summary>
	Public Sub New(ADE As AplikaciaDataEcosun)
		Me.Inicializacia(ADE)
	End Sub

	' The checks that call Inicializacia themselves (FinstatKontrola, FinstatKontrolaHromadna ...) start from here.
	Public Sub New()
	End Sub

	''' <summary>
	''' jeVlastnyFinstat is fixed at False, so the condition never holds and a
	''' SlovenskoDigitalKontrolaBase is always returned. Because And does not short-circuit,
	''' ADE.Licencie is still evaluated.
	''' </summary>
	Public Shared Function GetKontrola(ADE As AplikaciaDataEcosun) As FinstatSdKontrola
		Dim jeVlastnyFinstat As Boolean = False
		If jeVlastnyFinstat And ADE.Licencie.FinstatVlastny Then
			Return New FinstatKontrolaBase(ADE)
		Else
			Return New SlovenskoDigitalKontrolaBase(ADE)
		End If
	End Function

	''' <summary>
	''' Returns False and sets nothing in the base class. Derived checks do their setup here,
	''' including setting OK.
	''' </summary>
	Protected Overridable Function Inicializacia(ADE As AplikaciaDataEcosun) As Boolean
		Return False
	End Function

	''' <summary>
	''' Returning Nothing makes every caller report NeexistujuceICO.
	''' </summary>
	Public Overridable Function GetCompanyDetails(ICO As String) As FinstatKontrolaVysledok
		Return Nothing
	End Function

	''' <summary>
	''' A missing organisation or an empty ICO counts as OK here, whereas KontrolaIcDphBase would
	''' return Nedefinovany for the same input.
	''' </summary>
	Public Function KontrolaICDPH(pDoklad As tDoklad) As eFinstatKontrolaVysledok
		If Not FinstatPristupPovoleny Then Return eFinstatKontrolaVysledok.PristupZamietnuty
		If pDoklad?.Organizacia Is Nothing Then Return eFinstatKontrolaVysledok.OK
		If pDoklad.Organizacia.ICO.IsEmpty Then Return eFinstatKontrolaVysledok.OK
		Return KontrolaIcDphBase(pDoklad)
	End Function

	''' <summary>
	''' Checks each distinct tDokladFS referenced by a tDph row and returns new tVystup rows for
	''' NeexistujuceICO, ChybaICDPH and ChybaNazov. The rows are created in uow but not committed.
	''' It returns Nothing on denied access or cancel.
	''' </summary>
	Public Function KontrolaDPH(pAplikaciaData As AplikaciaDataEcosun) As XPCollectionSun(Of tVystup)
		If Not FinstatPristupPovoleny Then Return Nothing

		Dim zoznam As IQueryable(Of tDokladFS) = Nothing
		Dim uow As New UnitOfWorkEcoSun(pAplikaciaData)
		zoznam = (From dph In New XPQuery(Of tDph)(uow)
				  Select dph.DokladFS).Distinct

		' Count executes the query once, and the loop below executes it again.
		Dim celkovo = zoznam.Count
		Dim rVysledky As New XPCollectionSun(Of tVystup)(uow, False)
		Dim polozka As tVystup
		Dim veta As Integer
		Dim chyba As eFinstatKontrolaVysledok

		AplikaciaWin.AktualizujProgress($"Kontrola IČDPH", String.Empty, celkovo.ToString, -1, True, False)
		For Each doklad In zoznam
			veta += 1
			AplikaciaWin.AktualizujProgress($"Doklad {veta}/{celkovo}", String.Empty, String.Empty, veta, True, False)
			' The shared cancel flag is reset so the next progress run does not stop immediately.
			' Partial results are discarded.
			If PomocneFunkcie.ProgressCancelled Then
				PomocneFunkcie.ProgressCancelled = False
				rVysledky = Nothing
				Exit For
			End If
			chyba = KontrolaIcDphBase(doklad)
			If chyba = eFinstatKontrolaVysledok.NeexistujuceICO Or chyba = eFinstatKontrolaVysledok.ChybaICDPH Or chyba = eFinstatKontrolaVysledok.ChybaNazov Then
				polozka = New tVystup(uow) With {
					.Oid = System.Guid.NewGuid,
					.Doklad = doklad,
					.Chyba = chyba}
				rVysledky.Add(polozka)
			End If
		Next

		AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

		Return rVysledky
	End Function

	''' <summary>
	''' Fails fast without a lookup when it can. For example, ICDPH "1234567890" starts with digits
	''' and gives ChybaICDPH, while "CZ12345678" gives MimoSR. An empty ICDPH skips both prefix
	''' tests and is then compared with the register's value.
	''' </summary>
	Private Function KontrolaIcDphBase(pDoklad As tDoklad) As eFinstatKontrolaVysledok
		If Not FinstatPristupPovoleny Then Return eFinstatKontrolaVysledok.PristupZamietnuty
		If Not OK Then
			Return eFinstatKontrolaVysledok.Nedefinovany
		End If
		If pDoklad Is Nothing Then Return eFinstatKontrolaVysledok.Nedefinovany
		Dim ICO As String = If(pDoklad.Organizacia?.ICO IsNot Nothing, pDoklad.Organizacia.ICO.Trim, String.Empty)
		Dim nazovOrg As String = If(pDoklad.Organizacia?.Nazov IsNot Nothing, pDoklad.Organizacia.Nazov.Trim, String.Empty)
		Dim ICDPHdd As String = If(pDoklad.ICDPH IsNot Nothing, pDoklad.ICDPH.Trim, String.Empty)

		If ICO.IsEmpty Then Return eFinstatKontrolaVysledok.Nedefinovany

		' Or is safe here without short-circuiting, because AndAlso has already ensured at least
		' two characters.
		If ICDPHdd.Length >= 2 AndAlso (Not Char.IsLetter(ICDPHdd(0)) Or Not Char.IsLetter(ICDPHdd(1))) Then Return eFinstatKontrolaVysledok.ChybaICDPH

		If ICDPHdd.Length >= 2 AndAlso ICDPHdd.Substring(0, 2).ToUpper <> "SK" Then Return eFinstatKontrolaVysledok.MimoSR

		Dim zaznam = GetCompanyDetails(ICO)

		If zaznam Is Nothing Then
			Return eFinstatKontrolaVysledok.NeexistujuceICO
		End If

		Dim icdphFin As String = If(zaznam.ICDPH IsNot Nothing, zaznam.ICDPH, String.Empty)
		Dim nazovFin As String = If(zaznam.Name IsNot Nothing, zaznam.Name, String.Empty)

		' An exact, case-sensitive comparison. Only the document side was trimmed, so a register
		' value with stray spaces never matches.
		If icdphFin <> ICDPHdd Then Return eFinstatKontrolaVysledok.ChybaICDPH

		' Case and spaces are ignored but punctuation is not. "Firma s.r.o." equals "FIRMA
		' s.r.o.", but not "Firma sro".
		If nazovFin.ToLower.Replace(" ", "") <> nazovOrg.ToLower.Replace(" ", "") Then Return eFinstatKontrolaVysledok.ChybaNazov

		Return eFinstatKontrolaVysledok.OK
	End Function

	''' <summary>
	''' Same sequence as KontrolaIcDphBase, but it reads ICO, Nazov and ICDPH directly from the
	''' organisation.
	''' </summary>
	Private Function KontrolaIcDphBaseOrganizacia(pOrg As tOrganizacia) As eFinstatKontrolaVysledok
		If Not FinstatPristupPovoleny Then Return eFinstatKontrolaVysledok.PristupZamietnuty
		If Not OK Then
			Return eFinstatKontrolaVysledok.Nedefinovany
		End If
		If pOrg Is Nothing Then Return eFinstatKontrolaVysledok.Nedefinovany
		Dim ICO As String = If(pOrg.ICO IsNot Nothing, pOrg.ICO.Trim, String.Empty)
		Dim nazovOrg As String = If(pOrg.Nazov IsNot Nothing, pOrg.Nazov.Trim, String.Empty)
		Dim ICDPHdd As String = If(pOrg.ICDPH IsNot Nothing, pOrg.ICDPH.Trim, String.Empty)

		If ICO.IsEmpty Then Return eFinstatKontrolaVysledok.Nedefinovany

		If ICDPHdd.Length >= 2 AndAlso (Not Char.IsLetter(ICDPHdd(0)) Or Not Char.IsLetter(ICDPHdd(1))) Then Return eFinstatKontrolaVysledok.ChybaICDPH

		If ICDPHdd.Length >= 2 AndAlso ICDPHdd.Substring(0, 2).ToUpper <> "SK" Then Return eFinstatKontrolaVysledok.MimoSR

		Dim zaznam = GetCompanyDetails(ICO)

		If zaznam Is Nothing Then
			Return eFinstatKontrolaVysledok.NeexistujuceICO
		End If

		Dim icdphFin As String = If(zaznam.ICDPH IsNot Nothing, zaznam.ICDPH, String.Empty)
		Dim nazovFin As String = If(zaznam.Name IsNot Nothing, zaznam.Name, String.Empty)

		If icdphFin <> ICDPHdd Then Return eFinstatKontrolaVysledok.ChybaICDPH

		If nazovFin.ToLower.Replace(" ", "") <> nazovOrg.ToLower.Replace(" ", "") Then Return eFinstatKontrolaVysledok.ChybaNazov

		Return eFinstatKontrolaVysledok.OK
	End Function

	''' <summary>
	''' Checks only that the register knows the ICO. The VAT ID and name are not compared.
	''' </summary>
	Public Function KontrolaICO(pDoklad As tDoklad) As eFinstatKontrolaVysledok
		If Not FinstatPristupPovoleny Then Return eFinstatKontrolaVysledok.PristupZamietnuty
		If Not OK Then
			Return eFinstatKontrolaVysledok.Nedefinovany
		End If
		If pDoklad Is Nothing Then Return eFinstatKontrolaVysledok.Nedefinovany
		Dim ICO As String = If(pDoklad.Organizacia?.ICO IsNot Nothing, pDoklad.Organizacia.ICO.Trim, String.Empty)

		If ICO.IsEmpty Then Return eFinstatKontrolaVysledok.Nedefinovany

		Dim zaznam = GetCompanyDetails(ICO)

		If zaznam Is Nothing Then
			Return eFinstatKontrolaVysledok.NeexistujuceICO
		End If

		Return eFinstatKontrolaVysledok.OK
	End Function

	''' <summary>
	''' pTyp chooses the document class, and both date bounds are inclusive. An unrecognised pTyp
	''' returns False without any message. Only ChybaICDPH and NeexistujuceICO are marked; name
	''' mismatches are not.
	''' </summary>
	Public Function HromadnaKontrolaICDPH(pAplikaciaData As AplikaciaDataEcosun, pTyp As String, pOd As Date, pDo As Date) As Boolean
		If Not FinstatPristupPovoleny Then Return False
		Dim zoznam As IQueryable(Of tDoklad) = Nothing
		Dim uow As New UnitOfWorkEcoSun(pAplikaciaData)
		Select Case pTyp
			Case "VE"
				zoznam = From fa In New XPQuery(Of tDokladVE)(uow) Where fa.DatumDanPln >= pOd AndAlso fa.DatumDanPln <= pDo AndAlso Not String.IsNullOrEmpty(fa.Organizacia.ICO)
			Case "PE"
				zoznam = From fa In New XPQuery(Of tDokladPE)(uow) Where fa.DatumDanPln >= pOd AndAlso fa.DatumDanPln <= pDo AndAlso Not String.IsNullOrEmpty(fa.Organizacia.ICO)
			Case "ODPFV"
				zoznam = From fa In New XPQuery(Of tDokladODPFV)(uow) Where fa.DatumDanPln >= pOd AndAlso fa.DatumDanPln <= pDo AndAlso Not String.IsNullOrEmpty(fa.Organizacia.ICO)
			Case "OVPFD"
				zoznam = From fa In New XPQuery(Of tDokladOVPFD)(uow) Where fa.DatumDanPln >= pOd AndAlso fa.DatumDanPln <= pDo AndAlso Not String.IsNullOrEmpty(fa.Organizacia.ICO)
			Case "PDFD"
				zoznam = From fa In New XPQuery(Of tDokladPDFD)(uow) Where fa.DatumDanPln >= pOd AndAlso fa.DatumDanPln <= pDo AndAlso Not String.IsNullOrEmpty(fa.Organizacia.ICO)
			Case "PDFV"
				zoznam = From fa In New XPQuery(Of tDokladPDFV)(uow) Where fa.DatumDanPln >= pOd AndAlso fa.DatumDanPln <= pDo AndAlso Not String.IsNullOrEmpty(fa.Organizacia.ICO)
		End Select
		If zoznam Is Nothing Then Return False

		Dim pocetVsetkych = zoznam.Count
		If pocetVsetkych = 0 Then
			Info.Oznam("Neboli vybrané žiadne doklady pre kontrolu IČDPH podľa Finstat.")
			Return False
		End If
		AplikaciaWin.AktualizujProgress($"Hromadná kontrola IČDPH", String.Empty, pocetVsetkych.ToString, -1, True, False)
		Dim veta As Integer
		Dim pocet As Integer
		Dim chyba As eFinstatKontrolaVysledok
		For Each doklad In zoznam
			' Set on every visited document, marked or not, before its properties are changed
			' below.
			doklad.AplikacnaLogikaVypnuta = True
			veta += 1
			AplikaciaWin.AktualizujProgress($"Doklad {veta}/{pocetVsetkych}", String.Empty, String.Empty, veta, True, False)
			If PomocneFunkcie.ProgressCancelled Then
				PomocneFunkcie.ProgressCancelled = False
				' Zeroing pocet skips the commit, so marks made before the cancel stay only in
				' this unit of work.
				pocet = 0
				Exit For
			End If
			chyba = KontrolaIcDphBase(doklad)
			If chyba = eFinstatKontrolaVysledok.ChybaICDPH Or chyba = eFinstatKontrolaVysledok.NeexistujuceICO Then
				pocet += 1
				If doklad.OznacVx Is Nothing Then doklad.OznacVx = String.Empty
				' OznacVx holds user ids, each followed by ";". With "5;" and user 7 it becomes
				' "5;7;". For user 5 it is left unchanged, so repeated runs add no duplicates.
				If Not doklad.OznacVx.Contains($"{pAplikaciaData.AktualnyUzivatel.Id};") Then doklad.OznacVx += $"{pAplikaciaData.AktualnyUzivatel.Id};"
			End If
		Next

		AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

		' Commits only when at least one record was marked. The return value therefore also means
		' "something was saved".
		If pocet > 0 Then
			uow.CommitChanges()
			Info.Oznam($"Bolo označených {pocet} chybných záznamov z celkového počtu {pocetVsetkych}.")
		End If
		Return pocet > 0
	End Function

	Public Function HromadnaKontrolaICDPHOrganizacia(pAplikaciaData As AplikaciaDataEcosun, zoznam As List(Of tOrganizacia)) As Boolean
		If Not FinstatPristupPovoleny Then Return False

		Dim uow As New UnitOfWorkEcoSun(pAplikaciaData)
		If zoznam Is Nothing Then Return False
		Dim pocetVsetkych = zoznam.Count
		If pocetVsetkych = 0 Then
			Info.Oznam("Neboli vybrané žiadne organizácie pre kontrolu IČDPH podľa Finstat.")
			Return False
		End If
		AplikaciaWin.AktualizujProgress($"Hromadná kontrola IČDPH", String.Empty, pocetVsetkych.ToString, -1, True, False)
		Dim veta As Integer
		Dim pocet As Integer
		Dim chyba As eFinstatKontrolaVysledok
		' Same flow as HromadnaKontrolaICDPH, over the organisations supplied by the caller
		' instead of a query.
		For Each doklad In zoznam
			doklad.AplikacnaLogikaVypnuta = True
			veta += 1
			AplikaciaWin.AktualizujProgress($"Doklad {veta}/{pocetVsetkych}", String.Empty, String.Empty, veta, True, False)
			If PomocneFunkcie.ProgressCancelled Then
				PomocneFunkcie.ProgressCancelled = False
				pocet = 0
				Exit For
			End If
			chyba = KontrolaIcDphBaseOrganizacia(doklad)
			If chyba = eFinstatKontrolaVysledok.ChybaICDPH Or chyba = eFinstatKontrolaVysledok.NeexistujuceICO Then
				pocet += 1
				If doklad.OznacVx Is Nothing Then doklad.OznacVx = String.Empty
				If Not doklad.OznacVx.Contains($"{pAplikaciaData.AktualnyUzivatel.Id};") Then doklad.OznacVx += $"{pAplikaciaData.AktualnyUzivatel.Id};"
			End If
		Next

		AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

		If pocet > 0 Then
			' Commits through the first organisation's session, so marks on organisations held in
			' any other session are not saved by this call.
			zoznam(0).Uow.CommitChanges()
			Info.Oznam($"Bolo označených {pocet} chybných záznamov z celkového počtu {pocetVsetkych}.")
		End If
		Return pocet > 0
	End Function

	''' <summary>
	''' Starts an asynchronous ICDPH or ICO check of pDoklad. A check still running from an earlier
	''' call is cancelled and discarded.
	''' </summary>
	Public Sub SpustitKontroluBGW(pAppData As AplikaciaDataEcosun, pDoklad As tDoklad, pControl As Control, pTypKontroly As eTypKontroly)
		If Not FinstatPristupPovoleny Then Return
		Prvok = pControl

		If DXProvider Is Nothing Then
			DXProvider = New bDXValidationProvider(pAppData)
			DXProvider.ValidateHiddenControls = False
			DXProvider.ValidationMode = ValidationMode.Manual
			DXProvider.SetValidationRule(pControl, New ValidaciaBackgroundICDPH)
		End If

		' Replacing the WithEvents field detaches the old worker's handlers, so a late result from
		' a superseded check never reaches Prvok.
		If BGW IsNot Nothing Then
			BGW.CancelAsync()
			BGW.Dispose()
			BGW = Nothing
		End If

		BGW = New BackgroundWorker
		BGW.WorkerSupportsCancellation = True
		BGW.RunWorkerAsync(New SpustacieParametre With {.Doklad = pDoklad, .TypKontroly = pTypKontroly})
	End Sub

	''' <summary>
	''' Runs on a worker thread, so the lookup does not block the caller. Each case calls the same
	''' check used synchronously.
	''' </summary>
	Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
		Dim Spustac As SpustacieParametre = TryCast(e.Argument, SpustacieParametre)
		If Spustac?.Doklad Is Nothing Then
			e.Result = Nothing
			Return
		End If

		Select Case Spustac.TypKontroly
			Case eTypKontroly.ICDPH
				e.Result = KontrolaIcDphBase(Spustac.Doklad)
			Case eTypKontroly.ICO
				e.Result = KontrolaICO(Spustac.Doklad)
			Case Else
				e.Result = Nothing
		End Select
	End Sub

	''' <summary>
	''' Stores the enum result in the control's Tag and then validates. ValidaciaBackgroundICDPH
	''' reads that Tag, so this order is required.
	''' </summary>
	Private Sub BGW_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BGW.RunWorkerCompleted
		If e.Result Is Nothing Then Return

		If TypeOf e.Result Is eFinstatKontrolaVysledok Then
			' The form may close while the lookup is still running, so a disposed control is left
			' alone.
			If Not Prvok.IsDisposed Then
				Prvok.Tag = e.Result
				Me.DXProvider.Validate()
			End If
		End If
	End Sub

End Class
