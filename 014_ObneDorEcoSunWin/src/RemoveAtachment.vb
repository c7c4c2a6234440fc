' Moves attachment records out of the database through a job object and reports progress on this
' form. The constructor creates the job, then Textuj reads the total and remaining counts into
' fields that Informuj formats into the label. The start/stop button toggles Spustene and runs
' PresunSuborov. PresunSuborov calls RemoveAttachment for each record and stops once Vyskoc is set
' by a failure, a confirmed stop or closing. Application.DoEvents inside that loop lets those
' clicks be handled while it runs.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base

Public Class RemoveAtachment

    Private ReadOnly removeAttachmentJob As RemoveAttachmentJob

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' The job must exist before Textuj runs, because Textuj queries it for the counts.
        removeAttachmentJob = New RemoveAttachmentJob(AplikaciaData)
        InitializeComponent()
        ' In the designer no counts are loaded, so the label is not filled from data.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Me.Textuj()
        End If
    End Sub

    ''' <summary>
    ''' PocVsetkychRiadkov holds the total count and EsteNemam the remaining count; EsteNemam is
    ''' reduced after each run.
    ''' </summary>
    Private PocVsetkychRiadkov As Integer
    Private EsteNemam As Integer

    ''' <summary>
    ''' Vyskoc is the stop flag checked before each record; Spustene is True while idle, so the
    ''' button then offers Start.
    ''' </summary>
    Private Vyskoc As Boolean = False
    Private Spustene As Boolean = True

    Private Sub Textuj()
        With Me.removeAttachmentJob.GetTotalNumberOfAttachments()
            PocVsetkychRiadkov = .Item1
            EsteNemam = .Item2
        End With
        Me.Informuj(0)
    End Sub

    Public Sub Informuj(infoValue As Integer, Optional pocetNeuspesnych As Integer = 0)
        Dim lNeuspesne As String = String.Empty
        If pocetNeuspesnych <> 0 Then
            lNeuspesne = String.Format(", neúspešných: {0}", pocetNeuspesnych)
        End If

        ' With a total of 100, a remaining count of 40 and infoValue 10, the label shows 100
        ' total, 10 moved and 30 remaining.
        Me.BLabel1.Text = String.Format("Celkový počet príloh: {0}, z toho presunuté: {1}, ostáva: {2}{3}", PocVsetkychRiadkov, infoValue, EsteNemam - infoValue, lNeuspesne)

    End Sub
    Private Sub PresunSuborov()
        If Me.EsteNemam <> 0 Then
            AplikaciaWin.MainForm.ShowProgressForm = True
            AplikaciaWin.SplashInit(Me.EsteNemam, "Presun súborov do adresára: " & AplikaciaData.NastaveniaFw.Global.PrilohyUloziskoAdresar, "", "", True, False)
            Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Dim i As Integer = 0
            Dim n As Integer = 0
            Vyskoc = False

            For Each pril In Me.removeAttachmentJob.GetRecords
                If Vyskoc Then
                    Exit For
                End If
                i = i + 1
                n = n + 1
                ' The splash is refreshed every tenth record: with 25 records it updates at 10 and
                ' 20.
                If n = 10 Then
                    Dim lName As String = String.Format(" {0}", IIf(Not String.IsNullOrEmpty(pril.NazovSuboru), pril.NazovSuboru, "Bez mena").ToString)
                    Dim lFormatVelkosti As String = String.Format("Import príloh: {0}/{1} (Veľkosť {2})", i.ToString, Me.EsteNemam.ToString, "[" + pril.VelkostFormat + "]")
                    AplikaciaWin.SplashUpdate(lFormatVelkosti, lName, i, False)
                    ' Pumping messages here is what lets Stop or Close set Vyskoc mid-loop.
                    Application.DoEvents()
                    n = 0
                End If
                ' On failure the splash is hidden while the warning shows, and Vyskoc ends the
                ' loop.
                If Not Me.removeAttachmentJob.RemoveAttachment(pril) Then

                    AplikaciaWin.SplashShownHiden(True)
                    ObneDor.Fw.Win.Info.Vystraha("Chyba pri preloženi záznamu prílohy", String.Format("Názov súboru:{0}", pril.NazovSuboru), String.Format("Oid:{0}", pril.Oid))
                    Vyskoc = True
                    AplikaciaWin.SplashShownHiden(False)
                End If
            Next
            Informuj(i, Me.removeAttachmentJob.pocetNeuspesnych)
            ' Subtracting this run's count lets a later Start report the correct remainder.
            Me.EsteNemam -= i
            AplikaciaWin.SplashClose(False)
            If Vyskoc Then
                Info.Oznam("Prerušené")
            End If
            AplikaciaWin.MainForm.ShowProgressForm = False
        Else
            Info.Oznam("Všetky prílohy boli presunuté z databázy do priečinka")
        End If
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BSimpleButtonPrerus.Text = "Štart"
        Me.BSimpleButtonPrerus.Image = My.Resources.Resources.play
        Spustene = True

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Vyskoc = True
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrerus.Click
        If Spustene Then
            Me.BSimpleButtonPrerus.Text = "Stop"
            Me.BSimpleButtonPrerus.Image = My.Resources.Resources.stopka
            Spustene = False
            PresunSuborov()
        Else
            ' Confirming only sets the flag; the running loop exits at its next record check.
            If Info.Yn("Naozaj chcete zastaviť presun príloh?") Then
                Vyskoc = True
                Me.BSimpleButtonPrerus.Image = My.Resources.Resources.play
                Me.BSimpleButtonPrerus.Text = "Štart"
                Spustene = True
                Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End If
    End Sub

    Private Sub RemoveAtachment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ProgressPanel1.Visible = False
        End If
    End Sub

End Class
