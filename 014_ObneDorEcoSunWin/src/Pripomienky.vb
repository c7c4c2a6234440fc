' Pripomienky polls for due reminder tasks through one shared instance held in Instancia. Start
' creates that instance and, if any reminder type is enabled in the user settings, starts a
' BackgroundWorker whose DoWork creates a 30-second timer. Each timer tick builds a filter from
' the enabled types and counts matching tUloha records. If the count is above zero, it either
' opens frmPripomienky on its own STA thread or asks the open window to reload. Suspend and Resume
' pause the timer, and Koniec stops the timer and worker and closes the window through BeginInvoke
' on the window's thread.
Imports System.ComponentModel
Imports System.Threading
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class Pripomienky
    Implements IDisposable

    ''' <summary>
    ''' This is the filter from the latest tick, OR-combined from the enabled reminder types. It is
    ''' Nothing when none are enabled, and it is passed to frmPripomienky on creation and on each
    ''' reload.
    ''' </summary>
    Public criteriaPripomienky As CriteriaOperator = Nothing
    Public WithEvents BGW As BackgroundWorker
    Public WithEvents Casovac As System.Timers.Timer
    Private Okno As frmPripomienky
    Private AppWin As AplikaciaWin
    ''' <summary>
    ''' The single shared instance that all Shared members work through. Each Start replaces it.
    ''' </summary>
    Private Shared Instancia As Pripomienky

#Region "Funkcie"
    ''' <summary>
    ''' Counts tasks that are unfinished, flagged JePripomienka, and whose PripomienkaTermin is no
    ''' later than the moment of the call. It returns 0 when nothing is enabled or nothing matches.
    ''' </summary>
    Private Function VratPocetPripomienok() As Integer
        Dim Pocet As Integer = 0
        Dim Criteria1, Criteria2, Criteria3, Criteria4 As CriteriaOperator
        Dim Data As XPCollectionSun(Of tUloha)
        ' A new unit of work is created on each call and disposed in Finally, so each tick reads
        ' current data.
        Dim UoW As New UnitOfWorkEcoSun(Instancia.AppWin.AplikaciaData)
        Dim Nastavenia As tNastaveniaEcoSunUzivatel

        Try
            Nastavenia = CType(UoW.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel
            Dim UzivatelOid As Guid = CType(Instancia.AppWin.AplikaciaData.AktualnyUzivatel, tUzivatel).Oid
            ' In the Alderio variant, tasks are also counted when the template shows followers and
            ' the current user's Oid text appears in SledujuOid.
            If Instancia.AppWin.AplikaciaData.SpolocneAppData.Alderio Then
                ' Alderio =======================================================================================================================
                If CType(AppWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.CrmPripomienkyAjZadavatelovi Then
                    ' CRM reminders leave out tasks whose Vtz or Cmms flag is true. A null flag
                    ' counts as not set.
                    Criteria1 = CriteriaOperator.Parse("(Vtz IS NULL OR Vtz <> ?) AND (Cmms IS NULL OR Cmms <> ?) AND [Dokoncene] = ? and ([Zodpovedny.Oid] = ? or [Zadal.Oid] = ? or ([SablonaZobrazitSled] = True AND [SledujuOid] LIKE ?)) and [JePripomienka] = ? and [PripomienkaTermin] <= ?", True, True, False, UzivatelOid, UzivatelOid, "%" & UzivatelOid.ToString & "%", True, Now)
                Else
                    Criteria1 = CriteriaOperator.Parse("(Vtz IS NULL OR Vtz <> ?) AND (Cmms IS NULL OR Cmms <> ?) AND [Dokoncene] = ? and ([Zodpovedny.Oid] = ? or ([SablonaZobrazitSled] = True AND [SledujuOid] LIKE ?)) and [JePripomienka] = ? and [PripomienkaTermin] <= ?", True, True, False, UzivatelOid, "%" & UzivatelOid.ToString & "%", True, Now)
                End If
            Else
                ' Default =======================================================================================================================
                If CType(AppWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.CrmPripomienkyAjZadavatelovi Then
                    Criteria1 = CriteriaOperator.Parse("(Vtz IS NULL OR Vtz <> ?) AND (Cmms IS NULL OR Cmms <> ?) AND [Dokoncene] = ? and ([Zodpovedny.Oid] = ? or [Zadal.Oid] = ?) and [JePripomienka] = ? and [PripomienkaTermin] <= ?", True, True, False, UzivatelOid, UzivatelOid, True, Now)
                Else
                    Criteria1 = CriteriaOperator.Parse("(Vtz IS NULL OR Vtz <> ?) AND (Cmms IS NULL OR Cmms <> ?) AND [Dokoncene] = ? and ([Zodpovedny.Oid] = ?) and [JePripomienka] = ? and [PripomienkaTermin] <= ?", True, True, False, UzivatelOid, True, Now)
                End If
            End If

            If CType(UoW.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortevik Then
                ' With Nortevik on, due inspections are shown regardless of who is responsible for
                ' them. Tasks on devices in the decommissioned state are left out, and a
                ' device with no state still counts.
                Criteria2 = CriteriaOperator.Parse("[Vtz] = ? and [Dokoncene] = ? and [JePripomienka] = ? and [PripomienkaTermin] <= ? and [PlanAktivita.Nazov] = ? and ([Zariadenie.Stav] IS NULL Or [Zariadenie.Stav.Nazov] <> ?)", True, False, True, Now, EcoSun.Data.Konstanty.STR_TypUlohyPrehliadkyVtz, EcoSun.Data.Konstanty.STR_ZariadenieVyradeneZPrevadzky)
            Else
                ' Without Nortevik, due inspections count only for tasks where the current user is
                ' Zodpovedny.
                Criteria2 = CriteriaOperator.Parse("[Vtz] = ? and [Dokoncene] = ? and [Zodpovedny.Oid] = ? and [JePripomienka] = ? and [PripomienkaTermin] <= ? and [PlanAktivita.Nazov] = ? and ([Zariadenie.Stav] IS NULL Or [Zariadenie.Stav.Nazov] <> ?)", True, False, UzivatelOid, True, Now, EcoSun.Data.Konstanty.STR_TypUlohyPrehliadkyVtz, EcoSun.Data.Konstanty.STR_ZariadenieVyradeneZPrevadzky)
            End If
            ' Training reminders are identified by the plan activity name STR_TypUlohySkolenieVtz
            ' and are limited to the responsible user.
            Criteria3 = CriteriaOperator.Parse("[Vtz] = ? and [Dokoncene] = ? and [Zodpovedny.Oid] = ? and [JePripomienka] = ? and [PripomienkaTermin] <= ? and [PlanAktivita.Nazov] = ?", True, False, UzivatelOid, True, Now, EcoSun.Data.Konstanty.STR_TypUlohySkolenieVtz)
            ' Cmms reminders need only the Cmms flag, the responsible user, and a due date.
            Criteria4 = CriteriaOperator.Parse("[Cmms] = ? and [Dokoncene] = ? and [Zodpovedny.Oid] = ? and [JePripomienka] = ? and [PripomienkaTermin] <= ?", True, False, UzivatelOid, True, Now)

            ' GroupOperator.Combine ignores a Nothing operand, so the first enabled type stands
            ' alone. For example, with CRM off and inspections and Cmms on, the filter is
            ' Criteria2 OR Criteria4.
            If Nastavenia.CrmZobrazovatPripomienky Then
                criteriaPripomienky = Criteria1
            Else
                criteriaPripomienky = Nothing
            End If
            If Nastavenia.VtzPrehliadkyPripomienky Then
                criteriaPripomienky = GroupOperator.Combine(GroupOperatorType.Or, criteriaPripomienky, Criteria2)
            End If
            If Nastavenia.VtzSkoleniaPripomienky Then
                criteriaPripomienky = GroupOperator.Combine(GroupOperatorType.Or, criteriaPripomienky, Criteria3)
            End If
            If Nastavenia.CmmsPripomienky Then
                criteriaPripomienky = GroupOperator.Combine(GroupOperatorType.Or, criteriaPripomienky, Criteria4)
            End If

            ' With no type enabled, no query runs and the count stays 0.
            If criteriaPripomienky IsNot Nothing Then
                Data = New XPCollectionSun(Of tUloha)(UoW, criteriaPripomienky)
                If Data IsNot Nothing AndAlso Data.Count > 0 Then
                    Pocet = Data.Count
                End If
            End If

        Finally
            If UoW IsNot Nothing Then
                UoW.Dispose()
            End If
        End Try
        Return Pocet
    End Function

    ''' <summary>
    ''' Must run before the other Shared members have any effect. It needs
    ''' AplikaciaWin.AplikaciaData to be an AplikaciaDataEcosun.
    ''' </summary>
    Public Shared Sub Start(lAplikaciaWin As AplikaciaWin)
        Dim Nastavenia As tNastaveniaEcoSunUzivatel

        Nastavenia = CType(lAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel
        Instancia = New Pripomienky()

        ' If all four reminder types are off, Start returns with a new instance but no worker or
        ' timer. Suspend, Resume and the timer then do nothing.
        If Nastavenia.CrmZobrazovatPripomienky = False Then
            If Nastavenia.VtzPrehliadkyPripomienky = False Then
                If Nastavenia.VtzSkoleniaPripomienky = False Then
                    If Nastavenia.CmmsPripomienky = False Then
                        Return
                    End If
                End If
            End If
        End If
        Instancia.AppWin = lAplikaciaWin
        Instancia.BGW = New BackgroundWorker()
        Instancia.BGW.WorkerSupportsCancellation = True
        ' The worker only creates the timer. DoWork returns at once, and the timer then keeps
        ' firing on its own.
        Instancia.BGW.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The timer is stopped and disposed first, so no further tick runs the count after the worker
    ''' is cancelled.
    ''' </summary>
    Private Shared Sub [Stop]()
        If Instancia Is Nothing Then
            Return
        End If

        If Instancia.Casovac IsNot Nothing Then
            Instancia.Casovac.Stop()
            Instancia.Casovac.Dispose()
            Instancia.Casovac = Nothing
        End If

        If Instancia.BGW IsNot Nothing Then
            Instancia.BGW.CancelAsync()
            Instancia.BGW.Dispose()
            Instancia.BGW = Nothing
        End If
    End Sub

    Public Shared Sub Suspend()
        ' Both Instancia and its timer may be missing, before Start or after Start has returned
        ' early.
        If Instancia?.Casovac Is Nothing Then
            Return
        End If

        Instancia.Casovac.Stop()
    End Sub

    Public Shared Sub [Resume]()
        If Instancia?.Casovac Is Nothing Then
            Return
        End If

        Instancia.Casovac.Start()
    End Sub

    Private Delegate Sub delZatvorOkno()
    ''' <summary>
    ''' Runs on the window's own thread through BeginInvoke, because the form was created on a
    ''' separate thread.
    ''' </summary>
    Private Shared Sub ZatvorOkno()
        If Instancia?.Okno IsNot Nothing Then
            DirectCast(Instancia.Okno, Form).Close()
        End If

        Instancia.Okno = Nothing
    End Sub

    Private Delegate Sub delInitPripomienky()
    Private Shared Sub InitPripomienky()
        ' Reloads the open window with the latest filter. It runs on the window's thread.
        Instancia.Okno.InitPripomienky(Instancia.criteriaPripomienky)
    End Sub

    Public Shared Sub ZatvorInstanciuOkno()
        If Instancia Is Nothing Then
            Return
        End If

        If Instancia.Okno IsNot Nothing Then
            Instancia.Okno.BeginInvoke(New delZatvorOkno(AddressOf ZatvorOkno))
        End If

    End Sub

    ''' <summary>
    ''' Stops polling before closing the window, so a later tick cannot reopen it.
    ''' </summary>
    Public Shared Sub Koniec()
        [Stop]()

        If Instancia Is Nothing Then
            Return
        End If

        If Instancia.Okno IsNot Nothing Then
            Instancia.Okno.BeginInvoke(New delZatvorOkno(AddressOf ZatvorOkno))
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The timer is assigned to Instancia, which is the object handling this event. Because of
    ''' that, the WithEvents field links its Elapsed event to Casovac_Elapsed.
    ''' </summary>
    Private Sub BGW_DoWork(sender As Object, e As DoWorkEventArgs) Handles BGW.DoWork
        ' Nastavenie casovace ----------------------------------------------------------
        Instancia.Casovac = New System.Timers.Timer(30000)
        Instancia.Casovac.Start()
    End Sub

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread, so this handler does not run on
    ''' any UI thread.
    ''' </summary>
    Private Sub Casovac_Elapsed(sender As Object, e As System.Timers.ElapsedEventArgs) Handles Casovac.Elapsed
        Dim Pocet As Integer = Instancia.VratPocetPripomienok()

        If Pocet > 0 Then
            If Instancia.Okno Is Nothing Then
                ' Form nie je v pamati, preto ho vyrobime -----------------------------------
                Dim frmThread As New Thread(Sub()
                                                ' The new thread does not have the main thread's
                                                ' culture or skin settings, so they are applied here
                                                ' before the form is built.
                                                ObneDor.Fw.Win.Skin.ZapnutieSkinov(AppWin, AppWin.AplikaciaData.AktualnyUzivatel, False)
                                                ObneDor.Fw.Win.AplikaciaWin.ZapniCultureInfo(AppWin.AplikaciaData.SpolocneAppBase.SkratkaJazyka)
                                                Instancia.Okno = New frmPripomienky(AppWin, criteriaPripomienky)
                                                ' Application.Run gives the form its own message
                                                ' loop and blocks until the form closes. Okno is
                                                ' then cleared, so the next tick with a count above
                                                ' zero builds a new window.
                                                Application.Run(Instancia.Okno)
                                                Instancia.Okno = Nothing
                                            End Sub)
                ' WinForms windows need a single-threaded apartment on the thread that creates
                ' them.
                frmThread.SetApartmentState(ApartmentState.STA)
                frmThread.IsBackground = True ' Aby sa uvolnil spolu s koncom aplikacie
                frmThread.Start()
            Else
                Instancia.criteriaPripomienky = criteriaPripomienky
                ' The reload is queued to the window's thread and does not wait for it to finish.
                Instancia.Okno.BeginInvoke(New delInitPripomienky(AddressOf InitPripomienky))

            End If
        End If
    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Set before the members are disposed, so a repeated or nested Dispose on this object returns
    ''' at once. This also covers Instancia being this same object.
    ''' </summary>
    Private disposedValue As Boolean ' Zistenie nadbytočných volaní

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            disposedValue = True
            If disposing Then
                Me.Okno?.Dispose()
                Pripomienky.Instancia?.Dispose()
            End If
        End If
    End Sub

    ' Tento kód pridal Visual Basic, keď implementoval vzor pre správne uvoľnenie objektu Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Kód vyčistenia umiestnite vo vnútri Dispose (vykonávanie Disposing).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
