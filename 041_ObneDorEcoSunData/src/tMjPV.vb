' Validation rules for unit-of-measure rows of a catalog item (tMjPV) and for the global settings
' record (tNastaveniaOasisGlobal). Each validator's Init registers rule objects through
' PridajPravidlo. Each rule sets PropertyName, casts the business object to its concrete type, and
' returns False with Sprava and TypChyby describing the failure. Unit-row rules compare the row
' with its siblings in Katalog.VsetkyMJ or search the unit of work for clashing EANs. Settings
' rules check the format of single fields, some only when a feature flag is on or the field was
' changed.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tMjPVValidator
	Inherits ValidatorBase

	''' <summary>
	''' Registers seven rules for tMjPV; every one casts with DirectCast, so the validated object
	''' must be a tMjPV. ValidaciaCisloEan is a top-level public class, while the others are nested
	''' and private.
	''' </summary>
	Public Overrides Sub Init()
		MyBase.Init()
		PridajPravidlo(New ValidaciaKod(), Me)
		PridajPravidlo(New ValidaciaReferencnaMJ(), Me)
		PridajPravidlo(New ValidaciaKonstanta(), Me)
		PridajPravidlo(New ValidaciaFunkcia(), Me)
		PridajPravidlo(New ValidaciaObal(), Me)
		PridajPravidlo(New ValidaciaTyp(), Me)
		PridajPravidlo(New ValidaciaCisloEan(), Me)
	End Sub


	Private Class ValidaciaReferencnaMJ
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			PropertyName = "ReferencnaMJ!"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			MyBase.Sprava = "Referenčná jednotka musí byť zadaná"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		''' <summary>
		''' Passes only when a reference unit is set; the default message is the only one this rule
		''' produces.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()
			Dim zaznam As tMjPV = DirectCast(BussinessObjekt, tMjPV)
			Return zaznam.ReferencnaMJ IsNot Nothing
		End Function
	End Class

	Private Class ValidaciaKod
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			PropertyName = "MJ!" 'oznacenie pre kontrolu cez Editor
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			MyBase.Sprava = "Ďalšia merná jednotka musí byť vybraná"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		''' <summary>
		''' Fails in three cases: no MJ chosen; MJ has the same Kod as the reference unit while Typ
		''' is not ObalNeoddeliteľný; or another row of the same catalog already uses this MJ.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			' Resetting to the default text first matters because the later branches overwrite
			' Sprava with more specific messages.
			NastavDefaultChybu()

			Dim zaznam As tMjPV = DirectCast(BussinessObjekt, tMjPV)
			If zaznam.MJ Is Nothing Then
				Return False
			End If
			' Example: MJ.Kod "ks" and ReferencnaMJ.Kod "ks" with any Typ other than
			' ObalNeoddeliteľný gives the "nesmie byť rovnaká" message; an inseparable package may
			' repeat the reference unit.
			If zaznam.ReferencnaMJ IsNot Nothing AndAlso zaznam.MJ.Kod = zaznam.ReferencnaMJ.Kod Then
				If zaznam.Typ <> eTypMJ.ObalNeoddeliteľný Then
					MyBase.Sprava = "Merná jednotka nesmie byť rovnaká ako referenčná merná jednotka"
					Return False
				End If
			End If

			If JeDuplicita(zaznam.Uow, zaznam) Then
				MyBase.Sprava = "Duplicitná definícia mernej jednotky"
				Return False
			End If

			Return True
		End Function

		''' <summary>
		''' Scans the catalog's VsetkyMJ and reports a duplicate when another row, identified by a
		''' different Oid, points to the same MJ Oid; both Oids are compared as strings.
		''' </summary>
		Private Function JeDuplicita(aUow As UnitOfWorkEcoSun, zaznam As tMjPV) As Boolean
			'pokial je zadana nova rada v edit-procese, je nutne ju testovat na duplicitu s ostatnymi radami v Katalogu.VsetkyMJ
			Dim oKolekciaDuplicit As XPCollection(Of tMjPV) = zaznam.Katalog.VsetkyMJ
			'pokial sa vytvara novy zaznam, ktory doposial ESTE NIE je zapamatany v DB
			If oKolekciaDuplicit IsNot Nothing AndAlso oKolekciaDuplicit.Count > 0 Then
				For Each RadaINEJ As tMjPV In oKolekciaDuplicit
					' The null-conditional makes lSovnakou Nothing for a sibling without MJ.
					' zaznam.MJ is known to be set because Validacia returned early otherwise.
					Dim lSovnakou As Boolean? = RadaINEJ.MJ?.Oid.ToString.Equals(zaznam.MJ.Oid.ToString)
					' The whole condition is true only when lSovnakou is True and the sibling is
					' not the validated row itself; siblings without MJ never count.
					If (lSovnakou OrElse lSovnakou Is Nothing) AndAlso Not zaznam.Oid.ToString.Equals(RadaINEJ.Oid.ToString) AndAlso lSovnakou IsNot Nothing Then
						Return True
					End If
				Next
			End If

			Return False
		End Function
	End Class 'tMjPVValidator.ValidaciaKod

	'Validacia konstanty v TMjPV
	Private Class ValidaciaKonstanta
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			PropertyName = "Konstanta"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			MyBase.Sprava = "Konštanta musí byť väčšia ako nula"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		''' <summary>
		''' Zero and negative constants both fail.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()
			Dim zaznam As tMjPV = DirectCast(BussinessObjekt, tMjPV)
			Return zaznam.Konstanta > 0
		End Function
	End Class

	'Validacia vyberu funkcie v tMjPV
	Private Class ValidaciaFunkcia
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			PropertyName = "Funkcia"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			MyBase.Sprava = "Funkcia musí byť vybraná"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		''' <summary>
		''' Only Deleno and Krát are accepted, so any other eFunkciaMJ value, including an unset
		''' default, fails.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()
			Dim zaznam As tMjPV = DirectCast(BussinessObjekt, tMjPV)
			Return zaznam.Funkcia = eFunkciaMJ.Deleno OrElse zaznam.Funkcia = eFunkciaMJ.Krát
		End Function
	End Class

	Private Class ValidaciaObal
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			PropertyName = "Obal!"  'oznacenie pre kontrolu cez Editor
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			MyBase.Sprava = "Obal musí byť zadaný"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		''' <summary>
		''' Both package types, ObalNeoddeliteľný and ObalOddeliteľný, require Obal to be filled;
		''' rows of any other type pass.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()

			Dim zaznam As tMjPV = DirectCast(BussinessObjekt, tMjPV)
			If (zaznam.Typ = eTypMJ.ObalNeoddeliteľný Or zaznam.Typ = eTypMJ.ObalOddeliteľný) And zaznam.Obal Is Nothing Then
				Return False
			End If
			If zaznam.Obal?.MJ Is zaznam.Katalog.MJ And zaznam.Typ <> eTypMJ.ObalNeoddeliteľný Then
			End If

			Return True
		End Function
	End Class

	Private Class ValidaciaTyp
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			PropertyName = "Typ"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			MyBase.Sprava = "Typ MJ musí zadaný"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		''' <summary>
		''' Only rows of type ObalNeoddeliteľný are checked, which limits a catalog to a single
		''' inseparable package row.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()

			Dim zaznam As tMjPV = DirectCast(BussinessObjekt, tMjPV)
			If zaznam.Typ = eTypMJ.ObalNeoddeliteľný Then
				'kontrola duplicity - povolený je len jeden neoddeliteľný obal
				If JeDuplicita(zaznam.Uow, zaznam) Then
					MyBase.Sprava = "Neoddeliteľný obal môže byť definovaný len jeden"
					Return False
				End If
			End If
			Return True
		End Function

		''' <summary>
		''' Any other row in VsetkyMJ whose Typ equals this row's Typ counts as a duplicate;
		''' Validacia calls it only for ObalNeoddeliteľný. The row itself is excluded by comparing
		''' Oids as strings.
		''' </summary>
		Private Function JeDuplicita(aUow As UnitOfWorkEcoSun, zaznam As tMjPV) As Boolean
			'pokial je zadana nova rada v edit-procese, je nutne ju testovat na duplicitu s ostatnymi radami v Katalogu.VsetkyMJ
			Dim oKolekciaDuplicit As XPCollection(Of tMjPV) = zaznam.Katalog.VsetkyMJ
			'pokial sa vytvara novy zaznam, ktory doposial ESTE NIE je zapamatany v DB
			If oKolekciaDuplicit IsNot Nothing AndAlso oKolekciaDuplicit.Count > 0 Then
				For Each RadaINEJ As tMjPV In oKolekciaDuplicit
					If RadaINEJ.Typ.Equals(zaznam.Typ) AndAlso Not zaznam.Oid.ToString.Equals(RadaINEJ.Oid.ToString) Then
						Return True
					End If
				Next
			End If

			Return False
		End Function
	End Class
End Class

Public Class ValidaciaCisloEan
	Inherits ValidacnePravidlo

	Public Sub New()
		MyBase.New()
		PropertyName = "Ean"
	End Sub

	Public Overrides Sub NastavDefaultChybu()
		MyBase.Sprava = "Duplicitný EAN"
		TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
	End Sub

	''' <summary>
	''' The checks run in this order, and the first hit decides: an empty EAN passes, an unchanged
	''' record passes, and the global PovolitDuplicityEAN setting lets everything pass. After that
	''' the EAN is looked up among catalog main EANs, then among other unit rows, then, when ViacEAN
	''' is on, among extra card EANs.
	''' </summary>
	Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
		NastavDefaultChybu()

		Dim zaznam As tMjPV = DirectCast(BussinessObjekt, tMjPV)
		If String.IsNullOrEmpty(zaznam.Ean) Then
			Return True    ' je mozne mat prazdny EAN
		End If

		If Not zaznam.MaZmeny Then Return True   'pokial neboli vykonane ziadne zmeny, tak nie je duplicita

		If DirectCast(zaznam.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolitDuplicityEAN Then Return True

		' InTransaction makes the search also evaluate objects changed in this unit of work that
		' are not yet saved.
		Dim DuplicitnyKatalog As tKatalog = zaznam.Uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"({"EAN"} = ?)", zaznam.Ean))
		If DuplicitnyKatalog IsNot Nothing Then
			MyBase.Sprava = $"Duplicita s hlavným EAN-om (nájdené, katalóg: ""{DuplicitnyKatalog.CisloNazov}"")"

			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
			Return False
		End If

		' The Oid condition keeps the row from matching itself. The message uses the found row's
		' catalog and unit code.
		Dim SekundarnyDuplicitnyKatalogovyEAN As tMjPV = zaznam.Uow.FindObject(Of tMjPV)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"({"Ean"} = ?) And ({NameOf(tMjPV.Oid)} <> ?)", zaznam.Ean, zaznam.Oid))
		If SekundarnyDuplicitnyKatalogovyEAN IsNot Nothing Then
			MyBase.Sprava = $"Duplicita s EAN-om na ďalšej mernej jednotke (nájdené, katalóg: ""{SekundarnyDuplicitnyKatalogovyEAN.Katalog.CisloNazov}"", merná jednotka: ""{SekundarnyDuplicitnyKatalogovyEAN.MJ.Kod}"")"

			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
			Return False
		End If

		'ak sa vytvaris duplicitny kartovy EAN v Ciselnik/Katalog.EAN na existujuci kartovy EAN
		If DirectCast(zaznam.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ViacEAN Then
			' This lookup runs only when several EANs per card are enabled, and it is called
			' without the InTransaction flag used in the two searches above.
			Dim DuplicitnyKartovyEan As tEANKarty = zaznam.Uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"{"Ean"} = ?", zaznam.Ean))
			If DuplicitnyKartovyEan IsNot Nothing Then
				MyBase.Sprava = $"Duplicita s EAN-om v ďalších EAN-och (nájdené, katalóg: ""{DuplicitnyKartovyEan.Katalog.CisloNazov}"")"
				TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
				Return False
			End If
		End If

		Return True
	End Function
End Class

''' <summary>
''' Groups the field rules for the global settings record.
''' </summary>
Public Class tNastaveniaOasisGlobalValidator
	Inherits ValidatorBase

	Public Sub New()
		MyBase.New()
	End Sub

	Public Overrides Sub Init()
		MyBase.Init()

		PridajPravidlo(New ValidaPrirazkaCeny1, Me)
		PridajPravidlo(New ValidaciaDpdBankID(), Me)
		PridajPravidlo(New ValidaciaSsccGs1Prefix(), Me)
		' The same rule class is registered twice; the constructor argument becomes PropertyName,
		' which selects the field read by GetMemberValue.
		PridajPravidlo(New ValidaciaRallevikPocetZnakov("RallevikFormatCisloBoxuPocetZnakov"), Me)
		PridajPravidlo(New ValidaciaRallevikPocetZnakov("RallevikFormatSerioveCisloPocetZnakov"), Me)
	End Sub

	Private Class ValidaciaRallevikPocetZnakov
		Inherits ValidacnePravidlo

		Public Sub New(pole As String)
			PropertyName = pole
		End Sub

		''' <summary>
		''' Skips the check when Rallevik is off. Otherwise DajRallevikChybuFormatuPoctuZnakov
		''' returns an error text or Nothing, and the field is valid exactly when it returns
		''' Nothing.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			Dim zaznam As tNastaveniaOasisGlobal = DirectCast(BussinessObjekt, tNastaveniaOasisGlobal)
			'spravime validaciu/kontrolu len pokial je nastaveny rallevik
			If Not zaznam.AplikaciaDataEcoSun.SpolocneAppData.Rallevik Then Return True
			Dim aFormatPole As String = CStr(zaznam.GetMemberValue(PropertyName))
			Sprava = tNastaveniaOasisGlobal.DajRallevikChybuFormatuPoctuZnakov(aFormatPole)
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
			Return Sprava Is Nothing
		End Function
	End Class

	Public Class ValidaPrirazkaCeny1
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			PropertyName = "PrirazkaCeny1" 'oznacenie pre kontrolu cez Editor
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			MyBase.Sprava = "Kód nesmie byť prázdny"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		''' <summary>
		''' Overridden with an empty body, so this rule assigns no default value.
		''' </summary>
		Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
		End Sub

		''' <summary>
		''' Rejects PrirazkaCeny1 set to Cena_2; any other level is passed to the base duplicate
		''' check, whose result is returned.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()
			Dim lValidacia As Boolean = True

			Dim zaznam As tNastaveniaOasisGlobal = DirectCast(BussinessObjekt, tNastaveniaOasisGlobal)
			If zaznam.PrirazkaCeny1 = eCenoveHladiny.Cena_2 Then
				Return False
			End If

			lValidacia = MyBase.ValidaciaDuplicity(BussinessObjekt, "Kód nesmie byť duplicitný")
			Return lValidacia
		End Function
	End Class

	Public Class ValidaciaSsccGs1Prefix
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			PropertyName = "SsccGs1Prefix"
		End Sub


		''' <summary>
		''' An existing record whose SsccGs1Prefix was not changed passes with a cleared message.
		''' New or changed values go to SsccCisla.ChybaPrefixu, and an empty or Nothing result means
		''' valid.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			Dim zaznam As tNastaveniaOasisGlobal = DirectCast(BussinessObjekt, tNastaveniaOasisGlobal)

			If Not zaznam.NovyZaznam AndAlso Not zaznam.PoleBoloZmenene("SsccGs1Prefix", Nothing) Then
				Sprava = Nothing
				Return True
			End If

			Sprava = SsccCisla.ChybaPrefixu(zaznam.SsccGs1Prefix, True)
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

			Return String.IsNullOrEmpty(Sprava)
		End Function
	End Class

	Public Class ValidaciaDpdBankID
		Inherits ValidacnePravidlo

		Public Sub New()
			PropertyName = "DpdBankAccountsIds"
		End Sub

		''' <summary>
		''' An empty value is accepted. Otherwise only digits and semicolons are allowed, for
		''' example "123;456" passes and "12 3" fails.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			Dim zaznam As tNastaveniaOasisGlobal = DirectCast(BussinessObjekt, tNastaveniaOasisGlobal)

			If zaznam.DpdBankAccountsIds.IsNotEmpty Then
				If Not zaznam.DpdBankAccountsIds.ContainsOnlySpecifiedChars("1234567890;".ToStringArray, False) Then
					Sprava = "Bankové ID môžu obsahovať len čísla (bodkočiarky pre viac ID sú ok)"
					TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
					Return False
				End If
			End If
			Return True
		End Function
	End Class
End Class
