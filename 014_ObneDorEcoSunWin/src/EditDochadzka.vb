' Attendance-record edit form that binds the worker lookup, the date and time editors and an
' interruption lookup to the edited tDochadzka, and writes lookup choices back into it.
' Interruptions appear as Prerusenie items, each pairing a tDochadzkaPrerusenie with a Druh. For a
' new record the Shown handler calls NastavPrerusenie, which proposes an interruption from the
' previous record. NastavOpravneniaOpravaNovy switches the form to viewing for records from past
' months once the configured lock day has passed. Option Compare Text makes string comparisons
' here case-insensitive, including the button Tag check.
Option Compare Text

Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class EditDochadzka
	Private ReadOnly Property EditObjectDochadzka As tDochadzka
		Get
			Return EditObject
		End Get
	End Property
	''' <summary>
	''' One interruption can appear once per Druh, and Popis builds its display text; for example,
	''' Kod 3 with Druh Odchod gives "3 - " plus the interruption name plus " odchod".
	''' </summary>
	Private Class Prerusenie
		Property Druh As eDochadzkaDruh
		Property Kod As Integer
		Property Prerusenie As tDochadzkaPrerusenie
		Public ReadOnly Property Popis As String
			Get
				Return Kod.ToString & " - " & Prerusenie.Nazov & " " & Druh.ToString.ToLower
			End Get
		End Property
	End Class

	Public Sub New()
		InitializeComponent()
	End Sub
	Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
		MyBase.New(EDP)
		InitializeComponent()
		If Not Fw.Base.Systemove.IsDesignMode Then
			InitProperties()
		End If
	End Sub

	Private AktualnyUzivatelFromUnit As tUzivatel

	Private Sub InitProperties()
		AktualnyUzivatelFromUnit = AplikaciaData.AktualnyUzivatel
		Dim AktualnaOsoba = AplikaciaDataEcosun.AktualnaOsobaFromUnit(AktualnyUzivatelFromUnit, EditUnitOfWork, Nothing)
		Dim gl = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
		' The worker lookup is bound only when an own organization is configured: it lists only
		' persons of that organization and cannot create new ones.
		If gl.VlastnaOrganizacia IsNot Nothing Then
			'mame vlastnu a teda vytvorenie novej
			BindXpoLookupView(BLookUpEditXnoVykonal, NameOf(tOsoba.Priezvisko), GetView(Of tOsoba)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid = ?", gl.VlastnaOrganizacia.Oid), Nothing), "Pracovnik!", {NameOf(tOsoba.Priezvisko), "CeleMeno"}, 0)
			BLookUpEditXnoVykonal.VypniNovy = True
		End If
		BindXpoDateEdit(BDateEditZaciatok, NameOf(tDochadzka.Datum))
		' Both editors are bound to the same Datum property, so the time editor edits the time
		' part of the value the date editor shows; BDateEditZaciatok_EditValueChanged keeps them
		' in step.
		BindXpoTextEdit(BTimeEditZaciatok, NameOf(tDochadzka.Datum))
		BDateEditZaciatok.Properties.Mask.EditMask = "dd.MM.yyyy"
		BDateEditZaciatok.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"

		Dim zoz = DajPrerusenia()
		BLookUpEditXnoPrerusenie.Properties.DataSource = DajPreruseniaDS(zoz).List()
		BLookUpEditXnoPrerusenie.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Popis"))
		BLookUpEditXnoPrerusenie.Properties.DisplayMember = NameOf(Prerusenie.Popis)
		' The key combines the interruption object and its code, so two items for the same
		' interruption with different Druh stay distinct.
		BLookUpEditXnoPrerusenie.Properties.KeyMember = NameOf(Prerusenie.Prerusenie) & ";" & NameOf(Prerusenie.Kod)
		' The existing choice is reselected by reference identity plus Druh; when nothing matches,
		' FirstOrDefault gives Nothing and the lookup stays empty.
		If EditObjectDochadzka.Prerusenie IsNot Nothing Then
			Dim naz = (From p In zoz
				Where p.Prerusenie Is EditObjectDochadzka.Prerusenie And p.Druh = EditObjectDochadzka.Druh).FirstOrDefault
			BLookUpEditXnoPrerusenie.EditValue = naz
		End If

	End Sub
	Private Function DajPreruseniaDS(ByVal prerusenia As List(Of Prerusenie)) As BindingSource
		Dim ds As BindingSource = New BindingSource()
		ds.DataSource = prerusenia
		Return ds
	End Function

	Public Sub LoadInitControls()
		' Date.MinValue means no date has been set yet; it defaults to today with no time part.
		If BDateEditZaciatok.EditValue = Date.MinValue Then
			BDateEditZaciatok.EditValue = Now.Date
		End If
	End Sub

	Private Sub EditPraca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		If Not Fw.Base.Systemove.IsDesignMode Then
			If EditMod = Fw.Win.EditMod.Novy Then
				UcStyriEditTlacitka1.NovyKopia = True
			End If
		End If
	End Sub
	Private Sub SetEnableDisable(ako As Boolean)
		BDateEditZaciatok.Enabled = ako
		BTimeEditZaciatok.Enabled = ako
	End Sub

	Private Sub BLookUpEditXnoVykonal_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoVykonal.EditValueChanged
		If MaHodnotu(BLookUpEditXnoVykonal.EditValue) Then
			If TypeOf BLookUpEditXnoVykonal.EditValue Is tOsoba Then
				EditObjectDochadzka.Pracovnik = DirectCast(BLookUpEditXnoVykonal.EditValue, tOsoba)
			End If
		End If
	End Sub

	Private Sub BDateEditZaciatok_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditZaciatok.EditValueChanged
		BTimeEditZaciatok.EditValue = BDateEditZaciatok.EditValue
	End Sub

	Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
		LayoutUpgradeReset(sender, e)
	End Sub

	Private Sub BLookUpEditXnoPrerusenie_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoPrerusenie.EditValueChanged
		If MaHodnotu(BLookUpEditXnoPrerusenie.EditValue) Then
			EditObjectDochadzka.Prerusenie = CType(BLookUpEditXnoPrerusenie.EditValue, Prerusenie).Prerusenie
			' Clearing the lookup resets only Prerusenie; Druh keeps its last value.
			EditObjectDochadzka.Druh = CType(BLookUpEditXnoPrerusenie.EditValue, Prerusenie).Druh
		Else
			EditObjectDochadzka.Prerusenie = Nothing
		End If
	End Sub

	Private Sub BLookUpEditXnoPrerusenie_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles BLookUpEditXnoPrerusenie.ButtonClick
		' The button tagged "1" opens the interruption table in its own unit of work. The list is
		' then rebuilt so rows added or changed in the dialog show up.
		If e.Button.Tag = "1" Then   'editovat tabulku
			Using unit = New UnitOfWorkEcoSun(AplikaciaData)
				Dim frmVyberZGridu = New Fw.Win.frmVyberZGridu(GetType(tDochadzkaPrerusenie), unit, AplikaciaWin, Nothing, Nothing, 0D)
				frmVyberZGridu.ShowDialog()
			End Using
			BLookUpEditXnoPrerusenie.Properties.DataSource = DajPreruseniaDS(DajPrerusenia).List
		End If
	End Sub

	Public Sub NastavPrerusenie()
		' Both a worker and a date are needed; CDate(Nothing) is the default Date, which is
		' Date.MinValue.
		If EditObjectDochadzka.Pracovnik Is Nothing Or EditObjectDochadzka.Datum = CDate(Nothing) Then Exit Sub
		Dim pred = EditObjectDochadzka.Predchadzajuca
		If pred Is Nothing Then
			' With no previous record, the first arrival whose interruption type is PrichodOdchod
			' is proposed.
			BLookUpEditXnoPrerusenie.EditValue = DajPreruseniePrichod()
		Else
			' A previous PrichodOdchod arrival proposes the matching departure. A previous
			' departure of any other type proposes the matching arrival. In every other case the
			' current value is left alone.
			If pred.Druh = eDochadzkaDruh.Príchod And pred.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod Then
				BLookUpEditXnoPrerusenie.EditValue = DajPrerusenie(pred)
			End If
			If pred.Druh = eDochadzkaDruh.Odchod And pred.Prerusenie.Typ <> eDochadzkaTyp.PrichodOdchod Then
				BLookUpEditXnoPrerusenie.EditValue = DajPrerusenie(pred)
			End If

		End If
	End Sub
	''' <summary>
	''' Returns the counterpart of pred: the same interruption object with the other Druh, or
	''' Nothing if there is none.
	''' </summary>
	Private Function DajPrerusenie(ByVal pred As tDochadzka) As Prerusenie
		Dim ret = (From p In DajPrerusenia
						   Where Not p.Druh = pred.Druh And p.Prerusenie Is pred.Prerusenie).FirstOrDefault
		Return ret
	End Function

	Private Function DajPreruseniePrichod() As Prerusenie
		Dim ret = (From p In DajPrerusenia
			Where p.Druh = eDochadzkaDruh.Príchod And p.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod).FirstOrDefault
		Return ret
	End Function
	''' <summary>
	''' Mirror of DajPreruseniePrichod for the departure side.
	''' </summary>
	Private Function DajPrerusenieOdchod() As Prerusenie
		Dim ret = (From p In DajPrerusenia
			Where p.Druh = eDochadzkaDruh.Odchod And p.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod).FirstOrDefault
		Return ret
	End Function

	Private Sub EditDochadzka_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
		If EditMod = Fw.Win.EditMod.Novy Then
			NastavPrerusenie()
		End If
	End Sub

	Public Overrides Sub NastavOpravneniaOpravaNovy()
		Dim gl = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
		' The lock applies only when a lock day above zero is set and the user is denied editing
		' locked attendance; in that case the base permission logic is skipped. Example: lock day
		' 5, today the 10th, so a record from an earlier month of this year, or from any earlier
		' year, opens for viewing only. On the 5th itself nothing is locked, because the
		' comparison is strict.
		If gl.CrmDenZamknutiaDochadzky > 0 AndAlso AplikaciaData.AktualnyUzivatel.Pristup("DochadzkaEditovatZamknute") = ePristup.Zakazany Then
			If Now.Day > gl.CrmDenZamknutiaDochadzky Then
				If (EditObjectDochadzka.Datum.Year = Now.Year And EditObjectDochadzka.Datum.Month < Now.Month) Or EditObjectDochadzka.Datum.Year < Now.Year Then
					EditMod = Fw.Win.EditMod.Prezeranie
				End If
			End If
		Else
			MyBase.NastavOpravneniaOpravaNovy()
		End If
		' Under the Basler setting, a parent attendance grid panel is refreshed.
		If AplikaciaData.SpolocneAppData.Basler Then
			If ParentPanel IsNot Nothing AndAlso ParentPanel.GetType = GetType(uPanelGridDochadzka) Then
				ParentPanel.RefreshGrid()
			End If
		End If
	End Sub

End Class
