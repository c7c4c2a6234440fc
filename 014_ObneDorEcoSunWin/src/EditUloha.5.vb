Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Diagram.Core
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports System.IO
Partial Public Class EditUloha
	Inherits EditUlohaBase

	Private Sub InitSchvalovanie()
		' The approval group is shown only when the module is visible and the case is of type
		' Likvidacia. In every other case it is hidden.
		If AplikaciaData.DajViditelnost("CrmModulySchvalovanie") AndAlso EditUloha.Pripad IsNot Nothing Then
			If EditUloha.Pripad.Typ = eTypPripadu.Likvidacia Then
				LayoutControlGroupSchvalovanie.Visibility = LayoutVisibility.Always
				uPanelLikvidacia = New PanelLikvidacia
				CreateLayoutItem("uPanelLikvidacia", uPanelLikvidacia)

				Dim uloha As tPrilohaBase = Nothing
				If EditUloha.Pripad.Prilohy IsNot Nothing AndAlso EditUloha.Pripad.Prilohy.count > 0 Then
					' Only the first attachment whose Pripona equals ".pdf" is previewed. Other
					' attachments are ignored.
					uloha = CType(EditUloha.Pripad.Prilohy.NajdiObjekt(CriteriaOperator.Parse("Pripona=?", ".pdf")), tPrilohaBase)
				End If
				If uloha IsNot Nothing Then
					' The found attachment must be a tPrilohaNpBase, otherwise the cast throws.
					Dim FS = New FileInfo(CType(uloha, tPrilohaNpBase).NazovSuboru)
					Dim TempDir As String = AplikaciaData.Cesty.TempNewGuid
					' No separator is inserted, so the file name is appended to TempDir exactly as
					' returned.
					Dim TempSubor = TempDir & FS.Name
					Subory.StrToFile(CType(uloha, tPrilohaNpBase).Data, TempSubor, False)

					' A file that fails to load leaves the preview empty and the form still opens.
					Try
						'Ak sa nenačíta únikom. Napr. chýba súbor a pod.
						uPanelLikvidacia.UPanelPdf1.PdfViewer1.DocumentFilePath = TempSubor
					Catch ex As Exception

					End Try
				End If

				If AplikaciaData.SpolocneAppData.SG Then
					uPanelLikvidacia.UPanelGridLikvidacnyList1.InitAsChildEdit(EditUloha.Pripad, "LikvidacneListy", Nothing, AplikaciaWin, True, Nothing, True)
					BindXpoCheckEdit(uPanelLikvidacia.BCheckEditNeuhradzatFakturu, "Pripad.ZadrzaniePlatby")
					BindXpoTextEdit(uPanelLikvidacia.BCalcEditCiastka, "Pripad.Vynosy")
					BindXpoTextEdit(uPanelLikvidacia.BTextEditPoznamkaEU, "Pripad.PoznamkaEU")
					BindXpoTextEdit(uPanelLikvidacia.BTextEditDruhPohybu, "Pripad.DruhPohybu")
					BindXpoTextEdit(uPanelLikvidacia.BTextEditCisloObjednavky, "Pripad.Cislo")

					Dim SchvalovatelString As String = String.Empty
					' Lists login names of the responsible persons on this case's "Schvaľovanie"
					' tasks that ended approved or failed, ordered by LogDatumZmeny ascending.
					Dim MyView As New DevExpress.Xpo.XPView(EditUnitOfWork, GetType(tUloha))
					With MyView
						.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
							New DevExpress.Xpo.ViewProperty("Schvalovatel", DevExpress.Xpo.SortDirection.None, "[Zodpovedny.LoginMeno]", True, True),
							New DevExpress.Xpo.ViewProperty("LogDatumZmeny", DevExpress.Xpo.SortDirection.Ascending, "LogDatumZmeny", False, True)})
						.Criteria = CriteriaOperator.Parse("Pripad = ? AND PlanAktivita.Nazov = ? AND (SchvalovanieStav = ? OR SchvalovanieStav = ?)", EditUloha.Pripad, "Schvaľovanie", EnumStavSchvalovania.Schválené, EnumStavSchvalovania.NeuspesneSchvalovanie)
						For Each Row As DevExpress.Xpo.ViewRecord In MyView
							' Builds "a, b, c". With no rows the label keeps its default text.
							If SchvalovatelString = String.Empty Then
								SchvalovatelString = CType(Row("Schvalovatel"), String)
							Else
								SchvalovatelString += ", " & CType(Row("Schvalovatel"), String)
							End If
						Next
					End With
					If Not String.IsNullOrEmpty(SchvalovatelString) Then
						uPanelLikvidacia.BLabelSchvalovatelia.Text = String.Format(My.Resources.Pro_EditUloha_Schvalil0, SchvalovatelString)
					End If
					' Set only for SG.
					NerobValidaciu = True
				Else
					' Outside SG the panel items that the SG branch binds are hidden.
					uPanelLikvidacia.LayoutControlItem1.Visibility = LayoutVisibility.Never
					uPanelLikvidacia.LayoutControlItem3.Visibility = LayoutVisibility.Never
					uPanelLikvidacia.LayoutControlItem4.Visibility = LayoutVisibility.Never
					uPanelLikvidacia.LayoutControlItem5.Visibility = LayoutVisibility.Never
					uPanelLikvidacia.LayoutControlItem6.Visibility = LayoutVisibility.Never
					uPanelLikvidacia.LayoutControlItem8.Visibility = LayoutVisibility.Never
					uPanelLikvidacia.LayoutControlItem9.Visibility = LayoutVisibility.Never
				End If

			Else
				LayoutControlGroupSchvalovanie.Visibility = LayoutVisibility.Never
			End If
		Else
			LayoutControlGroupSchvalovanie.Visibility = LayoutVisibility.Never
		End If
	End Sub

	Private Sub EditUloha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		If Systemove.IsDesignMode Then Return
		LayoutControlItem27.Text = EcoSun.Data.Konstanty.STR_Zariadenie
		'Robíme tu, aby to nebolo potom, keď sa to nastaví na false, lebo to sa robí aj o nastavení
		With CType(EditObject, tUloha)
			' Captured before LoadInitControls, which ticks BCheckDokoncena when Dokoncit is set.
			' These keep the values the task had when the form opened.
			predDokoncene = .Dokoncene
			predTermin = .Termin
			predZodpovedny = .Zodpovedny
		End With
		'Nastavenie prvkov formulára Tomu sa vyhneme, ak nastane LoadReversed. Neviem prečo.
		LoadInitControls()

		If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Bukna Then
			LayoutControlItemVycislenie.Visibility = LayoutVisibility.Always
		End If

		If AplikaciaData.SpolocneAppData.Ticket Then
			BarButtonItemTicketZodp.Visibility = BarItemVisibility.Always
			BarButtonItemTicketKon.Visibility = BarItemVisibility.Always
		End If

		UpdateForm()
		'Nastavia sa defaulty pre buttonedity
		SkryLayoutItem(BLookUpEditPrevadzka, LayoutControlItem69)
		SkryLayoutItem(BLookUpEditPrevadzkaPripad, LayoutControlItem29)
		SkryLayoutItem(BLookUpEditZariadenie, LayoutControlItem70)
		SkryLayoutItem(BLookUpEditZariadeniePripad, LayoutControlItem27)
		If AplikaciaData.DajViditelnost("CrmModulySchvalovanie") Then
			If ParentObject IsNot Nothing Then
				UPanelSchvalovanieTlacidla1.InitAsPanel(EditObject, ParentObject, GetType(EditUloha), AplikaciaWin, ParentPanel)
			Else
				UPanelSchvalovanieTlacidla1.InitAsPanel(EditObject, EditUloha.Pripad, GetType(EditUloha), AplikaciaWin, ParentPanel)
			End If
			' Must run after LoadInitControls. PovolenaZmenaZadania, which it reads, is set there
			' by DokonceneEnableDisable.
			NastavSchvalovaciPanel()
		Else
			LayoutControlGroupSchvalovanie.Visibility = LayoutVisibility.Never
		End If

		If AplikaciaData.SpolocneAppData.SG Or AplikaciaData.SpolocneAppData.CC Then
			' The tab is selected only when the group is one of its parent's tab pages.
			If LayoutControlGroupSchvalovanie IsNot Nothing AndAlso LayoutControlGroupSchvalovanie.ParentTabbedGroup.Contains(LayoutControlGroupSchvalovanie) Then
				LayoutControlGroupSchvalovanie.ParentTabbedGroup.SelectedTabPage = LayoutControlGroupSchvalovanie
			End If
		End If

		If AplikaciaData.DajViditelnost("CrmModulyVykazyPrac") Or AplikaciaData.DajViditelnost("VtzModulyVykazyPrac") Then
			LayoutControlItemVykazPrac.Visibility = LayoutVisibility.Always
			BLookUpEditXnoVykazPrac.jeViditelny = True
			' Index guards: the buttons are hidden only if the editor has that many.
			If BLookUpEditXnoVykazPrac.Properties.Buttons.Count > 0 Then BLookUpEditXnoVykazPrac.Properties.Buttons(0).Visible = False
			If BLookUpEditXnoVykazPrac.Properties.Buttons.Count > 3 Then BLookUpEditXnoVykazPrac.Properties.Buttons(3).Visible = False
			BLookUpEditXnoVykazPrac.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
			BLabelPracaTrvanie.Visible = True
		Else
			LayoutControlItemVykazPrac.Visibility = LayoutVisibility.Never
			BLookUpEditXnoVykazPrac.jeViditelny = False
			BLabelPracaTrvanie.Visible = False
		End If

		If ZPripomieok Then
			BarButtonPrilohy.Enabled = False
			BSimpleButtonPrilohy.Enabled = False
			BarButtonHistoria.Enabled = False
			BSimpleButtonHistoria.Enabled = False
		End If

		' Both times must have a value, otherwise StartTime and EndTime keep what they had.
		If MaHodnotu(BTimeEditZaciatok?.EditValue) AndAlso MaHodnotu(BTimeEditKoniec?.EditValue) Then
			StartTime = CDate(BTimeEditZaciatok.EditValue)
			EndTime = CDate(BTimeEditKoniec.EditValue)
		End If
		ZmenObrazokNaLokupeNaozaj(BGridLookUpPlanAktivita, EditUloha.PlanAktivita)
		ZmenObrazokNaLokupeNaozaj(BGridLookUpAktivita, EditUloha.Aktivita)
		' Set last, so it marks the end of Load.
		bolLoad = True
	End Sub

	Private Sub NastavSchvalovaciPanel()
		' Defaults first. For a Likvidacia case the block below overrides them.
		UPanelSchvalovanieTlacidla1.Visible = False
		LayoutSchvalovacieTlacidla.Visibility = LayoutVisibility.Never
		GroupAktivita.Visibility = LayoutVisibility.Always
		BCheckZadana.Enabled = True
		NastavVykonanie(True)
		InitZmenaZadania(BCheckZadana.Checked)


		If EditUloha.Pripad IsNot Nothing Then
			If EditUloha.Pripad.Typ = eTypPripadu.Likvidacia Then
				' The "assigned" check box is locked for claim-settlement cases, and execution
				' fields are disabled in favour of the approval buttons.
				BCheckZadana.Enabled = False
				UPanelSchvalovanieTlacidla1.Visible = True
				LayoutSchvalovacieTlacidla.Visibility = LayoutVisibility.Always
				SchovavanieSchvalovacichTlacidiel()
				NastavVykonanie(False)
				'pokiaľ je povolená zmena zadania a je dokončené, tak sa otvorí zadanie na možnú úpravu..
				If PovolenaZmenaZadania And EditUloha.Dokoncene Then
					NastavZadanie(False)
				End If

			End If
		End If
	End Sub

	Private Sub NastavVykonanie(ako As Boolean)
		Dim MozneViditelny As LayoutVisibility = IIf(ako, LayoutVisibility.Always, LayoutVisibility.Never)
		PanelControl1.Enabled = ako    'Komentar, vykonal, zmeneny
		BGridLookUpAktivita.Enabled = ako  ' aktivita
		BDateEditZmenene.Enabled = ako
		BLookUpVykonal.Enabled = ako
		BMemoEditKomentar.Enabled = ako

		LayoutControlPripadObrazok.Visibility = MozneViditelny
		LayoutControlItem15.Visibility = MozneViditelny
		LayoutControlItem64.Visibility = MozneViditelny
		LayoutControlItem63.Visibility = MozneViditelny
		LayoutControlItemVycislenie.Visibility = MozneViditelny
	End Sub

	Private Sub NastavZadanie(ako As Boolean)
		BGridLookUpPlanAktivita.Enabled = ako
		BTextEditZadanie.Enabled = ako
		BMemoEditPopisUlohy.Enabled = ako
		BDateEditTermin.Enabled = ako
		BCheckEditPripomienkaUloha.Enabled = ako
		DurationEditUloha.Enabled = ako
		BLookUpEditZodpovedny.Enabled = ako
		BCheckEditKalendar.Enabled = ako
	End Sub
	Public Sub LoadInitControls()
		'Pokial je to podulohy tak to tu ukazeme
		If EditUloha.NadUloha IsNot Nothing Then
			Dim NadUloha As tUloha = EditUloha.NadUloha
			BCheckZadana.Text = My.Resources.Zadanie_podúlohy_k_úlohe & NadUloha.LogString
		End If

		If Not BindedPodrobnosti Then
			' Lookups are bound once, when any visible one still has no data source.
			If TrebaBind(BGridLookUpEditOrganizacia) Or TrebaBind(BGridLookUpEditOrganizaciaPripad) Or TrebaBind(BLookUpEditZariadeniePripad) Or
				TrebaBind(BGridLookUpEditOrganizacia) Or TrebaBind(BLookUpEditPrevadzka) Or TrebaBind(BLookUpEditZariadenie) Or TrebaBind(BLookUpEditPrevadzkaPripad) Then

				BindLookUpsPodrobnosti(False)
				If EditUloha.Pripad IsNot Nothing Then
					NastavPripad(True)
				End If
			End If
		End If

		NastavenieZaloziek()

		If Kalendar = eKalendar.Kalendar Then
			GroupKalendar.ParentTabbedGroup.SelectedTabPage = GroupKalendar
		End If

		DokonceneEnableDisable()

		'Nastaví pripomienky a trvania..
		InitKalendar()
		If Dokoncit Then
			If AplikaciaData.SpolocneAppData.SG Or AplikaciaData.SpolocneAppData.CC Then
				' For SG and CC the approval tab opens instead of the task tab.
				GroupUloha.ParentTabbedGroup.SelectedTabPage = LayoutControlGroupSchvalovanie
			Else
				GroupUloha.ParentTabbedGroup.SelectedTabPage = GroupUloha
			End If
			BCheckDokoncena.Checked = True
			' Dokoncit works once: it is cleared so a later call does not tick completion again.
			Dokoncit = False
		End If

		NastavViditelnostGrup(EditUloha.Pripad IsNot Nothing)

		If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Bukna Then
			GroupPripad.Text = AplikaciaData.DajTextPravnik(GroupPripad.Text, EcoSun.Data.Konstanty.STR_Spis)
			LayoutControlPripadObrazok.Text = AplikaciaData.DajTextPravnik(LayoutControlPripadObrazok.Text, EcoSun.Data.Konstanty.STR_Spis)
			LayoutControlItem53.Text = AplikaciaData.DajTextPravnik(LayoutControlItem53.Text, EcoSun.Data.Konstanty.STR_Klient)
			LayoutControlItem24.Text = AplikaciaData.DajTextPravnik(LayoutControlItem24.Text, EcoSun.Data.Konstanty.STR_Klient)
		End If

		'Ak sa to robi z kalendara a nova ulohu, tak celý den checkbox nastaví na public
		If Kalendar = eKalendar.Kalendar And EditMod = Fw.Win.EditMod.NewMod Then
			' An all-day appointment is stored as Termin at its start and TerminDo at 23:59:59 of
			' its last day.
			BCheckEditCelodenna.EditValue = SchodzkaHelper.apt.AllDay
			If SchodzkaHelper.apt.AllDay = True Then ' Bez dátumu..
				EditUloha.Termin = SchodzkaHelper.apt.Start
				If SchodzkaHelper.apt.SameDay Then
					EditUloha.TerminDo = New Date(SchodzkaHelper.apt.End.Year, SchodzkaHelper.apt.End.Month, SchodzkaHelper.apt.End.Day, 23, 59, 59)
				Else
					' A multi-day End falls at midnight after the last day, so one day is taken
					' off. For example, an End at 00:00 of day 3 gives TerminDo 23:59:59 of day 2.
					Dim domdieno As New Date(SchodzkaHelper.apt.End.Year, SchodzkaHelper.apt.End.Month, SchodzkaHelper.apt.End.Day, 23, 59, 59)
					domdieno = domdieno.AddDays(-1)
					EditUloha.TerminDo = domdieno
				End If
			End If
		End If
	End Sub

	Public Function TrebaBind(lookup As DevExpress.XtraEditors.LookUpEditBase) As Boolean
		' Both conditions are evaluated. A Nothing lookup throws.
		If lookup.Visible And lookup.Properties.DataSource Is Nothing Then Return True Else Return False
	End Function

	Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
		LayoutUpgradeReset(sender, e)
	End Sub
	Private Sub ChkDokonceneZadane()
		Dim dokoncene As Boolean = EditUloha.Dokoncene
		Dim jeUloha As Boolean = EditUloha.Uloha
		GroupUloha.CaptionImage = My.Resources.BO_Task
		BPictureEditAktivita.Image = My.Resources.Task_Mark_Completed
		If jeUloha And dokoncene Then
			GroupAktivita.Visibility = LayoutVisibility.Always
			GroupZadanieUlohy.Visibility = LayoutVisibility.Always
			BCheckDokoncena.Text = My.Resources.Aktivita_Dokončenie_úlohy
			GroupUloha.Text = My.Resources.Úloha_Aktivita
		ElseIf Not jeUloha And dokoncene Then ''Dokoncit na dokoncenu ulohu
			GroupAktivita.Visibility = LayoutVisibility.Always

			GroupZadanieUlohy.Visibility = LayoutVisibility.Never
			BCheckDokoncena.Text = My.Resources.Aktivita
			GroupUloha.Text = My.Resources.Aktivita
			GroupUloha.CaptionImage = My.Resources.document_text_ok
			BPictureEditAktivita.Image = My.Resources.document_text_ok
		ElseIf jeUloha And Not dokoncene Then ''Nedokončenu úlohu
			GroupAktivita.Visibility = LayoutVisibility.Always
			GroupZadanieUlohy.Visibility = LayoutVisibility.Always
			BCheckDokoncena.Text = My.Resources.Aktivita_Dokončenie_úlohy
			GroupUloha.Text = My.Resources.Úloha_Aktivita
		ElseIf Not jeUloha And Not dokoncene Then 'Aktivita nedokončená
			GroupAktivita.Visibility = LayoutVisibility.Always
			GroupZadanieUlohy.Visibility = LayoutVisibility.Always

			BCheckDokoncena.Text = My.Resources.Aktivita_Dokončenie_úlohy
			GroupUloha.Text = My.Resources.Úloha_Aktivita
		End If

		' The next step is offered only once the task is done.
		BSimpleButtonDalsiKrok.Enabled = EditUloha.Dokoncene

		' Closing the case needs both a finished task and a case.
		BCheckPripadDokonceny.Enabled = EditUloha.Dokoncene And EditUloha.Pripad IsNot Nothing
	End Sub
	'Kôli tomu aby som mohol menit text na "Dokoncit", tak som to znova spravil
	Private Sub DokonceneEnableDisable()
		' Reads the check boxes, not the object, so unsaved changes on the form are reflected.
		Dim dokoncene As Boolean = BCheckDokoncena.Checked
		Dim jeUloha As Boolean = BCheckZadana.Checked
		Try
			' The assignment may be changed by whoever assigned the task, or by the case's creator
			' or responsible person. If Zadal is Nothing this throws, so the admin and
			' CRM_PovolitZmenuUlohy overrides below are skipped and the previous value stays.
			PovolenaZmenaZadania = (AplikaciaData.AktualnyUzivatel.Oid.Equals(EditUloha.Zadal.Oid) _
									Or (Not IsNothing(EditUloha.Pripad) AndAlso Not IsNothing(EditUloha.Pripad.Vytvoril) AndAlso AplikaciaData.AktualnyUzivatel.Oid.Equals(EditUloha.Pripad.Vytvoril.Oid)) _
									Or (Not IsNothing(EditUloha.Pripad) AndAlso Not IsNothing(EditUloha.Pripad.Zodpovedny) AndAlso AplikaciaData.AktualnyUzivatel.Oid.Equals(EditUloha.Pripad.Zodpovedny.Oid))
									)
			If AplikaciaData.AktualnyUzivatel.Skupina.TypUzivatel = eTypUzivatel.Admin Then PovolenaZmenaZadania = True
			If AplikaciaData.AktualnyUzivatel.Pristup("CRM_PovolitZmenuUlohy") = ePristup.Povolen Then PovolenaZmenaZadania = True
		Catch ex As Exception
		End Try

		ChkDokonceneZadane()
		' Runs after PovolenaZmenaZadania is computed above, because it depends on it.
		InitZmenaZadania(jeUloha)

		BGridLookUpAktivita.Enabled = dokoncene
		BLookUpVykonal.Enabled = dokoncene
		BDateEditZmenene.Enabled = dokoncene
		' For Bukna the comment stays editable even before completion.
		If AplikaciaData.SpolocneAppData.Bukna Then
			BMemoEditKomentar.Enabled = True
		Else
			BMemoEditKomentar.Enabled = dokoncene
		End If
		BCalcEditTrvanie.Enabled = dokoncene
		BTimeSpanEditTrvanie.Enabled = dokoncene

		BCalcEditCesta.Enabled = dokoncene
	End Sub
End Class
