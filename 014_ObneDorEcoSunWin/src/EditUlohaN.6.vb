' Event handlers and helpers behind the task edit form, built around the task being edited
' (EditUloha / EditObject), its unit of work and the bound EditCollection. Link labels and toolbar
' buttons open related records (parent task, shared task, mail item, accounting document, first
' unfinished task) in their own edit windows. Several editor handlers call EndCurrentEdit so a
' change reaches the bound object at once. While bolLoad is set, the start and end time editors
' keep the StartTime/EndTime fields in step. Attachments arrive through the attachments dialog or
' by drag-and-drop: DragEnter records the kind of payload in AktualnyDrop, and DragDrop consumes
' and resets it. AldeRix-specific layout and permission tweaks hide or lock controls and can
' downgrade the form to view-only.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditUlohaN
    Inherits ObneDor.EcoSun.Win.EditUlohaBase

    ''' <summary>
    ''' A message can only be attached to a stored task: an empty Oid shows the notice and stops
    ''' before the message panel opens.
    ''' </summary>
    Private Sub barButtonSendMessage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonSendMessage.ItemClick
        Dim uPanelParent As uPanelGrid
        Dim uloha = EditUloha
        Dim pomDisableAddToSearch As New Boolean
        pomDisableAddToSearch = False
        If uloha.Oid.Equals(Guid.Empty) Then
            Info.Oznam(MLString.ml_string(2259, "Správu môžete poslať až po uložení úlohy."))
            Exit Sub
        End If
        ' The message view gets a default Point (0,0), the current task and 0 as its last
        ' argument, and pomDisableAddToSearch is always False here.
        uPanelGridProjektUloha.ZobrazSpravy(pomDisableAddToSearch, New Point, uloha, AplikaciaWin, 0)
    End Sub

    Private Sub BLinkLabelNadUloha_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelNadUloha.LinkClicked
        ' A task with no parent task makes the click do nothing; otherwise the parent opens in a
        ' separate EditUlohaN window with the same application and helper object.
        Dim spolUloha = CType(EditObject, tUloha).NadUloha
        If spolUloha Is Nothing Then Exit Sub
        MainForm.SpustEditOknoEditObj(spolUloha, GetType(EditUlohaN), AplikaciaWin, oPomocnyObjekt)
    End Sub

    ''' <summary>
    ''' Returns True without any check when EditMod is 0. Otherwise it caches the first unfinished
    ''' task for the label's link handler, then either shows the task's problem text and returns
    ''' False, or clears the label and returns True.
    ''' </summary>
    Private Function OverDokoncenieUlohy(Podulohy As Boolean) As Boolean
        If EditMod = 0 Then Return True
        ' The first unfinished task is stored even when there is no problem, so the link label
        ' always points at the current result.
        PrvaNedokocenaUloha = EditUloha.PrvaNedokocenaUloha
        If EditUloha.JeProblem Then
            BLabelControlNedokonceneUlohy.Text = EditUloha.lText
            Return False
        End If
        ' The label is cleared on success so text from an earlier failed check does not linger.
        BLabelControlNedokonceneUlohy.Text = String.Empty
        Return True
    End Function

    Private Sub BLabelControlNedokonceneUlohy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLabelControlNedokonceneUlohy.LinkClicked
        ' PrvaNedokocenaUloha is filled only by OverDokoncenieUlohy, so the link does nothing
        ' before that check has run or when it found nothing.
        If PrvaNedokocenaUloha Is Nothing Then Exit Sub
        MainForm.SpustEditOknoEditObj(PrvaNedokocenaUloha)
        ' The task is reloaded after the other window closes, because that window may have changed
        ' data this task depends on.
        EditUnitOfWork.Reload(EditUloha)
        '' aktualizuje vykonaveData 
        BCheckDokoncena.EditValue = Not BCheckDokoncena.EditValue
        BCheckDokoncena.EditValue = Not BCheckDokoncena.EditValue

    End Sub

    Private Sub BLinkLabelSpolocna_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelSpolocna.LinkClicked
        Dim spolUloha = CType(EditObject, tUloha).SpolocnaUloha
        If spolUloha Is Nothing Then Exit Sub
        MainForm.SpustEditOknoEditObj(spolUloha, GetType(EditUlohaN), AplikaciaWin, oPomocnyObjekt)
    End Sub

    ''' <summary>
    ''' Checking "done" forces the case percentage to 100. Unchecking leaves the percentage as it
    ''' is.
    ''' </summary>
    Private Sub BCheckPripadDokonceny_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckPripadDokonceny.CheckedChanged
        If CType(sender, bCheckEdit).Checked = True Then
            CType(BCalcEditPripadPercenta, DevExpress.XtraEditors.CalcEdit).EditValue = 100
        End If
    End Sub

    ''' <summary>
    ''' Detaching needs an existing recurrence group and a Yes answer. It then clears the group,
    ''' marks the task as detached and empties its recurrence pattern, and a No answer changes
    ''' nothing.
    ''' </summary>
    Private Sub BSimpleButtonOpakovanaUlohaOdpojit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpakovanaUlohaOdpojit.Click
        Dim pomOpakovanaSkupina As Guid = EditUloha.OpakovanaUlohaSkupina
        If pomOpakovanaSkupina.Equals(Guid.Empty) Then Exit Sub
        If Info.Yn(MLString.ml_string(2566, "Odpojiť úlohu zo skupiny opakovanej úlohy?")) Then
            EditUloha.OpakovanaUlohaSkupina = Guid.Empty
            EditUloha.OpakovanaUlohaOdpojena = True
            EditUloha.Opakovanie = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Commits the duration to the bound object on every change. This is skipped in the designer,
    ''' where there is no live binding.
    ''' </summary>
    Private Sub BTimeSpanEditTrvanie_EditValueChanged(sender As Object, e As EventArgs) Handles BTimeSpanEditTrvanie.EditValueChanged
        If Systemove.IsDesignMode = True Then Exit Sub
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub


    ''' <summary>
    ''' Copies a validated numeric duration into the time-span editor as hours, so 1.5 becomes 1 h
    ''' 30 min. An empty value leaves the time-span editor untouched.
    ''' </summary>
    Private Sub BCalcEditTrvanie_Validated(sender As Object, e As EventArgs) Handles BCalcEditTrvanie.Validated
        If DataSpolFun.MaHodnotu(sender.editvalue) = True Then
            BTimeSpanEditTrvanie.EditValueHours = sender.editvalue
        End If
    End Sub

    Private Sub BLinkLabelPosta_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelPosta.LinkClicked
        ' The linked mail item opens in the EditPosta form. A task without one makes the click do
        ' nothing.
        Dim posta As tPosta = CType(EditObject, tUloha).Posta
        If posta Is Nothing Then Exit Sub
        MainForm.SpustEditOknoEditObj(posta, GetType(EditPosta), AplikaciaWin, oPomocnyObjekt)

    End Sub

    ''' <summary>
    ''' The participants panel is bound lazily on first display. The ParentObject check keeps later
    ''' showings from binding it again.
    ''' </summary>
    Private Sub UPanelListViewUcastnici1_Shown() Handles UPanelListViewUcastnici1.Shown
        If Systemove.IsDesignMode Then Exit Sub
        If UPanelListViewUcastnici1.ParentObject Is Nothing Then
            UPanelListViewUcastnici1.InitAsParent(EditObject, tUloha.Fields.Ucastnici.PropertyName, Nothing, AplikaciaWin)
        End If
    End Sub

    Private Sub LayoutControlItem73_Shown(sender As Object, e As EventArgs) Handles LayoutControlItemKontakty.Shown
        If Systemove.IsDesignMode Then Exit Sub
        ' Same lazy, one-time binding for the contacts token panel.
        If UPanelTokenKC1.pomParentObject Is Nothing Then
            UPanelTokenKC1.InitAsParent(EditObject, AplikaciaWin, False)
        End If
    End Sub

    Private Sub BSimpleButtonHistoria_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHistoria.Click
        ShowHistoria()
    End Sub

    Private Sub BSimpleButtonPrilohy_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrilohy.Click
        ShowPrilohy()
    End Sub
    Private Sub BarButtonPrilohy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrilohy.ItemClick
        ShowPrilohy()
    End Sub

    Private Sub BarButtonHistoria_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonHistoria.ItemClick
        ShowHistoria()
    End Sub

    ''' <summary>
    ''' Pending edits are validated first, then the task history opens as a modal grid with its own
    ''' close button.
    ''' </summary>
    Private Sub ShowHistoria()
        OvalidujRozpisaneVeci()
        Dim p As New GridFormParametre
        p.ParentObject = EditUloha
        p.PanelRezim = ePanelRezim.FormaAkoGrid
        Dim pom As New GridHistoriaUloha(AplikaciaWin, p)
        pom.UPanelGridUloha1.PridajCloseButton()
        pom.ShowDialog()

    End Sub

    ''' <summary>
    ''' After the modal attachments grid closes, the attachment count is redrawn, since attachments
    ''' may have been added or removed there.
    ''' </summary>
    Private Sub ShowPrilohy()
        OvalidujRozpisaneVeci()
        Dim pom As GridDokument = SpolFunES.DajGridPrilohy(EditUloha, AplikaciaWin, New Point)
        pom.ShowDialog()
        ZobrazPocetPriloh()
    End Sub

    ''' <summary>
    ''' Ignored until loading finishes, so filling the form does not mark the task unread. A new
    ''' responsible person is written only when a value is chosen and the first bound item is this
    ''' task. Clearing the value still resets Precitane and commits.
    ''' </summary>
    Private Sub BLookUpEditZodpovedny_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditZodpovedny.EditValueChanged
        If bolLoad = False Then Exit Sub
        If DataSpolFun.MaHodnotu(BLookUpEditZodpovedny.EditValue) = True Then
            If EditCollection(0) Is EditUloha Then EditUloha.Zodpovedny = BLookUpEditZodpovedny.EditValueObject
        End If
        EditUloha.Precitane = False ' že sa musí vyznačiť ako neprečítané
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub
    ''' <summary>
    ''' Re-enabling the end-time editor restores the remembered EndTime, so the value survives while
    ''' the editor is disabled.
    ''' </summary>
    Private Sub BTimeEditKoniec_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTimeEditKoniec.EnabledChanged
        If bolLoad = False Then Exit Sub
        If BTimeEditKoniec.Enabled Then
            BTimeEditKoniec.EditValue = EndTime
        End If
    End Sub

    ''' <summary>
    ''' EndTime is remembered only for tasks that are not all-day, so the all-day state does not
    ''' overwrite the stored time.
    ''' </summary>
    Private Sub BTimeEditKoniec_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTimeEditKoniec.EditValueChanged
        If bolLoad = False Then Exit Sub
        If BCheckEditCelodenna.Checked = False Then
            EndTime = BTimeEditKoniec.Time
        End If
    End Sub

    ''' <summary>
    ''' The start-time editor mirrors the end-time logic using StartTime.
    ''' </summary>
    Private Sub BTimeEditZaciatok_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTimeEditZaciatok.EnabledChanged
        If bolLoad = False Then Exit Sub
        If BTimeEditZaciatok.Enabled Then
            BTimeEditZaciatok.EditValue = StartTime
        End If
    End Sub

    Private Sub BTimeEditZaciatok_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTimeEditZaciatok.EditValueChanged
        If bolLoad = False Then Exit Sub
        If BCheckEditCelodenna.Checked = False Then
            StartTime = BTimeEditZaciatok.Time
        End If

    End Sub

    Private Sub test()

    End Sub

    Private Sub BLookUpVykonal_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpVykonal.EditValueChanged
    End Sub

    ''' <summary>
    ''' Commits the chosen resource to the bound object immediately.
    ''' </summary>
    Private Sub BLookUpEditResource_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditResource.EditValueChanged
        Me.BindingContext(EditCollection).EndCurrentEdit()
    End Sub


    Private Sub BarButtonItemOtvorDoklad_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOtvorDoklad.ItemClick
        ' Does nothing without a linked document. Otherwise option 20 of the Fenrevel bridge opens
        ' the document in the application window that owns the document's data.
        If EditUloha.Doklad Is Nothing Then Exit Sub

        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(CType(EditUloha.Doklad.oAplikaciaData.odkazAplikaciaWin, AplikaciaWin), 20, New MostikParams With {.ParentObject = EditUloha.Doklad})
    End Sub

    ''' <summary>
    ''' AldeRix layout: the case lookup becomes read-only and the case percent/done controls are
    ''' hidden. Non-task entries also lose the recurrence and alarm items, and several layout items
    ''' are hidden outright. Permission handling on the case runs only for existing entries.
    ''' </summary>
    Private Sub NastavAldeRix()
        BSearchLookUpEditPripad.ReadOnly = True
        layPripradPercenta.ContentVisible = False
        layPripradDokonceny.ContentVisible = False
        BCheckPripadDokonceny.Enabled = False
        If EditUloha.Uloha = False Then
            LayoutControlItem16.ContentVisible = False
            LayoutControlItem11.ContentVisible = False  ' Opakovanie
            LayoutControlItem12.ContentVisible = False  ' budík 
        End If
        LayoutControlItem53.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItem69.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItem70.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItemVykazPrac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItem74.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItem47.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' New entries stop here, so the permission flag below is never touched for them.
        If EditUloha.ZakazanyNovy = True Then Exit Sub   ' je to nova uloha
        If EditUloha.Pripad Is Nothing = False Then
            ' NenacitavajEsteOpravnenia is raised only around resetting the case's ZakazanySave
            ' and lowered again just after.
            EditUnitOfWork.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = True
            EditUloha.Pripad.ZakazanySave = False
            If EditUloha?.Pripad.ZakazanySave = True Then ' nema prava na opravu
            End If
        End If
        EditUnitOfWork.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = False
        ' In EditMod 1 the case-state lookup is disabled when the user's access to
        ' "NosiceStavPripadu" is invisible.
        If EditMod = 1 Then
            If AplikaciaData.AktualnyUzivatel.Pristup("NosiceStavPripadu") = ePristup.Neviditelny Then
                BLookUpPripadStav.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' With AldeRix, a task opened for editing under a case the user may not see is downgraded
    ''' to view-only, unless the user ignores permissions.
    ''' </summary>
    Public Overrides Sub NastavOpravneniaOpravaNovy()
        ' The base settings are applied first, so the AldeRix rule below can override the
        ' resulting mode.
        MyBase.NastavOpravneniaOpravaNovy()
        If AplikaciaData.SpolocneAppData.AldeRix Then

            If ParentObject IsNot Nothing AndAlso TypeOf ParentObject Is tPripad Then
                If CType(ParentObject, tPripad).TypPristupu = eTypPristupuZodpovedny.Neviditelny And EditUnitOfWork.AplikaciaData.AktualnyUzivatel.IgnorovatOpravnenie <> 1 Then
                    ' Only Edit mode is downgraded. Other modes, such as a new record, keep their
                    ' mode.
                    If EditMod = EditMod.Edit Then
                        EditMod = EditMod.ZobrazenieData
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Plain file paths and FileGroupDescriptor payloads are accepted as copies and remembered in
    ''' AktualnyDrop for DragDrop. Anything else is refused and AktualnyDrop is reset.
    ''' </summary>
    Private Sub uPanelGrid_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.File
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.OutlookMail
        Else
            e.Effect = DragDropEffects.None
            AktualnyDrop = DropType.None
        End If

    End Sub


    ''' <summary>
    ''' Acts on the kind remembered by DragEnter. OnlyImages does nothing, mail payloads are handed
    ''' to Prilohy.AddOutlookItems, and dropped files become attachments. The state is reset and the
    ''' count redrawn in every case.
    ''' </summary>
    Private Sub GridControl_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If AktualnyDrop = DropType.OnlyImages Then
        ElseIf AktualnyDrop = DropType.OutlookMail Then
            EditObjectUloha.Prilohy.AddOutlookItems(EditUnitOfWork, AplikaciaData, EditObjectUloha)
        ElseIf AktualnyDrop = DropType.File Then
            Dim FilePath() As String = e.Data.GetData(DataFormats.FileDrop), File As String
            For Each File In FilePath
                Dim fF As New IO.FileInfo(File)
                ' A file whose name fails the length check is skipped, and the remaining files are
                ' still processed.
                If PridajPrilohu.OverDlzkuNazvuPrilohy(AplikaciaData, fF.Name, EditObjectUloha) = False Then
                    Continue For
                End If

                ' Each attachment is created in the form's unit of work, so it is saved together
                ' with the task.
                Dim FilePriloha As New tPriloha(EditUnitOfWork)
                PridajPrilohu.NaplnPrilohuZoSuboru(File, "", fF.CreationTime, False, FilePriloha, fF, AplikaciaData, False, False)

                EditObjectUloha.Prilohy.Add(FilePriloha)
            Next
        End If
        AktualnyDrop = DropType.None
        ZobrazPocetPriloh()
    End Sub
    ''' <summary>
    ''' Only a case created new from the lookup is prefilled from the task. Users, organization,
    ''' branch and device are fetched by Oid through the case's own unit of work, so the references
    ''' belong to the session that saves the case.
    ''' </summary>
    Private Sub BSearchLookUpEditPripad_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BSearchLookUpEditPripad.BeforeEditFormShowDialog
        If EditForm.EditMod = EditMod.Novy Then
            Dim pomPripad As tPripad = EditForm.EditObject
            pomPripad.Datum = EditObjectUloha.DatumVytvorenia
            pomPripad.Termin = EditObjectUloha.Termin
            pomPripad.Popis = EditObjectUloha.Zadanie
            pomPripad.Vytvoril = CType(pomPripad.Uow, UnitOfWorkSun).GetObjectByOid(Of tUzivatel)(EditObjectUloha.Zadal)
            pomPripad.Zodpovedny = CType(pomPripad.Uow, UnitOfWorkSun).GetObjectByOid(Of tUzivatel)(EditObjectUloha.Zodpovedny)
            pomPripad.DalsiZodpovedni = EditObjectUloha.DalsiZodpovedni
            pomPripad.Sleduje = EditObjectUloha.Sleduje
            pomPripad.Organizacia = CType(pomPripad.Uow, UnitOfWorkSun).GetObjectByOid(Of tOrganizacia)(EditObjectUloha.Organizacia)
            pomPripad.Prevadzka = CType(pomPripad.Uow, UnitOfWorkSun).GetObjectByOid(Of tPrevadzka)(EditObjectUloha.Prevadzka)
            pomPripad.Zariadenie = CType(pomPripad.Uow, UnitOfWorkSun).GetObjectByOid(Of tZariadenie)(EditObjectUloha.Zariadenie)
        End If
    End Sub



    Private Sub BarButtonItemVytvoritObjednavku_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVytvoritObjednavku.ItemClick
        ' An order needs a stored task and an organization on it. Option 28 of the Fenrevel bridge
        ' then receives this form as the calling object.
        If EditObject.NovyZaznam = True And SaveStatus = eSaveStatus.NieJe Then
            Info.Vystraha(My.Resources.Pro_EditUlohaN_UlohaMusiBytNajprvUlozena)
            Exit Sub
        End If

        If EditUloha.Organizacia Is Nothing Then
            Info.Vystraha(My.Resources.Pro_EditUlohaN_PreVytvorenieObjednavkyMusiBytNaUloheZadanaOrganizacia)
            Exit Sub
        End If

        Dim pomParams As New MostikParams

        pomParams.VolaciObjekt = Me

        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(AplikaciaWin, 28, pomParams)

    End Sub

    Private Sub BarButtonItemKopia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKopia.ItemClick

        ' A copy is refused for a new task that has not been saved yet.
        If EditMod = EditMod.Novy AndAlso SaveStatus = eSaveStatus.NieJe Then
            Info.Vystraha(My.Resources.Pro_EditUlohaN_PreVytvorenieKopieMusiBytUlohaUlozena)
            Exit Sub
        End If
        Dim pomEDP As EditDetailParametre
        ' The copy window runs in Kopia mode with the current object as parent and shares this
        ' form's unit of work.
        pomEDP = EDP
        pomEDP.EditMod = EditMod.Kopia
        pomEDP.ParentObject = EditObject
        pomEDP.UseMyUow = True
        pomEDP.Uow = EditUnitOfWork
        Dim pom As New EditUlohaN(pomEDP)
        pom.ShowDialogSun(Me)
    End Sub

    Private Sub EditUlohaN_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Closing the form clears OtvorenaAkoNedokoncena on the task.
        EditUloha.OtvorenaAkoNedokoncena = False
    End Sub

    Private Sub ObnovKalendar()
        ' Thin wrapper over RefreshKalendarData.
        RefreshKalendarData()

    End Sub
End Class
