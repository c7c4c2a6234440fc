' Edit form for a fault record (tPorucha). InitProperties binds each editor to a property of the
' edited object, using lookup sources from the form's EditUnitOfWork, then sets up child grids and
' the optional billing and CRM panels. On Load, a new record gets default dates, a default fault
' kind and values copied from the parent organization or device. Changing the organization
' refilters the site and device lookups and extends the window caption. BeforeSave fills the task
' fields and may send a mobile notification before the base save runs.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditPorucha
	Inherits ObneDor.Fw.Win._frmEditDetail

	Private Sub InitProperties()

		' Each lookup reads from the same EditUnitOfWork as the edited object, so a picked
		' tOrganizacia can be assigned to the record directly.
		Me.BindXpoGridLookup(
				BGridLookUpEditXnoOrganizacia,
				tOrganizacia.Fields.Nazov.PropertyName,
				New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
				tPorucha.Fields.Organizacia.PropertyName & "!",
				{tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)

		' This visibility depends on a module setting, but EditPorucha_Load later hides the site
		' item through SkryLayoutItem anyway, because that runs after this call.
		BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")

		Me.BindXpoGridLookup(
				BGridLookUpEditXnoPrevadzka,
				tPrevadzka.Fields.Nazov.PropertyName,
				New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
				tPorucha.Fields.Prevadzka.PropertyName & "!",
				{tPrevadzka.Fields.Nazov.PropertyName}, 0)


		' The device list shows its registration number, its name and its owning organization's
		' name. NastavLookupyPodlaOrganizacie narrows this list once an organization is chosen.
		Me.BindXpoGridLookup(
				BGridLookUpEditXnoZariadenie,
				tZariadenie.Fields.CelyNazov.PropertyName,
				New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZariadenie)),
				tPorucha.Fields.Zariadenie.PropertyName & "!",
				{tZariadenie.Fields.EvidencneCislo.PropertyName,
				 tZariadenie.Fields.Nazov.PropertyName,
				 tZariadenie.Fields.Organizacia.Nazov.PropertyName}, 0)

		Me.BindXpoDateEdit(BDateEditNahlaseneDatum, tPorucha.Fields.NahlaseneDatum.PropertyName)

		' The responsible and performed-by lookups each get their own user collection from the
		' same helper, so the two editors do not share one list.
		Me.BindXpoLookup(
				BLookUpEditXnoZodpovedny,
				tUzivatel.Fields.LoginMeno.PropertyName,
				Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing),
				tPorucha.Fields.Zodpovedny.PropertyName & "!",
			{tUzivatel.Fields.LoginMeno.PropertyName})

		Me.BindXpoLookup(
			BLookUpEditXnoDruhPoruchy,
			tDruhPoruchy.Fields.Nazov.PropertyName,
			New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDruhPoruchy)),
			tPorucha.Fields.DruhPoruchy.PropertyName & "!",
			{tDruhPoruchy.Fields.Nazov.PropertyName})

		' The deadline and completion date use date editors but are bound through the text-edit
		' binder.
		Me.BindXpoTextEdit(BDateEditTerminOdstranenia, tPorucha.Fields.Termin.PropertyName)
		Me.BindXpoTextEdit(BTextEditNazov, tPorucha.Fields.Zadanie.PropertyName)
		Me.BindXpoTextEdit(BMemoEditPopis, tPorucha.Fields.Popis.PropertyName)

		Me.BindXpoCheckEdit(BCheckOdstranene, tPorucha.Fields.Dokoncene.PropertyName)
		Me.BindXpoTextEdit(BDateEditOdstraneneDatum, tPorucha.Fields.Datum.PropertyName)

		Me.BindXpoLookup(
			BLookUpEditXnoOdstranil,
			tUzivatel.Fields.LoginMeno.PropertyName,
			Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing),
			tPorucha.Fields.Vykonal.PropertyName & "!",
			{tUzivatel.Fields.LoginMeno.PropertyName})

		' This property and the billing properties further down are bound by literal string, so
		' the compiler does not check them and a renamed property would not show up as a build
		' error.
		Me.BindXpoTextEdit(BMemoEditPopisOdstranenia, "PopisAktivity")

		' SetGridPanels needs EditObject, so it has to run after the object this form edits
		' exists.
		SetGridPanels()

		InitFakturacia()
		InitPrepojenieCRM()
	End Sub

	''' <summary>
	''' Child panels edit the work, attachment and image collections of the same EditObject, and the
	''' notes go to an RTF panel.
	''' </summary>
	Friend Sub SetGridPanels()

		UPanelGridPraca.InitAsChildEdit(EditObject,
										tPorucha.Fields.Prace.PropertyName,
										Nothing,
										Me.AplikaciaWin, True, Nothing, True)

		UPanelGridFilePrilohy.InitAsChildEdit(EditObject,
													tPorucha.Fields.Prilohy.PropertyName,
													Nothing,
													Me.AplikaciaWin, True, Nothing, True)

		UPanelGridFileObrazky.InitAsChildEdit(EditObject,
													tPorucha.Fields.Obrazky.PropertyName,
													Nothing,
													Me.AplikaciaWin, True, Nothing, True)

		Me.BindXpoRtfPanel(RtFpanelPoznamky, tPorucha.Fields.Poznamka.PropertyName)

	End Sub


	''' <summary>
	''' Docks ctrl into the billing group as a full-size item with its caption hidden. The item is
	''' named "Lay" plus pole, so "panelFakturacia" becomes "LaypanelFakturacia".
	''' </summary>
	Private Function CreateLayoutItem(pole As String, ctrl As Control) As DevExpress.XtraLayout.LayoutControlItem

		Dim retControl = DirectCast(Me.LayoutControlGroupFakturacia, DevExpress.XtraLayout.LayoutControlGroup).AddItem(pole, ctrl)
		retControl.Text = pole
		retControl.Name = "Lay" & pole
		retControl.FillControlToClientArea = True
		retControl.TextVisible = False

		Return retControl

	End Function

	''' <summary>
	''' Billing is shown only when the billing module is visible and the current user's
	''' "ZobrazitCenyVTZ" access is Povolene. Otherwise the group is hidden and none of its fields
	''' are bound.
	''' </summary>
	Private Sub InitFakturacia()

		If AplikaciaData.DajViditelnost("VtzModulyFakturacia") AndAlso AplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = Fw.Data.ePristup.Povolene Then
			Me.LayoutControlGroupFakturacia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

			CreateLayoutItem("panelFakturacia", panelFakturacia)

			Me.BindXpoCheckEdit(Me.panelFakturacia.BCheckEditFakturacia, "Fakturacia")
			Me.BindXpoTextEdit(Me.panelFakturacia.BTextEditCisloFaktury, "CisloFaktury")
			Me.BindXpoTextEdit(Me.panelFakturacia.BCalcEditCena, "Cena")
			Me.BindXpoTextEdit(Me.panelFakturacia.BMemoEditPoznamka, "FakturaciaPoznamka")

		Else
			Me.LayoutControlGroupFakturacia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

		End If
	End Sub

	''' <summary>
	''' Does the same as CreateLayoutItem, but for the CRM link group.
	''' </summary>
	Private Function CreateLayoutItemPrepojenieCRM(pole As String, ctrl As Control) As DevExpress.XtraLayout.LayoutControlItem

		Dim retControl = DirectCast(Me.LayoutControlGroupPrepojenieCRM, DevExpress.XtraLayout.LayoutControlGroup).AddItem(pole, ctrl)
		retControl.Text = pole
		retControl.Name = "Lay" & pole
		retControl.FillControlToClientArea = True
		retControl.TextVisible = False

		Return retControl

	End Function

	''' <summary>
	''' When the Zaldera flag is set, binds four case lookups that differ only in the tPripad.Typ
	''' filter and the record property they set. Each uses the same display member, the same columns
	''' and the same 750 width.
	''' </summary>
	Private Sub InitPrepojenieCRM()

		If DirectCast(CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData, tSpolocneApp_TO).Zaldera Then
			LayoutControlGroupPrepojenieCRM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

			CreateLayoutItemPrepojenieCRM("panelPrepojenieCRM", panelPrepojenieCRM)
			Me.BindSearchLookUpEditLinq(panelPrepojenieCRM.BSearchLookUpEditLinqPripadObchod, SpolFunES.GetDisplayMemberPripad(AplikaciaData), GetQuery(Of tPripad).Where(Function(prip) prip.Typ = eTypPripadu.Obchod), "ObchodnyPripad!", SpolFunES.GetStlpcePripad(AplikaciaData), 750, 0)
			Me.BindSearchLookUpEditLinq(panelPrepojenieCRM.BSearchLookUpEditLinqPripadProjekt, SpolFunES.GetDisplayMemberPripad(AplikaciaData), GetQuery(Of tPripad).Where(Function(prip) prip.Typ = eTypPripadu.Projekt), "Projekt!", SpolFunES.GetStlpcePripad(AplikaciaData), 750, 0)
			Me.BindSearchLookUpEditLinq(panelPrepojenieCRM.BSearchLookUpEditLinqPripadServis, SpolFunES.GetDisplayMemberPripad(AplikaciaData), GetQuery(Of tPripad).Where(Function(prip) prip.Typ = eTypPripadu.Servis), "ServisnyPripad!", SpolFunES.GetStlpcePripad(AplikaciaData), 750, 0)
			Me.BindSearchLookUpEditLinq(panelPrepojenieCRM.BSearchLookUpEditLinqPripadReklamacia, SpolFunES.GetDisplayMemberPripad(AplikaciaData), GetQuery(Of tPripad).Where(Function(prip) prip.Typ = eTypPripadu.Reklamácia), "Reklamacia!", SpolFunES.GetStlpcePripad(AplikaciaData), 750, 0)
		Else
			LayoutControlGroupPrepojenieCRM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
		End If

	End Sub

#Region "methods"
	''' <summary>
	''' Prefills a new record from its parent. An organization parent sets both organization
	''' properties. A device parent also brings in its organization, when it has one. In both cases
	''' the organization lookup is locked.
	''' </summary>
	Private Sub FieldsFromParentZariadenie()

		'ak som vo vtz organizacia (vtz aj ked je preklikom v organizacii, tak je ulohou samotnej organizacie)
		If ParentObject IsNot Nothing AndAlso ParentObject.GetType Is GetType(tOrganizacia) Then
			Dim p = DirectCast(ParentObject, tOrganizacia)
			Me.EditObjectPorucha.Organizacia = p
			Me.BGridLookUpEditXnoOrganizacia.EditValue = Me.EditObjectPorucha.Organizacia
			Me.BGridLookUpEditXnoOrganizacia.Enabled = False
			Me.EditObjectPorucha.OrganizaciaPoruchy = p
		Else
			' Any parent that is not a tOrganizacia is cast as a device. With no parent, nothing
			' is prefilled.
			Dim parentZ = DirectCast(ParentObject, tZariadenie)
			If parentZ Is Nothing Then Exit Sub

			If parentZ.Organizacia IsNot Nothing Then
				Me.EditObjectPorucha.Organizacia = parentZ.Organizacia
				Me.BGridLookUpEditXnoOrganizacia.EditValue = Me.EditObjectPorucha.Organizacia
				Me.BGridLookUpEditXnoOrganizacia.Enabled = False
				Me.EditObjectPorucha.OrganizaciaPoruchy = parentZ.Organizacia
			End If

			If ParentObject IsNot Nothing Then
				Me.EditObjectPorucha.Zariadenie = parentZ
				Me.BGridLookUpEditXnoZariadenie.EditValue = Me.EditObjectPorucha.Zariadenie
			End If
		End If
	End Sub

	''' <summary>
	''' Runs on every organization change, both from the user and from code, such as the prefill in
	''' FieldsFromParentZariadenie.
	''' </summary>
	Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
		NastavLookupyPodlaOrganizacie()
		SetFormText()
	End Sub

	Private Sub NastavLookupyPodlaOrganizacie()
		SpolFunES.NastavFilterPodlaOrganizacie(Me.BGridLookUpEditXnoPrevadzka, Me.BGridLookUpEditXnoOrganizacia)
		SpolFunES.NastavFilterPodlaOrganizacie(Me.BGridLookUpEditXnoZariadenie, Me.BGridLookUpEditXnoOrganizacia)
	End Sub

	''' <summary>
	''' Adds to the existing caption rather than rebuilding it. For example, "Porucha" with
	''' organization "A" and device "B" becomes "Porucha / A / B", and each later call adds again.
	''' </summary>
	Private Sub SetFormText()

		If Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
			Dim org As tOrganizacia = DirectCast(Me.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
			Me.Text = $"{Me.Text} / {org.Nazov}"
		End If

		If Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
			Dim org As tPrevadzka = DirectCast(Me.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
			Me.Text = $"{Me.Text} / {org.Nazov}"
		End If


		If Fw.Data.DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoZariadenie.EditValue) Then
			Dim zar As tZariadenie = DirectCast(Me.BGridLookUpEditXnoZariadenie.EditValue, tZariadenie)
			Me.Text = $"{Me.Text} / {zar.Nazov}"
		End If

	End Sub

	''' <summary>
	''' Order matters: NovyZaznam sets defaults and the parent values before the organization lookup
	''' is checked and locked below.
	''' </summary>
	Private Sub EditPorucha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		If Fw.Base.Systemove.IsDesignMode Then Exit Sub

		NovyZaznam()

		NastavFakturaciu()

		If ParentObject IsNot Nothing Then
			If Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
				BGridLookUpEditXnoOrganizacia.Enabled = False
			End If
		End If

		' This repeats the CRM group visibility rule from InitPrepojenieCRM, using the same
		' Zaldera flag.
		If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
			LayoutControlGroupPrepojenieCRM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
		Else
			LayoutControlGroupPrepojenieCRM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
		End If

		'prevadzky sa vo vtz nebudu pouzivat, takze aj keby nejake boli, tak ich budeme skryvat
		SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)

	End Sub

	''' <summary>
	''' Runs only in New mode. Defaults are written both to the editors and straight to the object,
	''' so they are in place even before binding pushes them.
	''' </summary>
	Private Sub NovyZaznam()
		If Me.EditMod = EditMod.New Then
			' DateAdd by months clamps to the month's end, so a report on 31 January gets a
			' deadline at the end of February.
			Me.BDateEditTerminOdstranenia.EditValue = DateAdd(DateInterval.Month, 1, Now)
			DirectCast(Me.EditObject, tPorucha).Termin = CDate(Me.BDateEditTerminOdstranenia.EditValue)

			Me.BDateEditNahlaseneDatum.EditValue = Now
			DirectCast(Me.EditObject, tPorucha).NahlaseneDatum = CDate(Me.BDateEditNahlaseneDatum.EditValue)

			Dim por As tDruhPoruchy = Nothing

			' The default fault kind is looked up by the exact name 'Záručná'. If no such row
			' exists, FindObject returns Nothing and the lookup stays empty.
			por = Me.EditUnitOfWork.FindObject(Of tDruhPoruchy)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov = 'Záručná'"))

			Me.BLookUpEditXnoDruhPoruchy.EditValue = por

			FieldsFromParentZariadenie()

		End If
	End Sub

	''' <summary>
	''' Builds "Porucha (kind): type, name". For example, kind "K", type "T" and device "D" give
	''' "Porucha (K): T, D". With no device, the result is "Porucha: T, ".
	''' </summary>
	Private Function GetTitle() As String

		Dim typsPoruch As String = Nothing
		Dim zariad As String = Nothing
		Dim zNazov As String = Nothing
		Dim zDruh As String = Nothing
		Dim Title As String

		With EditObjectPorucha
			' When no device is set, the parent object is assigned to the record's Zariadenie
			' before the title is built.
			If Me.EditObjectPorucha.Zariadenie Is Nothing Then Me.EditObjectPorucha.Zariadenie = Me.ParentObject

			If Fw.Data.DataSpolFun.MaHodnotu(.TypPoruchy) Then typsPoruch = Me.EditObjectPorucha.TypPoruchy.ToString

			If Me.EditObjectPorucha.Zariadenie IsNot Nothing Then
				zNazov = Me.EditObjectPorucha.Zariadenie.Nazov
				zDruh = Me.EditObjectPorucha.Zariadenie.DruhVtz.ToString
			End If

			If zDruh IsNot Nothing Then
				Title = "Porucha (" & zDruh.Trim & "): "
			Else
				Title = "Porucha: "
			End If

			If typsPoruch IsNot Nothing Then Title = Title & typsPoruch.Trim & ", "
			If zNazov IsNot Nothing Then Title = Title & zNazov.Trim
		End With

		Return Title
	End Function

	''' <summary>
	''' Copies the fault data into the task fields. The planned activity is the type named
	''' "Porucha", and the task description is copied from Popis at save time.
	''' </summary>
	Private Sub NaplnPoliaUlohy()

		EditObjectPorucha.PlanAktivita = DatoveFunkcieEcosun.GetTypAktivityByNazov("Porucha", EditUnitOfWork, True)

		EditObjectPorucha.PopisUlohy = EditObjectPorucha.Popis

	End Sub


	''' <summary>
	''' New records get OrganizaciaPoruchy and ZariadeniePoruchy from the lookups, unless the parent
	''' prefill already set them, and notify the responsible user. Existing records notify only when
	''' they are marked done, have pending changes and have a responsible user.
	''' </summary>
	Public Overrides Function BeforeSave(TypSave As Fw.Win.SavedType) As Fw.Win.OdpovedPredSaved

		NaplnPoliaUlohy()

		If EditMod = EditMod.New Then
			If Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
				If DirectCast(EditObject, tPorucha).OrganizaciaPoruchy Is Nothing Then
					EditObjectPorucha.OrganizaciaPoruchy = BGridLookUpEditXnoOrganizacia.EditValue
				End If
			End If

			If Fw.Data.DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoZariadenie.EditValue) Then
				If DirectCast(EditObject, tPorucha).ZariadeniePoruchy Is Nothing Then
					EditObjectPorucha.ZariadeniePoruchy = Me.BGridLookUpEditXnoZariadenie.EditValue
				End If
			End If

			If Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditXnoZodpovedny.EditValue) Then
				PosliMobilnuNotifikaciuPriUlohe(True)
			End If

		Else
			' GetObjectsToSave covers the whole session, so changes to child objects also count as
			' pending changes here.
			If EditObjectPorucha.Dokoncene AndAlso EditObjectPorucha.Session.GetObjectsToSave.Count > 0 AndAlso Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditXnoZodpovedny.EditValue) Then
				PosliMobilnuNotifikaciuPriUlohe(False)
			End If
		End If


		' The base BeforeSave decides the final answer, so everything above runs even if the save
		' is then refused.
		Return MyBase.BeforeSave(TypSave)

	End Function

#End Region

End Class
End Namespace
