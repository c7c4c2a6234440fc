' Runs one automatic load of the exchange-rate list. NacitajKurzListok releases any earlier
' reader, then starts a new ReadKLFromECB with its startup load. When that load finishes, its
' completion event arms a one-second timer. When the timer fires, StopniNacitajKurzListok copies
' the reader's status text, cancels and disposes the reader, clears the shared busy flag and
' disposes the timer.
Option Explicit On
Option Strict On
Imports System.Timers

Public Class NacitavanieKLAutomatom


    Private oAplikaciaData As AplikaciaData

    ' Declare a System.Timers.Timer variable.
    Private WithEvents ltimer As Timers.Timer
    ''' <summary>
    ''' Status text of the last load, copied from the reader just before it is released so that it
    ''' survives disposal.
    ''' </summary>
    Public PosledneNacitavanie As String = String.Empty
    Public Sub New(loappdata As AplikaciaData)
        oAplikaciaData = loappdata

    End Sub

    Private WithEvents lReadKLFromECB As ReadKLFromECB
    Public Sub NacitajKurzListok()

        StopniNacitajKurzListok()
        lReadKLFromECB = New ReadKLFromECB()
        lReadKLFromECB.NacitajKLPostarte(oAplikaciaData)
    End Sub

    Private Sub lReadKLFromECB_TahnieSkoncilo() Handles lReadKLFromECB.TahanieSkoncilo

        If (ltimer Is Nothing) Then
            ltimer = New Timers.Timer()
            ltimer.Interval = 1000

        End If
        If Not ltimer Is Nothing Then ltimer.Enabled = True

    End Sub

    Public Sub StopniNacitajKurzListok()
        If Not lReadKLFromECB Is Nothing Then
            PosledneNacitavanie = lReadKLFromECB.PosledneNacitavanie
            lReadKLFromECB.Stopni()
            lReadKLFromECB.Dispose()
            lReadKLFromECB = Nothing
            oAplikaciaData.SpolocneAppData.RobimECB = False

            If Not ltimer Is Nothing Then
                ltimer.Enabled = False
                ltimer.Dispose()
                ltimer = Nothing
            End If
        End If
    End Sub

    Private Sub ltimer_Elapsed(ByVal sender As Object, ByVal e As ElapsedEventArgs) Handles ltimer.Elapsed
        ltimer.Enabled = False
        StopniNacitajKurzListok()
    End Sub

End Class
