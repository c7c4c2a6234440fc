' Validates and saves a shop receipt (Paragon) and its linked document. BlocekValidator checks the
' receipt before it is closed: items, prices against the average stock price, total limits,
' coupons and the stored state. BlocekUlozitValidator guards a plain save. BlocekUlozitCore
' applies a pending individual discount, recalculates, and outside training or demo mode persists
' the receipt through NakupySluzba, then commits EditDoklad. Commit errors are collected through
' the ChybaCommitu handler into UzatvorenieDataChyba, which is attached only for the duration of
' the save.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
	Inherits bXtraFormEcoSun

#Region " Polia "


#End Region

#Region " Bloček "

	''' <summary>
	''' Returns True in training or demo mode without persisting anything; otherwise True only when
	''' the receipt was both fiscalized and saved.
	''' </summary>
	Private Function BlocekUlozitCore() As Boolean

		If Not PolozkyExistuju Then Return False

		If Paragon.ZlavaIndividualnaPerc <> 0 And Paragon.ZlavaIndividualnaCelkom = 0 Then

			' A percentage is set but no discount has been applied yet. Once it is applied,
			' ZlavaIndividualnaCelkom becomes non-zero, so a later save does not apply it again.
			Dim lZlava As Decimal = Paragon.ZlavaIndividualnaNarok

			If lZlava <> 0 Then
				' The discount is added either as separate items built on a non-stock card or by
				' recalculating the existing items.
				If Paragon.ZlavaPolozkou Then
					VytvorPolozkyIndividualnaZlava(VratNeskladovuKartuIndividualnaZlava())
				Else
					PrepocitajPolozkyIndividualnaZlava()
				End If
				Paragon.ZlavaIndividualnaCelkom = lZlava
			Else
				ObneDor.Fw.Win.Info.Vystraha("Hodnota nároku individuálnej zľavy je nulová, zľava bude zrušená.")
				Paragon.ZlavaIndividualnaPerc = 0
			End If

		End If

		' Recalculates after any discount change so that the totals are current before saving.
		Paragon.Prepocet()

		Dim Fiscalizovane As Boolean
		Dim Ulozene As Boolean

		If Not Fiscal.Trening AndAlso Not Fiscal.Demo Then

			' The handler fills this text when the receipt commit fails; it is shown in the
			' failure message below.
			UzatvorenieDataChyba = String.Empty
			AddHandler Paragon.ChybaCommitu, AddressOf UzatvorenieDataChybaCommit
			Try
				' On an exception the handler must be detached before the early return; otherwise
				' it would stay attached to the Paragon.
				Fiscalizovane = NakupySluzba.UlozParagon(Paragon, Fiscal.Trening, Fiscal.Demo)
			Catch ex As Exception
				UzatvorenieDataChyba = ex.Message
				RemoveHandler Paragon.ChybaCommitu, AddressOf UzatvorenieDataChybaCommit
				ObneDor.Fw.Win.Info.ZobrazitText("Uloženie dát zlyhalo!", UzatvorenieDataChyba, True, True)
				Return False
			End Try
			' Marks the receipt as saved; the result of the linked document's commit may overwrite
			' this.
			Ulozene = True

			' The linked document is committed only when fiscalization succeeded.
			If Fiscalizovane AndAlso Not Me.EditDoklad Is Nothing Then

				If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tormero Then

					If Not EditDoklad.Typ Is Nothing AndAlso Not EditDoklad.Typ.TypPohybu Is Nothing AndAlso EditDoklad.Typ.TypPohybu.Kod = 202 Then
						EditDoklad.SetModified()
					End If

				ElseIf AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then

					' An invoice with exactly one order marks each linked order item with OznacF
					' "F".
					If TypeOf EditDoklad Is tDokladVE AndAlso CType(EditDoklad, tDokladVE).Objednavky.Count = 1 Then
						For Each cwz As tPolFS In CType(EditDoklad, tDokladVE).Polozky
							Dim vyr = (From x As tPolOPF In New XPQuery(Of tPolOPF)(Uow) Where x.Oid = cwz.PolozkaPFOid).FirstOrDefault
							If Not vyr Is Nothing Then
								vyr.SetMemberValue("OznacF", "F")
							End If
						Next
					ElseIf TypeOf EditDoklad Is tDokladVE AndAlso EditDoklad.Dobropis Then
						' For a credit note, the original invoice is looked up by CisloFa as text,
						' then by CisloKV. Marks are cleared only on a full reversal: an original
						' of 120 and a credit of -120 match, but a credit of -50 does not.
						Dim zdrojNaOpravu = (From x As tDokladVE In New XPQuery(Of tDokladVE)(Uow) Where x.CisloFa.ToString = CType(EditDoklad, tDokladVE).CisloPovodnejFA).FirstOrDefault
						If zdrojNaOpravu Is Nothing Then
							zdrojNaOpravu = (From x As tDokladVE In New XPQuery(Of tDokladVE)(Uow) Where x.CisloKV = CType(EditDoklad, tDokladVE).CisloPovodnejFA).FirstOrDefault
						End If
						If Not zdrojNaOpravu Is Nothing AndAlso EditDoklad.Celkom * -1 = zdrojNaOpravu.Celkom Then
							For Each cxa As tPolFS In CType(zdrojNaOpravu, tDokladFS).Polozky
								Dim vyr = (From x As tPolOPF In New XPQuery(Of tPolOPF)(Uow) Where x.Oid = cxa.PolozkaPFOid).FirstOrDefault
								If Not vyr Is Nothing Then
									vyr.SetMemberValue("OznacF", "")
								End If
							Next
						End If
					End If

				End If

				' Stock updating is turned off for this commit; Finally restores it even if
				' SaveAndCommit throws.
				EditDoklad.AktualizovatSklad = False
				Try
					Ulozene = EditDoklad.SaveAndCommit
				Finally
					EditDoklad.AktualizovatSklad = True
				End Try

			End If

			RemoveHandler Paragon.ChybaCommitu, AddressOf UzatvorenieDataChybaCommit

			' The message text may be empty if no exception or commit error was reported.
			If Not (Fiscalizovane And Ulozene) Then
				ObneDor.Fw.Win.Info.ZobrazitText("Uloženie dát zlyhalo!", UzatvorenieDataChyba, True, True)
			End If

		End If

		' Refreshes the displayed total on every path that reaches this point, including training
		' and demo mode.
		ZobrazSumaCelkom()

		Return (Fiscal.Trening OrElse Fiscal.Demo) OrElse (Fiscalizovane AndAlso Ulozene)

	End Function

	Private Function BlocekUlozitValidator() As Boolean

		' A receipt with a deposit can only be finished by closing it, not by saving.
		If Zaloha.OK Then
			ObneDor.Fw.Win.Info.Vystraha("Bloček so zálohou je potrebné zavrieť uzatvoverím, uloženie nie je možné!")
			Return False
		End If

		If EditMod = eEditModShop.Oprava Then
			' In correction mode the stored receipt is reloaded. If it is already closed ("U") or
			' deleted, the window switches to closed mode and the save is refused.
			Dim oParagon = Uow.FindObjectByOid(Of tParagon)(EditParagonOid, True)
			If Not oParagon Is Nothing AndAlso oParagon.Stav = "U"c Then
				ObneDor.Fw.Win.Info.Vystraha("Bloček nie je možné uložiť, v dátach je už uzatvorený!")
				OknoMod = eOknoMod.Uzatvorene
				Return False
			ElseIf Not oParagon Is Nothing AndAlso oParagon.IsDeleted Then
				ObneDor.Fw.Win.Info.Vystraha("Bloček nie je možné uložiť, v dátach je vymazaný!")
				OknoMod = eOknoMod.Uzatvorene
				Return False
			End If
		End If

		Return True

	End Function

	''' <summary>
	''' Stores the exception message and the commit text, separated by a blank line, for the failure
	''' message in BlocekUlozitCore.
	''' </summary>
	Private Sub UzatvorenieDataChybaCommit(ByVal sender As XPObjectObneDor, exceptions As Exception, ByVal Sprava As String)
		UzatvorenieDataChyba = String.Format("Chyba: {0}{1}{2}Správa: {3}", exceptions.Message, vbCrLf, vbCrLf, Sprava)
	End Sub

	Private Function BlocekValidator() As Boolean

		Dim Nulova As Boolean = False
		' Starts as True and becomes False at the first item that is neither hidden nor a per-item
		' discount. It therefore stays True only when every item is of those two types.
		Dim Storno As Boolean = True
		Dim bezpredaja As Boolean

		Paragon.Prepocet()

		If Not PolozkyExistuju Then
			ObneDor.Fw.Win.Info.Vystraha("Bloček nemá žiadne položky!")
			Return False
		End If

		For Each p As tParagonPol In Paragon.Polozky
			' A zero-priced item counts as an error unless it is hidden, a discount, a comment, a
			' stock sub-index or a packaging card.
			If p.CenaCelkomDph = 0 AndAlso p.TypPolozky <> tParagonPol.eTypPolozky.Skryta AndAlso p.TypPolozky <> tParagonPol.eTypPolozky.ZlavaPolozkou AndAlso p.TypPolozky <> tParagonPol.eTypPolozky.ZlavaIndividualna AndAlso p.CharakterPolozky <> eCharakterPolozky.Komentar AndAlso p.CharakterPolozky <> eCharakterPolozky.SkladovyPodIndex AndAlso Not TypeOf (p.SkladKarta) Is tKartaObal Then
				Nulova = True
			End If
			If p.TypPolozky <> tParagonPol.eTypPolozky.Skryta AndAlso p.TypPolozky <> tParagonPol.eTypPolozky.ZlavaPolozkou Then
				Storno = False
			End If

			' Compares the unit price of normal items with the current month's average price. When
			' forbidden, a warning is shown; when set to ask, the user's refusal blocks the sale.
			' The loop keeps going so that every item gets checked.
			If AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PredajPodCenu <> ePredajPodCenu.Povolený AndAlso p.TypPolozky = tParagonPol.eTypPolozky.Normalna Then
				Dim priemerZaObdobie = p.SkladKarta.Katalog.PriemernaCenaZaObdobie(Date.Now.Month)
				If p.Cena_mj < priemerZaObdobie Then
					If AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PredajPodCenu = ePredajPodCenu.Zakázaný Then
						ObneDor.Fw.Win.Info.Vystraha(String.Format("Cena položky ""{0}"" je menšia ako priemerná skladová cena {1:n2}!", p.SkladKarta.Katalog.CisloNazov, priemerZaObdobie))
						bezpredaja = True
					ElseIf AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PredajPodCenu = ePredajPodCenu.NaOtázku Then
						If Not ObneDor.Fw.Win.Info.Yn(String.Format("Cena položky ""{0}"" je menšia ako priemerná skladová cena {1:n2}!", p.SkladKarta.Katalog.CisloNazov, priemerZaObdobie), "Pokračovať v predaji?") Then
							bezpredaja = True
						End If
					End If
				End If
			End If

		Next

		If Nulova Then
			ObneDor.Fw.Win.Info.Vystraha("Bloček obsahuje nulovú položku!")
			Return False
		End If

		If Paragon.Celkom = 0 And Storno Then
			ObneDor.Fw.Win.Info.Vystraha("Bloček obsahuje len stornované položky!")
			Return False
		End If

		If bezpredaja Then
			Return False
		End If

		' Limits apply to the total after the individual discount: a total of 450 with an
		' entitlement of 60 gives 390, so the 400 prompt does not appear.
		Dim celkomJuU As Decimal = Paragon.Celkom - Paragon.ZlavaIndividualnaNarok

		' For this header type, a total in the range above 400 up to 5000 needs confirmation;
		' pilot mode of the emulator skips the prompt.
		If Paragon.TypHlavicky = tParagon.eTypHlavicky.BlocekVratParagonu AndAlso celkomJuU > 400 AndAlso celkomJuU <= 5000 Then
			If Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.Emulator AndAlso Fiscal.ADE.Nastavenia.PocitacShop.EmulatorRezim = FiscalEcoSun.eEmulatorRezim.Pilot Then
				'pilotný režim v žiadnom kontrolovaní quitujeme	
			Else
				If Not ObneDor.Fw.Win.Info.Yn($"Celková hodnota je nad {CDec(400).ToCurrency}, príjemca bločku z neho nebude môcť odpočítať DPH a ak ide o podnikateľa, je potrebné vystaviť eFaktúru a nie bloček.",
											  "Pokračovať v uzatvorení?") Then
					Return False
				End If
			End If
		End If

		' Above 5000, confirmation is asked for any receipt type.
		If celkomJuU > 5000 Then
			If Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.Emulator AndAlso Fiscal.ADE.Nastavenia.PocitacShop.EmulatorRezim = FiscalEcoSun.eEmulatorRezim.Pilot Then
				'pilotný režim v žiadnom kontrolovaní quitujeme	
			Else
				If Not ObneDor.Fw.Win.Info.Yn($"Celková hodnota bločku je nad {CDec(5000).ToCurrency}!",
											  "Pokračovať v uzatvorení?") Then
					Return False
				End If
			End If
		End If

		If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Duty AndAlso Not Paragon.Letenka.OK Then
			If Not ObneDor.Fw.Win.Info.Yn("K predaju nebola priradená letenka!",
										  "Pokračovať v uzatvorení?") Then
				Return False
			End If
		End If

		' A negative total with any coupon item means the coupons exceed the sale.
		If Paragon.Celkom < 0 AndAlso Paragon.Polozky.Cast(Of tParagonPol).Where(Function(p) p.TypPolozky = tParagonPol.eTypPolozky.Kupon).Any Then
			ObneDor.Fw.Win.Info.Vystraha("Hodnota kupónov je vyššia ako je hodnota predaja!")
			Return False
		End If

		' Repeats the stored-state check for correction and external modes before closing.
		If EditMod = eEditModShop.Oprava Or EditMod = eEditModShop.Externy Then
			Dim oParagon = Uow.FindObjectByOid(Of tParagon)(EditParagonOid, True)
			If Not oParagon Is Nothing AndAlso oParagon.Stav = "U"c Then
				ObneDor.Fw.Win.Info.Vystraha("Bloček nie je možné uzatvoriť, v dátach je už uzatvorený!")
				OknoMod = eOknoMod.Uzatvorene
				Return False
			ElseIf Not oParagon Is Nothing AndAlso oParagon.IsDeleted Then
				ObneDor.Fw.Win.Info.Vystraha("Bloček nie je možné uzatvoriť, v dátach je vymazaný!")
				OknoMod = eOknoMod.Uzatvorene
				Return False
			End If
		End If

		Return True

	End Function


#End Region


End Class
End Namespace
