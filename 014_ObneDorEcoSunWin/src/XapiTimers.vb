' A background timer job that, for the logged-in user, finds business cases due for notification
' and marks each one as handled. The constructor runs the base setup and then loads the user's
' login name, person record and extension number. On each background cycle, MakeEventDoWork opens
' a fresh unit of work and calls ZapisDoVykazovPrac. That method runs the invoice pass and then
' the "produced" pass. Each pass builds a mail-merge document and a file for every matching case,
' then sets and commits a flag that keeps the case out of later runs.
Imports System.ComponentModel
Imports System.IO


Imports DevExpress.Data.Filtering
Imports DevExpress.Mvvm
Imports DevExpress.Skins
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Xpo
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Widgets.PripadWidgets

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Services


Public Class XapiTimers
	Inherits SunTimerWithBackGroundWorker
	Implements IDisposable

	''' <summary>
	''' Set once, when the instance is created.
	''' </summary>
	Public Spustenie As Date = Now()
	Public prihlasenyPouzivatel As String
	Public pouzivatelCeleMeno As String
	Public osoba As tOsoba
	Public klapka As String


	''' <summary>
	''' The base constructor must run first, because InitProperties reads AplData.
	''' </summary>
	Public Sub New(lIntervalTimer As Integer, AplData As AplikaciaDataEcosun)

		MyBase.New(lIntervalTimer, AplData)
		prihlasenyPouzivatel = CType(AplData, AplikaciaData).AktualnyUzivatel.LoginMeno

		InitProperties()

	End Sub

	''' <summary>
	''' If no person is found for the current user, osoba stays Nothing and the extension query runs
	''' with a null parameter.
	''' </summary>
	Private Sub InitProperties()
		Dim uow As New UnitOfWorkEcoSun(AplData)

		Dim dto = AplikaciaDataEcosun.AktualnaOsobaFromUnit(AplData.AktualnyUzivatel, uow, Nothing)

		If Not IsNothing(dto) Then
			osoba = dto
		End If

		'klapka
		Dim k = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("TypCisla.Typ = 'Klapka' AND Osoba = ?", osoba))
		' k is the first communication number of type 'Klapka' that belongs to osoba; if there is
		' none, klapka stays Nothing.
		If Not k Is Nothing Then
			klapka = k.Cislo
		End If


	End Sub


	''' <summary>
	''' Selects cases that are not multi-billed, have not yet been mailed to the invoicer, and have
	''' today's date as either the invoice date or the deposit-invoice date. Returns True if at
	''' least one case was processed.
	''' </summary>
	Public Shared Function ZapisPrijateHovory(uow As UnitOfWorkSun) As Boolean
		Dim bolOdoslaneFaktury As Boolean = False
		Dim cisPripadu As String = String.Empty
		Dim pripady As XPCollectionSun(Of tPripad)
		Dim coll As XPCollectionSun
		Dim nazovSablony As String
		Dim subor As FileInfo = Nothing
		Dim predmetPlain As String
		Dim dat As Date = DateAndTime.Now.Date
		Dim datumZF As Object
		pripady = New XPCollectionSun(Of tPripad)(uow, CriteriaOperator.Parse("(ViacnasobnaFakturacia IS NULL OR ViacnasobnaFakturacia <> 1) AND " _
		& "(OdoslanyMailFakturant IS NULL OR OdoslanyMailFakturant <> 1) AND (DatumFaktura = ? OR DatumZalohovaFaktura = ?)", dat, dat))
		If pripady Is Nothing Then Return bolOdoslaneFaktury
		For Each Pripad As tPripad In pripady
			coll = New XPCollectionSun(uow, Pripad.GetType, False)
			coll.Add(Pripad)
			datumZF = Pripad.GetMemberValue("DatumZalohovaFaktura")
			' A deposit date that is stored and is not the default Date selects the
			' deposit-invoice template; otherwise the regular invoice template is used.
			If Not datumZF Is Nothing AndAlso CType(datumZF, Date) <> Nothing Then
				nazovSablony = MailyMerge.Jeden(uow.AplikaciaData, coll, "MailyMerge_PripadBrarotorZalohovaFaktura.rtf", False, False)
			Else
				nazovSablony = MailyMerge.Jeden(uow.AplikaciaData, coll, "MailyMerge_PripadBrarotorFaktura.rtf", False, False)
			End If
			subor = DataSpolFun.UrobSosSubor(Pripad)
			cisPripadu = Pripad.Cislo
			predmetPlain = "Notifikačná správa z CRM: Fakturovanie spotov z obch. prípadu č. " & cisPripadu
			' Each case is flagged and committed on its own, so the next run's criteria skip it.
			' If the loop fails partway, the cases before the failure stay committed.
			Pripad.SetMemberValue("OdoslanyMailFakturant", True)
			Pripad.SaveAndCommit()
			bolOdoslaneFaktury = True
			coll = Nothing
			subor = Nothing

		Next
		Return bolOdoslaneFaktury
	End Function
	Public Shared Function ZapisOdoslaneHovory(uow As UnitOfWorkSun) As Boolean
		Dim bolOdoslaneFaktury As Boolean = False
		Dim cisPripadu As String = String.Empty
		Dim pripady As XPCollectionSun(Of tPripad)
		Dim coll As XPCollectionSun
		Dim nazovSablony As String
		Dim subor As FileInfo = Nothing
		Dim predmetPlain As String
		' Targets tomorrow: a run on any day selects cases whose opening date is the following
		' day.
		Dim dat As Date = DateAndTime.Now.AddDays(1).Date


		' The Like pattern has no wildcards, so it matches only the state text '2 Vyrobené'.
		pripady = New XPCollectionSun(Of tPripad)(uow, CriteriaOperator.Parse("Stav.Stav like '2 Vyrobené' AND (OdoslanyMailVyrobca IS NULL OR OdoslanyMailVyrobca <> 1) AND DatumOtvorenia = ?", dat))
		If pripady Is Nothing Then Return bolOdoslaneFaktury
		For Each Pripad As tPripad In pripady
			coll = New XPCollectionSun(uow, Pripad.GetType, False)
			coll.Add(Pripad)
			nazovSablony = MailyMerge.Jeden(uow.AplikaciaData, coll, "MailyMerge_PripadBrarotorVyrobene.rtf", False, False)
			subor = DataSpolFun.UrobSosSubor(Pripad)
			cisPripadu = Pripad.Cislo
			predmetPlain = "Notifikačná správa z CRM: Vyrobené spoty pre obch. prípad č. " & cisPripadu
			Pripad.SetMemberValue("OdoslanyMailVyrobca", True)
			Pripad.SaveAndCommit()
			bolOdoslaneFaktury = True
			coll = Nothing
			subor = Nothing


		Next
		Return bolOdoslaneFaktury
	End Function

	Public Shared Sub ZapisDoVykazovPrac(lAplData As AplikaciaData, lDataUow As UnitOfWorkSun, SplashVisible As Boolean)
		' Do not try to access the UI thread (owner thread) of the form from this background thread.
		ZapisPrijateHovory(lDataUow)
		' Runs after the invoice pass on the same unit of work; neither Boolean result is used.
		ZapisOdoslaneHovory(lDataUow)

	End Sub

	Public Overrides Sub MakeEventDoWork(p1 As Object, worker As BackgroundWorker, e As DoWorkEventArgs)
		If Not AplData.AktualnyUzivatel Is Nothing Then
			' Skipped when nobody is logged in; Using disposes the unit of work after both passes
			' finish.
			Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplData)
				' Do not try to access the UI thread (owner thread) of the form from this background thread.
				ZapisDoVykazovPrac(AplData, uow, False)
			End Using
		End If
	End Sub

#Region "IDisposable Support"
	Private disposedValue As Boolean ' To detect redundant calls

	' IDisposable
	Protected Overridable Sub Dispose(disposing As Boolean)
		' Releases nothing; the flag only records that Dispose has already run.
		If Not Me.disposedValue Then
			If disposing Then
			End If
		End If
		Me.disposedValue = True
	End Sub

	' This code added by Visual Basic to correctly implement the disposable pattern.
	Public Sub Dispose() Implements IDisposable.Dispose
		' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
		Dispose(True)
		' The finalizer is suppressed because disposal has already been done.
		GC.SuppressFinalize(Me)
	End Sub
#End Region
End Class
