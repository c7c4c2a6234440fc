' Validation rules for stock cards (tKarta), registered in Init: a delete rule, a warehouse rule,
' a commit rule that only raises its error type, and sixteen price rules. Every rule reports
' through the Sprava and TypChyby members it inherits and returns False when its check fails. The
' warehouse rule and the catalogue rule both call spolocne.ValidSkladCislo, which rejects a second
' card for the same warehouse and catalogue entry. For a new card, the warehouse rule can also
' take over the Oid of a matching card from the other of the two newest accounting years.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class tKartaValidator
	Inherits ObneDor.Fw.Data.ValidatorBase
	''' <summary>
	''' MyBase.Init runs before any rule is added. The price rules come in pairs, a BezDph rule and
	''' a Dph rule for each level 1 to 8, which gives sixteen of the nineteen rules added here.
	''' </summary>
	Public Overrides Sub Init()
		MyBase.Init()
		PridajPravidlo(New ValidaciaVazbyZvitkuLorreRex, Me)
		PridajPravidlo(New ValidaciaSklad, Me)
		PridajPravidlo(New ValidaciaDeleteKarta, Me)
		PridajPravidlo(New ValidaciaCenaBezDph1Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaDph1Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaBezDph2Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaDph2Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaBezDph3Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaDph3Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaBezDph4Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaDph4Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaBezDph5Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaDph5Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaBezDph6Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaDph6Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaBezDph7Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaDph7Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaBezDph8Neviazana, Me)
		PridajPravidlo(New ValidaciaCenaDph8Neviazana, Me)
	End Sub

	''' <summary>
	''' Overrides nothing, so every check it runs comes from ValidaciaCommit; its own constructor
	''' only sets the error type to Critical.
	''' </summary>
	Public Class ValidaciaVazbyZvitkuLorreRex
		Inherits ObneDor.Fw.Data.ValidaciaCommit

		Public Sub New()
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

	End Class

	Partial Public Class ValidaciaDeleteKarta
		Inherits ValidaciaDelete

		''' <summary>
		''' The stock resource message set here is set again by the stock check inside Validacia.
		''' </summary>
		Public Sub New()
			PropertyName = "Deleted_Karta"
			Sprava = My.Resources.Na_karte_je_stav_Nesmie_sa_vym
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		''' <summary>
		''' The checks run in a fixed order and the first one that fails returns False, so Sprava
		''' only ever holds that one reason. The order is: permission, dot card, stock, document
		''' lines, batches, then use as packaging.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			Dim povolene As Boolean
			' The base delete check runs first. When it fails, its message is replaced by the
			' fixed no-permission text.
			povolene = MyBase.Validacia(BussinessObjekt)
			If povolene = False Then
				Sprava = "Nemáte oprávnenie na výmaz karty"
				Return False
			End If

			Dim xKarta as tKarta= Ctype(BussinessObjekt,tKarta)
			' Both ?. operators yield Nothing when Katalog or Cislo is missing, and VB treats
			' Nothing as False here, so a card without a catalogue entry passes this check.
			If xKarta.Katalog?.Cislo?.Equals(".") AndAlso Not xKarta.DovolOdstranitBodkovu Then
				Sprava = "Pozor, ""bodková"" karta sa nedá odstrániť "
				Return False
			End If
			' Or tests both stock fields. Stav = 0 with PocStav = 5 still blocks deletion.
			If xKarta.Stav<>0 or xKarta.PocStav<>0 Then
				Sprava = My.Resources.Na_karte_je_stav_Nesmie_sa_vym
				Return False
			End If
			' The six line types are probed one after another. Only the message for the first type
			' that has a line on the card is shown, even when several types have lines.
			If ExistujePohyb(Of tPolFS)(xKarta) Then
				Sprava = "Pozor, karta je použitá na položkách dokladov. Ak ju chcete zmazať, musíte najskôr zrušiť príslušné položky dokladov."
				Return False
			ElseIf ExistujePohyb(Of tPolOPF)(xKarta) Then
				Sprava = "Pozor, karta je použitá na položkách objednávok. Ak ju chcete zmazať, musíte najskôr zrušiť príslušné položky dokladov."
				Return False
			ElseIf ExistujePohyb(Of tPolPDF)(xKarta) Then
				Sprava = "Pozor, karta je použitá na položkách preddavkových faktúr. Ak ju chcete zmazať, musíte najskôr zrušiť príslušné položky dokladov."
				Return False
			ElseIf ExistujePohyb(Of tPolInv)(xKarta) Then
				Sprava = "Pozor, karta je použitá na položkách inventúrnych dokladov. Ak ju chcete zmazať, musíte najskôr zrušiť príslušné položky dokladov."
				Return False
			ElseIf ExistujePohyb(Of tPolCPCD)(xKarta) Then
				Sprava = "Pozor, karta je použitá na položkách dokladu CP/CD. Ak ju chcete zmazať, musíte najskôr zrušiť príslušné položky dokladov."
				Return False
			ElseIf ExistujePohyb(Of tParagonPol)(xKarta) Then
				Sprava = "Pozor, karta je použitá na položkách paragonov. Ak ju chcete zmazať, musíte najskôr zrušiť príslušné položky dokladov."
				Return False
			End If
			' A StavySarze collection that is Nothing gives Nothing for Count > 0, so the card
			' passes. Only a non-empty collection blocks deletion.
			If xKarta.StavySarze?.Count > 0 Then
				Sprava = "Pozor, karta má šarže."
				Return False
			End If

			'tu potrebujem zistit, Ci sa prave mazana karta nepouziva ako obal inej karty.
			If TypeOf xKarta Is tKartaObal Then
				' The True argument makes the XPO query run in transaction mode. Unit records
				' changed in this unit of work but not yet committed are then included.
				Dim query = New DevExpress.Xpo.XPQuery(Of tMjPV)(xKarta.Uow, True)
				' Packaging is matched through the card's catalogue entry, not the card object.
				' Any tMjPV whose Obal is that tKatalog blocks deletion.
				Dim productsHavingCategory = From mj In query Where mj.Obal Is xKarta.Katalog
				If productsHavingCategory IsNot Nothing AndAlso productsHavingCategory.Count > 0 Then
					Dim prefix = "Karta je použitá ako obal pre iné karty."
					' The message lists the Katalog.Cislo of every unit record that uses this
					' packaging, joined with commas, on a new line after the prefix.
					Dim objectList = String.Join(", ", productsHavingCategory.Select(Function(mj) mj.Katalog.Cislo))
					Sprava = $"{prefix} {vbNewLine}Čísla kariet: {objectList}"
					Return False

				End If

			End If

			' Reached only when none of the checks above returned False.
			Return True
		End Function

		''' <summary>A not deleted document line of the given kind stands on the card (as tKartaStavValidator checks it).</summary>
		Private Shared Function ExistujePohyb(Of T)(karta As tKarta) As Boolean
			' The criteria compare SkladKarta with the card's Oid. The final True lets objects
			' already marked deleted in the unit of work be returned, which is why the next line
			' checks IsDeleted.
			Dim lPol As Object = karta.Uow.FindObject(GetType(T), CriteriaOperator.Parse("SkladKarta = ?", karta.Oid), True)
			Return lPol IsNot Nothing AndAlso Not DirectCast(lPol, DevExpress.Xpo.PersistentBase).IsDeleted
		End Function
	End Class

	''' <summary>
	''' Fails when the card has no warehouse or when another card already uses the same warehouse
	''' and catalogue pair. For a new card it may also change the card's Oid.
	''' </summary>
	Public Class ValidaciaSklad
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "Sklad!"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = My.Resources.Sklad_nesmie_byt_prázdny
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
			If BussinessObjekt.IsLoading Then Return

			If BussinessObjekt.NovyZaznam Then
				Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
				If xKarta.Sklad Is Nothing Then

				End If

			End If
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			' The message and error type are reset at the start of each run, because the duplicate
			' check below can overwrite Sprava.
			NastavDefaultChybu()
			Dim lReturnValue As Boolean = True

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			' A missing warehouse marks the result False, but checking goes on. ValidSkladCislo
			' then returns True at once, so the default empty-warehouse message stays.
			If xKarta.Sklad Is Nothing Then

				lReturnValue = False
			End If

			' The duplicate check and the year lookup only run when the card has pending changes.
			If xKarta.MaZmeny Then

				Dim spol As New spolocne
				' Sprava is passed ByRef, so on a duplicate it receives the duplicate-card message
				' in place of the default.
				Dim s = spol.ValidSkladCislo(xKarta, Sprava)
				If s = False Then
					TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
					lReturnValue = False
				End If

				' Only a new card can take over an Oid, so this branch is limited to new records.
				If xKarta.NovyZaznam Then
					If xKarta.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
						' tu je problem nasledujuci: cislo skladu je unique, takze nemam ani ako vytvorit ciselnik podla roka lebo pride ku kolizii s unique indexom v dalsom roku
						' to prvy cim si nastavi rok v aplikacii tak bude pouzivat
						Dim objRokInt As Int32 = xKarta.AplikaciaDataEcoSun.RokAkoInt()
						' Takes the start years of the two newest accounting years, newest first.
						' In calendar mode years are compared as integers.
						Dim roky As List(Of Integer) = (From r In New DevExpress.Xpo.XPQuery(Of tUctovnyRok)(xKarta.Uow)
							Order By r.Zaciatok.Year Descending
							Select r.Zaciatok.Year).Take(2).ToList()
						' If the two newest years are N and N-1 and the application year is N,
						' only N-1 is searched. If the application year is older than both,
						' nothing is searched.
						If roky.Contains(objRokInt) Then
							For Each rok In roky
								If rok = objRokInt Then Continue For
								Using uowNew = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(xKarta.AplikaciaDataEcoSun, rok, eAplikaciaTyp.Prevadzka, "1")	'teraz je to zamerne hladane len v databaze prevadzky

									Dim existujuce = From k In New DevExpress.Xpo.XPQuery(Of tKarta)(uowNew)
														Where k.Katalog.Oid = xKarta.Katalog.Oid AndAlso k.Sklad.Oid = xKarta.Sklad.Oid
														Select New With {k.Oid}

									' The query only selects the Oid, so just the key of the
									' matching card in the other year is loaded.
									Dim objEx = existujuce.FirstOrDefault
									If objEx IsNot Nothing AndAlso objEx.Oid <> Guid.Empty Then
										Dim xcep = From k In New DevExpress.Xpo.XPQuery(Of tKarta)(xKarta.Uow)
												Where k.Oid = objEx.Oid
												Select k

										' The Oid is copied only when no card with that key
										' already exists in the current unit of work. The new card
										' then shares its identity with the card from the other
										' year.
										Dim zaznam = xcep.Any
										If xKarta.NovyZaznam AndAlso zaznam = False Then xKarta.Oid = objEx.Oid
									End If
								End Using
							Next
						End If
					Else
						' In non-calendar mode years are matched by their name string Nazov
						' against AppRok.Rok, and ordered by their full start date.
						Dim xROK As String = xKarta.AplikaciaDataEcoSun.ROT.AppRok.Rok
						Dim roky As List(Of tUctovnyRok) = (From r In New DevExpress.Xpo.XPQuery(Of tUctovnyRok)(xKarta.Uow)
							Order By r.Zaciatok Descending
							Select r).Take(2).ToList()

						' The same two-year rule applies: the loop skips the application year and
						' looks in the other one.
						If roky.Any(Function(r) r.Nazov = xROK) Then
							For Each rok In roky
								If rok.Nazov = xROK Then Continue For
								Using uowNew = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(xKarta.AplikaciaDataEcoSun, rok.Nazov, eAplikaciaTyp.Prevadzka, "1")

									Dim existujuce = From k In New DevExpress.Xpo.XPQuery(Of tKarta)(uowNew)
														Where k.Katalog.Oid = xKarta.Katalog.Oid AndAlso k.Sklad.Oid = xKarta.Sklad.Oid
														Select New With {k.Oid}

									Dim objEx = existujuce.FirstOrDefault
									If objEx IsNot Nothing AndAlso objEx.Oid <> Guid.Empty Then

										Dim xcep = From k In New DevExpress.Xpo.XPQuery(Of tKarta)(xKarta.Uow)
												Where k.Oid = objEx.Oid
												Select k

										Dim zaznam = xcep.Any
										If xKarta.NovyZaznam AndAlso zaznam = False Then xKarta.Oid = objEx.Oid
									End If

								End Using
							Next
						End If
					End If
				End If
			End If

			Return lReturnValue
		End Function

	End Class

	''' <summary>
	''' Same empty check and duplicate check as ValidaciaSklad, but for Katalog. The duplicate check
	''' runs when LogZmien reports any changed property, and there is no year lookup.
	''' </summary>
	Public MustInherit Class ValidaciaKatalog
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "Katalog!"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = My.Resources.Katalóg_nesmie_byt_prázdny
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()
			Dim lReturnValue As Boolean = True

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			If xKarta.Katalog Is Nothing Then
				lReturnValue = False
			End If


			If xKarta.LogZmien.ChangedProperties.Count > 0 Then
				Dim spol As New spolocne
				Dim s = spol.ValidSkladCislo(xKarta, Sprava)
				If s = False Then
					TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
					lReturnValue = False
				End If
			End If

			Return lReturnValue
		End Function
	End Class

	Public Class spolocne

		''' <summary>
		''' Returns False and puts the duplicate message into kto when another card has the same
		''' Sklad and Katalog. kto is untouched on success.
		''' </summary>
		Public Function ValidSkladCislo(xkarta As tKarta, ByRef kto As String) As Boolean
			' With either reference missing there is nothing to compare, so the method returns
			' True and leaves the empty-field failure to the caller's own check.
			If xkarta.Sklad Is Nothing Or xkarta.Katalog Is Nothing Then Return True
			' A new unit of work is built from the card's application data, so the search covers
			' stored cards and not uncommitted objects of the card's own unit of work.
			Dim uow = New UnitOfWorkEcoSun(xkarta.oAplikaciaData)
			' The Oid<>? term excludes the card itself, so saving an existing card does not count
			' it as its own duplicate.
			Dim fk = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Sklad.Oid=? and Katalog.Oid=? and Oid<>?", xkarta.Sklad.Oid, xkarta.Katalog.Oid, xkarta.Oid))
			If fk IsNot Nothing Then
				kto = My.Resources.Duplicitná_karta_na_sklade
				Return False
			End If
			Return True
		End Function


	End Class

	''' <summary>
	''' The price rules differ only in PropertyName. Each passes that string to
	''' tKarta.JeCenaVPovolenomRozsahu, so the string must stay in step with the names that method
	''' accepts.
	''' </summary>
	Public Class ValidaciaCenaBezDph1Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaBezDph1Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			' The result is a tuple: Item1 tells whether the price is allowed and Item2 carries
			' the message to show.
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)
			
			' On failure the message from the tuple replaces the default set by
			' NastavDefaultChybu.
			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If

			Return True
		End Function
	End Class

	''' <summary>
	''' Same check as the BezDph rule of level 1, applied to the Dph price of that level.
	''' </summary>
	Public Class ValidaciaCenaDph1Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaDph1Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 2 BezDph price, same tuple-based check.
	''' </summary>
	Public Class ValidaciaCenaBezDph2Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaBezDph2Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If

			Return True
		End Function
	End Class

	''' <summary>
	''' Level 2 Dph price.
	''' </summary>
	Public Class ValidaciaCenaDph2Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaDph2Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 3 BezDph price.
	''' </summary>
	Public Class ValidaciaCenaBezDph3Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaBezDph3Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 3 Dph price.
	''' </summary>
	Public Class ValidaciaCenaDph3Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaDph3Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 4 BezDph price.
	''' </summary>
	Public Class ValidaciaCenaBezDph4Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaBezDph4Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 4 Dph price.
	''' </summary>
	Public Class ValidaciaCenaDph4Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaDph4Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 5 BezDph price.
	''' </summary>
	Public Class ValidaciaCenaBezDph5Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaBezDph5Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If

			Return True
		End Function
	End Class

	''' <summary>
	''' Level 5 Dph price.
	''' </summary>
	Public Class ValidaciaCenaDph5Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaDph5Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 6 BezDph price.
	''' </summary>
	Public Class ValidaciaCenaBezDph6Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaBezDph6Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If

			Return True
		End Function
	End Class

	''' <summary>
	''' Level 6 Dph price.
	''' </summary>
	Public Class ValidaciaCenaDph6Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaDph6Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If

			Return True
		End Function
	End Class

	''' <summary>
	''' Level 7 BezDph price.
	''' </summary>
	Public Class ValidaciaCenaBezDph7Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaBezDph7Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 7 Dph price.
	''' </summary>
	Public Class ValidaciaCenaDph7Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaDph7Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 8 BezDph price.
	''' </summary>
	Public Class ValidaciaCenaBezDph8Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaBezDph8Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If
			
			Return True
		End Function
	End Class

	''' <summary>
	''' Level 8 Dph price, the last of the sixteen price rules added in Init.
	''' </summary>
	Public Class ValidaciaCenaDph8Neviazana
		Inherits ObneDor.Fw.Data.ValidacnePravidlo

		Public Sub New()
			PropertyName = "CenaDph8Neviazana"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Cena nie je povolená"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical 
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

			Dim xKarta As tKarta = CType(BussinessObjekt, tKarta)
			Dim valid = xKarta.JeCenaVPovolenomRozsahu(PropertyName, 0D)

			If valid.Item1 = False Then
				Sprava = valid.Item2
				Return False
			End If

			Return True
		End Function
	End Class

End Class
