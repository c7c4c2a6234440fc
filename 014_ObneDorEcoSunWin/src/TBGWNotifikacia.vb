' TBGWNotifikacia existed in no part; written from its caller EcoSunTimers.StartVseobecneNotifikacie (New
' TBGWNotifikacia(interval, AppData), interval = global VseobecneNotifikacieIntervalSekundy * 1000, started for the users
' named in PouzivateliaPreVseobecneNotifikacie), from the settings ("Všeobecné notifikácie - interval kontrolovania v
' sekundách", "- používatelia, ktorým ich zobrazovať") and from the data: tUdalostZaznam.VytvorAUlozNotifikaciu makes one
' unseen notice (JeNotifikacia, Zobrazene = False) per named user; GridVseobecneNotifikacie is their history.
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

''' <summary>
''' The general notifications: every tick looks for the signed-in user's notices not shown yet, shows them in the main
''' window and marks them as shown.
''' </summary>
Public Class TBGWNotifikacia
    Inherits SunTimerWithBackGroundWorker

    Public Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)
        If AplData.AktualnyUzivatel Is Nothing Then Exit Sub
        ' Without the main window nothing can be shown, so the notices stay unseen for a later tick.
        If AplikaciaWin.MainForm Is Nothing Then Exit Sub
        Using uow As New UnitOfWorkEcoSun(AplData)
            Dim notifikacie As New XPCollection(Of tUdalostZaznam)(uow,
                CriteriaOperator.Parse("[JeNotifikacia] = ? And [Zobrazene] = ? And [Uzivatel.Oid] = ?", True, False, AplData.AktualnyUzivatel.Oid),
                New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
            If notifikacie.Count = 0 Then Exit Sub
            Dim texty As New List(Of String)
            For Each notifikacia As tUdalostZaznam In notifikacie
                texty.Add(String.Format("{0:g}: {1}", notifikacia.Datum, notifikacia.Poznamka))
            Next
            ' This runs on the worker thread, so the message is shown on the main window's thread; Invoke waits until
            ' the user has closed it.
            CType(AplikaciaWin.MainForm, Control).Invoke(New Action(Sub() Info.Oznam(String.Join(vbCrLf & vbCrLf, texty))))
            For Each notifikacia As tUdalostZaznam In notifikacie
                notifikacia.Zobrazene = True
            Next
            uow.CommitChanges()
            worker.ReportProgress(100, texty)
        End Using
    End Sub
End Class
