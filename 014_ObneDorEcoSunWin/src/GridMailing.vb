' Shows mailing records in a parent grid with three linked child panels, and sends their e-mails
' on a background worker that reports progress back to the form. The Load handlers build the data
' source and bind the child panels to the parent grid. StartSending passes the form's worker to
' the visible panel, so DoWork, ProgressChanged and RunWorkerCompleted all run through this form.
' The progress label, progress bar and cancel button stay hidden until the first progress report
' and are hidden again on completion.
Imports DevExpress.XtraLayout
Imports System.ComponentModel
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridMailing
    Inherits bXtraForm

    Private XpMailingy As Object

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

            MyBase.New(lAplikaciaWin)

            ' Toto volanie je vyžadované Windows návrhárom.  
            InitializeComponent()

            ' Pridajte ľubovoľnú inicializáciu po volaní funkcie InitializeComponent().

        End Sub

    Private Sub Grid_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        ' When the flag is set, the grid refreshes on every activation. Otherwise the flag is only
        ' set, so one activation passes without a refresh and later ones refresh.
        If RefreshPoActivate Then
            PanelGridMailing.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If

    End Sub
 

    Private Sub GridMailing_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim orig As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor


        ' One unit of work backs the server-mode collection of tMailing records, and the parent
        ' panel opens EditMailing to edit a record.
        Dim oUowMailing As New UnitOfWorkEcoSun(AplikaciaData)

        Dim XpMailingy As New XPServerCollectionSourceSun(oUowMailing, GetType(tMailing))

        PanelGridMailing.InitAsParent(XpMailingy, GetType(EditMailing), AplikaciaWin, False, False)

        ' Each child panel is attached to the parent grid by the name it is given, so its rows
        ' follow the parent's focused mailing.
        UPanelGridPripravene.InitAsChildPanel(PanelGridMailing, "Pripravene", Nothing, AplikaciaWin, False, False)
        UPanelGridOdoslane.InitAsChildPanel(PanelGridMailing, "Odoslane", Nothing, AplikaciaWin, False, False)
        UPanelGridPrilohy.InitAsChildPanel(PanelGridMailing, "Prilohy", Nothing, AplikaciaWin, False, False)
        ' The buttons for adding and removing recipients, sending to everyone and adding from a
        ' list are shown only on the sent panel.
        UPanelGridOdoslane.BarButtonPridatAdresátov.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        UPanelGridOdoslane.BarButtonOdobratAdresatov.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        UPanelGridOdoslane.BarButtonVsetkym.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        UPanelGridOdoslane.BarButtonItemPridatZdistZoznamu.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub

    Private Sub frmGridMailing_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub

    Private Sub frmGridMailing_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled while the worker runs, so the form and its controls stay alive for
        ' the progress and completion events.
        If BackgroundWorkerMailing.IsBusy Then
            Info.Vystraha(MLString.ml_string(2291, "Počas odosielania e-mailov nie je možné zavrieť toto okno!"))
            Info.Cakaj(False, "Pracujem")
            e.Cancel = True
            Return
        End If
    End Sub

    ''' <summary>
    ''' This handler also runs on Load, alongside GridMailing_Load.
    ''' </summary>
    Private Sub frmGridUloha_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.LayoutControlProgres.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlPrerusit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLabelControlOdosielanie.Visible = False

    End Sub

    Public Sub StartSending(komu As Integer)
        ' Sending goes through whichever panel is visible, and that panel gets this form's worker.
        If UPanelGridPripravene.Visible Then
            UPanelGridPripravene.SendMailingMail(komu, BackgroundWorkerMailing)
        Else
            UPanelGridOdoslane.SendMailingMail(komu, BackgroundWorkerMailing)
        End If

    End Sub

    ' This method will run on a thread other than the UI thread.
    ' Be sure not to manipulate any Windows Forms controls created
    ' on the UI thread from this method.
    Private Sub BackgroundWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerMailing.DoWork
        Dim oBackgroundWorker = CType(sender, BackgroundWorker)
        ' The worker argument must be a MailingParams. The worker itself is handed to the sending
        ' routine together with the parameters.
        Dim oMailingParams = CType(e.Argument, MailingParams)

        uPanelGridMailingZoznam.SendMailingMailings(oMailingParams.FocusedDataObjects, oMailingParams.oAplikaciaData, 0, 1, oBackgroundWorker, oMailingParams.PriebehPosielania)

    End Sub

    Private Sub BackgroundWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorkerMailing.ProgressChanged
        ' The progress controls appear on the first report, since they are hidden at load.
        If Not BLabelControlOdosielanie.Visible Then
            Me.LayoutControlProgres.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlPrerusit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BLabelControlOdosielanie.Visible = True
        End If

        ' UserState is read by index as done count, total and recipient. For example, 3, 10 and a
        ' recipient give "3/10 (recipient)" in the label.
        Dim vyriesenych As String = e.UserState(0)
        Dim celkovo As String = e.UserState(1)
        Dim mailTo As String = e.UserState(2)

        BLabelControlOdosielanie.Text = String.Format(MLString.ml_string(2292, "Odosielanie mailu: {0}/{1} ({2})"), vyriesenych, celkovo, mailTo)

        ' Update the UI with progress
        ' NB e.ProgressPercentage is ignored
    End Sub

    Private Sub BackgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerMailing.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            BLabelControlOdosielanie.Text = MLString.ml_string(2293, "Chyba odosielania")
        ElseIf e.Cancelled Then
            BLabelControlOdosielanie.Text = MLString.ml_string(2294, "Prerušené používateľom")
        Else
            BLabelControlOdosielanie.Text = String.Empty
        End If

        Me.BLabelControlOdosielanie.Visible = False
        Me.LayoutControlProgres.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlPrerusit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' The focused mailing is reloaded from its own session, so the grid shows the state the
        ' send left in the database.
        Dim oMailing = CType(PanelGridMailing.GridControl.MainView.GetRow(CType(PanelGridMailing.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tMailing)
        CType(oMailing.Session, UnitOfWorkSun).Reload(oMailing, True)
        UPanelGridPripravene.GridControl.Refresh()
    End Sub

    Private Sub SimpleButtonPrerusit_Click(sender As Object, e As EventArgs) Handles SimpleButtonPrerusit.Click
        ' This only requests cancellation. The running send has to observe the request before the
        ' completion handler sees Cancelled.
        BackgroundWorkerMailing.CancelAsync()
    End Sub

End Class
