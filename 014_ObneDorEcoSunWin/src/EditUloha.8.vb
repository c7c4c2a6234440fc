' Handles the task edit form's links to related records and its secondary commands. A case
' (tPripad) can be created, unlinked, picked from a grid or opened, and NastavPripad then switches
' the case fields against the task-level organization fields. Other handlers open the parent task,
' shared task or mail record, set up approval buttons, send or close tickets, show history and
' attachments, and copy lookup and time edits back to the task. Most handlers share EditUloha and
' EditUnitOfWork, and they call BindingContext(EditCollection).EndCurrentEdit() after a change so
' bound controls and the object stay in step. Option Compare Text makes "=" string comparisons
' case-insensitive, which affects the login check in SchovavanieSchvalovacichTlacidiel.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditUloha
	Inherits EditUlohaBase

#Region "Pripady"
	''' <summary>
	''' One button does two jobs. Without a case, it creates a tPripad in the task's own unit of
	''' work, copies Organizacia, Prevadzka, Zariadenie and Zodpovedny from the task, and links it.
	''' With a case, it asks for confirmation and then unlinks the case.
	''' </summary>
	Private Sub BSimpleButtonNovyPripad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonNovyPripad.Click

		If Me.EditUloha.Pripad Is Nothing Then
			Dim pripad As New tPripad(Me.EditUloha.Uow)
			pripad.Organizacia = Me.EditUloha.Organizacia
			pripad.Prevadzka = Me.EditUloha.Prevadzka
			pripad.Zariadenie = Me.EditUloha.Zariadenie
			pripad.Zodpovedny = Me.EditUloha.Zodpovedny
			Me.EditUloha.Pripad = pripad
			NastavPripad(True)
		Else
			If Not Info.Yn(My.Resources.Naozaj_chcete_odpojiť_úlohu_od) Then Exit Sub
			Dim pripad As tPripad = Me.EditUloha.Pripad
			Me.EditUloha.Pripad = Nothing
			' Only a case that was created in this unit of work and never stored is deleted. A
			' case loaded from the database is just unlinked and stays intact.
			If Me.EditUloha.Uow.IsNewObject(pripad) Then
				pripad.Delete()
			End If
			' The type combo is not cleared by the binding, so it is reset here before the fields
			' are disabled.
			Me.ImageComboBoxEditPripadTyp.EditValue = Nothing
			NastavPripad(False)
		End If
		Me.BindingContext(EditCollection).EndCurrentEdit()
	End Sub


	''' <summary>
	''' Opens frmVyberZGridu over tPripad in selection mode with the form's unit of work.
	''' </summary>
	Private Sub BSimpleButtonVyberPripad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonVyberPripad.Click

		Dim Pripad As tPripad = Nothing
		Dim fu As bXtraForm

		Dim arambyv() As Object
		Dim filtpom As DevExpress.Data.Filtering.CriteriaOperator = Nothing
		Dim fv As New Fw.Win.GridFormParametre
		fv.RezimFormu = eFormRezim.Vyberovy
		arambyv = {AplikaciaWin, fv}

		fu = New frmVyberZGridu(GetType(tPripad), EditUnitOfWork, AplikaciaWin, filtpom, Me.oPomocnyObjekt, 0D)
		Select Case fu.ShowDialog()
			Case Windows.Forms.DialogResult.OK

				' The chosen row is fetched again by Oid through EditUnitOfWork, so the case
				' linked to the task comes from the form's own unit of work and not from the
				' grid's copy.
				Pripad = EditUnitOfWork.GetObjectByKey(GetType(tPripad), DirectCast(fu, Fw.Win.frmVyberZGridu).GridPanel.VybranyObject.Oid)

				If Not Pripad Is Nothing Then

					Me.EditUloha.Pripad = Pripad
					Me.BindingContext(EditCollection).EndCurrentEdit()
					NastavPripad(True)
				End If

			Case Windows.Forms.DialogResult.Cancel
		End Select
		' This runs after both OK and Cancel, so the dialog's selection is cleared before the form
		' is disposed.
		DirectCast(fu, Fw.Win.frmVyberZGridu).GridPanel.VybranyObject = Nothing
		fu.Dispose()
		Me.BindingContext(EditCollection).EndCurrentEdit()

	End Sub

	''' <summary>
	''' Edits the linked case in EditProjekt with Commit = False and the same unit of work, so
	''' changes stay pending and are saved together with the task. Pripad must not be Nothing;
	''' NastavButtonNovyPripad enables this button only while a case is linked.
	''' </summary>
	Private Sub BSimpleButtonOtvorPripad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonOtvorPripad.Click


		Dim ep As New Fw.Win.EditDetailParametre
		ep.EditMod = Fw.Win.EditMod.Edit
		ep.EditObjectType = GetType(tPripad)
		ep.EditObject = Me.EditUloha.Pripad
		ep.Commit = False
		ep.AplikaciaWin = AplikaciaWin
		ep.PomocnyObjekt = Me.oPomocnyObjekt
		ep.Uow = Me.EditUnitOfWork

		Dim frm As New EditProjekt(ep)
		frm.ShowDialog()
		' The dialog may have changed the case type, so the combo is refilled from the "Typ"
		' member.
		Me.ImageComboBoxEditPripadTyp.EditValue = Me.EditUloha.Pripad.GetMemberValue("Typ")
		BindingContext(EditCollection).EndCurrentEdit()
	End Sub

	''' <summary>
	''' Turns the case fields on when JePripad is True and turns the task-level organization,
	''' prevadzka and zariadenie lookups off, and the reverse when it is False. It then refreshes
	''' group visibility, button text, case categories and type, the participant source and the
	''' approval panel, in that order.
	''' </summary>
	Private Sub NastavPripad(ByVal JePripad As Boolean)

		Me.BTextEditPripadCislo.Enabled = JePripad
		Me.BTextEditPripadPopis.Enabled = JePripad
		Me.BCalcEditPripadPercenta.Enabled = JePripad
		Me.BCalcEditVynosy.Enabled = JePripad
		Me.BDateEditPripadTermin.Enabled = JePripad
		Me.BLookUpPripadZodpovedny.Enabled = JePripad
		Me.BLookUpPripadKategoria.Enabled = JePripad
		Me.BLookUpPripadPodkategoria.Enabled = JePripad
		' Both this checkbox and BSimpleButtonDalsiKrok need a linked case and a completed task.
		' For example, JePripad True with Dokoncene False leaves both disabled.
		Me.BCheckPripadDokonceny.Enabled = JePripad And EditUloha.Dokoncene
		Me.BLookUpPripadStav.Enabled = JePripad
		Me.ImageComboBoxEditPripadTyp.Enabled = JePripad
		Me.BGridLookUpEditOrganizaciaPripad.Enabled = JePripad
		Me.BLookUpEditPrevadzkaPripad.Enabled = JePripad
		Me.BLookUpEditZariadeniePripad.Enabled = JePripad

		Me.BGridLookUpEditOrganizacia.Enabled = Not JePripad
		Me.BLookUpEditPrevadzka.Enabled = Not JePripad
		Me.BLookUpEditZariadenie.Enabled = Not JePripad

		Me.BSimpleButtonDalsiKrok.Enabled = JePripad And EditUloha.Dokoncene
		Me.BPictureEdit1.Enabled = JePripad

		NastavViditelnostGrup(JePripad)
		NastavButtonNovyPripad(JePripad)
		NastavBindingyPodlaPripadu(JePripad)
		NastavTypPripadu()

		' Only with the Cyreza flag set are participants limited to the case's related
		' organizations. Without a case the data source is left as it was.
		If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Cyreza Then
			If Not Me.EditUloha.Pripad Is Nothing Then
				Me.BLookUpEditUcastnik.Properties.DataSource = Me.EditUloha.Pripad.SuvisiaceOrganizacie
			End If
		End If

		NastavSchvalovaciPanel()

	End Sub

	''' <summary>
	''' Sets all three groups to Always whatever value JePripad has.
	''' </summary>
	Private Sub NastavViditelnostGrup(ByVal JePripad As Boolean)

		GroupPripadStav.Visibility = LayoutVisibility.Always
		GroupPripadPolia.Visibility = LayoutVisibility.Always
		GroupPriradeniaUlohy.Visibility = LayoutVisibility.Always

	End Sub

	''' <summary>
	''' Reloads the case categories first, then writes the case's Typ into the type combo, or clears
	''' the combo when no case is linked. The ako argument is not read.
	''' </summary>
	Private Sub NastavBindingyPodlaPripadu(ByVal ako As Boolean)


		NastavKategoriePripadu()
		If Me.EditUloha.Pripad Is Nothing Then
			Me.ImageComboBoxEditPripadTyp.EditValue = Nothing
		Else
			Me.ImageComboBoxEditPripadTyp.EditValue = Me.EditUloha.Pripad.GetMemberValue("Typ")
		End If

	End Sub


	''' <summary>
	''' Sets the shared button's label and image to match its current role. The open button is
	''' enabled only while a case is linked, which BSimpleButtonOtvorPripad_Click depends on.
	''' </summary>
	Private Sub NastavButtonNovyPripad(ByVal JePripad As Boolean)

		If JePripad Then
			Me.BSimpleButtonNovyPripad.Text = My.Resources.Odpojiť
			Me.BSimpleButtonNovyPripad.Image = My.Resources.MenuBar_Unlink
			Me.BSimpleButtonOtvorPripad.Enabled = True
		Else
			Me.BSimpleButtonNovyPripad.Text = My.Resources.Nový
			Me.BSimpleButtonNovyPripad.Image = My.Resources.Action_New
			Me.BSimpleButtonOtvorPripad.Enabled = False
		End If

	End Sub

#End Region

#Region "SendMessage Button"
	''' <summary>
	''' ForceInitialize makes the bar's links exist before the insert. The button goes in at index
	''' 3, so ItemLinks(3) is that new link, and setting BeginGroup puts a separator before it.
	''' </summary>
	Public Sub PridajSendMessageButton()
		Me.BarManagerEdit.ForceInitialize()
		Me.barButtonSendMessage.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
		Link = Me.BarHlavny.ItemLinks.Insert(3, Me.barButtonSendMessage)
		Link.UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Standard
		Me.BarHlavny.ItemLinks(3).BeginGroup = True
	End Sub


	Private Sub barButtonSendMessage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonSendMessage.ItemClick
		Dim uloha As tUloha = Me.EditUloha
		Dim bolsplneny As Boolean = False

		' A task whose Oid is still Guid.Empty gets a notice instead of the message panel.
		If Guid.Empty.Equals(Me.EditUloha.Oid) Then
			Info.Oznam(My.Resources.Správu_môžete_poslať_až_po_ulo0)
		Else
			uPanelGridProjektUloha.ZobrazSpravy(bolsplneny, Nothing, uloha, AplikaciaWin, 0)

		End If
	End Sub

#End Region

#Region "Nadriadny Subordinary..."

	''' <summary>
	''' Opens the parent task in its own EditUloha window in Edit mode. Nothing happens when there
	''' is no parent task.
	''' </summary>
	Private Sub BLinkLabelNadUloha_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelNadUloha.LinkClicked
		Dim u As tUloha = DirectCast(Me.EditObject, tUloha).NadUloha

		If Not u Is Nothing Then
			Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(u, GetType(EditUloha), AplikaciaWin, Me.oPomocnyObjekt, Fw.Win.EditMod.Edit)

		End If

	End Sub

	''' <summary>
	''' Picks a key object: in Insert mode the parent task first, then the case; in other modes the
	''' task itself. The tree dialog opens only if one of these was found.
	''' </summary>
	Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

		Dim uloha As tUloha = DirectCast(Me.EditObject, tUloha)
		Dim keystring As XPObjectObneDor = Nothing

		If Me.EditMod = Fw.Win.EditMod.Insert Then
			If Not uloha.NadUloha Is Nothing Then
				keystring = uloha.NadUloha
			ElseIf Not uloha.Pripad Is Nothing Then
				keystring = uloha.Pripad
			End If

		Else
			keystring = uloha
		End If
		If Not keystring Is Nothing Then
			Dim frmTree As New GridOrganizaciaTree(AplikaciaWin, uloha, ParentPanel, True)
			frmTree.ShowDialog()
		End If

	End Sub


	Private Sub LayoutControlGroup3_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Not uzShowTree Then uzShowTree = True
	End Sub

	''' <summary>
	''' In Insert mode this always returns True. Otherwise it stores PrvaNedokocenaUloha for the
	''' link label and returns False with the task's lText shown when JeProblem is set. When there
	''' is no problem it clears the label and returns True.
	''' </summary>
	Private Function OverDokoncenieUlohy(ByVal Podulohy As Boolean) As Boolean
		If Me.EditMod <> Fw.Win.EditMod.Insert Then
			Me.PrvaNedokocenaUloha = Me.EditUloha.PrvaNedokocenaUloha

			If Me.EditUloha.JeProblem Then
				Me.BLabelControlNedokonceneUlohy.Text = Me.EditUloha.lText
				Return False
			Else
				Me.BLabelControlNedokonceneUlohy.Text = String.Empty
				Return True
			End If
		Else
			Return True
		End If

	End Function

	''' <summary>
	''' Opens the first unfinished task and then reloads this task from the store. The completion
	''' checkbox is inverted twice, so its value ends where it started, but its change events fire
	''' and dependent checks run again.
	''' </summary>
	Private Sub BLabelControlNedokonceneUlohy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLabelControlNedokonceneUlohy.LinkClicked

		If Not Me.PrvaNedokocenaUloha Is Nothing Then
			AplikaciaWin.MainForm.SpustEditOknoEditObj(Me.PrvaNedokocenaUloha, Nothing, AplikaciaWin, Nothing, Fw.Win.EditMod.Edit)
			Me.EditUnitOfWork.Reload(Me.EditUloha)
			Me.BCheckDokoncena.EditValue = Not Me.BCheckDokoncena.EditValue
			Me.BCheckDokoncena.EditValue = Not Me.BCheckDokoncena.EditValue
		End If
	End Sub

#End Region

#Region "Schvalovanie"

#End Region

	''' <summary>
	''' Opens the shared task in Edit mode, if one is set.
	''' </summary>
	Private Sub BLinkLabelSpolocna_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelSpolocna.LinkClicked
		Dim u As tUloha = DirectCast(Me.EditObject, tUloha).SpolocnaUloha

		If Not u Is Nothing Then
			Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(u, GetType(EditUloha), AplikaciaWin, Me.oPomocnyObjekt, Fw.Win.EditMod.Edit)

		End If

	End Sub

	Private Sub BCheckPripadDokonceny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckPripadDokonceny.CheckedChanged
		Dim oBCheck As bCheckEdit = sender
		' Checking the case as complete sets its percentage to 100. Unchecking it leaves the
		' percentage unchanged.
		If oBCheck.Checked = True Then
			BCalcEditPripadPercenta.EditValue = 100
		End If
	End Sub

	''' <summary>
	''' Runs only for a task in a recurrence group (OpakovanaUlohaSkupina not Guid.Empty) and only
	''' after the user confirms.
	''' </summary>
	Private Sub BSimpleButtonOpakovanaUlohaOdpojit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonOpakovanaUlohaOdpojit.Click

		Dim skupina As Guid = Me.EditUloha.OpakovanaUlohaSkupina
		If skupina.Equals(Guid.Empty) Then
			Exit Sub
		End If
		If Not Info.Yn(My.Resources.Odpojiť_úlohu_zo_skupiny_opako) Then
			Exit Sub
		End If

		' Assigning Nothing to a Guid stores Guid.Empty. Together with the Odpojena flag and the
		' cleared Opakovanie rule, this takes the task out of the group.
		Me.EditUloha.OpakovanaUlohaSkupina = Nothing
		Me.EditUloha.OpakovanaUlohaOdpojena = True
		Me.EditUloha.Opakovanie = String.Empty


	End Sub

	Private Sub BTimeSpanEditTrvanie_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTimeSpanEditTrvanie.EditValueChanged
		If Not Fw.Base.Systemove.IsDesignMode Then

			' Commits each duration change to the bound object at once, but not while the form is
			' open in the designer.
			Me.BindingContext(EditCollection).EndCurrentEdit()
		End If
	End Sub

	Private Sub BCalcEditTrvanie_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCalcEditTrvanie.EditValueChanged

	End Sub

	Private Sub BCalcEditTrvanie_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCalcEditTrvanie.Validated
		' A calculator value is copied into the time-span editor as hours only when it has a
		' value, so clearing the calculator leaves the duration as it was.
		If DataSpolFun.MaHodnotu(sender.editvalue) Then
			Me.BTimeSpanEditTrvanie.EditValueHours = sender.editvalue
		End If

	End Sub

	Private Sub DropDownButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownButtonTrovy0.Click

		' Passes the fixed code 22. Afterwards the form's maUkonPravo flag is refreshed from the
		' task, because the call may have changed it.
		EditVycisleniePravo.SpracovanieSpisu(22, Me.EditObject, Me.EditMod, Me.AplikaciaWin)

		Me.maUkonPravo = Me.EditUloha.maUkonPravo

	End Sub

	Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

		' The code comes from the clicked item's Tag. CInt throws if the Tag is missing or cannot
		' be converted.
		EditVycisleniePravo.SpracovanieSpisu(CInt(e.Item.Tag), Me.EditObject, Me.EditMod, Me.AplikaciaWin)

		Me.maUkonPravo = Me.EditUloha.maUkonPravo
	End Sub

#Region "bSplitterUlohaZariadenie"

#End Region

	''' <summary>
	''' Opens the task's linked Posta record in EditPosta, if there is one.
	''' </summary>
	Private Sub BLinkLabelPosta_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelPosta.LinkClicked
		Dim p As tPosta = DirectCast(Me.EditObject, tUloha).Posta

		If Not p Is Nothing Then
			Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(p, GetType(EditPosta), AplikaciaWin, Me.oPomocnyObjekt, Fw.Win.EditMod.Edit)

		End If

	End Sub

#Region "SchvalovanieUlohy"
	''' <summary>
	''' Disables all five approval buttons but leaves them visible.
	''' </summary>
	Private Sub SchovajVsetkySchvalovacieTlacidla()

		UPanelSchvalovanieTlacidla1.BSimpleButtonSchvalit.Enabled = False
		UPanelSchvalovanieTlacidla1.BSimpleButtonSchvalitAPosunut.Enabled = False
		UPanelSchvalovanieTlacidla1.BSimpleButtonPosunutASchvalit.Enabled = False
		UPanelSchvalovanieTlacidla1.BSimpleButtonPresunut.Enabled = False
		UPanelSchvalovanieTlacidla1.BSimpleButtonOdmietnut.Enabled = False

	End Sub
	''' <summary>
	''' Approval buttons are enabled only when every check passes: a current user exists, a
	''' responsible person is selected, that person's LoginMeno matches the current user's (ignoring
	''' case), and the user's "PovolitSchvalovanie" access is not Ziadny. The first check that fails
	''' disables all five buttons and exits.
	''' </summary>
	Private Sub SchovavanieSchvalovacichTlacidiel()
		Dim zod As tUzivatel = Nothing

		If AplikaciaData.AktualnyUzivatel Is Nothing Then
			SchovajVsetkySchvalovacieTlacidla()
			Exit Sub
		End If
		If Not DataSpolFun.MaHodnotu(Me.BLookUpEditZodpovedny.EditValue) Then
			SchovajVsetkySchvalovacieTlacidla()
			Exit Sub
		Else
			zod = Me.BLookUpEditZodpovedny.EditValue
		End If

		If Not zod.LoginMeno = AplikaciaData.AktualnyUzivatel.LoginMeno Then
			SchovajVsetkySchvalovacieTlacidla()
			Exit Sub
		End If

		If AplikaciaData.AktualnyUzivatel.Pristup("PovolitSchvalovanie") = ePristup.Ziadny Then
			SchovajVsetkySchvalovacieTlacidla()
			Exit Sub
		End If


		' Nepotrebne, Na_preposlanie, Presunuté and Schválené disable all the buttons.
		' Na_schválenie and any state not listed here enable all five.
		Select Case Me.EditUloha.SchvalovanieStav
			Case EnumStavSchvalovania.Nepotrebne
				SchovajVsetkySchvalovacieTlacidla()

			Case EnumStavSchvalovania.Na_preposlanie
				SchovajVsetkySchvalovacieTlacidla()
			Case EnumStavSchvalovania.Presunuté
				SchovajVsetkySchvalovacieTlacidla()
			Case EnumStavSchvalovania.Schválené
				SchovajVsetkySchvalovacieTlacidla()

			Case EnumStavSchvalovania.Na_schválenie

				UPanelSchvalovanieTlacidla1.BSimpleButtonSchvalit.Enabled = True
				UPanelSchvalovanieTlacidla1.BSimpleButtonSchvalitAPosunut.Enabled = True
				UPanelSchvalovanieTlacidla1.BSimpleButtonPosunutASchvalit.Enabled = True
				UPanelSchvalovanieTlacidla1.BSimpleButtonPresunut.Enabled = True
				UPanelSchvalovanieTlacidla1.BSimpleButtonOdmietnut.Enabled = True


			Case Else
				UPanelSchvalovanieTlacidla1.BSimpleButtonSchvalit.Enabled = True
				UPanelSchvalovanieTlacidla1.BSimpleButtonSchvalitAPosunut.Enabled = True
				UPanelSchvalovanieTlacidla1.BSimpleButtonPosunutASchvalit.Enabled = True
				UPanelSchvalovanieTlacidla1.BSimpleButtonPresunut.Enabled = True
				UPanelSchvalovanieTlacidla1.BSimpleButtonOdmietnut.Enabled = True

		End Select

	End Sub

#End Region

#Region "SendMessage pre MobileAppo..."
	Private Sub BPictureEditZadanie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPictureEditZadanie.Click

		' The Zadanie picture sends with True and the Aktivita picture with False.
		PosliMobilnuNotifikaciuPriUlohe(True)

	End Sub

	Private Sub BPictureEditAktivita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPictureEditAktivita.Click

		PosliMobilnuNotifikaciuPriUlohe(False)

	End Sub

	Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub TokenEdit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

#End Region

	Private Sub BarButtonItemTicketZodp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTicketZodp.ItemClick
		' The activity is set to "Ticket" and the task is saved before the responsible person is
		' checked. A missing responsible person therefore blocks only the message, not the save.
		Me.EditUloha.Aktivita = DatoveFunkcieEcoSun.GetTypAktivityByNazov("Ticket", CType(Me.EditUnitOfWork, UnitOfWorkEcoSun), True)
		Save(SavedType.Save)

		If Me.EditUloha.Zodpovedny Is Nothing Then
			Info.Zakaz(My.Resources.Zodpovedný_nie_je_zadaný)
			Exit Sub
		Else
			TicketModule.PosliSpravuTicketZodpovedny(Me.EditUloha)
		End If
	End Sub

	Private Sub BarButtonItemTicketKon_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTicketKon.ItemClick

		' After confirmation, a task not yet checked as complete is checked, given the Ticket
		' activity if it has none, and marked Dokoncene together with its case. It is then saved.
		If Not Info.Yn(My.Resources.Naozaj_chcete_ukončiť_ticket) Then Exit Sub

		If Not Me.BCheckDokoncena.Checked Then
			Me.BCheckDokoncena.Checked = True
			If Me.EditUloha.Aktivita Is Nothing Then
				Me.EditUloha.Aktivita = DatoveFunkcieEcoSun.GetTypAktivityByNazov("Ticket", CType(Me.EditUnitOfWork, UnitOfWorkEcoSun), True)
			End If
			If Me.EditUloha.Pripad IsNot Nothing Then
				Me.EditUloha.Pripad.Dokoncene = True
			End If
			Me.EditUloha.Dokoncene = True
		End If


		Save(SavedType.Save)

		' The end message is sent and the form closed only if the task is still Dokoncene after
		' the save.
		If Not Me.EditUloha.Dokoncene Then
			Info.Zakaz(My.Resources.Úloha_nie_je_dokončená)
			Exit Sub
		Else
			TicketModule.PosliSpravuTicketKoniec(Me.EditUloha)

			Close()
		End If

	End Sub

	''' <summary>
	''' Sets up the participants panel on its first show, bound to the task's Ucastnici property.
	''' The ParentObject check stops it from being set up twice.
	''' </summary>
	Private Sub UPanelListViewUcastnici1_Shown() Handles UPanelListViewUcastnici1.Shown
		If Not Fw.Base.Systemove.IsDesignMode Then
			If Me.UPanelListViewUcastnici1.ParentObject Is Nothing Then
				Me.UPanelListViewUcastnici1.InitAsParent(Me.EditObject, EcoSun.Data.tUloha.Fields.Ucastnici.PropertyName, Nothing, Me.AplikaciaWin)
			End If
		End If
	End Sub

	''' <summary>
	''' Sets up the contacts token panel the first time its layout item is shown, and only once.
	''' </summary>
	Private Sub LayoutControlItem73_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LayoutControlItemKontakty.Shown
		If Not Fw.Base.Systemove.IsDesignMode Then
			If Me.UPanelTokenKC1.pomParentObject Is Nothing Then
				Me.UPanelTokenKC1.InitAsParent(Me.EditObject, Me.AplikaciaWin, False)
			End If
		End If

	End Sub

	Private Sub BSimpleButtonHistoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonHistoria.Click
		ShowHistoria()
	End Sub


	Private Sub BSimpleButtonPrilohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPrilohy.Click
		ShowPrilohy()
	End Sub

	Private Sub BarButtonPrilohy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrilohy.ItemClick
		ShowPrilohy()
	End Sub

	Private Sub BarButtonHistoria_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonHistoria.ItemClick
		ShowHistoria()
	End Sub

	Private Sub ShowHistoria()
		' Validation runs before the history grid opens as a modal dialog with this task as its
		' parent in SubPriloha mode.
		OvalidujRozpisaneVeci()

		Dim fp As New GridFormParametre
		fp.ParentObject = Me.EditUloha
		fp.PanelRezim = ePanelRezim.SubPriloha
		Dim f As New GridHistoriaUloha(AplikaciaWin, fp)
		f.UPanelGridUloha1.PridajCloseButton()
		f.ShowDialog()

	End Sub
	Private Sub ShowPrilohy()
		' Validation also runs before the modal attachments grid for this task opens.
		OvalidujRozpisaneVeci()

		Dim gridPrilohy As GridDokument = SpolFunES.DajGridPrilohy(Me.EditUloha, AplikaciaWin, Nothing)
		gridPrilohy.ShowDialog()

	End Sub

	Private Sub BLookUpEditZodpovedny_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditZodpovedny.EditValueChanged

		' Does nothing until the form has loaded. The responsible person is written only when the
		' task is the first item in EditCollection. Any change after load sets Precitane to False,
		' even when the lookup is cleared.
		If bolLoad Then
			If DataSpolFun.MaHodnotu(Me.BLookUpEditZodpovedny.EditValue) Then
				If Me.EditCollection(0) Is Me.EditUloha Then
					Me.EditUloha.Zodpovedny = Me.BLookUpEditZodpovedny.EditValue
				End If
			End If
			Me.EditUloha.Precitane = False
		End If
	End Sub



	Private Sub BTimeEditKoniec_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTimeEditKoniec.EnabledChanged
		' Each time the end-time editor becomes enabled after load, it is refilled with EndTime.
		' The start-time handler below does the same with StartTime.
		If bolLoad Then
			If Me.BTimeEditKoniec.Enabled Then
				Me.BTimeEditKoniec.EditValue = Me.EndTime
			End If
		End If
	End Sub

	Private Sub BTimeEditZaciatok_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTimeEditZaciatok.EnabledChanged
		If bolLoad Then
			If Me.BTimeEditZaciatok.Enabled Then
				Me.BTimeEditZaciatok.EditValue = Me.StartTime
			End If
		End If
	End Sub

	Private Sub BLookUpVykonal_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpVykonal.EditValueChanged

	End Sub

#Region "HistoriaStlpce"


#End Region

End Class
