' Tracks a user's working time on projects and stores it through a private unit of work. The
' constructor loads the user's tTimeTrack record, or creates and commits one, and stops any item
' still marked active. NasvatAktTTProj closes the running item, starts a new item on the chosen
' header and starts a timer. Each tick adds the fixed interval to the active item and commits.
' Dispose stops the timer, closes the item, commits and releases the unit of work.
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Public Class TimeTrackObjektSun : Inherits TimeTrackObjekt

    ''' <summary>
    ''' Every object here is loaded and committed through this session, and Dispose disposes it.
    ''' </summary>
    Private TTUnitOfWork As UnitOfWorkEcoSun
    Public SpustenyTTProj As Boolean = False
    Public WithEvents timerMerani As Timer
    ''' <summary>
    ''' Tick period in seconds: 10 gives a 10000 ms timer interval and a 10-second spanInterval.
    ''' </summary>
    Private CasVSekundachMerania As Integer = 10
    Public oAktivnytTimeTrack As tTimeTrack
    ''' <summary>
    ''' Time of the last credited tick, used to credit the partial interval when the project
    ''' changes.
    ''' </summary>
    Private PoslednyTikCasu As Date = Now
    Private spanInterval As TimeSpan = New TimeSpan

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        TTUnitOfWork = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        oAktivnytTimeTrack = CType(TTUnitOfWork.FindObject(GetType(tTimeTrack), CriteriaOperator.Parse(String.Format("{0}.Oid= ? ", "Uzivatel"), aktUziv)), tTimeTrack)

        ' First run for this user: the record is created and committed at once, so later lookups
        ' find it.
        If oAktivnytTimeTrack Is Nothing Then
            oAktivnytTimeTrack = New tTimeTrack(TTUnitOfWork)
            oAktivnytTimeTrack.Uzivatel = TTUnitOfWork.FindObject(GetType(tUzivatel), CriteriaOperator.Parse(String.Format("{0}= ? ", "Oid"), aktUziv))
            TTUnitOfWork.CommitChanges()
        End If

        ' An item still marked running from an earlier session is stopped, and the change waits
        ' for the next CommitChanges.
        If oAktivnytTimeTrack IsNot Nothing Then
            If oAktivnytTimeTrack.TimeTrackHlavicka IsNot Nothing Then
                If oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka IsNot Nothing Then
                    oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.Spustena = False
                    oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka = Nothing
                End If
            End If
        End If

    End Sub

    Public Sub pustiTimer()

        ' The guard stops a second timer being created while one exists, and the partial span is
        ' counted from this moment.
        If timerMerani Is Nothing Then
            timerMerani = New System.Windows.Forms.Timer
            timerMerani.Interval = CasVSekundachMerania * 1000
            spanInterval = TimeSpan.FromSeconds(CasVSekundachMerania)
            timerMerani.Enabled = True
            PoslednyTikCasu = Now

        End If

    End Sub
    Public Sub ZastavTimer()
        If timerMerani IsNot Nothing Then
            timerMerani.Enabled = False
            ' Setting the WithEvents field to Nothing unhooks Tick, and pustiTimer can then create
            ' a new timer.
            timerMerani = Nothing
        End If

    End Sub

    Public Sub NasvatAktTTProj(ByVal lAktivnyTTProjekt As tTimeTrackHlavicka)

        If oAktivnytTimeTrack IsNot Nothing Then
            If oAktivnytTimeTrack.TimeTrackHlavicka IsNot Nothing Then
                oAktivnytTimeTrack.TimeTrackHlavicka.Spusteny = False

                If oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka IsNot Nothing Then
                    oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.Spustena = False

                    ' Only the time since the last tick is added here, since full ticks were
                    ' already credited: a tick at 10:00:00 and a switch at 10:00:04 add 4 s.
                    oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.CelkovyCas = oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.CelkovyCas.Add(Now - PoslednyTikCasu)


                    oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.DatKonca = Now
                    oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka = Nothing

                End If
            End If
        End If

        ' The timer is stopped first so that no tick lands while the active item is being
        ' replaced.
        ZastavTimer()

        ' The header is reloaded by Oid so that it belongs to TTUnitOfWork rather than the
        ' caller's session.
        oAktivnytTimeTrack.TimeTrackHlavicka = TTUnitOfWork.FindObject(GetType(tTimeTrackHlavicka), CriteriaOperator.Parse(String.Format("{0}= ? ", "Oid"), lAktivnyTTProjekt.Oid))
        oAktivnytTimeTrack.TimeTrackHlavicka.Spusteny = True

        If oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka IsNot Nothing Then
            oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.Spustena = False
            oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka = Nothing

        End If

        ' Every start makes a new item, so earlier items stay in Polozky as history.
        Dim aPolozkaTT = New tTimeTrackPolozka(TTUnitOfWork)
        oAktivnytTimeTrack.TimeTrackHlavicka.Polozky.Add(aPolozkaTT)
        oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka = aPolozkaTT
        oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.Spustena = True

        If oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.CelkovyCas = New TimeSpan Then
            oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.CelkovyCas = New TimeSpan
        End If

        oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.DatSpustenia = Now
        TTUnitOfWork.CommitChanges()

        pustiTimer()

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' After the first call oAktivnytTimeTrack is Nothing, so a repeated Dispose does nothing.
        If oAktivnytTimeTrack IsNot Nothing Then
            ZastavTimer()
            If oAktivnytTimeTrack.TimeTrackHlavicka IsNot Nothing Then
                If oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka IsNot Nothing Then
                    If oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.Spustena Then
                        oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.DatKonca = Now
                    End If
                    oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.Spustena = False
                    oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka = Nothing
                End If

            End If
            TTUnitOfWork.CommitChanges()
            oAktivnytTimeTrack = Nothing
            TTUnitOfWork.Disconnect()
            TTUnitOfWork.Dispose()
        End If

    End Sub

    Public Event TimerTickSunEvent()

    ''' <summary>
    ''' Relies on TimeTrackHlavicka being set, as NasvatAktTTProj does before starting the timer.
    ''' Each tick adds the full interval whatever the real elapsed time, so three ticks give 30 s.
    ''' DatKonca is moved forward and committed, and the event follows the commit.
    ''' </summary>
    Private Sub TimerTickSun()
        If oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka IsNot Nothing Then

            oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.CelkovyCas = oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.CelkovyCas.Add(spanInterval)
            oAktivnytTimeTrack.TimeTrackHlavicka.AktivnaPolozka.DatKonca = Now

            oAktivnytTimeTrack.TimeTrackHlavicka.CelkovyCas.Add(spanInterval)

        End If
        PoslednyTikCasu = Now
        TTUnitOfWork.CommitChanges()
        RaiseEvent TimerTickSunEvent()
    End Sub


    Private Sub timerMerani_Tick(sender As Object, e As EventArgs) Handles timerMerani.Tick
        TimerTickSun()
    End Sub


End Class
