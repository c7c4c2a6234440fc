' Sends CMMS maintenance-due emails from a background timer. MakeEventDoWork opens a fresh unit of
' work for each run and passes it to OdosielanieNotifikacii, which proceeds only when the
' CmmsNotifikacia setting is on. OdosielanieZodpovedny then selects unfinished CMMS tasks due
' within the configured number of days. Each task is merged into the MailyMerge_BliziSaUdrzba.rtf
' template and emailed with an attached file to the responsible person. The task is then flagged
' so it is not selected again.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Public Class NotifikacieCmms
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    Public Spustenie As DateTime = Now()
    Public Sub New(lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
    End Sub

    Public Shared Function OdosielanieZodpovedny(ByVal lAplData As Fw.Data.AplikaciaData, ByVal uow As Fw.Data.UnitOfWorkSun) As Boolean
        Data.MailyEcoSun.OverOdosielanieNaPozadi(Fw.Base.eMailySposobOdoslania.AutomatickyNaPozadi)
        Dim lMailyOdosielane As Boolean
        Dim lMailyOdoslane As Boolean = False
        Dim lNazovCmms As String = String.Empty
        Dim lZoznamUloh As Fw.Data.XPCollectionSun
        Dim lReportMerge As String
        Dim lSubor As IO.FileInfo = Nothing
        ' Otvor objekty + vyplň
        Dim lDnes As Date = Now().Date
        Dim lIntervalDni As Integer = DirectCast(lAplData, AplikaciaDataEcosun).Nastavenia.Global.CmmsNotifPocDniPred
        ' The due window includes both ends: with CmmsNotifPocDniPred = 7 on the 10th, tasks due
        ' from the 10th to the 17th are picked, excluding completed and already-notified ones.
        Dim lZoznamUloh2 = New Fw.Data.XPCollectionSun(Of Data.tUloha)(uow, CriteriaOperator.Parse("(OdoslanyMailBliziSaUdrzba IS NULL OR OdoslanyMailBliziSaUdrzba <> 1) AND Cmms = ? AND (Termin <= ?) AND (Termin >= ?) AND (Dokoncene IS NULL OR Dokoncene <> 1)", True, lDnes.AddDays(lIntervalDni), lDnes))
        If lZoznamUloh2 Is Nothing Then Return False
        For Each lPlan In lZoznamUloh2
            ' A one-item collection is built per task because MailyMerge.Jeden merges from a
            ' collection.
            lZoznamUloh = New Fw.Data.XPCollectionSun(uow, lPlan.GetType, False)
            lZoznamUloh.Add(lPlan)
            lReportMerge = Data.MailyMerge.Jeden(uow.AplikaciaData, lZoznamUloh, "MailyMerge_BliziSaUdrzba.rtf", False, False)
            lSubor = Fw.Data.DataSpolFun.UrobSosSubor(lPlan)
            Dim lZariadenie As Data.tZariadenie = lPlan.Zariadenie
            lNazovCmms = lPlan.Zadanie
            Dim lStrPredmet As String = "Notifikačná správa z aplikácie CMMS: Blíži sa termín údržby k zariadeniu " & lZariadenie?.Nazov & " (" & lNazovCmms & ")"
            If lPlan.Zodpovedny IsNot Nothing Then
                If Not String.IsNullOrEmpty(lPlan.Zodpovedny.Mail) Then
                    Data.MailyEcoSun.Posli(lPlan.Zodpovedny.Mail, String.Empty, String.Empty, lStrPredmet, lReportMerge, Fw.Base.eMailyFormatTela.Html, Fw.Base.eMailySposobOdoslania.AutomatickyNaPozadi, {lSubor})
                End If
            End If
            ' The task is flagged even when it has no responsible person or an empty address, so
            ' such tasks are not retried on later runs.
            lPlan.OdoslanyMailBliziSaUdrzba = True
            lPlan.SaveAndCommit()
            ' Becomes True once any task has been processed, whether or not a mail was actually
            ' sent.
            lMailyOdoslane = True
            lZoznamUloh = Nothing
            lSubor = Nothing
        Next
        Return lMailyOdoslane
    End Function

    Public Shared Sub OdosielanieNotifikacii(lAplData As Fw.Data.AplikaciaData, ByVal lDataUow As Fw.Data.UnitOfWorkSun, ByVal SplashVisible As Boolean)
        Dim lMailyOdoslane As Boolean

        If DirectCast(lAplData, AplikaciaDataEcosun).Nastavenia.Global.CmmsNotifikacia Then
            lMailyOdoslane = OdosielanieZodpovedny(lAplData, lDataUow)
        End If
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)
        If AplData.AktualnyUzivatel Is Nothing Then Exit Sub
        ' The unit of work is disposed at the end of each timer run, so no objects carry over
        ' between runs.
        Using uow = New Data.UnitOfWorkEcoSun(AplData)
            OdosielanieNotifikacii(AplData, uow, False)
        End Using
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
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
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
