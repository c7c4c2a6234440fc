' Toolbar and event handlers for a grid panel of tPripad cases: price offers, type changes,
' balance recalculation, hierarchy refresh, bridge calls through MostikFenrevel, writing cases to
' Salesforce, and AldeRix carrier export, import and archiving. The edit form type is chosen in
' NastavEditForm, which is reached from PredEditForm for new records, PredEditFormCreate for
' existing ones and DajTypOknaPreLink for links, and it keeps EditForm and Typ in step. Most
' handlers read the GridView selection, change cases and commit through the shared Uow, then call
' RefreshGrid. The AldeRix handlers first check a named permission, then get their records from
' VratZaznamyGridu as Guid, label and integer tuples.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraTreeList.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.AplikaciaWin
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraScheduler.Drawing
Imports ScrollBarVisibility = DevExpress.XtraEditors.ScrollBarVisibility
Imports DevExpress.Charts.Native

Partial Public Class uPanelGridProjekt
    Inherits uPanelGridProjektUloha


    ''' <summary>
    ''' Builds a price offer in Excel for each selected case, or for the focused case alone when
    ''' nothing is selected.
    ''' </summary>
    Private Sub BarButtonItemCenovaPonuka_ItemClick(sender As Object, e As ItemClickEventArgs) _
    Handles BarButtonItemCenovaPonuka.ItemClick
        Dim aRiadky = GridView.GetSelectedRows
        If aRiadky.Count = 0 Then
            ' ReDim Preserve grows the empty selection array to one slot, so the loop still runs
            ' once; e.g. no selection and focused handle 5 gives aRiadky = {5}.
            ReDim Preserve aRiadky(0)
            aRiadky(0) = GridView.FocusedRowHandle
        End If

        Dim oPripad As tPripad
        For Each iRiadok In aRiadky
            oPripad = CType(GridView.GetRow(iRiadok), tPripad)
            CenovaPonukaExcel(oPripad)
        Next
    End Sub

    ''' <summary>
    ''' Runs only when the global new-look setting is on and a record is being added. The type
    ''' dialog appears when Typ is -1, when the panel is not in add mode, or when
    ''' ZobrazovatVyberTypu is set. Cancelling returns nespusti = True to the raiser through ByRef.
    ''' </summary>
    Private Sub uPanelGridProjekt_PredEditForm(ByVal EditMod As EditMod, ByRef nespusti As Boolean) _
    Handles Me.PredEditForm
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
            If EditMod = EditMod.PridavanieRekordu Then
                If Typ = -1 Or
                    Rezim <> ePanelRezim.PridavanieRekordu Or
                    ZobrazovatVyberTypu Then

                    Dim oFormVTyp As New FormVyberNovehoPripadu(ParentForm, oAplikaciaData)
                    If oFormVTyp.ShowDialog = DialogResult.OK Then
                        NastavEditForm(oFormVTyp.TypPripadu)
                    Else
                        nespusti = True

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' For edits and other non-add modes the form follows the record's own Typ, so an existing case
    ''' opens the form of its type; adds are handled in PredEditForm.
    ''' </summary>
    Private Sub uPanelGridProjekt_PredEditFormCreate(ByVal EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        If EDP.EditMod <> EditMod.PridavanieRekordu Then
            NastavEditForm(CType(EDP.EditObject, tPripad).Typ)
        End If
    End Sub

    ''' <summary>
    ''' Also sets EditForm and Typ as a side effect through NastavEditForm; any object that is not a
    ''' tPripad gives Nothing.
    ''' </summary>
    Public Overrides Function DajTypOknaPreLink(xobjekt As XPObjectObneDor) As Type
        If TypeOf xobjekt Is tPripad Then
            NastavEditForm(CType(xobjekt, tPripad).Typ)
            Return EditForm
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' With the setting on, the form type is looked up per case type and Typ is remembered; with it
    ''' off, every type gets EditProjekt and Typ is left unchanged.
    ''' </summary>
    Private Sub NastavEditForm(ByVal typPripadu As eTypPripadu)

        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
            EditForm = SpolFunES.DajPripadEditFormType(typPripadu)
            Typ = typPripadu
        Else
            EditForm = GetType(EditProjekt)
        End If
    End Sub

    ''' <summary>
    ''' Asks for the new type first, then for the records; Cancel at either step leaves everything
    ''' unchanged.
    ''' </summary>
    Private Sub BarButtonItemZmenaTypu_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemZmenaTypu.ItemClick
        Dim oFormVyberuTypPripadu As New FormVyberNovehoPripadu(ParentForm, oAplikaciaData)
        Dim oVybraneRows As XPCollectionSun
        Dim oPripad As tPripad

        If oFormVyberuTypPripadu.ShowDialogSun(Me) <> DialogResult.OK Then Exit Sub

        oVybraneRows = DajOznacene(My.Resources.Pro_uPanelGridProjekt_ZmenaTypuPripadu, My.Resources.Pro_uPanelGridProjekt_Zmenit, Nothing, False, False, False, False, eTypVyberu.AktualnyZaznamVybrane)
        If oVybraneRows Is Nothing Then Exit Sub
        Cursor = Cursors.WaitCursor
        For Each oPripad In oVybraneRows
            ' Cases already of the chosen type are skipped, and each changed case is committed on
            ' its own.
            If oFormVyberuTypPripadu.TypPripadu <> oPripad.Typ Then
                oPripad.Typ = oFormVyberuTypPripadu.TypPripadu
                Uow.CommitChanges()
            End If
        Next
        Cursor = Cursors.Default
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemBilancia_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemBilancia.ItemClick
        ' The count is read before the focused row is auto-selected. With nothing selected the
        ' focused row becomes selected but PocetOznacenych stays 0, so the block below does not
        ' run on that click.
        Dim PocetOznacenych As Integer = GridView.GetSelectedRows.Length
        Dim sOtazka As String = My.Resources.Pro_uPanelGridProjekt_NapocitatBilanciuNaAktualnomPripade
        Dim Prepis As Boolean = False

        If PocetOznacenych = 0 Then GridView.SelectRow(GridView.FocusedRowHandle)

        If PocetOznacenych > 0 Then
            ' A single selected case is recalculated without asking; for two or more the question
            ' shows the count, e.g. 3 selected gives a question formatted with 3.
            If PocetOznacenych > 1 Then
                sOtazka = String.Format(My.Resources.Pro_uPanelGridProjekt_NapocitatBilanciuNa0OznacenychPripadoch, PocetOznacenych)
            Else
                Prepis = True

            End If ' PocetOznacenych > 1

            If Prepis OrElse Info.Yn(sOtazka) Then
                Dim oPripad As tPripad
                Cursor = Cursors.WaitCursor

                Dim Odpoved As String = String.Empty
                ' The selected handles are read again on each pass, and each case is committed
                ' right after its balance is computed.
                For i As Integer = 0 To PocetOznacenych - 1
                    oPripad = CType(GridView.GetRow(GridView.GetSelectedRows(i)), tPripad)
                    oPripad.NapocitajBilanciu()
                    Uow.CommitChanges()
                Next
                RefreshGrid()
                Cursor = Cursors.Default
            End If
        End If ' PocetOznacenych > 0
    End Sub
    ''' <summary>
    ''' Opens the case tree dialog for the type of the focused case.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemStromPripadov.ItemClick
        Dim Pripad As tPripad = CType(FocusedObject, tPripad)
        Dim oFormStromPrip As New TreeObchodnyPripad(oAplikaciaWin, Pripad.Typ)
        oFormStromPrip.ShowDialog()
    End Sub

    Private Sub ObnovPanelStromPripadu()
        ' The tree side panel is refreshed only when both the panel and a focused object exist.
        If Not PanelTreePripad Is Nothing Then
            If Not FocusedObject Is Nothing Then
                PanelTreePripad.RefreshPanel(CType(FocusedObject, tPripad))
            End If
        End If
    End Sub

    Private Sub BarButtonItemAktualizujHierarchiu_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemAktualizujHierarchiu.ItemClick
        ' Works on every case of the panel's current Typ loaded through Uow, not only the rows
        ' shown in the grid.
        Dim oPripady As New XPCollectionSun(Of tPripad)(Uow, CriteriaOperator.Parse("Typ = ?", Typ))

        AktualizujProgress(My.Resources.Pro_uPanelGridProjekt_AktualizaciaHierarchiePripadov, "", "1", -1, False, False)
        Dim i As Integer = 0
        Dim oPripad As tPripad
        ' Each case is marked modified and committed individually, so each is written again; the
        ' progress calls before and after the loop bracket it.
        For Each oPripad In oPripady
            i += 1
            ' i counts from 1, so the third of 40 cases shows 3 and 40 with that case's
            ' CisloPopis.
            AktualizujProgress(String.Format(My.Resources.Pro_uPanelGridProjekt_01Pripad2, i, oPripady.Count, oPripad.CisloPopis), String.Empty, String.Empty, i, True, False)
            oPripad.SetModified()
            Uow.CommitChanges()
        Next
        AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemGenZapoziky_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemGenZapoziky.ItemClick

        ' Passes the panel itself as the calling object to bridge option 16.
        Dim Mostik As New MostikParams
        Mostik.VolaciObjekt = Me
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 16, Mostik)
    End Sub

    Private Sub BarButtonItemStavZakZapo_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemStavZakZapo.ItemClick
        Dim Mostik As New MostikParams
        Dim oPripad As tPripad = CType(GridView.GetRow(GridView.FocusedRowHandle), tPripad)
        Dim oDate As Date

        ' Nothing happens when there is no focused row.
        If Not oPripad Is Nothing Then
            ' With RapidPS the default is the last day of the current period, otherwise today.
            If oAplikaciaData.SpolocneAppData.RapidPS Then
                If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    ' For a calendar year, the first day of the period month plus one month minus
                    ' one day gives its last day; e.g. Obdobie 4 gives 1 April, then 1 May, then
                    ' 30 April.
                    oDate = New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, Uow.AplikaciaData.ROT.Obdobie, 1)
                    oDate = oDate.AddMonths(1).AddDays(-1)
                Else
                    oDate = CType(Uow.AplikaciaData.ROT.AppRok.KoniecObdobia(Uow.AplikaciaData.ROT.Obdobie), Date)
                End If
            Else
                oDate = Today
            End If

            Dim vFormZadaniaDatum As New ZadajDatumOdDo(My.Resources.Pro_uPanelGridProjekt_DatumPreStavZapozicky,
                                                        My.Resources.Pro_uPanelGridProjekt_ZadanieDatumuPreVytvorenieZoznamuZapozicky,
                                                        Nothing, oDate)
            ' The dialog is reduced to the end date plus the price level picker.
            vFormZadaniaDatum.LayoutControlItemDatumOd.Visibility = LayoutVisibility.Never
            vFormZadaniaDatum.lciCenovaHladina.Visibility = LayoutVisibility.Always
            vFormZadaniaDatum.BDateEditDo.EditValue = oDate
            ' On Cancel the default date stays, CenovaHladina is not changed, and the bridge is
            ' still called below.
            If vFormZadaniaDatum.ShowDialog = DialogResult.OK Then
                oDate = CType(vFormZadaniaDatum.BDateEditDo.EditValue, Date)
                CenovaHladina = CType(CInt(vFormZadaniaDatum.BImageComboBoxEditCH.EditValue), eCenovaHladina)
            End If
            Mostik.PomocnyDatum = oDate
            Mostik.VolaciObjekt = oPripad
            Mostik.Upanel = Me
            ' Bridge option 15 receives the date, the case and this panel.
            MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 15, Mostik)
        End If

    End Sub

    Private Sub BarButtonItemZapisatDoSF_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemZapisatDoSF.ItemClick
        Dim oPripad As tPripad
        Dim vPocetOznacenych As Integer = GridView.GetSelectedRows.Length

        ' The confirmation shows the selected count, which can be 0; in that case the loop below
        ' does not run.
        If Info.Yn(String.Format(My.Resources.Pro_uPanelGridProjekt_ZapisatOznacenePripady0DoSalesforce, vPocetOznacenych)) Then

            SpolFun.WaitForStartApp(True, My.Resources.Pro_uPanelGridOrganizacia_PrebiehaInicializaciaSalesforce, "ČP", Nothing, Nothing, False)

            ' One ValretorSF instance serves every case in this run, so its Chyby is what the
            ' warning shows.
            Dim oValretor As New ValretorSF(oAplikaciaData)
            For i As Integer = 0 To vPocetOznacenych - 1
                SpolFun.WaitForStartApp(True, My.Resources.Pro_uPanelGridOrganizacia_PrebiehaZapisDoSalesforce, "ČP", Nothing, Nothing, False)
                ' With exactly one row selected the focused row is used instead of the selected
                ' one.
                If vPocetOznacenych = 1 Then
                    oPripad = CType(GridView.GetRow(GridView.FocusedRowHandle), tPripad)
                Else
                    oPripad = CType(GridView.GetRow(GridView.GetSelectedRows(i)), tPripad)
                End If

                ' Only cases with an empty Miesto and an Organizacia are written; others are
                ' skipped without a message.
                If oPripad.Miesto.IsEmpty Then 'V Mieste je ID zo SF
                    If Not oPripad.Organizacia Is Nothing Then 'Organizacie je nutne zapisat do SF
                        If oPripad.Organizacia.EswID.IsEmpty Then
                            ' An organization with no EswID is written first, and if that fails
                            ' the case is skipped.
                            If Not SpolFunES.ZapisOrganizaciuDoSF(oPripad.Organizacia, oValretor) Then Continue For
                        End If

                        ' The returned id is stored in Miesto and committed through the case's own
                        ' Uow, so on a later run the case is skipped.
                        Dim vesw_Id = oValretor.ZapisPripadDoSF(oPripad, oPripad.Organizacia.EswID)
                        If vesw_Id.IsEmpty Then
                            Info.Vystraha(String.Format(My.Resources.Pro_uPanelGridProjekt_ZapisPripadu0DoSFSaNepodaril, oPripad.Popis), oValretor.Chyby)
                        Else
                            oPripad.Miesto = vesw_Id
                            oPripad.Uow.CommitChanges()
                        End If
                    End If
                End If
            Next
            ' Closes the wait window opened before the loop.
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        End If
    End Sub

    Private Sub BarButtonItemZadatSalesforce_ItemClick(sender As Object, e As ItemClickEventArgs) _
 Handles BarButtonItemZadatSalesforce.ItemClick
        ' The edit runs with Commit = False, so saving happens here and depends on Rezim; in
        ' Standard mode nothing is committed.
        Dim EDP As New EditDetailParametre With {
        .EditMod = EditMod.EditovanieRekordu,
        .EditObjectType = GetType(tPripad),
        .EditObject = FocusedObject,
        .Commit = False,
        .AplikaciaWin = oAplikaciaWin,
        .PomocnyObjekt = oPomocnyObjekt,
        .Uow = Uow
        }

        Dim ef As New EditValretorPripadSF(EDP)
        If ef.ShowDialog = DialogResult.OK Then
            Select Case Rezim
                Case ePanelRezim.PridavanieRekordu, ePanelRezim.DuplikovanieRekordu
                    Uow.CommitChanges()
                Case ePanelRezim.EditovanieRekordu
                    Uow.CommitChanges()
                Case ePanelRezim.Standard
            End Select
        End If

        ' The parent grid is refreshed whether the dialog was confirmed or not.
        If Not IsNothing(ParentPanel) Then
            ParentPanel.RefreshGrid()
        End If
    End Sub

#Region "AldeRix"

    ''' <summary>
    ''' Lets the user pick a scope: current or selected rows, all rows in the list, cases marked X,
    ''' or cases marked V. Returns an empty list on Cancel, and also after a warning when the
    ''' carrier list comes back empty.
    ''' </summary>
    Private Function VratZaznamyGridu(ByVal pNadpis As String, ByVal pAjSuvisiace As Boolean) As List(Of Tuple(Of Guid, String, Integer))
        Dim zoznam As New List(Of Tuple(Of Guid, String, Integer))

        Dim oFormVyberZGridu As New FormVyberZGridu(oAplikaciaWin, GridView.GridControl.FindForm, pNadpis, "OK", False, False, False, False, eTypVyberu.AktualnyZaznamVybrane)
        ' Two extra scope items are added to the dialog and the four scopes get panel-specific
        ' captions before the dialog is shown.
        oFormVyberZGridu.BLookUpEditTypVyberu.PridajItem(eTypVyberu.ZaxByVyzV) 'Oznacene *
        oFormVyberZGridu.BLookUpEditTypVyberu.PridajItem(eTypVyberu.VsetkyVZozname) 'Vsetko
        oFormVyberZGridu.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.AktualnyZaznamVybrane, eTypVyberu.VsetkyVZozname, eTypVyberu.ZaxByVyzXVx, eTypVyberu.ZaxByVyzV},
                                                {My.Resources.Pro_uPanelGridProjekt_AktualnyZaznamVybrane, My.Resources.Pro_uPanelGridProjekt_VsetkyZaznamyVZozname, My.Resources.Pro_uPanelGridProjekt_ZaznamyOznaceneX, My.Resources.Pro_uPanelGridProjekt_ZaznamyOznaceneV})
        oFormVyberZGridu.BLookUpEditTypVyberu.EditValue = eTypVyberu.AktualnyZaznamVybrane
        If oFormVyberZGridu.ShowDialog = DialogResult.Cancel Then Return zoznam

        Dim oPripady As New List(Of tPripad)
        Select Case CType(oFormVyberZGridu.BLookUpEditTypVyberu.EditValue, eTypVyberu)
            ' The X and V scopes query the database through Uow, so grid filters do not limit
            ' them.
            Case eTypVyberu.ZaxByVyzXVx
                oPripady.AddRange(New XPCollectionSun(Of tPripad)(Uow,
                                                                  CriteriaOperator.Parse(
                                                                          "OznacX = ?",
                                                                          "X")))

            Case eTypVyberu.ZaxByVyzV
                ' The user id is wrapped in % wildcards, so any OznacVx that contains the id
                ' anywhere matches.
                oPripady.AddRange(New XPCollectionSun(Of tPripad)(Uow,
                                                                  CriteriaOperator.Parse("OznacVx Like ?", $"%{oAplikaciaData.AktualnyUzivatel.Id}%")))

            Case eTypVyberu.VsetkyVZozname
                ' Handles 0 to DataRowCount - 1 are the data rows in the grid's current filter and
                ' sort.
                Dim vVybraneRows = GridView.DataRowCount
                For i As Integer = 0 To vVybraneRows - 1
                    oPripady.Add(CType(GridView.GetRow(i), tPripad))
                Next

            Case Else
                Dim vVybraneRows As Integer() = GridView.GetSelectedRows
                For Each iRiadok As Integer In vVybraneRows
                    oPripady.Add(CType(GridView.GetRow(iRiadok), tPripad))
                Next
        End Select

        ' If the chosen scope gave no cases, the focused row is used; a negative focused handle
        ' adds nothing.
        If oPripady.Count = 0 Then
            If GridView.FocusedRowHandle >= 0 Then
                oPripady.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), tPripad))
            End If
        End If

        ' The cases are expanded into carrier tuples, optionally with related ones when
        ' pAjSuvisiace is set.
        zoznam = AldeRixData.VratUplnyZoznamNosicov(oPripady, pAjSuvisiace)
        If zoznam.Count = 0 Then Info.Vystraha(My.Resources.Pro_uPanelGridProjekt_NieJeVybranyZiadnyZaznam)

        Return zoznam
    End Function

    Private Sub BarButtonItemAldeRixExportHTML_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAldeRixExportHTML.ItemClick

        ' Export needs the NosiceExportHtml permission; a forbidden user gets a message and
        ' nothing runs.
        If Uow.AplikaciaData.AktualnyUzivatel.Pristup("NosiceExportHtml") = ePristup.zakaz Then
            Info.Zakaz($"Nemáte oprávnenie Export nosičov do HTML")
            Exit Sub
        End If

        Dim Odpoved As String = String.Empty
        Dim Zoznam As List(Of Tuple(Of Guid, String, Integer))

        Zoznam = VratZaznamyGridu("Nosiče pre export do HTML", False)
        If Zoznam.Count = 0 Then Exit Sub

        Dim PZX As New AldeRixExportHTML(AWE)
        If Not PZX.Inicializacia(Odpoved) Then
            Info.Zakaz(Odpoved)
            Exit Sub
        End If

        Dim oDataPriloha As New List(Of Object)
        SplashInit(Zoznam.Count, "Nosiče, export do HTML", String.Empty, String.Empty, True, False)

        Dim Pocitadlo As Integer
        ' Item1 is the Guid passed to Export and Item2 the label shown in the splash.
        For Each oData In Zoznam
            Pocitadlo += 1
            SplashUpdate(oData.Item2, String.Empty, Pocitadlo, False)


            ' A failed export closes the splash and shows the message, but the loop goes on with
            ' the next carrier.
            If Not PZX.Export(oData.Item1, Odpoved) Then
                SplashClose(False)
                Info.Zakaz(Odpoved)
            End If
        Next

        ' Closes the splash again once the loop ends.
        SplashClose(False)
    End Sub

    Private Sub BarButtonItemAldeRixExportOffline_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAldeRixExportOffline.ItemClick

        If Uow.AplikaciaData.AktualnyUzivatel.Pristup("NosiceExportOffline") = ePristup.zakaz Then
            Info.Zakaz($"Nemáte oprávnenie Export nosičov do off-line databázy")
            Exit Sub
        End If

        Dim Zoznam As List(Of Tuple(Of Guid, String, Integer)) = Nothing
        Dim PrazdnyExport As Boolean

        ' Holding Ctrl while clicking offers an empty conversion; then no records are collected
        ' and Zoznam stays Nothing when passed to Spust.
        If ModifierKeys.HasFlag(Keys.Control) Then
            If Info.Yn(My.Resources.Pro_uPanelGridProjekt_ServisnaOtazkaSpustitLenKonverziuPrazdnehoFDB) Then PrazdnyExport = True
        End If
        If PrazdnyExport = False Then
            Zoznam = VratZaznamyGridu("Nosiče pre export do off-line", False)
            If Zoznam.Count = 0 Then
                Info.Vystraha("Žiadne nosiče pre export do off-line!")
                Exit Sub
            End If
        End If

        Dim PZX As New AldeRixExportDoOffline(AWE, FindForm, PrazdnyExport)

        ' If initialization fails, Spust is not called and the user gets a message.
        If Not PZX.Inicializacia("AldeRix off-line") Then
            Info.Zakaz(My.Resources.Pro_uPanelGridProjekt_InicializaciaExportuDoOffLineZlyhala)
            Exit Sub
        End If
        PZX.Spust(Zoznam)
        Info.Oznam(My.Resources.Pro_uPanelGridProjekt_ExportDoOffLineBolUkonceny)
    End Sub

    Private Sub BarButtonItemOpakovaneNosice_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOpakovaneNosice.ItemClick

        If Uow.AplikaciaData.AktualnyUzivatel.Pristup("NosiceOpakovane") = ePristup.zakaz Then
            Info.Zakaz($"Nemáte oprávnenie Vygenerovať opakované nosiče")
            Exit Sub
        End If

        ' Starts generating repeated carriers through the background task runner; the grid is not
        ' refreshed afterwards.
        Dim vSpustac As New UlohyNaPozadiAldeRix(30000, CType(oAplikaciaData, AplikaciaDataEcosun))
        vSpustac.SpustGenerovanieOpakovanychNosicov()

    End Sub

    Private Sub BarButtonItemImportNosicovPST_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportNosicovPST.ItemClick
        If Uow.AplikaciaData.AktualnyUzivatel.Pristup("NosiceImportPST") = ePristup.zakaz Then
            Info.Zakaz($"Nemáte oprávnenie Import nosičov z PST")
            Exit Sub
        End If

        ' Imports carriers and then refreshes the grid so the new records show.
        Dim Importer As New AldeRixImportNosicovPST(oAplikaciaWin)
        Importer.ImportujNosice()
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemPresunArchiv_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPresunArchiv.ItemClick
        If Uow.AplikaciaData.AktualnyUzivatel.Pristup("OprPripArchiv") = ePristup.zakaz Then
            Info.Zakaz(My.Resources.Pro_uPanelGridProjekt_NemateOpravneniePresunZaznamovDoZArchivu)
            Exit Sub
        End If

        Dim Zoznam As List(Of Tuple(Of Guid, String, Integer)) = VratZaznamyGridu(My.Resources.Pro_uPanelGridProjekt_ZaznamyPrePresunDoZArchivu, False)
        If Zoznam.Count = 0 Then Exit Sub

        Dim oPripad As tPripad
        Dim Pocitadlo As Integer

        SplashInit(Zoznam.Count, My.Resources.Pro_uPanelGridProjekt_ZaznamyPresunDoZArchivu, String.Empty, String.Empty, True, False)
        ' Uses its own unit of work, separate from the panel's Uow, and disposes it when the block
        ' ends.
        Using oUOW As New UnitOfWorkEcoSun(oAplikaciaData)
            For Each oData In Zoznam
                Pocitadlo += 1
                SplashUpdate(oData.Item2, String.Empty, Pocitadlo, False)
                oPripad = oUOW.FindObjectByOid(Of tPripad)(oData.Item1, False)
                ' Archivovane is toggled, not set, so running twice on the same records restores
                ' them; ids that are not found are skipped.
                If Not oPripad Is Nothing Then oPripad.Archivovane = Not oPripad.Archivovane

                ' Commits every 250 records, e.g. for 600 records at 250 and 500, with the last
                ' 100 saved by the final commit below.
                If Pocitadlo Mod 250 = 0 Then
                    SplashUpdate(My.Resources.Pro_uPanelGridProjekt_UlozenieDat, String.Empty, Pocitadlo, False)
                    oUOW.CommitChanges()
                End If
            Next

            SplashUpdate(My.Resources.Pro_uPanelGridProjekt_UlozenieDat, String.Empty, Pocitadlo, False)
            oUOW.CommitChanges()
        End Using
        SplashClose(False)
        ' Refreshes the grid so the archive state saved through the separate unit of work shows.
        RefreshGrid()

    End Sub

#End Region
End Class
