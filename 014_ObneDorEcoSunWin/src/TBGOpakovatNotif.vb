' Sends repeated e-mail reminders for unfinished tasks that come from a recurring task rule. On
' each timer tick, MakeEventDoWork opens a unit of work and passes through OdosielanieMailov to
' OdosielaniePredpisUloha. That method picks the due tasks and calls PosliMailPriOpakovanejUlohe
' once for the responsible user and once for all participants that have an address. Each processed
' task gets its notification time stamped and committed, which moves its next reminder forward by
' the rule's interval. PosliMailPriOpakovanejUlohe sets the shared MailyEcoSun.mailImportance
' before sending.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

' Timer s BackGroundWorkerom na opakovane notifikacie nedokoncenych uloh
Public Class TBGOpakovatNotif
	Inherits SunTimerWithBackGroundWorker
	Implements IDisposable

	Public Spustenie As DateTime ' sleduje cas opakovaneho odosielania

	''' <summary>
	''' Disposed together with this timer.
	''' </summary>
	Public StavOdpovede As New UlohyOdpoved ' Uchovava stav odpovede, aby aplikacia vedela ci sa spravne volalo odpovedanie na ulohy.

	Public Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
		MyBase.New(lIntervalTimer, AplData)

		Spustenie = Now
	End Sub


	''' <summary>
	''' Builds and sends one reminder mail for lUloha to komu, with komuKopia as copy recipients; a
	''' Nothing komuKopia is sent as an empty copy field. Which files are attached depends on the
	''' Nortevik setting and on the task's case.
	''' </summary>
	Public Shared Sub PosliMailPriOpakovanejUlohe(lUow As UnitOfWorkSun, lUloha As tUloha, komu As String, komuKopia As String())
		
		MailyEcoSun.OverOdosielanieNaPozadi(eMailySposobOdoslania.JeDostupnyNaPozadi)
		Dim pripomenkaNaOdoslanieNazov As String
		Dim OSO As XPCollectionSun
		Dim predmetMailInfo As String
		Dim lSouborSos As IO.FileInfo = Nothing

		' The merge helper takes a collection, so the single task is wrapped in a one-item
		' collection of its own type.
		OSO = New XPCollectionSun(lUow, lUloha.GetType, False)
		OSO.Add(lUloha)

		' Merges the task into the RTF template to produce the mail text.
		predmetMailInfo = MailyMerge.Jeden(lUow.AplikaciaData, CType(OSO, XPCollectionSun), "MailyMerge_OpakovaniePredpisUloha.rtf", False, False)
		If lUloha.Pripad IsNot Nothing Then
			' The title includes the case number when the task belongs to a case.
			pripomenkaNaOdoslanieNazov = "Opakovaná notifikácia nedokončenej úlohy k prípadu č. " & lUloha.Pripad.Cislo
		Else
			pripomenkaNaOdoslanieNazov = "Opakovaná notifikácia nedokončenej úlohy"
		End If

		MailyEcoSun.mailImportance = Net.Mail.MailPriority.High

		' With Nortevik set, every attachment of the related case goes with the mail. A task
		' without a case gets none, and attachments for which PrilohaTempSubor returns Nothing
		' are skipped.
		If CType(lUow.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortevik Then
			Dim co = New List(Of System.IO.FileInfo)
			If lUloha.Pripad IsNot Nothing Then
				For Each iPriloha As tPriloha In lUloha.Pripad.Prilohy
					Dim lFileTemp As System.IO.FileInfo = OtvorPrilohu.PrilohaTempSubor(lUow.AplikaciaData, iPriloha, "")
					If lFileTemp IsNot Nothing Then
						co.Add(lFileTemp)
					End If
				Next
			End If
			' The upper bound co.Count - 1 sizes the array exactly. With no files it becomes (0 To
			' -1), an empty array, and the no-attachment branch below is taken.
			Dim pripojenieSubory(0 To co.Count - 1) As System.IO.FileInfo
			co.CopyTo(pripojenieSubory)

			If pripojenieSubory.Count > 0 Then
				If komuKopia Is Nothing Then
					MailyEcoSun.Posli(komu,	String.Empty, String.Empty, pripomenkaNaOdoslanieNazov, predmetMailInfo,
						eMailyFormatTela.RTF, eMailySposobOdoslania.JeDostupnyNaPozadi, pripojenieSubory)
				Else
					MailyEcoSun.Posli(komu, komuKopia, String.Empty, pripomenkaNaOdoslanieNazov, predmetMailInfo,
						eMailyFormatTela.RTF, eMailySposobOdoslania.JeDostupnyNaPozadi, pripojenieSubory)
				End If
			Else
				If komuKopia Is Nothing Then
					MailyEcoSun.Posli(komu, String.Empty, String.Empty, pripomenkaNaOdoslanieNazov, predmetMailInfo,
						eMailyFormatTela.RTF, eMailySposobOdoslania.JeDostupnyNaPozadi, New System.IO.FileInfo() {})
				Else
					MailyEcoSun.Posli(komu, komuKopia, String.Empty, pripomenkaNaOdoslanieNazov, predmetMailInfo,
						eMailyFormatTela.RTF, eMailySposobOdoslania.JeDostupnyNaPozadi, New System.IO.FileInfo() {})
				End If
			End If

		Else
			' For a task without a case, the null-conditional comparison is not True, so the
			' branch with the generated file is used.
			If lUloha.Pripad?.Typ = eTypPripadu.Projekt AndAlso Not String.IsNullOrEmpty(lUloha?.PredpisUloha?.PrilohaObrazok) Then ' Gantt projektovy obrazok!
				Dim prilohyImage As IO.FileInfo() = {New IO.FileInfo(lUloha.PredpisUloha.PrilohaObrazok)}
				If komuKopia Is Nothing Then
					MailyEcoSun.Posli(komu, String.Empty, String.Empty, pripomenkaNaOdoslanieNazov, predmetMailInfo,
						eMailyFormatTela.RTF, eMailySposobOdoslania.JeDostupnyNaPozadi, prilohyImage)
				Else
					MailyEcoSun.Posli(komu, komuKopia, String.Empty, pripomenkaNaOdoslanieNazov, predmetMailInfo,
						eMailyFormatTela.RTF, eMailySposobOdoslania.JeDostupnyNaPozadi, prilohyImage)
				End If

			Else
				' Non-project tasks, and project tasks without an image path, get the file built
				' by DataSpolFun.UrobSosSubor as their attachment.
				lSouborSos = DataSpolFun.UrobSosSubor(lUloha)
				If komuKopia Is Nothing Then
					MailyEcoSun.Posli(komu, String.Empty, String.Empty, pripomenkaNaOdoslanieNazov, predmetMailInfo,
						eMailyFormatTela.RTF, eMailySposobOdoslania.JeDostupnyNaPozadi, {lSouborSos})
				Else
					MailyEcoSun.Posli(komu, komuKopia, String.Empty, pripomenkaNaOdoslanieNazov, predmetMailInfo,
						eMailyFormatTela.RTF, eMailySposobOdoslania.JeDostupnyNaPozadi, {lSouborSos})
				End If
			End If


		End If
	End Sub


	''' <summary>
	''' Returns True when at least one due task was processed, even if none of its recipients had an
	''' address, and False when no task matched.
	''' </summary>
	Public Shared Function OdosielaniePredpisUloha(uow As UnitOfWorkSun) As Boolean
		MailyEcoSun.OverOdosielanieNaPozadi(eMailySposobOdoslania.JeDostupnyNaPozadi)

		Dim OdosielaniePredpisUlohaB As Boolean
		Dim OdoslanyMail As Boolean = False

		' Getter vsetkych uloh, ktore idu z nejakej opakovanej ulohy a mali by u nej zacat.
		Dim colUlohy As XPCollectionSun(Of tUloha) = New XPCollectionSun(Of tUloha)(uow, CriteriaOperator.Parse(
				"PredpisUloha IS NOT NULL And Dokoncene = ? And PredpisUloha.OpakovatNotif = ? And AddMinutes(DatumNotifikaciePredpisUloha, PredpisUloha.OpakovatHod * 60) <= ? And Termin <= ?",
				New Object() {False, True, Now, Now}))

		' The query keeps unfinished tasks whose rule has OpakovatNotif set, whose Termin has
		' passed, and whose last notification is at least OpakovatHod hours old. With OpakovatHod
		' 2 and a last notification at 08:00, the task is due again from 10:00.
		If colUlohy Is Nothing Then
		Else
			For Each iUloha As tUloha In colUlohy
				' Counted before any sending, so the count rises even when no mail goes out.
				iUloha.PocetOpakovanychNotifikacii += 1
				If iUloha.Zodpovedny IsNot Nothing Then
					If Not String.IsNullOrEmpty(iUloha.Zodpovedny.Mail) Then
						' The responsible user gets a separate mail with no copy recipients.
						PosliMailPriOpakovanejUlohe(uow, iUloha, iUloha.Zodpovedny.Mail, Nothing)
					End If
				End If
				If iUloha.Ucastnici.Count > 0 Then
					Dim mailKopia() As String = Nothing
					Dim jeKopia As Boolean = False
					Dim ido As Integer = 0
					For Each iUloh As tUcastnik In iUloha.Ucastnici
						If iUloh.Uzivatel IsNot Nothing Then
							If Not String.IsNullOrEmpty(iUloh.Uzivatel.Mail) Then
								' Grows the array by one slot per participant with a non-empty
								' address; the addresses are trimmed.
								ReDim Preserve mailKopia(ido)
								mailKopia(ido) = iUloh.Uzivatel.Mail.Trim
								ido += 1
								jeKopia = True
							End If
						End If
					Next
					If jeKopia Then
						' All participants receive one shared mail as copy recipients, with an
						' empty main recipient.
						PosliMailPriOpakovanejUlohe(uow, iUloha, String.Empty, mailKopia)
					End If
				End If
				' Stamping the time and committing each task keeps it out of the query until
				' another OpakovatHod hours pass. It also stores each task's progress before the
				' next task is handled.
				iUloha.DatumNotifikaciePredpisUloha = Now
				iUloha.SaveAndCommit()
				OdoslanyMail = True
			Next
			OdosielaniePredpisUlohaB = OdoslanyMail

		End If

		Return OdosielaniePredpisUlohaB
	End Function


	''' <summary>
	''' Odosle opakovane notifikacie nedokoncenych uloh
	''' </summary>
	''' <param name="lAplData">Aplikacne data</param>
	''' <param name="lDataUow">Unit of work</param>
	''' <remarks></remarks>
	Public Shared Sub OdosielanieMailov(ByVal lAplData As Fw.Data.AplikaciaData, ByVal lDataUow As UnitOfWorkSun, ByVal SplashVisible As Boolean)

		' Odosle ulohy!
		OdosielaniePredpisUloha(lDataUow)

	End Sub

	Public Overrides Sub MakeEventDoWork(p1 As Object, worker As BackgroundWorker, e As DoWorkEventArgs)
		' Mails are sent only while a user is logged in; each run uses its own unit of work,
		' disposed at the end.
		If AplData.AktualnyUzivatel IsNot Nothing Then
			Using uow = New Data.UnitOfWorkEcoSun(AplData)
				OdosielanieMailov(AplData, uow, False)
			End Using
		End If

	End Sub

#Region " IDisposable Support "
	Private disposedValue As Boolean

	' IDisposable
	Protected Overridable Sub Dispose(disposing As Boolean)
		If Not Me.disposedValue Then
			If disposing Then
			End If

			' Disposed on the first Dispose call, whatever the disposing flag.
			If StavOdpovede IsNot Nothing	Then	StavOdpovede.Dispose()
		End If
		Me.disposedValue = True
	End Sub

	' Visual Basic pridá tento kód, aby správne implementoval vzor Disposable.
	Public Sub Dispose() Implements IDisposable.Dispose
		' Nemeňte tento kód. Kód pre vyčistenie zadajte vyššie, v Dispose(disposing As Boolean).
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
#End Region
End Class
