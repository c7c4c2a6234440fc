' Edit form for a tAdresa record. For a new address it links the record to its parent
' organization, branch or person, then binds the controls to the address fields and chains the
' city, district and region search editors so a city change refreshes the district and a district
' change refreshes the region. An optional lookup copies most fields from another stored address.
' After saving, a city without a code gets region, district and city codes built from record
' counts, and these are committed. The constructor runs InitProperties, and the Load handler
' closes the form when that step set Nepokracuj.
Option Compare Text

Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.Systemove
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraLayout.Utils

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Public Class EditAdresaOld : Inherits _frmEditDetail

	''' <summary>
	''' Field initializers run after the base constructor returns, so this holds the EditObject
	''' prepared by the base, seen as tAdresa.
	''' </summary>
	Public ReadOnly EditObjectAdresa As tAdresa = CType(EditObject, tAdresa)

	''' <summary>
	''' Set while FilterReset clears the district and region editors, so their EditValueChanged
	''' handlers skip the cascading Refresh.
	''' </summary>
	Private noEditValueChanged As Boolean = False
	''' <summary>
	''' Designer constructor: it neither receives parameters nor calls InitProperties.
	''' </summary>
	Public Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
	End Sub
	Public Sub New(ByVal EDP As EditDetailParametre)
		MyBase.New(EDP)
		' In design mode neither InitializeComponent nor InitProperties runs.
		If Not IsDesignMode Then
			InitializeComponent()
			InitProperties()
		End If
	End Sub

#Region "Init"
	''' <summary>
	''' Only for a new address, relations are filled from the parent's type. A parent without a
	''' usable organization shows a warning and sets Nepokracuj, which LoadInitControls later turns
	''' into closing the form.
	''' </summary>
	Private Sub InitProperties()
		If EditMod = EditMod.InitNew Then
			If ParentObject IsNot Nothing Then
				If TypeOf ParentObject Is tOrganizacia Then
					EditObjectAdresa.Organizacia = CType(ParentObject, tOrganizacia)
					' An address created under an organization also gets that organization's main
					' person.
					EditObjectAdresa.Osoba = CType(ParentObject, tOrganizacia).HlavnaOsoba
					' An organization with an empty name and an unclassified legal subject counts
					' as not yet entered.
					If (String.IsNullOrEmpty(EditObjectAdresa.Organizacia.Nazov)) And (EditObjectAdresa.Organizacia.PravnySubjekt = EnumPravnySubjekt.Nezaradený) Then
						MessageBox.Show(My.Resources.Pro_EditAdresaOld_NajskorTrebaZadatOrganizaciu, My.Resources.Pro_EditAdresaOld_Upozornenie)
						Me.Nepokracuj = True
					End If
				Else
					If TypeOf ParentObject Is tPrevadzka Then
						EditObjectAdresa.Prevadzka = CType(ParentObject, tPrevadzka)
						EditObjectAdresa.Organizacia = CType(ParentObject, tPrevadzka).Organizacia
					Else
						If TypeOf ParentObject Is tOsoba Then
							EditObjectAdresa.Osoba = CType(ParentObject, tOsoba)
							EditObjectAdresa.Prevadzka = CType(ParentObject, tOsoba).Prevadzka
							EditObjectAdresa.Organizacia = CType(ParentObject, tOsoba).Organizacia
							If IsNothing(CType(ParentObject, tOsoba).Organizacia) Then
								' DajTextPravnik picks between the two resource messages, and that
								' text is the warning shown.
								Dim Text As String = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(My.Resources.Pro_EditAdresaOld_NajskorTrebaZadatOrganizaciu,
																															My.Resources.Pro_EditAdresaOld_NajskorTrebaZadatSubjekt)
								MessageBox.Show(Text, My.Resources.Pro_EditAdresaOld_Upozornenie)
								Me.Nepokracuj = True
							End If
						End If
					End If
				End If
			End If
		End If

		' The copy-from-another-address lookup appears only when Melvavel is on, and it takes focus and
		' tab stops only for a new address.
		If AplikaciaData.SpolocneAppData.Melvavel Then
			If EditMod = EditMod.InitNew Then
				BGridLookUpEditXnoPouzAdresy.TabStop = True
				BGridLookUpEditXnoPouzAdresy.Focus()
			Else
				BGridLookUpEditXnoPouzAdresy.TabStop = False
			End If
			BGridLookUpEditXnoPouzAdresy.VypniEditTlacitka = True
			LayoutControlItemIneAdresy.Visibility = LayoutVisibility.Always
		Else
			LayoutControlItemIneAdresy.Visibility = LayoutVisibility.Never
		End If

		BindXpoTextEdit(BTextEditUlica, NameOf(EditObjectAdresa.Ulica))
		BindXpoTextEdit(BTextEdiPopisneCis, NameOf(EditObjectAdresa.Supisne))
		BindXpoTextEdit(BTextEditOrientCis, NameOf(EditObjectAdresa.Orientacne))

		' The city, district and region editors are bound through explicit Bindings with
		' formatting enabled, not through BindXpoTextEdit.
		UEditSearchMesto.DataBindings.Add(New Binding("EditValue", EditObject, NameOf(EditObjectAdresa.Mesto), True))
		UEditSearchMesto.SetParams(AplikaciaWin, GetType(tObce), NameOf(tObce.NazovObce), False, "", Nothing, "", "", "")

        BindXpoTextEdit(BTextEditPSC, NameOf(EditObjectAdresa.PSC))

		UEditSearchOkres.DataBindings.Add(New Binding("EditValue", EditObject, NameOf(EditObjectAdresa.Okres), True))
		' Unlike the city editor, the district and region editors receive the Mesto field and
		' tObce column names, tying their choice to the selected city.
		UEditSearchOkres.SetParams(AplikaciaWin, GetType(tOkres), NameOf(tOkres.Okres), False, NameOf(EditObjectAdresa.Mesto), GetType(tObce), NameOf(tObce.NazovObce), NameOf(tObce.OkresObce), NameOf(tOkres.OkresKod))

		UEditSearchKraj.DataBindings.Add(New Binding("EditValue", EditObject, NameOf(EditObjectAdresa.Kraj), True))
		UEditSearchKraj.SetParams(AplikaciaWin, GetType(tKraj), NameOf(tKraj.Kraj), False, NameOf(EditObjectAdresa.Mesto), GetType(tObce), NameOf(tObce.NazovObce), NameOf(tObce.KrajObce), NameOf(tKraj.KrajKod))

		BindXpoTextEdit(BTextEditPopis, NameOf(EditObjectAdresa.Popis))

		BindXpoLookup(BLookUpStat, NameOf(EditObjectAdresa.Stat), New XPCollectionSun(EditUnitOfWork, GetType(tStat)), "Stat!", {NameOf(tStat.Stat)})

		' A new address defaults to the state whose Stat is "Slovensko". If no such record exists,
		' Stat becomes Nothing.
		If EditMod = EditMod.InitNew Then
			CType(EditObject, tAdresa).Stat = CType(EditUnitOfWork.FindObject(GetType(tStat), CriteriaOperator.Parse("Stat = ?", "Slovensko")), tStat)
		End If

	End Sub
#End Region

#Region "Events"

	''' <summary>
	''' Copies street, city, postal code, district, region, description and state from the picked
	''' address. House numbers are not copied.
	''' </summary>
	Private Sub BGridLookUpEditXnoPouzOrg_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPouzAdresy.EditValueChanged
		If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPouzAdresy.EditValue) Then
			If TypeOf BGridLookUpEditXnoPouzAdresy.EditValue Is tAdresa Then
				Dim Adresa As tAdresa = CType(BGridLookUpEditXnoPouzAdresy.EditValue, tAdresa)
				If Adresa IsNot Nothing Then
					Dim EdtAdresa As tAdresa = CType(EditObject, tAdresa)
					EdtAdresa.Ulica = Adresa.Ulica

					EdtAdresa.Mesto = Adresa.Mesto
                    ' The search editor is also set directly. This raises its EditValueChanged, so
                    ' the district and then the region editors refresh in turn.
                    UEditSearchMesto.EditValue = EdtAdresa.Mesto

                    EdtAdresa.PSC = Adresa.PSC
                    EdtAdresa.Okres = Adresa.Okres
					UEditSearchOkres.EditValue = EdtAdresa.Okres

                    EdtAdresa.Kraj = Adresa.Kraj
                    UEditSearchKraj.EditValue = EdtAdresa.Kraj

                    EdtAdresa.Popis = Adresa.Popis

					If Adresa.Stat IsNot Nothing Then
                        ' The state is fetched again by Oid inside EditUnitOfWork instead of being
                        ' assigned as is. A source address with no state keeps the current one.
                        EdtAdresa.Stat = CType(EditUnitOfWork.FindObject(GetType(tStat), CriteriaOperator.Parse("Oid = ? ", Adresa.Stat.Oid)), tStat)
                    End If

				End If
			End If
		End If

	End Sub

	''' <summary>
	''' The lookup's data source is built on first focus. Clearing its bindings leaves it unbound,
	''' so a pick only reaches the address through the copy handler.
	''' </summary>
	Private Sub BGridLookUpEditXnoPouzOrg_GotFocus(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPouzAdresy.GotFocus
		If BGridLookUpEditXnoPouzAdresy.Properties.DataSource Is Nothing Then
			Dim xpoAdresa As New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tAdresa))
            BindSearchLookUpEdit(BGridLookUpEditXnoPouzAdresy, NameOf(tAdresa.CelaAdresa), xpoAdresa, Nothing, {NameOf(tAdresa.Ulica), NameOf(tAdresa.PSC), NameOf(tAdresa.Mesto), NameOf(tAdresa.Stat)}, 0)
			BGridLookUpEditXnoPouzAdresy.DataBindings.Clear()
		End If
	End Sub


	''' <summary>
	''' Up moves focus backward as Shift+Tab would. Any other key moves it forward. e.Handled stops
	''' the editor from handling the key itself.
	''' </summary>
	Private Sub ZmenCOntrol(ByVal sender As Object, kamSmer As Boolean, ByVal e As System.Windows.Forms.KeyEventArgs)
		e.Handled = True
		If e.KeyCode = Keys.Up Then
			BLayoutControl1.FocusHelper.ProcessDialogKey(Keys.Shift Or Keys.Tab)
		Else
			BLayoutControl1.FocusHelper.ProcessDialogKey(Keys.Tab)
		End If
	End Sub

	''' <summary>
	''' Only the street box turns Up and Down into focus moves.
	''' </summary>
	Private Sub BTextEditCisloTovaru_KeyDown(sender As Object, e As KeyEventArgs) Handles BTextEditUlica.KeyDown
		If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then ZmenCOntrol(sender, False, e)
	End Sub


#End Region

#Region "FrmEvents"

#Region "Save"
	''' <summary>
	''' Late-bound: the parent must expose PostovaAdresa, Save and a Session castable to
	''' UnitOfWorkSun, or this fails at run time.
	''' </summary>
	Private Sub SaveHlavnaAdresa(ByVal parentOrganizacia As Object)
		parentOrganizacia.PostovaAdresa = EditObject
		parentOrganizacia.Save()
		CType(parentOrganizacia.Session, UnitOfWorkSun).CommitChanges()
	End Sub
#End Region

	Private Sub frmEditAdresa_Load(sender As Object, e As EventArgs) Handles Me.Load
		LoadInitControls()
	End Sub
	Public Sub LoadInitControls()
		' Close does not return early, so Select still runs afterwards.
		If Me.Nepokracuj Then Me.Close()
		BTextEditUlica.Select()
	End Sub
	Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
		Dim version5_4_Dx16_1 As String = CType(sender, bLayoutControl).LayoutVersion
		' A saved layout is kept only when its version matches the control's current
		' LayoutVersion. Under Option Compare Text this check ignores case. Otherwise the default
		' layout is restored.
		If (e.PreviousVersion = version5_4_Dx16_1) Then Exit Sub
		BLayoutControl1.RestoreDefaultLayout()
	End Sub

#End Region

#Region "uEditSearch"
	Private Sub UEditSearchMesto_EditValueChanged(sender As Object, e As Object) Handles UEditSearchMesto.EditValueChanged
		If noEditValueChanged Then Exit Sub
		UEditSearchOkres.Refresh()
	End Sub

	Private Sub UEditSearchOkres_EditValueChanged(sender As Object, e As Object) Handles UEditSearchOkres.EditValueChanged
		If noEditValueChanged Then Exit Sub
		UEditSearchKraj.Refresh()
	End Sub
	Private Sub UEditSearchMesto_FilterReset(sender As Object) Handles UEditSearchMesto.FilterReset
		noEditValueChanged = True
		UEditSearchOkres.VymazSpriahnutePole()
		UEditSearchKraj.VymazSpriahnutePole()
		noEditValueChanged = False
	End Sub
#End Region

	Private Sub BLookUpStat_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpStat.EditValueChanged
		' Empty state text, or text containing "slovens" in any case, e.g. "Slovensko", gets the
		' mask "000 00". Any other state allows free text.
		If String.IsNullOrEmpty(CType(sender, bLookUpEditXpc).Text) OrElse CType(sender, bLookUpEditXpc).Text.ToLower.Contains("slovens") Then
			Me.BTextEditPSC.Properties.Mask.EditMask = "000 00"
			Me.BTextEditPSC.Properties.Mask.MaskType = MaskType.Simple
		Else
			Me.BTextEditPSC.Properties.Mask.EditMask = String.Empty
			Me.BTextEditPSC.Properties.Mask.MaskType = MaskType.None
		End If
	End Sub

	Private Sub EditAdresa_AfterSave() Handles MyBase.AfterSave
		' The city record is found by the name in the city editor. Codes are generated only when
		' that city has no KodObce, and only if the region record is found too.
		Dim ObecAdresa As tObce = CType(EditUnitOfWork.FindObject(GetType(tObce), CriteriaOperator.Parse("NazovObce = ?", UEditSearchMesto.EditValue)), tObce)
		If Not IsNothing(ObecAdresa) Then

			If String.IsNullOrEmpty(ObecAdresa.KodObce) Then
				Dim KrajObce As String = String.Empty
				Dim OkresObce As String = String.Empty
				Dim KrajAdresa As tKraj = CType(EditUnitOfWork.FindObject(GetType(tKraj), CriteriaOperator.Parse("Kraj = ?", UEditSearchKraj.EditValue)), tKraj)
				If Not IsNothing(KrajAdresa) Then
					KrajObce = KrajAdresa.KrajKod

					If String.IsNullOrEmpty(KrajObce) Then
						' Sum(1) counts the tKraj records, so a region without a code gets the
						' number of regions as its code, e.g. 8 regions give "8".
						KrajObce = CType(EditUnitOfWork.Evaluate(GetType(tKraj), CriteriaOperator.Parse("Sum(1)"), Nothing), String)
						KrajAdresa.KrajKod = KrajObce
					End If

					Dim OkresAdresa As tOkres = CType(EditUnitOfWork.FindObject(GetType(tOkres), CriteriaOperator.Parse("Okres = ?", UEditSearchOkres.EditValue)), tOkres)
					If Not IsNothing(OkresAdresa) Then
						OkresObce = OkresAdresa.OkresKod

						If String.IsNullOrEmpty(OkresObce) Then
							' Districts whose code starts with the region code are counted, plus
							' one, in two digits: region "8" with 3 such districts gives "804".
							OkresObce = KrajObce & String.Format("{0:00}", EditUnitOfWork.Evaluate(GetType(tOkres), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("OkresKod like ?", KrajObce & "%")) + 1)
							OkresAdresa.OkresKod = OkresObce
						End If
					End If
					' Cities in that district are counted, plus one, in three digits: 5 cities in
					' "804" give "804006". If no district was found, OkresObce is empty and only
					' the three digits remain.
					ObecAdresa.KodObce = OkresObce & String.Format("{0:000}", EditUnitOfWork.Evaluate(GetType(tObce), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("OkresObce=?", OkresObce)) + 1)

					ObecAdresa.KrajObce = KrajObce
					ObecAdresa.OkresObce = OkresObce
					' The state is looked up by the name of the selected one, so a state must be
					' chosen in BLookUpStat.
					Dim Stat As tStat = CType(EditUnitOfWork.FindObject(GetType(tStat), CriteriaOperator.Parse("Stat = ?", CType(BLookUpStat.EditValue, tStat).Stat)), tStat)
					ObecAdresa.StatObce = Stat.StatKod
					' The generated codes are committed in the same unit of work after the main
					' save.
					EditUnitOfWork.CommitChanges()
				End If

			End If
		End If
	End Sub

End Class
