' Moves attachment records that are still flagged as stored in the database (JeMimoDatabazy =
' False) out to the configured attachment directory, working through them in a form that reports
' progress. On construction, Textuj loads the Oids of those records and the counts shown in the
' label. The Start/Stop button then runs PresunSuborov on the UI thread. That method walks the Oid
' list with short-lived units of work and commits each record. Because it calls DoEvents, a second
' click on the same button can set Vyskoc and end the loop early.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Public Class RemoveAtachment
	Dim KolkoMam As Integer
	Dim podmienka As DevExpress.Data.Filtering.CriteriaOperator
	Dim PocVsetkychRiadkov As Integer
	Dim EsteNemam As Integer
	Dim uow As Data.UnitOfWorkSun
	''' <summary>
	''' Oids collected by Textuj; PresunSuborov iterates this snapshot, so records added later are
	''' not picked up until Textuj runs again.
	''' </summary>
	Dim lxpcoll As List(Of Guid)
	''' <summary>
	''' Set by the Stop confirmation while PresunSuborov is running; it is checked at the top of
	''' each loop pass.
	''' </summary>
	Dim Vyskoc As Boolean = False

    ''' <summary>
    ''' True while idle, so the button click handler reads it to decide between starting and
    ''' stopping.
    ''' </summary>
    Dim Spustene As Boolean = True
    Private Sub Textuj()
		lxpcoll = (From dok In New DevExpress.Xpo.XPQuery(Of Data.tPrilohaBase)(uow) Where dok.JeMimoDatabazy = False Select dok.Oid).ToList
		podmienka = Nothing
		PocVsetkychRiadkov = uow.Evaluate(Of Data.tPrilohaBase)(CriteriaOperator.Parse("Count()"), podmienka)
		podmienka = CriteriaOperator.Parse("JeMimoDatabazy = ?", False)
		EsteNemam = uow.Evaluate(Of Data.tPrilohaBase)(CriteriaOperator.Parse("Count()"), podmienka)
		' For example, 250 attachments with 200 still flagged False give EsteNemam = 200 and
		' KolkoMam = 250 − 200 = 50.
		KolkoMam = PocVsetkychRiadkov - EsteNemam
		Informuj(KolkoMam)
	End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        ' Long-lived unit of work of the application's configured type, used only for counting and
        ' the final commit.
        uow = CType(Activator.CreateInstance(AplikaciaData.SpolocneAppData.TypUow, AplikaciaData), Data.UnitOfWorkSun)
        Me.Textuj()
    End Sub

    Sub Informuj(infoValue As Integer)
        ' The label receives the total, the value passed in, and the total minus that value, e.g.
        ' 250, 50, 200.
        Me.BLabel1.Text = String.Format(My.Resources.Celkový_počet_príloh_0_z_toho_, PocVsetkychRiadkov, infoValue, PocVsetkychRiadkov - infoValue)
    End Sub

    Private Sub PresunSuborov()
        Dim uowNove As Data.UnitOfWorkSun = Nothing
        Dim pocitadlo As Integer = 0

        ' With nothing left to move, it only refreshes the counts and restores the idle button
        ' state.
        If EsteNemam = 0 Then
            Me.Textuj()
            Info.Oznam(My.Resources.Všetky_prílohy_boli_presunuté_)
            Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BSimpleButtonPrerus.Text = My.Resources.Štart
            Me.BSimpleButtonPrerus.Image = My.Resources.play
            Spustene = True
            Exit Sub
        End If
        Dim pocitadloAllData As Integer = 0
        Dim priloha As Data.tPrilohaBase = Nothing
        Dim NazovSuboru As String = ""
        Dim InfoInfo As String = ""
        Dim AllData As Integer = lxpcoll.Count


        AplikaciaWin.MainForm.ShowProgressForm = True
        AplikaciaWin.SplashInit(AllData - 1, String.Concat(My.Resources.Presún_súborov_do_adresára, Me.AplikaciaData.NastaveniaFw.Global.PrilohyUloziskoAdresar), "", "", True, False)

        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Dim pomCount As Integer = 0

        Dim pomCount2 As Integer = 0
        Dim pomCount3 As Integer = 0


        dajUowPom(uowNove)
        For Each zaznam In lxpcoll
            pomCount = pomCount + 1
            pomCount2 = pomCount2 + 1
            pomCount3 = pomCount3 + 1

            If Vyskoc = True Then Exit For

            ' Every 100th pass swaps in a fresh unit of work, which limits how many loaded objects
            ' one session holds. Passes 1–99 share the first one, then 100–199 share the next.
            If pomCount = 100 Then
                pomCount = 0
                dajUowPom(uowNove)
            End If
            priloha = uowNove.FindObjectByOid(Of Data.tPrilohaBase)(zaznam, False)
            If Not (priloha Is Nothing) Then
                pocitadlo += 1

                ' The splash text and DoEvents run only on the tenth counted pass, which keeps UI
                ' overhead low.
                If pomCount3 = 10 Then
                    NazovSuboru = String.Format(" {0}", IIf(String.IsNullOrEmpty(priloha.NazovSuboru) = False, priloha.NazovSuboru, My.Resources.Bez_mena).ToString)
					InfoInfo = String.Format(My.Resources._0_1_Veľkosť_2, pocitadlo.ToString, AllData.ToString, String.Concat("[", priloha.VelkostFormat, "]"))

                    AplikaciaWin.SplashUpdate(InfoInfo, NazovSuboru, pocitadlo, False)
                    ' Lets queued clicks run, so the Stop branch of the button handler can set
                    ' Vyskoc during this loop.
                    System.Windows.Forms.Application.DoEvents()
                    pomCount3 = 0
                End If

                ' Each record is committed on its own, so one failure does not roll back the
                ' others.
                priloha.WriteLog = False
                priloha.LogDatumZmeny = Now
                Try
                    uowNove.CommitChanges()
                Catch ex As Exception
                    AplikaciaWin.SplashShownHiden(True)
                    Info.Vystraha("Chyba pri preloženi záznamu prílohy", String.Format("Názov súboru:{0}", priloha.NazovSuboru), String.Format("Oid:{0}", priloha.Oid))
                    AplikaciaWin.SplashShownHiden(False)
                    ' After a failed commit the unit of work is replaced, so the next record does
                    ' not reuse its pending state.
                    dajUowPom(uowNove)
                    pomCount = 0
                End Try


            End If
        Next
        AplikaciaWin.SplashClose(False)
        ' Recounting afterwards makes the label reflect what was actually committed, including
        ' after an interruption.
        Me.uow.CommitChanges()
		Me.Textuj()
        If Vyskoc = True Then Info.Oznam(My.Resources.Prerušené)
        AplikaciaWin.MainForm.ShowProgressForm = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BSimpleButtonPrerus.Text = My.Resources.Štart
        Me.BSimpleButtonPrerus.Image = My.Resources.play
        Spustene = True
    End Sub

    ''' <summary>
    ''' ByRef lets the caller's variable point to the new instance after the old one is disposed.
    ''' </summary>
    Private Sub dajUowPom(ByRef luowPomocny As Data.UnitOfWorkSun)
        If Not (luowPomocny Is Nothing) Then luowPomocny.Dispose()
        luowPomocny = DirectCast(Activator.CreateInstance(Me.AplikaciaData.SpolocneAppData.TypUow, Me.AplikaciaData), Data.UnitOfWorkSun)
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Close()
    End Sub

    Private Sub RemoveAtachment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub


    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrerus.Click
        If Spustene = True Then
            Me.BSimpleButtonPrerus.Text = My.Resources._Stop
            Me.BSimpleButtonPrerus.Image = My.Resources.stopka
            Spustene = False
            Me.Vyskoc = False
            ' Runs synchronously; this handler returns only after the loop ends or is stopped.
            PresunSuborov()
        Else
            ' The button reverts to Start even if the user declines, while the loop keeps running
            ' until it finishes.
            If Info.Yn(My.Resources.Naozaj_chcete_zastaviť_presun_) = True Then Me.Vyskoc = True
            Me.BSimpleButtonPrerus.Image = My.Resources.play
            Me.BSimpleButtonPrerus.Text = My.Resources.Štart
            Spustene = True
            Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub RemoveAtachment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode = True Then Exit Sub
        Me.ProgressPanel1.Visible = False
    End Sub
End Class
