' Edit form for picking the groom and bride of a marriage record linked to a person. The
' parameterised constructor fills in that person from the parent object, places them as groom or
' bride by sex, and binds two search lookups that offer only men or only women. Before saving,
' both parties are required. Once per selection, the user is asked to confirm if either party is
' under 18 or already has a living spouse. Changing either lookup re-arms these questions. After
' saving, the form opens the marriage detail form on the same unit of work and commits.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns



Namespace EcoSun.Win.Melvavel
Public Class EditVyberSobasiacich
	Inherits _frmEditDetail


	''' <summary>
	''' Set when the age and spouse questions have been asked. It is cleared by either lookup's
	''' EditValueChanged, so a repeated save without a new selection skips the questions.
	''' </summary>
	Public uzUpozornoval As Boolean



	Public ReadOnly Property EditObjectMelvavelSobase As tMelvavelSobase
		Get
			Return EditObject
		End Get
	End Property


	Sub New()
		MyBase.New()
		uzUpozornoval = False

		InitializeComponent()
	End Sub


	Sub New(ByVal EDP As EditDetailParametre)
		MyBase.New(EDP)
		uzUpozornoval = False

		InitializeComponent()

		InitProperties()

	End Sub

	Private Sub InitProperties()
		If EditObjectMelvavelSobase.Osoba Is Nothing Then
			' The person is looked up in the edit unit of work by the parent object's Oid, so it
			' belongs to the same unit as the edited record.
			EditObjectMelvavelSobase.Osoba = EditUnitOfWork.FindObject(GetType(tMelvavelOsoba), CriteriaOperator.Parse("Oid = ?", ParentObject.Oid))

			' A person of any other sex fills neither slot, and the user must pick both parties.
			If EditObjectMelvavelSobase.Osoba.Pohlavie = enumPohlavie.Muž Then
				EditObjectMelvavelSobase.Zenich = EditObjectMelvavelSobase.Osoba
			ElseIf EditObjectMelvavelSobase.Osoba.Pohlavie = enumPohlavie.Žena Then
				EditObjectMelvavelSobase.Nevesta = EditObjectMelvavelSobase.Osoba
			End If
		End If

		Dim xpServerCollectionSourceZenich As XPServerCollectionSourceSun
		xpServerCollectionSourceZenich = New XPServerCollectionSourceSun(EditUnitOfWork,
			GetType(tMelvavelOsoba), CriteriaOperator.Parse("Pohlavie = ?", enumPohlavie.Muž))
		' The groom lookup shows CeleMeno and lists only men from the server-side collection. The
		' string array gives the columns shown in the dropdown.
		BindSearchLookUpEdit(BSearchLookUpEditXnoZenich, "CeleMeno", xpServerCollectionSourceZenich, "Zenich!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})

		Dim xpServerCollectionSourceNevesta As XPServerCollectionSourceSun
		xpServerCollectionSourceNevesta = New XPServerCollectionSourceSun(EditUnitOfWork,
			GetType(tMelvavelOsoba), CriteriaOperator.Parse("Pohlavie = ?", enumPohlavie.Žena))
		BindSearchLookUpEdit(BSearchLookUpEditXnoNevesta, "CeleMeno", xpServerCollectionSourceNevesta, "Nevesta!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})


		' Only a new record lets the user change the couple. In every other mode, both lookups are
		' locked.
		Select Case EditMod
			Case Is = EditMod.emNew

			Case Else
				BSearchLookUpEditXnoNevesta.Enabled = False
				BSearchLookUpEditXnoZenich.Enabled = False
		End Select

	End Sub

	''' <summary>
	''' Opens the linked marriage in edit mode on the shared unit of work, then commits after the
	''' dialog closes so its changes are saved as well.
	''' </summary>
	Private Sub EditVyberSobasiacichy_AfterSave() Handles Me.AfterSave
		Dim EditObject As tMelvavelSobas
		EditObject = EditObjectMelvavelSobase.Sobas

		Dim EDP As New EditDetailParametre
		EDP.EditObjectType = EditObject.GetType()
		EDP.Commit = True
		EDP.EditObject = EditObject
		EDP.AplikaciaWin = AplikaciaWin
		EDP.EditMod = EditMod.emEdit
		EDP.Uow = EditUnitOfWork
		EDP.PanelGrid = Nothing
		EDP.PomocnyObjekt = Nothing
		EDP.VolalRodic = True

		Dim EditMelvavelZenost As New EditMelvavelSobas(EDP)
		EditMelvavelZenost.ShowDialog()
		EditUnitOfWork.CommitChanges()

	End Sub


	Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved

		Dim pokracovat As Boolean = True

		If EditObjectMelvavelSobase.Zenich Is Nothing Then
			Info.Vystraha("Vyberet ženícha")
			Return OdpovedPredSaved.Cancel
		End If
		If EditObjectMelvavelSobase.Nevesta Is Nothing Then
			Info.Vystraha("Vyberet nevestu")
			Return OdpovedPredSaved.Cancel
		End If

		' The flag is set before any question is asked. If the user cancels at a question, the
		' next save with unchanged selections goes straight to the base check.
		If Not uzUpozornoval Then
			uzUpozornoval = True

			Dim aktVek As Long

			'Ak som zme menil, pytam sa ci sa nezdam ze zenich je mlady
			If Not EditObjectMelvavelSobase.Zenich Is Nothing AndAlso EditObjectMelvavelSobase.Zenich.DatumNarodenia > Date.MinValue Then
				' DateDiff with "yyyy" counts calendar-year boundaries, not full years. A person
				' born in December of year X gets 18 in January of year X+18 while still 17. Birth
				' dates equal to MinValue are treated as unset and skipped.
				aktVek = DateDiff("yyyy", EditObjectMelvavelSobase.Zenich.DatumNarodenia, Now)
				If aktVek < 18 Then
					If Not Info.Yn("Pozor ženich má menej ako 18 rokov aktuálne (" & aktVek.ToString & ") .", "Dat.nar.:" & EditObjectMelvavelSobase.Zenich.DatumNarodenia.ToShortDateString, "Napriek tomu pokračovať") Then
						Return OdpovedPredSaved.Cancel
					End If
				End If
			End If

			'Ak som zme menil, pytam sa ci sa nezdam ze nevesta je mlada
			If Not EditObjectMelvavelSobase.Nevesta Is Nothing AndAlso EditObjectMelvavelSobase.Nevesta.DatumNarodenia > Date.MinValue Then
				aktVek = DateDiff("yyyy", EditObjectMelvavelSobase.Nevesta.DatumNarodenia, Now)
				If aktVek < 18 Then
					If Not Info.Yn("Pozor nevesta má menej ako 18 rokov aktuálne (" & aktVek.ToString & ") .", "Dat.nar.:" & EditObjectMelvavelSobase.Nevesta.DatumNarodenia.ToShortDateString, "Napriek tomu pokračovať") Then
						Return OdpovedPredSaved.Cancel
					End If
				End If
			End If

			' A spouse only triggers the question when that spouse is not marked deceased.
			If Not EditObjectMelvavelSobase.Zenich.Manzel Is Nothing Then
				If Not EditObjectMelvavelSobase.Zenich.Manzel.Zosnuly Then
					If Not Info.Yn("Pozor ženich už má manželku!", EditObjectMelvavelSobase.Zenich.Manzel.CeleMeno, "Napriek tomu pokračovať") Then
						Return OdpovedPredSaved.Cancel
					End If
				End If
			End If

			If Not EditObjectMelvavelSobase.Nevesta.Manzel Is Nothing Then
				If Not EditObjectMelvavelSobase.Nevesta.Manzel.Zosnuly Then
					If Not Info.Yn("Pozor nevesta už má manžela!", EditObjectMelvavelSobase.Nevesta.Manzel.CeleMeno, "Napriek tomu pokračovať") Then
						Return OdpovedPredSaved.Cancel
					End If
				End If
			End If
		End If

		Dim o As OdpovedPredSaved
		' The base save check runs only after every required field and confirmation above has
		' passed.
		o = MyBase.BeforeSave(TypSave)
		Return o
	End Function


	Private Sub EditVyberSobasiacichy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' In the designer there is no edit object, so the runtime setup is skipped.
		If Systemove.IsDesignMode Then
			Exit Sub
		End If

		UcStyriEditTlacitka1.DveTlacidla = True
		' Load runs after the constructor, so these Enabled settings override the ones made in
		' InitProperties.
		If EditObjectMelvavelSobase.Osoba.Pohlavie = enumPohlavie.Žena Then
			BSearchLookUpEditXnoNevesta.Enabled = False
		Else
			BSearchLookUpEditXnoZenich.Enabled = True
		End If
	End Sub

	Private Sub BSearchLookUpEditXnoZenich_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoZenich.EditValueChanged
		uzUpozornoval = False
	End Sub

	Private Sub BSearchLookUpEditXnoNevesta_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoNevesta.EditValueChanged
		uzUpozornoval = False
	End Sub
End Class
End Namespace
