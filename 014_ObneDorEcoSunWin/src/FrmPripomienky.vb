' Four classes run the same polling cycle, each with its own task query and its own user setting
' that turns it on. Each class keeps one shared instance and one shared unit of work, and Start
' replaces both on every cycle. Start runs a BackgroundWorker whose DoWork only creates and starts
' a 30-second timer. When the timer ticks, Stop tears down the timer and the worker and the count
' query runs. If the count is above zero, a frmPripomienky window runs on the timer's thread;
' otherwise Start is called again for the next cycle. Koniec stops the cycle and has any open
' window closed on its own thread.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Polls tUloha rows flagged Cmms = 1 for AktualnyUzivatel. It is driven only through the shared
''' Start and Koniec; the instance fields belong to whichever instance Start created last.
''' </summary>
Public Class PripomienkyCmms
	Implements IDisposable

	''' <summary>
	''' Holds the result of the last count query, already sorted by Termin. It is rebuilt on every
	''' tick.
	''' </summary>
	Private xpcPripomienkyCmms As XPCollectionSun(Of tUloha)
	''' <summary>
	''' WithEvents, so assigning this field hooks BGW_DoWork to this instance, and setting it to
	''' Nothing in Stop unhooks it.
	''' </summary>
	Public WithEvents BGW As System.ComponentModel.BackgroundWorker
	''' <summary>
	''' WithEvents as well: assigning the timer in BGW_DoWork is what connects Casovac_Elapsed.
	''' </summary>
	Public WithEvents Casovac As Timers.Timer
	Dim Okno As frmPripomienky
	Dim AppWin As AplikaciaWin
	''' <summary>
	''' The one live instance for this class. Stop, Koniec, ZatvorOkno and the query all go through
	''' it rather than through Me.
	''' </summary>
	Private Shared InstanciaCmms As PripomienkyCmms
	''' <summary>
	''' Shared unit of work for the query. Start replaces it even when the feature is switched off.
	''' </summary>
	Private Shared uowPripomienkyCmms As UnitOfWorkEcoSun
	Private Function VratPocetPripomienokCmms() As Integer
		Dim sc = New SortingCollection()
		Dim PocetTT = 0
		' Matches rows that are not finished, where Zodpovedny is the current user, JePripomienka
		' is True and PripomienkaTermin is not later than Now. For example, a reminder set for
		' 9:00 is first counted on the first tick at or after 9:00.
		xpcPripomienkyCmms = New XPCollectionSun(Of tUloha)(uowPripomienkyCmms, CriteriaOperator.Parse("[Cmms] = 1 and [Dokoncene] = ? and [Zodpovedny.Oid] = ? and [JePripomienka] = ? and [PripomienkaTermin] <= ?", False, InstanciaCmms.AppWin.AplikaciaData.AktualnyUzivatel.Oid, True, Now))
		' An empty result leaves PocetTT at 0, so the caller restarts the cycle instead of opening
		' a window.
		If xpcPripomienkyCmms IsNot Nothing AndAlso xpcPripomienkyCmms.Count > 0 Then
			' Sorting is applied only when there is something to show, ascending by Termin, so the
			' earliest deadline comes first.
			sc.Add(New SortProperty(tUloha.Fields.Termin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
			xpcPripomienkyCmms.Sorting = sc
			PocetTT = xpcPripomienkyCmms.Count
		End If
		Return PocetTT
	End Function
	''' <summary>
	''' Entry point of each cycle. It is also re-entered from Casovac_Elapsed when nothing is due,
	''' so every call creates a fresh instance and unit of work.
	''' </summary>
	Public Shared Sub Start(ByVal lAplikaciaWin As AplikaciaWin)
		InstanciaCmms = New PripomienkyCmms
		uowPripomienkyCmms = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
		' Runs after the instance and unit of work are created, so with the setting off an
		' instance exists but has no AppWin, timer or worker. Stop and Koniec then find nothing to
		' stop.
		If DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.CmmsPripomienky = False Then Exit Sub
		InstanciaCmms.AppWin = lAplikaciaWin

		InstanciaCmms.BGW = New System.ComponentModel.BackgroundWorker()
		InstanciaCmms.BGW.WorkerSupportsCancellation = True
		' DoWork returns almost at once; the timer it starts outlives the worker.
		InstanciaCmms.BGW.RunWorkerAsync()
	End Sub

	''' <summary>
	''' Safe to call repeatedly: each part is checked for Nothing before it is stopped and disposed.
	''' </summary>
	Private Shared Sub [Stop]()
		' Práca s timerom - ak timer existuje, potom ho zastavme a vyčistme
		If InstanciaCmms Is Nothing Then Return
		If InstanciaCmms.Casovac IsNot Nothing Then
			InstanciaCmms.Casovac.Stop()
			InstanciaCmms.Casovac.Dispose()
			' Clearing the WithEvents field also detaches Casovac_Elapsed, so a disposed timer
			' cannot call back into this instance.
			InstanciaCmms.Casovac = Nothing
		End If

		' Prace s background workrom - v pripade, ze existuje, zastavme ho a vycistme
		' Toto je obzvlast dolezite, ak je aplikacia celkovo ukoncovana
		If InstanciaCmms.BGW IsNot Nothing Then
			InstanciaCmms.BGW.CancelAsync()
			InstanciaCmms.BGW.Dispose()
			InstanciaCmms.BGW = Nothing
		End If
	End Sub

	Private Delegate Sub delZatvorOkno()
	''' <summary>
	''' Runs through BeginInvoke on the window's own thread, where Application.Run is pumping
	''' messages. Closing the form ends that message loop.
	''' </summary>
	Private Shared Sub ZatvorOkno()
		InstanciaCmms.Okno.Close()
	End Sub
	Public Shared Sub Koniec()
		' Stopping first prevents a pending tick from opening a new window while the current one
		' is being closed.
		[Stop]()
		'Ak neexistuje instancia, nieje spusteny thread, nema cim ukoncit
		If InstanciaCmms Is Nothing Then Return

		'Mozno existuje instancia, ale este neexistuje okno
		If InstanciaCmms.Okno IsNot Nothing Then InstanciaCmms.Okno.BeginInvoke(New delZatvorOkno(AddressOf ZatvorOkno))
	End Sub
	'   Priebeh
	Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
		' Timer fires 30000 ms = 30 s after Start. Because each tick calls Stop first, it
		' effectively fires once per cycle even with AutoReset.
		InstanciaCmms.Casovac = New Timers.Timer(30000)
		InstanciaCmms.Casovac.Start()
	End Sub

	''' <summary>
	''' Runs on a thread-pool thread, not on the UI thread, which is why the window gets its own
	''' message loop here.
	''' </summary>
	Private Sub Casovac_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles Casovac.Elapsed
		' Timer and worker are torn down before the query so a slow query cannot overlap the next
		' tick.
		[Stop]()
		If InstanciaCmms.VratPocetPripomienokCmms > 0 Then
			'Doplneno osetrenie zobrazenia skinov a ciultureInfo
			Skin.ZapnutieSkinov(AppWin, AppWin.AplikaciaData.AktualnyUzivatel, False)
			' Skin and culture are set on this thread because the reminder window is created here,
			' not on the main UI thread.
			AplikaciaWin.ZapniCultureInfo(AppWin.AplikaciaData.SpolocneAppBase.SkratkaJazyka)
			InstanciaCmms.Okno = New frmPripomienky(AppWin)
			' Blocks this thread until the window is closed, either by the user or through Koniec.
			' Nothing in this handler restarts the cycle afterwards.
			Application.Run(InstanciaCmms.Okno)
		Else
			' Nothing due, so a new cycle starts with the next check 30 s later.
			Start(InstanciaCmms.AppWin)
		End If
	End Sub

	''' <summary>
	''' With disposing True, it disposes the reminder window and the shared instance.
	''' </summary>
	Protected Overridable Sub Dispose(disposing As Boolean)
		If disposing Then
			Okno.Dispose()
			InstanciaCmms.Dispose()
		End If
	End Sub


	''' <summary>
	''' Standard IDisposable entry; SuppressFinalize skips finalization after explicit disposal.
	''' </summary>
	Public Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
End Class

''' <summary>
''' Same cycle as PripomienkyCmms, polling tUloha rows whose Vtz is not 1, including rows where Vtz
''' is null.
''' </summary>
Public Class PripomienkyUlohyCrm
	Implements IDisposable

	Private xpcPripomienkyUlohy As XPCollectionSun(Of tUloha)
	Public WithEvents BGW As System.ComponentModel.BackgroundWorker
	Public WithEvents Casovac As Timers.Timer
	Dim Okno As frmPripomienky
	Dim AppWin As AplikaciaWin
	Private Shared Instancia As PripomienkyUlohyCrm
	Private Shared uowPripomienky As UnitOfWorkEcoSun

	''' <summary>
	''' Which query is built depends on a per-user setting read on every tick, so changing it takes
	''' effect on the next cycle.
	''' </summary>
	Private Function VratPocetPripomienok() As Integer
		Dim sc = New SortingCollection()
		Dim PocetTT = 0
		' With CrmPripomienkyAjZadavatelovi on, rows entered by the user (Zadal) also count, not
		' only those where the user is Zodpovedny.
		If DirectCast(AppWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.CrmPripomienkyAjZadavatelovi Then
			' Vtz IS NULL is needed because a null Vtz makes Vtz <> 1 unknown, and such rows would
			' otherwise be dropped.
			xpcPripomienkyUlohy = New XPCollectionSun(Of tUloha)(uowPripomienky, CriteriaOperator.Parse("(Vtz IS NULL OR Vtz <> 1) AND [Dokoncene] = ? and ([Zodpovedny.Oid] = ? or [Zadal.Oid] = ?) and [JePripomienka] = ? and [PripomienkaTermin] <= ?", False, Instancia.AppWin.AplikaciaData.AktualnyUzivatel.Oid, Instancia.AppWin.AplikaciaData.AktualnyUzivatel.Oid, True, Now))
		Else
			xpcPripomienkyUlohy = New XPCollectionSun(Of tUloha)(uowPripomienky, CriteriaOperator.Parse("(Vtz IS NULL OR Vtz <> 1) AND [Dokoncene] = ? and [Zodpovedny.Oid] = ? and [JePripomienka] = ? and [PripomienkaTermin] <= ?", False, Instancia.AppWin.AplikaciaData.AktualnyUzivatel.Oid, True, Now))
		End If
		If xpcPripomienkyUlohy IsNot Nothing AndAlso xpcPripomienkyUlohy.Count > 0 Then
			sc.Add(New SortProperty(tUloha.Fields.Termin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
			xpcPripomienkyUlohy.Sorting = sc
			PocetTT = xpcPripomienkyUlohy.Count
		End If
		Return PocetTT
	End Function

	Public Shared Sub Start(ByVal lAplikaciaWin As AplikaciaWin)
		Instancia = New PripomienkyUlohyCrm
		uowPripomienky = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
		' CrmZobrazovatPripomienky gates this poller the same way the Cmms setting gates the first
		' class.
		If DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.CrmZobrazovatPripomienky = False Then Exit Sub
		Instancia.AppWin = lAplikaciaWin
		Instancia.BGW = New System.ComponentModel.BackgroundWorker()
		Instancia.BGW.WorkerSupportsCancellation = True
		Instancia.BGW.RunWorkerAsync()
	End Sub


	Private Shared Sub [Stop]()

		' Práca s timerom - ak timer existuje, potom ho zastavme a vyčistme
		If Instancia Is Nothing Then Return
		If Instancia.Casovac IsNot Nothing Then
			Instancia.Casovac.Stop()
			Instancia.Casovac.Dispose()
			Instancia.Casovac = Nothing
		End If

		' Prace s background workrom - v pripade, ze existuje, zastavme ho a vycistme
		' Toto je obzvlast dolezite, ak je aplikacia celkovo ukoncovana
		If Instancia.BGW IsNot Nothing Then
			Instancia.BGW.CancelAsync()
			Instancia.BGW.Dispose()
			Instancia.BGW = Nothing
		End If
	End Sub

	Private Delegate Sub delZatvorOkno()
	''' <summary>
	''' Relies on Instancia still being the instance that owns Okno. A Start call in between would
	''' replace it.
	''' </summary>
	Private Shared Sub ZatvorOkno()
		Instancia.Okno.Close()
	End Sub
	Public Shared Sub Koniec()
		[Stop]()
		'Ak neexistuje instancia, nieje spusteny thread, nema cim ukoncit
		If Instancia Is Nothing Then Return

		'Mozno existuje instancia, ale este neexistuje okno
		If Instancia.Okno IsNot Nothing Then Instancia.Okno.BeginInvoke(New delZatvorOkno(AddressOf ZatvorOkno))
	End Sub

	''' <summary>
	''' Same 30-second single-shot pattern as the other classes.
	''' </summary>
	Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
		Instancia.Casovac = New Timers.Timer(30000)
		Instancia.Casovac.Start()
	End Sub

	Private Sub Casovac_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles Casovac.Elapsed
		[Stop]()
		If Instancia.VratPocetPripomienok > 0 Then
			'Doplneno osetrenie zobrazenia skinov a ciultureInfo
			Skin.ZapnutieSkinov(AppWin, AppWin.AplikaciaData.AktualnyUzivatel, False)
			AplikaciaWin.ZapniCultureInfo(AppWin.AplikaciaData.SpolocneAppBase.SkratkaJazyka)
			Instancia.Okno = New frmPripomienky(AppWin)
			' Blocks the timer thread until the window closes.
			Application.Run(Instancia.Okno)
		Else
			' Restarts the cycle only when the count was zero.
			Start(Instancia.AppWin)
		End If
	End Sub

	Protected Overridable Sub Dispose(disposing As Boolean)
		If disposing Then
			Okno.Dispose()
			Instancia.Dispose()
		End If
	End Sub


	Public Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

End Class


''' <summary>
''' Same cycle again, for Vtz = 1 rows whose PlanAktivita.Nazov equals STR_TypUlohySkolenieVtz.
''' </summary>
Public Class PripomienkySkoleniaVtz
	Implements IDisposable

	Private xpcPripomienkySkolenia As XPCollectionSun(Of tUloha)
	Public WithEvents BGW As System.ComponentModel.BackgroundWorker
	Public WithEvents Casovac As Timers.Timer
	Dim Okno As frmPripomienky
	Dim AppWin As AplikaciaWin
	Private Shared InstanciaSkolenia As PripomienkySkoleniaVtz
	Private Shared uowPripomienkySkolenia As UnitOfWorkEcoSun
	Private Function VratPocetPripomienokSkolenia() As Integer
		Dim sc = New SortingCollection()
		Dim PocetTT = 0
		' Besides the shared reminder conditions, it matches on PlanAktivita.Nazov, so only rows
		' tied to a plan activity with exactly that name are counted.
		xpcPripomienkySkolenia = New XPCollectionSun(Of tUloha)(uowPripomienkySkolenia, CriteriaOperator.Parse("[Vtz] = 1 and [Dokoncene] = ? and [Zodpovedny.Oid] = ? and [JePripomienka] = ? and [PripomienkaTermin] <= ? and [PlanAktivita.Nazov] = ?", False, InstanciaSkolenia.AppWin.AplikaciaData.AktualnyUzivatel.Oid, True, Now, EcoSun.Data.Konstanty.STR_TypUlohySkolenieVtz))
		If xpcPripomienkySkolenia IsNot Nothing AndAlso xpcPripomienkySkolenia.Count > 0 Then
			sc.Add(New SortProperty(tUloha.Fields.Termin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
			xpcPripomienkySkolenia.Sorting = sc
			PocetTT = xpcPripomienkySkolenia.Count
		End If
		Return PocetTT
	End Function
	Public Shared Sub Start(ByVal lAplikaciaWin As AplikaciaWin)
		InstanciaSkolenia = New PripomienkySkoleniaVtz
		uowPripomienkySkolenia = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
		' VtzSkoleniaPripomienky is the switch for this poller.
		If DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzSkoleniaPripomienky = False Then Exit Sub
		InstanciaSkolenia.AppWin = lAplikaciaWin

		InstanciaSkolenia.BGW = New System.ComponentModel.BackgroundWorker()
		InstanciaSkolenia.BGW.WorkerSupportsCancellation = True
		InstanciaSkolenia.BGW.RunWorkerAsync()
	End Sub

	Private Shared Sub [Stop]()
		' Práca s timerom - ak timer existuje, potom ho zastavme a vyčistme
		If InstanciaSkolenia Is Nothing Then Return
		If InstanciaSkolenia.Casovac IsNot Nothing Then
			InstanciaSkolenia.Casovac.Stop()
			InstanciaSkolenia.Casovac.Dispose()
			InstanciaSkolenia.Casovac = Nothing
		End If

		' Prace s background workrom - v pripade, ze existuje, zastavme ho a vycistme
		' Toto je obzvlast dolezite, ak je aplikacia celkovo ukoncovana
		If InstanciaSkolenia.BGW IsNot Nothing Then
			InstanciaSkolenia.BGW.CancelAsync()
			InstanciaSkolenia.BGW.Dispose()
			InstanciaSkolenia.BGW = Nothing
		End If
	End Sub

	Private Delegate Sub delZatvorOkno()
	Private Shared Sub ZatvorOkno()
		InstanciaSkolenia.Okno.Close()
	End Sub
	Public Shared Sub Koniec()
		[Stop]()
		'Ak neexistuje instancia, nieje spusteny thread, nema cim ukoncit
		If InstanciaSkolenia Is Nothing Then Return

		'Mozno existuje instancia, ale este neexistuje okno
		If InstanciaSkolenia.Okno IsNot Nothing Then InstanciaSkolenia.Okno.BeginInvoke(New delZatvorOkno(AddressOf ZatvorOkno))
	End Sub

	'   Priebeh
	Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
		InstanciaSkolenia.Casovac = New Timers.Timer(30000)
		InstanciaSkolenia.Casovac.Start()
	End Sub

	''' <summary>
	''' Stop, query, then either show the window or restart, in the same order as the other classes.
	''' </summary>
	Private Sub Casovac_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles Casovac.Elapsed
		[Stop]()
		If InstanciaSkolenia.VratPocetPripomienokSkolenia > 0 Then
			'Doplneno osetrenie zobrazenia skinov a ciultureInfo
			Skin.ZapnutieSkinov(AppWin, AppWin.AplikaciaData.AktualnyUzivatel, False)
			AplikaciaWin.ZapniCultureInfo(AppWin.AplikaciaData.SpolocneAppBase.SkratkaJazyka)
			InstanciaSkolenia.Okno = New frmPripomienky(AppWin)
			' Blocks this thread-pool thread until the window is closed.
			Application.Run(InstanciaSkolenia.Okno)
		Else
			' A count of zero schedules the next 30-second check.
			Start(InstanciaSkolenia.AppWin)
		End If
	End Sub

	Protected Overridable Sub Dispose(disposing As Boolean)
		If disposing Then
			Okno.Dispose()
			InstanciaSkolenia.Dispose()
		End If
	End Sub


	Public Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

End Class

''' <summary>
''' Same as PripomienkySkoleniaVtz, but it matches PlanAktivita.Nazov against
''' STR_TypUlohyPrehliadkyVtz and is gated by VtzPrehliadkyPripomienky.
''' </summary>
Public Class PripomienkyPrehliadkyVtz
	Implements IDisposable

	Private xpcPripomienkyPrehliadky As XPCollectionSun(Of tUloha)
	Public WithEvents BGW As System.ComponentModel.BackgroundWorker
	Public WithEvents Casovac As Timers.Timer
	Dim Okno As frmPripomienky
	Dim AppWin As AplikaciaWin
	Private Shared InstanciaPrehliadky As PripomienkyPrehliadkyVtz
	Private Shared uowPripomienkyPrehliadky As UnitOfWorkEcoSun
	Private Function VratPocetPripomienokPrehliadky() As Integer
		Dim sc = New SortingCollection()
		Dim PocetTT = 0
		' Differs from the Skolenia query only in the constant compared with PlanAktivita.Nazov.
		xpcPripomienkyPrehliadky = New XPCollectionSun(Of tUloha)(uowPripomienkyPrehliadky, CriteriaOperator.Parse("[Vtz] = 1 and [Dokoncene] = ? and [Zodpovedny.Oid] = ? and [JePripomienka] = ? and [PripomienkaTermin] <= ? and [PlanAktivita.Nazov] = ?", False, InstanciaPrehliadky.AppWin.AplikaciaData.AktualnyUzivatel.Oid, True, Now, EcoSun.Data.Konstanty.STR_TypUlohyPrehliadkyVtz))
		If xpcPripomienkyPrehliadky IsNot Nothing AndAlso xpcPripomienkyPrehliadky.Count > 0 Then
			sc.Add(New SortProperty(tUloha.Fields.Termin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
			xpcPripomienkyPrehliadky.Sorting = sc
			PocetTT = xpcPripomienkyPrehliadky.Count
		End If
		Return PocetTT
	End Function
	Public Shared Sub Start(ByVal lAplikaciaWin As AplikaciaWin)
		InstanciaPrehliadky = New PripomienkyPrehliadkyVtz
		uowPripomienkyPrehliadky = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
		' With VtzPrehliadkyPripomienky off, an instance is left with no timer, so no check ever
		' runs.
		If DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzPrehliadkyPripomienky = False Then Exit Sub
		InstanciaPrehliadky.AppWin = lAplikaciaWin

		InstanciaPrehliadky.BGW = New System.ComponentModel.BackgroundWorker()
		InstanciaPrehliadky.BGW.WorkerSupportsCancellation = True
		InstanciaPrehliadky.BGW.RunWorkerAsync()
	End Sub

	Private Shared Sub [Stop]()
		' Práca s timerom - ak timer existuje, potom ho zastavme a vyčistme
		If InstanciaPrehliadky Is Nothing Then Return
		If InstanciaPrehliadky.Casovac IsNot Nothing Then
			InstanciaPrehliadky.Casovac.Stop()
			InstanciaPrehliadky.Casovac.Dispose()
			InstanciaPrehliadky.Casovac = Nothing
		End If

		' Prace s background workrom - v pripade, ze existuje, zastavme ho a vycistme
		' Toto je obzvlast dolezite, ak je aplikacia celkovo ukoncovana
		If InstanciaPrehliadky.BGW IsNot Nothing Then
			InstanciaPrehliadky.BGW.CancelAsync()
			InstanciaPrehliadky.BGW.Dispose()
			InstanciaPrehliadky.BGW = Nothing
		End If
	End Sub

	Private Delegate Sub delZatvorOkno()
	Private Shared Sub ZatvorOkno()
		InstanciaPrehliadky.Okno.Close()
	End Sub
	Public Shared Sub Koniec()
		[Stop]()
		'Ak neexistuje instancia, nieje spusteny thread, nema cim ukoncit
		If InstanciaPrehliadky Is Nothing Then Return

		'Mozno existuje instancia, ale este neexistuje okno
		If InstanciaPrehliadky.Okno IsNot Nothing Then InstanciaPrehliadky.Okno.BeginInvoke(New delZatvorOkno(AddressOf ZatvorOkno))
	End Sub

	'   Priebeh
	Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
		InstanciaPrehliadky.Casovac = New Timers.Timer(30000)
		InstanciaPrehliadky.Casovac.Start()
	End Sub

	''' <summary>
	''' Each of the four classes owns separate shared state, so their windows can be open at the
	''' same time on different threads.
	''' </summary>
	Private Sub Casovac_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles Casovac.Elapsed
		[Stop]()
		If InstanciaPrehliadky.VratPocetPripomienokPrehliadky > 0 Then
			'Doplneno osetrenie zobrazenia skinov a ciultureInfo
			Skin.ZapnutieSkinov(AppWin, AppWin.AplikaciaData.AktualnyUzivatel, False)
			AplikaciaWin.ZapniCultureInfo(AppWin.AplikaciaData.SpolocneAppBase.SkratkaJazyka)
			InstanciaPrehliadky.Okno = New frmPripomienky(AppWin)
			' Blocks until the window closes; Koniec can end it from another thread through
			' BeginInvoke.
			Application.Run(InstanciaPrehliadky.Okno)
		Else
			Start(InstanciaPrehliadky.AppWin)
		End If
	End Sub

	''' <summary>
	''' With disposing True, it disposes the window and the shared instance, as in the other
	''' classes.
	''' </summary>
	Protected Overridable Sub Dispose(disposing As Boolean)
		If disposing Then
			Okno.Dispose()
			InstanciaPrehliadky.Dispose()
		End If
	End Sub


	Public Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

End Class
