' Edit form for a maintenance task (tUloha) tied to a piece of equipment. It binds the form's
' controls to the task, fills defaults for new tasks and keeps the form consistent as the report
' type, equipment, responsible user and completed flag change. Only the constructor that takes
' EditDetailParametre runs InitValues. Load and later equipment changes narrow the
' planned-activity lookup to the chosen equipment, and Shown and the completed checkbox show or
' hide the completion fields. Before saving, the report type is stored as text and the equipment's
' fault flag is set from it.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win


	Public Class EditPoziadavka

		Sub New()
			InitializeComponent()
		End Sub

		Sub New(lAppData As AplikaciaWinSelneRix)
			InitializeComponent()
		End Sub


		''' <summary>
		''' This is the only constructor that binds data; the other two only build the designer
		''' layout. The DesignMode check keeps the designer from running queries.
		''' </summary>
		Sub New(EDP As EditDetailParametre)
			MyBase.New(EDP)

			InitializeComponent()


			If Not Me.DesignMode Then
				InitValues()
			End If
		End Sub

#Region "Private"

		''' <summary>
		''' Throws an InvalidCastException if the edited object is not a tUloha.
		''' </summary>
		Private ReadOnly Property Porucha As tUloha
			Get
				Return DirectCast(EditObject, tUloha)
			End Get
		End Property

		''' <summary>
		''' Returns True, so NastavPovolenieEditacie enables the deadline, planned time and
		''' responsible user controls.
		''' </summary>
		Private ReadOnly Property PovolitEditaciu As Boolean
			Get
				Return True
			End Get
		End Property


#Region "Events"

		Private Sub EditPoziadavka_Load(sender As Object, e As System.EventArgs) Handles Me.Load
			NastavTypAktivity()
		End Sub

#End Region

		Private Sub InitValues()

			' Offers only equipment whose SledovatUdrzbu is True.
			BindSearchLookUpEditLinq(BSearchLookUpEditZariadenie,
															 "Nazov",
															 GetQuery(Of tZariadenie)() _
																			.Where(Function(z) z.SledovatUdrzbu = True),
															 "Zariadenie!",
															 {"EvidencneCislo", "Nazov"}, 700, 0)

			If EditMod = EditMod.Novy AndAlso ParentObject IsNot Nothing Then
				Porucha.Zariadenie = DirectCast(ParentObject, tZariadenie)
			End If

			BSearchLookUpEditZariadenie.Enabled = ParentObject Is Nothing


			BindImageComboBoxEditEnum(BImageComboBoxEditZadanie, GetType(eTypHlasenia), "TypHlasenia", False)
			BindXpoTextEdit(BTextEditZadanie, "Zadanie")

			BindXpoTextEdit(BMemoEditPopis, "PopisUlohy")
			BindXpoTextEdit(BTextEditH1, "Hodnota1")
			BindXpoTextEdit(BTextEditTag, "Tag")
			BindXpoDateEdit(BDateEditTermin, "Termin")
			BindXpoTextEdit(BCalcEditPT, "PlanovanyCasUdrzby")

			' One criteria object, built from the global CMMS responsible setting, filters the
			' responsible, performer and additional-performer lists, so all three offer the same
			' users.
			Dim archivaceZodpovedni =
					DataSpolFunSelneRix.DajCriteriaZodpovedni(DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.CmmsZodpovedni)

			BindXpoLookupView(BLookUpEditXnoZodpovedny, "LoginMeno",
												XpViewPlatniUzivatelia(archivaceZodpovedni),
												"Zodpovedny!",
												{"LoginMeno"}, 0)
			BindXpoCheckEdit(BCheckEditDokoncene, "Dokoncene")


			BindXpoTextEdit(BMemoEditPopisDokonc, "PopisAktivity")

			BindXpoDateEdit(BDateEditDatum, "Datum")
			BindXpoTextEdit(BCalcEditST, "SkutocnyCasUdrzby")

			BindXpoLookupView(BLookUpEditXnoVykonal, "LoginMeno", XpViewPlatniUzivatelia(archivaceZodpovedni), "Vykonal!",
												{"LoginMeno"}, 0)

			Dim colUzivatelBase As XPCollectionSun = DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing)

			colUzivatelBase.Criteria = archivaceZodpovedni

			BindCheckedComboBox(BCheckedComboBoxDalsiVykon, colUzivatelBase, "LoginMeno", "Oid", "DalsiVykonali")
			BindXpoGridLookup(BGridLookUpPlanAktivita, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tTypUdrzby)), "PlanAktivita!",
												{"Nazov"}, 0)

			' New and copied tasks may pick only valid organizations. Existing tasks list all of
			' them, so an organization that has since become invalid still displays.
			If EditMod = EditMod.Novy Or EditMod = EditMod.Kopia Then
				BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia,
																	"Nazov",
																	GetQuery(Of tOrganizacia) _
																			.Where(Function(z) z.Neplatny = False),
																	"Organizacia!",
																	SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750, 0)
			Else
				BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", GetQuery(Of tOrganizacia),
																	"Organizacia!",
																	SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750, 0)
			End If

			BindXpoLookup(BLookUpEditStav, "Stav", New XPCollectionSun(EditUnitOfWork, GetType(tStavUlohy)), "Stav!", {"Stav"})
			BindXpoLookupView(BLookUpKat1, "Nazov", GetView(Of tKategoriaAktivity)(Nothing, Nothing), "Kategoria1!", {"Nazov"}, 0)
			BindXpoLookup(BLookUpEditXpcStavZariadenia, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), "Zariadenie.Stav!",
												{"Nazov"})
			BindXpoCheckEdit(BCheckEditNesplnenePrekazka, "NesplneneKvoliPrekazke")


			' Defaults for a new task: CMMS task, unplanned maintenance, shown in the calendar.
			' UpravaZEditFormu is set in every mode.
			If EditMod = EditMod.Novy Then
				Porucha.Cmms = True
				Porucha.TypUdrzby = eTypUdrzby.Neplánovaná
				Porucha.Kalendar = True
			End If

			Porucha.UpravaZEditFormu = True

			NastavPovolenieEditacie()
		End Sub

		''' <summary>
		''' Besides relabelling the completed checkbox, sets the equipment's VPoruche to True for
		''' Havária and to False for any other type. Switching away from Havária therefore clears
		''' the flag.
		''' </summary>
		Private Sub SetLayoutLabels(ByVal lTypHlasenie As eTypHlasenia)
			Select Case lTypHlasenie
				Case eTypHlasenia.Havária
					BCheckEditDokoncene.Text = "Odstrániť haváriu"
				Case eTypHlasenia.Porucha
					BCheckEditDokoncene.Text = "Odstrániť poruchu"
				Case eTypHlasenia.Požiadavka
					BCheckEditDokoncene.Text = "Vysporiadať požiadavku"
			End Select


			If Porucha.Zariadenie IsNot Nothing Then
				Porucha.Zariadenie.VPoruche = (lTypHlasenie = eTypHlasenia.Havária)
			End If
		End Sub

		Private Sub BCheckEditDokoncene_CheckedChanged(sender As System.Object, e As System.EventArgs) _
			Handles BCheckEditDokoncene.CheckedChanged
			PovolitZabolokovatPrvky()
		End Sub

		''' <summary>
		''' ContentVisible hides only the editors, not their layout items. When the task is checked
		''' as done and the actual time is 0, the planned time is copied into it: planned 2 and
		''' actual 0 gives actual 2. A nonzero actual time is kept.
		''' </summary>
		Private Sub PovolitZabolokovatPrvky()
			Dim lVisible = BCheckEditDokoncene.Checked
			LayoutControlItemPopisDokonc.ContentVisible = lVisible
			LayoutControlItemDatum.ContentVisible = lVisible
			LayoutControlItemST.ContentVisible = lVisible
			LayoutControlItemVykonal.ContentVisible = lVisible
			layDalsiVykonavatelia.ContentVisible = lVisible

			If lVisible Then
				If MaHodnotu(BCalcEditPT.EditValue) AndAlso BCalcEditPT.EditValue <> 0 Then
					If MaHodnotu(BCalcEditST.EditValue) AndAlso BCalcEditST.EditValue = 0 Then BCalcEditST.EditValue = BCalcEditPT.EditValue
				End If
			End If
		End Sub

		''' <summary>
		''' For new tasks, Havária sets the deadline to today and locks it. Any other type
		''' re-enables the deadline through PovolitEditaciu.
		''' </summary>
		Private Sub BImageComboBoxEditZadanie_EditValueChanged(sender As System.Object, e As System.EventArgs) _
			Handles BImageComboBoxEditZadanie.EditValueChanged
			If MaHodnotu(BImageComboBoxEditZadanie.EditValue) Then
				SetLayoutLabels(CInt(BImageComboBoxEditZadanie.EditValue))

				If EditMod = EditMod.Novy Then
					Dim lEnabled = BDateEditTermin.Enabled
					If CInt(BImageComboBoxEditZadanie.EditValue) = eTypHlasenia.Havária Then
						BDateEditTermin.EditValue = Today
						BDateEditTermin.Enabled = False
					Else
						BDateEditTermin.Enabled = PovolitEditaciu
					End If
				End If
			End If
		End Sub

		''' <summary>
		''' Zadanie is stored as the enum member's name. The equipment is flagged as faulty only for
		''' a Havária that is not yet completed. Any other type, or a completed task, passes False.
		''' </summary>
		Private Sub EditPoziadavka_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
			Porucha.Zadanie = CType(CInt(BImageComboBoxEditZadanie.EditValue), eTypHlasenia).ToString

			Dim lNovaPorucha = ((CInt(BImageComboBoxEditZadanie.EditValue) = EcoSun.Data.eTypHlasenia.Havária) And
													Not Porucha.Dokoncene)

			Porucha.Zariadenie.NastavPriznakPoruchy(lNovaPorucha)
		End Sub


		Private Sub BLookUpEditXnoZodpovedny_EditValueChanged(sender As System.Object, e As System.EventArgs) _
			Handles BLookUpEditXnoZodpovedny.EditValueChanged
			NastavPovolenieEditacie()
		End Sub

		''' <summary>
		''' When the selected equipment has a CMMS technician who differs from the responsible user,
		''' the technician is taken over. With the Zaldera setting, the user is asked first. The
		''' prompt appears only after loading or for a new task; otherwise nothing is copied.
		''' </summary>
		Private Sub BSearchLookUpEditZariadenie_EditValueChanged(sender As System.Object, e As System.EventArgs) _
			Handles BSearchLookUpEditZariadenie.EditValueChanged
			If BSearchLookUpEditZariadenie.EditValueObject IsNot Nothing Then
				Dim zariadenie = DirectCast(BSearchLookUpEditZariadenie.EditValueObject, tZariadenie)
				If zariadenie.TechnikCmms IsNot Nothing AndAlso
					 CType(BLookUpEditXnoZodpovedny.EditValue, Guid) <> zariadenie.TechnikCmms.Oid Then
					If AplikaciaData.SpolocneAppData.Zaldera Then
						Dim loginZariadenie = If(zariadenie.TechnikCmms?.LoginMeno, "[Žiadny]")

						Dim loginZodp =
								If(TryCast(BLookUpEditXnoZodpovedny.EditValueObject, tUzivatel)?.LoginMeno, "[Žiadny]")

						If (Loaded OrElse EditMod = ObneDor.Fw.Win.EditMod.Novy) _
							 AndAlso
							 Info.Yn(String.Format("Skopírovať zodpovedného ({0}) zo zariadenia na úlohu? (Na úlohe je {1})",
																		 loginZariadenie,
																		 loginZodp)) Then
							BLookUpEditXnoZodpovedny.EditValueObject = zariadenie.TechnikCmms
						End If
					Else
						' Without the Zaldera setting, the equipment's technician replaces the
						' responsible user without asking.
						BLookUpEditXnoZodpovedny.EditValueObject = zariadenie.TechnikCmms
					End If
				Else
					' The equipment has no technician, or it matches the current responsible user,
					' so the editing state is only reapplied.
					NastavPovolenieEditacie()
				End If
			End If

			' Before loading, the Load handler applies this filter; afterwards every equipment
			' change refreshes it.
			If Loaded Then NastavTypAktivity()


		End Sub

		Private Sub NastavPovolenieEditacie()
			Dim lEnabled = PovolitEditaciu
			BDateEditTermin.Enabled = lEnabled
			BCalcEditPT.Enabled = lEnabled
			BLookUpEditXnoZodpovedny.Enabled = lEnabled
		End Sub


		''' <summary>
		''' Applies the completion-field visibility for the loaded Dokoncene value when the form
		''' first appears.
		''' </summary>
		Private Sub EditPoziadavka_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
			PovolitZabolokovatPrvky()
		End Sub

		''' <summary>
		''' With equipment selected, offers activities for that equipment plus general ones that
		''' have no equipment. Without equipment, offers only general ones. This relies on the
		''' XPCollectionSun data source bound in InitValues.
		''' </summary>
		Private Sub NastavTypAktivity()
			Dim lCriteria As CriteriaOperator
			If Porucha.Zariadenie IsNot Nothing Then
				lCriteria = CriteriaOperator.Parse("Zariadenie.Oid = ? or isnull(Zariadenie)", Porucha.Zariadenie.Oid)
			Else
				lCriteria = CriteriaOperator.Parse("isnull(Zariadenie)")
			End If
			DirectCast(BGridLookUpPlanAktivita.Properties.DataSource, XPCollectionSun).Criteria = lCriteria
		End Sub

#End Region

	End Class

End Namespace
