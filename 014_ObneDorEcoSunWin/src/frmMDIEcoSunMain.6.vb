Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class frmMDIEcoSunMain
    Inherits bMDIMain

#Region "properties"

#End Region

#Region "Overrides"
    Public Sub BarCrmRychleNovaSprava_ItemClick(lappwin As AplikaciaWin)
        Dim lUowEdit As New UnitOfWorkEcoSun(lappwin.AplikaciaData)

        Dim lEditDetailParameter As New EditDetailParametre With {.Commit = True,
        .AplikaciaWin = lappwin,
        .Uow = lUowEdit,
        .UseMyUow = True,
        .EditMod = EditMod.Add,
        .EditObjectType = GetType(tSprava),
        .PanelGrid = Nothing}

        Dim Form1 As New EditSprava(lEditDetailParameter)
        Form1.Show()
    End Sub

    Public Sub BarCrmRychleNovaPosta_ItemClick(lappwin As AplikaciaWin)
        Dim lUowEdit As New UnitOfWorkEcoSun(lappwin.AplikaciaData)

        Dim lEditDetailParameter As New EditDetailParametre With {.Commit = True,
        .AplikaciaWin = lappwin,
        .Uow = lUowEdit,
        .UseMyUow = True,
        .EditMod = EditMod.Add,
        .EditObjectType = GetType(tPosta),
        .PanelGrid = Nothing}

        Dim Form1 As New EditPosta(lEditDetailParameter)
        Form1.Show()
    End Sub

    Public Sub BarCrmRychleNovyVykazPrace_ItemClick(lappwin As AplikaciaWin)
        Dim lUowEdit As New UnitOfWorkEcoSun(lappwin.AplikaciaData)

        Dim lEditDetailParameter As New EditDetailParametre With {.Commit = True,
        .AplikaciaWin = lappwin,
        .Uow = lUowEdit,
        .UseMyUow = True,
        .EditMod = EditMod.Add,
        .EditObjectType = GetType(tPraca),
        .PanelGrid = Nothing}

        Dim lEdit As New EditPraca(lEditDetailParameter)
        lEdit.Show()
    End Sub


    Public Overrides Sub StartTimers()
        MyBase.StartTimers()
        SpustiTimers()
        If Not AplikaciaDataEcoSun.SpolocneAppData.NoTimers Then Pripomienky.Start(AplikaciaWin)

        If AplikaciaDataEcoSun.NastaveniaFw.Global.SledovatCPU Then
            If AplikaciaDataEcoSun.NastaveniaFw.Global.SledovatCPUKriticka > 0 Then
                CPU = New VyuzitieCPU(Me, 30000, 20, AplikaciaDataEcoSun.NastaveniaFw.Global.SledovatCPUKriticka)
                CPU.Start()
            End If
        End If
        If AplikaciaDataEcoSun.Nastavenia.Uzivatel.CrmOknoMeranieCasuVykazPrac Then
            VykazMeranieCasu = New MeranieCasuVykazPrac(Me)
            VykazMeranieCasu.Start()
        End If

        'automat pre terminal EAN
        If Not AplikaciaDataEcoSun.SpolocneAppData.NoTimers Then
            StartTerminalEanAutomat()
        End If
    End Sub

    Private Sub StartTerminalEanAutomat()
        Dim lChyboveHlasenie As String = String.Empty
        TermEanAutomat = Nothing

        If TerminalEanAndroidDorraTix.VratJeZapnuty(AplikaciaDataEcoSun) Then
            If AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixAutomatika Then
                TermEanAutomat = New TerminalEanAndroidDorraTix(AplikaciaWinEcoSun)
            End If
        End If
        If TermEanAutomat Is Nothing Then Exit Sub

        If Not TermEanAutomat.InicializaciaAutomat(lChyboveHlasenie) Then
            Info.Zakaz(My.Resources.MdiTerminalAutomatickyImportNemozny, lChyboveHlasenie)
        End If
    End Sub

    Private Sub CPU_Hodnota(pMomentalne As Decimal, pPriemer As Decimal, pKriticka As Boolean) Handles CPU.Hodnota
        If pKriticka Then
            If CpuOkno Is Nothing Then
                CpuOkno = New VyuzitieCpuVarovanie(CType(AplikaciaWinEcoSun, AplikaciaWin), Me, AplikaciaDataEcoSun.NastaveniaFw.Global.SledovatCPUKriticka)
            End If
            If Not CpuOkno.Visible Then
                CpuOkno.ShowAleNieVelmiCasto()
            End If
        End If
    End Sub

    Public Overrides Sub StopTimers()
        MyBase.StopTimers()
        If lTBGWUlohySpravy1 IsNot Nothing Then lTBGWUlohySpravy1.StopTimer()
        Pripomienky.Koniec()
    End Sub

    Public Overrides Sub SuspendTimers()
        AplikaciaWinEcoSun.SuspendHeartBeat()
        Pripomienky.Suspend()
        oManageTimersEcoSun.SuspendAll()
    End Sub

    Public Overrides Sub ResumeTimers()
        AplikaciaWinEcoSun.ResumeHeartBeat()
        Pripomienky.Resume()
        oManageTimersEcoSun.ResumeAll()
    End Sub

    Public Overrides Sub OtvorHistoriaEmailov()
        Dim lGrid = New GridMaily(AplikaciaWin)
        lGrid.ShowDialog()
    End Sub

    Public Overrides Sub OtvorHistoriaVseobecnychNotifikacii()
        Dim lGrid = New GridVseobecneNotifikacie(AplikaciaWin)
        lGrid.MdiParent = Me
        lGrid.Show()
    End Sub

    Public Overrides Sub OtvorWizardNastavenia()

        Dim lWizardNastavenie As New WizardNastavenia(AplikaciaWin)
        lWizardNastavenie.ShowDialog(Me)
        lWizardNastavenie.Dispose()
    End Sub

    Private Sub BarSYSTEMVyvojarOknoVyvojara_ItemClick(sender As Object, e As ItemClickEventArgs)
        Dim lFrmVyvojar As New frmVyvojar(AplikaciaWinEcoSun)
        lFrmVyvojar.Show()
    End Sub

    Private Sub BarSYSTEMVyvojarGodMode_ItemClick(sender As Object, e As ItemClickEventArgs)
        Dim MostikParams As New ObneDor.Fw.Win.MostikParams
        Dim lMostik = MostikyWinEcosun.Instance.MostikFenrevel
        lMostik.VolajVolbu(AplikaciaWinEcoSun, 21, MostikParams)
    End Sub

#End Region

#Region "Timers"
    Private Sub SpustiTimers()
        oManageTimersEcoSun = AplikaciaWinEcoSun.ManageTimersEcoSun
        oManageTimersEcoSun.StartAll()
        If oManageTimersEcoSun.TBGWUlohy1 IsNot Nothing Then
            lTBGWUlohySpravy1 = oManageTimersEcoSun.TBGWUlohy1
            AddHandler oManageTimersEcoSun.TBGWUlohy1.ProgressChanged, AddressOf RunWorkerCompleted_UlohySpravy
            CreateSpravaTimer()
        End If
        If oManageTimersEcoSun.MainWorker IsNot Nothing Then

            AddHandler oManageTimersEcoSun.MainWorker.ProgressChanged, AddressOf RunWorkerCompleted_Main
        End If
    End Sub

    Private Sub RunWorkerCompleted_Main(sender As Object, UserState As Object)
        Dim UserStateMain As MainWorkerUserState = CType(UserState, MainWorkerUserState)
        If UserStateMain Is Nothing Then Exit Sub
        BarStaticText1.Caption = UserStateMain.StaticText1
        BarStaticText2.Caption = UserStateMain.StaticText2
    End Sub
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStopUlohy.ItemClick
        If lTBGWUlohySpravy1 IsNot Nothing Then
            If lTBGWUlohySpravy1.TimerIsStoped Then
                lTBGWUlohySpravy1.StartTimer()
                BarButtonItemUlohy.ItemAppearance.Normal.ForeColor = Color.Black
                BarButtonItemStopUlohy.Caption = My.Resources.Zastaviť_zisťovanie_úloh_správ
            Else
                lTBGWUlohySpravy1.StopTimer()
                BarButtonItemStopUlohy.Caption = My.Resources.Spustiť_zisťovanie_úloh_správ
                BarButtonItemUlohy.ItemAppearance.Normal.ForeColor = Color.Red
            End If
            BarButtonItemUlohy.ItemAppearance.Hovered.ForeColor = BarButtonItemUlohy.ItemAppearance.Normal.ForeColor
            BarSubItemSpravy.ItemAppearance.Hovered.ForeColor = BarButtonItemUlohy.ItemAppearance.Hovered.ForeColor
            BarSubItemSpravy.ItemAppearance.Normal.ForeColor = BarButtonItemUlohy.ItemAppearance.Normal.ForeColor
        End If
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        If lTBGWUlohySpravy1 IsNot Nothing Then
            lTBGWUlohySpravy1.Timer_Tick()
        End If
    End Sub


    Private Sub RunWorkerCompleted_UlohySpravy(sender As Object, e As Object)
        If Not AplikaciaAktivna Then
            BolaTicho = True
        End If
        Me.BeginInvoke(New delRunWorkerCompleted_UlohySpravy(AddressOf Completed_UlohySpravy), New Object() {e})
    End Sub

    Private Sub Completed_UlohySpravy(e As Object)
        maZmeneTexty = 0

        Completed_Ulohy(e)
        Completed_Spravy(e)
        Completed_Systemove(e)
        Completed_ZmeskaneHovory(e)

        TextNotifyIconSilentMode(EcoSunGlobal.EnumTypZobrazNeprecitane.VsetkyNeprecitane, 0)

    End Sub

    Private Sub Completed_Systemove(lUlohyOdpoved As UlohyOdpoved)
        If lUlohyOdpoved.PocetNeprecitanychSystemovychSprav > 0 Then
            Using f As New ObneDor.Fw.Win.SystemoveSpravy(AplikaciaData)
                f.ZobrazSystemoveSpravy()
            End Using
        End If
    End Sub

    Private Sub Completed_Spravy(lUlohyOdpoved As UlohyOdpoved)
        If lUlohyOdpoved.PocetNeprecitanychSprav > 0 Then
            Dim ceho As String
            Select Case lUlohyOdpoved.PocetNeprecitanychSprav
                Case 1
                    ceho = My.Resources.nová_správa
                Case 2, 3, 4
                    ceho = My.Resources.nové_správy
                Case Else
                    ceho = My.Resources.nových_správ
            End Select
            Dim lPopis = $"{lUlohyOdpoved.PocetNeprecitanychSprav} {ceho}"

            BarSubItemSpravy.Caption = lPopis
            BarSubItemSpravy.Glyph = My.Resources.Sprava16x16
            BarSubItemSpravy.Hint = My.Resources.Máte_nové_správy & lUlohyOdpoved.PocetNeprecitanychSprav.ToString
            TextNotifyIconSilentMode(EcoSunGlobal.EnumTypZobrazNeprecitane.Spravy, lUlohyOdpoved.PocetNeprecitanychSprav)
        Else
            BarSubItemSpravy.Glyph = My.Resources.None_clip
            BarSubItemSpravy.Caption = String.Empty
            BarSubItemSpravy.Hint = My.Resources.Nemáte_žiadne_nové_správy
            PocetNeprecitanychSprav = 0
        End If
        If lUlohyOdpoved.PocetNeprecitanychSpravNezobrazenych > 0 Then
            Using lUow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lMaZobrazit As CriteriaOperator = EcoSunGlobal.VratCriteriaPrecitane(EcoSunGlobal.EnumTypZobrazNeprecitane.SpravyNezobrazene, AplikaciaData, lTBGWUlohySpravy1.Spustenie)
                Dim lSpravy As New XPCollectionSun(Of tSprava)(lUow, lMaZobrazit)

                Dim ai As AlertInfo = Nothing

                If lSpravy.Count > 0 Then
                    For Each itemLoop In lSpravy
                        If lSpravy.Count < 5 Then
                            Dim lSpravaInfo As String = String.Empty
                            If itemLoop.Uloha IsNot Nothing Then
                                lSpravaInfo = "<u><color=blue>" & String.Format(My.Resources.MdiSpravaKUlohe, SkratText(itemLoop.Uloha.Zadanie, 50)) & "</color></u><br>"
                            ElseIf itemLoop.Pripad IsNot Nothing Then
                                lSpravaInfo = "<u><color=blue>" & String.Format(My.Resources.MdiSpravaKPripadu, SkratText(itemLoop.Pripad.Popis, 50)) & "</color></u><br>"
                            End If
                            Dim lPopisCaption As String = SkratText($"{itemLoop.Popis}", 50)
                            Dim lPopis As String = $"{lSpravaInfo}{SkratText(itemLoop.Popis, 50)}"
                            ai = New AlertInfo(String.Format(My.Resources.Od_1_0, itemLoop.Datum.ToString, itemLoop.Odosielatel.LoginMeno), lPopis, lPopis, My.Resources.SpravaNew16x16)
                            ai.Tag = itemLoop
                            AlertControl1.AllowHtmlText = True
                            AlertControl1.Show(Me, ai)
                        End If
                    Next
                    If lSpravy.Count >= 5 Then
                        ai = New AlertInfo(My.Resources.Nové_správy0, String.Format(My.Resources.Máte_0_nových_správ, lSpravy.Count.ToString))
                        AlertControl1.Show(Me, ai)
                    End If

                    lTBGWUlohySpravy1.Spustenie = Now

                End If
                RaiseEvent NovaSprava(Nothing, Nothing)
            End Using
        End If
    End Sub

    Private Sub Completed_Ulohy(lUlohyOdpoved As UlohyOdpoved)
        If lUlohyOdpoved.PocetNeprecitanychUloh > 0 Then
            Dim ceho As String
            Select Case lUlohyOdpoved.PocetNeprecitanychUloh
                Case 1
                    ceho = My.Resources.nová_úloha
                Case 2, 3, 4
                    ceho = My.Resources.nové_úlohy
                Case Else
                    ceho = My.Resources.nových_úloh
            End Select
            Dim lPopis$ = $"{lUlohyOdpoved.PocetNeprecitanychUloh} {ceho}"
            BarButtonItemUlohy.Caption = lPopis
            BarButtonItemUlohy.Hint = My.Resources.Máte_nové_úlohy & lUlohyOdpoved.PocetNeprecitanychUloh.ToString
            BarButtonItemUlohy.Glyph = My.Resources.BO_Task
            TextNotifyIconSilentMode(EcoSunGlobal.EnumTypZobrazNeprecitane.Ulohy, lUlohyOdpoved.PocetNeprecitanychUloh)
        Else
            BarButtonItemUlohy.Glyph = My.Resources.None_clip
            BarButtonItemUlohy.Caption = String.Empty
            BarButtonItemUlohy.Hint = My.Resources.Nemáte_žiadne_nové_úlohy
            PocetNeprecitanychUloh = 0
        End If
        Completed_DokonceneUlohy(lUlohyOdpoved)

    End Sub

    Private Sub Completed_DokonceneUlohy(lUlohyOdpoved As UlohyOdpoved)
        If lUlohyOdpoved.PocetNeprecitanychUlohDokoncenych > 0 Then
            Dim ceho As String
            Select Case lUlohyOdpoved.PocetNeprecitanychUlohDokoncenych
                Case 1
                    ceho = My.Resources.dokončená_úloha
                Case 2, 3, 4
                    ceho = My.Resources.dokončené_úlohy
                Case Else
                    ceho = My.Resources.dokončených_úloh
            End Select
            Dim lPopis$ = $"{lUlohyOdpoved.PocetNeprecitanychUlohDokoncenych} {ceho}"
            BarButtonItemDokoncene.Caption = lPopis
            BarButtonItemDokoncene.Hint = My.Resources.Boli_dokončené_vami_zadané_úlo & lUlohyOdpoved.PocetNeprecitanychUlohDokoncenych.ToString
            BarButtonItemDokoncene.Glyph = My.Resources.Task_Mark_Completed
            TextNotifyIconSilentMode(EcoSunGlobal.EnumTypZobrazNeprecitane.UlohyDokoncene, lUlohyOdpoved.PocetNeprecitanychUlohDokoncenych)
        Else
            BarButtonItemDokoncene.Glyph = My.Resources.None_clip
            BarButtonItemDokoncene.Caption = String.Empty
            BarButtonItemDokoncene.Hint = My.Resources.Nemáte_žiadne_nové_dokončené_ú
            PocetNeprecitanychUlohDokoncenych = 0
        End If
    End Sub

    Private Sub Completed_ZmeskaneHovory(lUlohyOdpoved As UlohyOdpoved)
        If lUlohyOdpoved.PocetZmeskanychHovorov > 0 Then
            Dim ceho As String
            Select Case lUlohyOdpoved.PocetZmeskanychHovorov
                Case 1
                    ceho = My.Resources.zmeškaný_hovor
                Case 2, 3, 4
                    ceho = My.Resources.zmeškané_hovory
                Case Else
                    ceho = My.Resources.zmeškaných_hovorov
            End Select
            Dim lPopis$ = $"{lUlohyOdpoved.PocetZmeskanychHovorov} {ceho}"
            BarButtonItemZmeskaneHovory.Caption = lPopis
            BarButtonItemZmeskaneHovory.Hint = My.Resources.Máte_zmeškané_hovory & lUlohyOdpoved.PocetZmeskanychHovorov.ToString
            BarButtonItemZmeskaneHovory.Glyph = My.Resources.BO_Phone
            TextNotifyIconSilentMode(EcoSunGlobal.EnumTypZobrazNeprecitane.ZmeskaneHovory, lUlohyOdpoved.PocetZmeskanychHovorov)
        Else
            BarButtonItemZmeskaneHovory.Glyph = My.Resources.None_clip
            BarButtonItemZmeskaneHovory.Caption = String.Empty
            BarButtonItemZmeskaneHovory.Hint = My.Resources.Nemáte_žiadne_zmeškané_hovory
            PocetZmeskanychHovorov = 0
        End If
    End Sub

    Private Sub TextNotifyIconSilentMode(KtoTo As EcoSunGlobal.EnumTypZobrazNeprecitane, Optional kolko As Integer = 0)
        Dim MaBulletinOkno As Boolean = False
        Dim MaVyhovorit As Boolean = False
        If AplikaciaWin.SpolocneAppWin.JeMinimizeSilentMode Or WindowState = FormWindowState.Minimized Or Not AplikaciaAktivna Or BolaTicho Then
            MaBulletinOkno = True
        End If

        If Not MaBulletinOkno Then
            If KtoTo = EcoSunGlobal.EnumTypZobrazNeprecitane.VsetkyNeprecitane Then
                If AplikaciaData.NastaveniaFw.Uzivatel.PlanjuceInfoOkno Then
                    If InfoFloatWindowParam.prvyKartShowFloat Then
                        'ak je to prvykrat, okno sa zobrazi naplno
                        InfoFloatWindowParam.prvyKartShowFloat = False
                        Call InfoFloatWindowParam.showHideInfoFloatWind(4)
                    Else
                        MaBulletinOkno = True
                        MaVyhovorit = True
                    End If
                End If
            End If
        End If

        Select Case KtoTo
            Case EcoSunGlobal.EnumTypZobrazNeprecitane.Ulohy
                If (Not PocetNeprecitanychUloh = kolko) And Not kolko = 0 Then
                    PridajZaznamFloatOkno(eTypOdkazu.UloheINula, String.Format(My.Resources.Nové_úlohy_0, kolko - PocetNeprecitanychUloh))
                    PocetNeprecitanychUloh = kolko
                    maZmeneTexty += 1
                End If
            Case EcoSunGlobal.EnumTypZobrazNeprecitane.UlohyDokoncene
                If (Not PocetNeprecitanychUlohDokoncenych = kolko) And Not kolko = 0 Then
                    PridajZaznamFloatOkno(eTypOdkazu.UlohyDokonceneINula, String.Format(My.Resources.Nové_dokončené_úlohy_0, kolko - PocetNeprecitanychUlohDokoncenych))
                    PocetNeprecitanychUlohDokoncenych = kolko
                    maZmeneTexty += 1
                End If
            Case EcoSunGlobal.EnumTypZobrazNeprecitane.Spravy
                If (Not PocetNeprecitanychSprav = kolko) And Not kolko = 0 Then
                    PridajZaznamFloatOkno(eTypOdkazu.SpravaINula, String.Format(My.Resources.Nové_správy_0, kolko - PocetNeprecitanychSprav))
                    PocetNeprecitanychSprav = kolko
                    maZmeneTexty += 1
                End If
            Case EcoSunGlobal.EnumTypZobrazNeprecitane.ZmeskaneHovory
                If (Not PocetZmeskanychHovorov = kolko) And Not kolko = 0 Then
                    PridajZaznamFloatOkno(eTypOdkazu.CallINula, String.Format(My.Resources.Zmeškané_hovory_0, kolko - PocetZmeskanychHovorov))
                    PocetZmeskanychHovorov = kolko
                    maZmeneTexty += 1
                End If
        End Select

        If MaBulletinOkno Then
            If KtoTo = EcoSunGlobal.EnumTypZobrazNeprecitane.VsetkyNeprecitane Then
                If maZmeneTexty > 0 Then
                    BolaTicho = False
                    PridajZaznamFloatOkno(IIf(MaVyhovorit, eTypOdkazu.VsetkyNeprecitaneMinimalizovat, eTypOdkazu.VsetkyNeprecitane), Nothing)
                    Dim lText As String = String.Format("{3} {0} {3} {1} {3} {2} {3}", BarButtonItemDokoncene.Caption, BarButtonItemUlohy.Caption, BarSubItemSpravy.Caption, vbCrLf)

                    NotifyIconSilentMode.BalloonTipText = lText
                    NotifyIconSilentMode.BalloonTipTitle = My.Resources.Máte_neprečítané_položky
                    NotifyIconSilentMode.ShowBalloonTip(5000)
                    maZmeneTexty = 0
                End If
            End If
        End If
    End Sub

#End Region

    Private Sub BarButtonItemUlohy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUlohy.ItemClick
        If lTBGWUlohySpravy1.StavOdpovede.PocetNeprecitanychUloh > 0 Then CreatePopupMenu(EcoSunGlobal.EnumTypZobrazNeprecitane.Ulohy)

    End Sub

End Class
