Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.Timers

''' <summary>
''' Background check for the current user's unread messages, plus shared helpers to write and store
''' new ones.
''' </summary>
Public Class Spravy
    Dim WithEvents Casovac As Timers.Timer
    Dim WithEvents BckWorker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Seconds between checks; multiplied by 1000 for the timer's milliseconds, so 1 gives a 1000
    ''' ms tick.
    ''' </summary>
    Const Interval As Double = 1
    Dim UowHB As UnitOfWork
    Shared OknoSprava As frmDialogSpravaPoslat
    Private oAplikaciaData As AplikaciaData

#Region " Metody "

    Private Sub SkontrolujData()
        Dim Precitana As tSpravy
        Dim ColSpravyNeprecitane As XPCollection(Of tSpravy)
        Dim Kolko As Integer
        ' Unread messages addressed to the signed-in user only.
        ColSpravyNeprecitane = New XPCollection(Of tSpravy)(UowHB, DevExpress.Data.Filtering.CriteriaOperator.Parse("[KomuOid] = ? And [Precitana] = ?", {oAplikaciaData.AktualnyUzivatel.Oid, False}))
        Kolko = ColSpravyNeprecitane.Count
        ' With no unread messages nothing happens until the next tick.
        If Kolko = 0 Then
        Else
            ' Only the first unread message is shown per tick. It is marked read and committed
            ' before the dialog opens, so later ticks do not pick it up again.
            Precitana = ColSpravyNeprecitane(0)
            Precitana.Precitana = True
            Precitana.Save()
            UowHB.CommitChanges()
            ZobrazitPrichadzajucu(Precitana.OdKohoOid, Precitana.Text, Precitana.DatumCas, Precitana.Typ)
        End If
    End Sub
    Private Sub ZobrazitPrichadzajucu(ByVal OdKohoOid As Guid, ByVal Text As String, ByVal DatumCas As DateTime, ByVal Typ As Integer)
        Dim OknoSpravaPrijata As frmDialogSpravaPrijata
        OknoSpravaPrijata = New frmDialogSpravaPrijata(OdKohoOid, Text, DatumCas, Typ, oAplikaciaData)
        OknoSpravaPrijata.ShowDialog()
    End Sub

#End Region

#Region " Background worker "

    Private Sub BckWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BckWorker.DoWork
        ' The unit of work is created here, so every timer check shares this one.
        UowHB = New UnitOfWork
        ' System.Timers.Timer raises Elapsed on a thread-pool thread, not the UI thread.
        Casovac = New Timers.Timer(Interval * 1000)
        Casovac.Start()
    End Sub

#End Region

#Region " Casovac "

    Private Sub Casovac_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Casovac.Elapsed
        SkontrolujData()
    End Sub

#End Region

#Region " Ziskavanie sprav "

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        BckWorker = New System.ComponentModel.BackgroundWorker
        BckWorker.WorkerReportsProgress = True
        BckWorker.WorkerSupportsCancellation = True
    End Sub
    Public Sub Start()
        BckWorker.RunWorkerAsync()
    End Sub
    Public Sub Koniec()
        Me.UowHB = Nothing
        Casovac = Nothing
        BckWorker.CancelAsync()
    End Sub

#End Region

#Region " Vytvorit a poslat sprav "

    Public Shared Sub VytvoritNovu(ByVal Komu As tUzivatel, ByVal lAplikaciaData As AplikaciaData, Optional ByVal TextSpravy As String = "")
        OknoSprava = New frmDialogSpravaPoslat(Komu, lAplikaciaData, TextSpravy)
        OknoSprava.ShowDialog()
    End Sub
    Public Shared Sub Odoslat(ByVal Komu As tUzivatel, ByVal TextSpravy As String, ByVal lAplikaciaData As AplikaciaData)
        Dim Sprava As tSpravy
        Using Uow As New UnitOfWorkSun(lAplikaciaData)
            Sprava = New tSpravy(Uow)
            Sprava.KomuOid = Komu.Oid
            Sprava.Text = TextSpravy
            ' The timestamp comes from the server clock, not the local machine.
            Sprava.DatumCas = ObneDor.Fw.Data.DataSpolFun.VratServerDatumCas(Uow)
            Sprava.OdKohoOid = lAplikaciaData.AktualnyUzivatel.Oid
            Sprava.Precitana = False
            Sprava.Typ = 1
            Sprava.Save()
            Uow.CommitChanges()
        End Using
    End Sub

#End Region

End Class
