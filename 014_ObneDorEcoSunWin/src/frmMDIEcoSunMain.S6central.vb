' Members of frmMDIEcoSunMain that existed in no file (a lost part of the class), written from their callers:
' SpustiTimers calls CreateSpravaTimer when the task/message worker runs; the form's closing code removes
' OnReadTimerTick from SpravaTimer.Tick. lAktualnaSpravaOid (frmMDIEcoSunMain.vb) is the message being shown.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win

Partial Class frmMDIEcoSunMain

    ''' <summary>Creates the message read-timer once; it is started when a message is shown.</summary>
    Private Sub CreateSpravaTimer()
        If SpravaTimer IsNot Nothing Then Exit Sub
        SpravaTimer = New System.Windows.Forms.Timer()
        SpravaTimer.Interval = 3000
        AddHandler SpravaTimer.Tick, AddressOf OnReadTimerTick
    End Sub

    ''' <summary>The message shown (lAktualnaSpravaOid) counts as read once the timer's interval has passed.</summary>
    Private Sub OnReadTimerTick(sender As Object, e As EventArgs)
        SpravaTimer.Stop()
        If lAktualnaSpravaOid = Guid.Empty Then Exit Sub
        Using lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSprava As tSprava = lUow.GetObjectByKey(Of tSprava)(lAktualnaSpravaOid)
            If lSprava IsNot Nothing AndAlso Not lSprava.Precitane Then
                lSprava.Precitane = True
                lUow.CommitChanges()
            End If
        End Using
        lAktualnaSpravaOid = Guid.Empty
    End Sub

    ' r4core: the status bar's indicators (frmMDIEcoSunMain.6 sets their captions from the task/message worker's counts);
    ' a click opens the list of what the indicator counts, as BarButtonItemUlohy does for unread tasks.

    ''' <summary>Opens the unread records of one kind: tasks (GridUloha), messages (GridSpravy), missed calls (GridHovory).</summary>
    Private Sub CreatePopupMenu(lTyp As EcoSunGlobal.EnumTypZobrazNeprecitane)
        Select Case lTyp
            Case EcoSunGlobal.EnumTypZobrazNeprecitane.Spravy, EcoSunGlobal.EnumTypZobrazNeprecitane.SpravyNezobrazene
                Dim lGridSpravy As New GridSpravy(AplikaciaWin, True)
                lGridSpravy.Show()
            Case EcoSunGlobal.EnumTypZobrazNeprecitane.ZmeskaneHovory
                Dim lGridHovory As New GridHovory(AplikaciaWin, EcoSunGlobal.VratCriteriaPrecitane(lTyp, AplikaciaData), True)
                lGridHovory.Show()
            Case Else
                ' GridUloha filters the unread new tasks (UlohyPrec) and the unread finished ones (UlohyDone).
                Dim lGridUloha As New GridUloha(AplikaciaWin, If(lTyp = EcoSunGlobal.EnumTypZobrazNeprecitane.Ulohy, EcoSunGlobal.EnumTypZobrazNeprecitane.UlohyPrec, lTyp))
                lGridUloha.Show()
        End Select
    End Sub

    Private Sub BarButtonItemDokoncene_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDokoncene.ItemClick
        If lTBGWUlohySpravy1.StavOdpovede.PocetNeprecitanychUlohDokoncenych > 0 Then CreatePopupMenu(EcoSunGlobal.EnumTypZobrazNeprecitane.UlohyDone)
    End Sub

    Private Sub BarSubItemSpravy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSubItemSpravy.ItemClick
        If lTBGWUlohySpravy1.StavOdpovede.PocetNeprecitanychSprav > 0 Then CreatePopupMenu(EcoSunGlobal.EnumTypZobrazNeprecitane.Spravy)
    End Sub

    Private Sub BarButtonItemZmeskaneHovory_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmeskaneHovory.ItemClick
        If lTBGWUlohySpravy1.StavOdpovede.PocetZmeskanychHovorov > 0 Then CreatePopupMenu(EcoSunGlobal.EnumTypZobrazNeprecitane.ZmeskaneHovory)
    End Sub

    ''' <summary>The phone directory (shown only where SpolocneAppData.ObneDorDat, frmMDIEcoSunMain.4): the calls window.</summary>
    Private Sub BarButtonItemTelefonnyZoznam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTelefonnyZoznam.ItemClick
        Dim lGridHovory As New GridHovory(AplikaciaWin)
        lGridHovory.Show()
    End Sub

    ''' <summary>Tasks menu "info": what the task/message worker found last (its counts, as the status bar shows them).</summary>
    Private Sub BarButtonItemInfoUlohy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemInfoUlohy.ItemClick
        If lTBGWUlohySpravy1 Is Nothing Then Exit Sub
        With lTBGWUlohySpravy1.StavOdpovede
            ObneDor.Fw.Win.Info.Oznam($"Neprečítané úlohy: {.PocetNeprecitanychUloh}{vbCrLf}Dokončené úlohy: {.PocetNeprecitanychUlohDokoncenych}{vbCrLf}Neprečítané správy: {.PocetNeprecitanychSprav}{vbCrLf}Zmeškané hovory: {.PocetZmeskanychHovorov}")
        End With
    End Sub

    ''' <summary>A click on a message's alert (frmMDIEcoSunMain.6 puts the tSprava in its Tag) opens the message; it
    ''' counts as read after SpravaTimer's interval (OnReadTimerTick).</summary>
    Private Sub AlertControl1_AlertClick(sender As Object, e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles AlertControl1.AlertClick
        Dim lSprava As tSprava = TryCast(e.Info.Tag, tSprava)
        If lSprava Is Nothing Then
            CreatePopupMenu(EcoSunGlobal.EnumTypZobrazNeprecitane.Spravy)
            Exit Sub
        End If
        lAktualnaSpravaOid = lSprava.Oid
        SpustEditOknoEditObj(lSprava, GetType(EditSprava), AplikaciaWin, Nothing, EditMod.emOprava, GetType(tSprava))
        If SpravaTimer IsNot Nothing Then SpravaTimer.Start()
    End Sub

    ''' <summary>
    ''' First tick after the window is shown with a file on the command line (bMDIMain_Shown): the file is opened as a
    ''' file sent by a second start of the program is (bMDIMain: RiesSpravu -> OtvorSOSFiles), once.
    ''' </summary>
    Private Sub SOSOpenFileTimerTick(sender As Object, e As EventArgs)
        SOSOpenFileTimer.Stop()
        Dim lSubor As String = SpustacieParametreFw.volanySubor
        SpustacieParametreFw.volanySubor = String.Empty
        If Not String.IsNullOrEmpty(lSubor) Then OtvorSOSFiles(lSubor)
    End Sub

End Class
