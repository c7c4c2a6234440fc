' Edits one line of a stock document in a form, driven by the parent document's movement type and
' the stock card chosen for the line. Choosing a card refreshes units, stock, price origin,
' discounts and the JCD label, and after load it also clears data tied to the previous card.
' Editing the price marks it as manual, can rework it for excise duty and refreshes discounts.
' VypisStav shows the card's stock adjusted by the document's own lines. It reads the last pressed
' edit button, recorded by the button handler, and the lUzBoloZobrazene flag, which is reset on
' each card change so that the negative-stock notice appears at most once per chosen card.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPol
	Inherits ObneDor.Fw.Win._frmEditDetail

	''' <summary>
	''' Returns the receipt or issue quantity field name according to the parent document's movement
	''' type and throws when it is neither; the CType throws InvalidCastException if the parent is
	''' not a tDokladFenrevelShop.
	''' </summary>
	Public Function GetPv() As String
		If CType(ParentDoklad, tDokladFenrevelShop).TpohPrijem Then
			Return "Prijem"
		ElseIf CType(ParentDoklad, tDokladFenrevelShop).TpohVydaj Then
			Return "Vydaj"
		Else
			Throw New Exception("Treba definovať pole pre pbCalcEditKusy")
		End If
	End Function

	''' <summary>
	''' Unit-of-measure counterpart of GetPv, with the same order of checks and the same exception
	''' message.
	''' </summary>
	Private Function GetPvMJ() As String
		If CType(ParentDoklad, tDokladFenrevelShop).TpohPrijem Then
			Return "Prijem_mj"
		ElseIf CType(ParentDoklad, tDokladFenrevelShop).TpohVydaj Then
			Return "Vydaj_mj"
		Else
			Throw New Exception("Treba definovať pole pre pbCalcEditKusy")
		End If
	End Function

    Public Overrides Sub EditObjectCreating()
		ActiveControl = pbButtonEditVyhladat
        ' A new line belongs to its document as the form makes it (as EditDeleniePol's hook gives its record its owner):
        ' the window's set-up (InitPolControls, the items grid's PredEditFormShow) reads the document through the line.
        If EditPolozka IsNot Nothing AndAlso EditPolozka.DokladFenrevel Is Nothing AndAlso ParentDoklad IsNot Nothing Then EditPolozka.SetDokladFenrevel(ParentDoklad)
        MyBase.EditObjectCreating()
    End Sub

	Private Sub pbSearchLookUpEditKarta_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbSearchLookUpEditKarta.EditValueChanged
		If IsDisposed Then Exit Sub
		' Resetting the flag lets VypisStav show its negative-stock notice again for the newly
		' chosen card.
		lUzBoloZobrazene = False

		'V niektorych pripadoch sa tu po novom zobrazeni formulare dostal po ceste z eventu vo funcii _UCDetail_Loaded
		BeginInvoke(New InvokeDelegateKatalog(AddressOf SearchLookUpEditKarta_EditValueChanged), False)

		' The Plus bar button is enabled only while the search editor holds a value.
		If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
			BarButtonItemPlus.Enabled = False
		Else
			BarButtonItemPlus.Enabled = True
		End If
		NastavMjCP()
		VypisStav()
		VypisStavy()
		VypisPovodCeny()
		ZistiZlavy()
		VypisJCD()
	    ' Only on a loaded form does a card change move focus, clear the order-line link, delete
	    ' batches and overwrite the job; while loading, only the refreshes above run.
	    If Loaded Then
	        If AplikaciaWin.AplikaciaData.SpolocneAppData.Benzol Then
	            SpustPrepocetObjemu()
	            pbCalcEditCena.Focus()
	        End If

			ViditelnostPrepocetObjemu()

			' The link to an order line is dropped on a card change unless BeziZmenaObjNaVP is
			' set.
			If TypeOf EditPolozka Is tVyrobnyPrikazPol And BeziZmenaObjNaVP = False Then
				CType(EditPolozka, tVyrobnyPrikazPol).ObjednavkaPol = Nothing
			End If

	        If TypeOf EditPolozka Is tPolFS Then
	            ' When Sarze is Nothing, the comparison yields Nothing, which If treats as False,
	            ' so no delete is attempted.
	            If CType(EditPolozka, tPolFS).Sarze?.Count > 0 Then
	                EditUnitOfWork.Delete(CType(EditPolozka, tPolFS).Sarze)
	            End If
	        End If

	        'Ak je editovana polozka na sklade so zakazkou nastavime je v datach hodnotu ako je zakazka z tohto skladu
	        If pbSearchLookUpEditZakazka IsNot Nothing Then
	            ' The job editor takes the job of the warehouse that holds the chosen stock card;
	            ' it is left unchanged when that warehouse has none.
	            If EditPolozka?.SkladKarta?.Sklad?.Zakazka IsNot Nothing Then
	                pbSearchLookUpEditZakazka.EditValue = EditPolozka?.SkladKarta?.Sklad?.Zakazka?.Oid
	            End If
	        End If
		End If

		' Runs on every card change, loaded or not, so a card change always resets the pre-excise
		' price.
		EditPolozka.CenaPredSpotrebnouDanou = 0

	End Sub

	''' <summary>
	''' Only with the Roofing flag: a warehouse marked Neviazany shows the stock card's price 1, any
	''' other warehouse shows the catalogue's, and the editor is made read-only even when no
	''' warehouse is known.
	''' </summary>
	Public Sub ZobrazCenu1()
		If AplikaciaWin.AplikaciaData.SpolocneAppData.Roofing Then
			If pbCalcEditPC1 IsNot Nothing Then
				If EditPolozka?.SkladKarta?.Sklad IsNot Nothing Then
					If EditPolozka.SkladKarta.Sklad.Neviazany Then
						pbCalcEditPC1.EditValue = EditPolozka.SkladKarta.CenaBezDph1
					Else
						pbCalcEditPC1.EditValue = EditPolozka.Katalog.CenaBezDph1
					End If
				End If
				pbCalcEditPC1.ReadOnly = True
			End If
		End If
	End Sub

	Public Sub VypisJCD()
		If pBLabelControlJCD Is Nothing Then Exit Sub

		With CType(EditObject, tPol)
			If .SkladKarta Is Nothing Then
				pBLabelControlJCD.Text = " "
			Else
				' Both conditions must hold for the bold notice; a card with Charakter JCD but
				' JeJCD False gets the regular style and a blank label.
				If .SkladKarta.Katalog.Charakter = eCharakterKarty.JCD And .SkladKarta.Katalog.JeJCD = True Then
					pBLabelControlJCD.Appearance.FontStyleDelta = Drawing.FontStyle.Bold
					pBLabelControlJCD.Text = "Položka je JCD"
				Else
					pBLabelControlJCD.Appearance.FontStyleDelta = Drawing.FontStyle.Regular
					pBLabelControlJCD.Text = " "
				End If
			End If
		End With
	End Sub

	Public Sub ZistiZlavy()
		' The discount option starts hidden and becomes visible only when a customer-product line
		' discount applies and one of the conditions below holds.
		If pBLayoutControlItemNeuplanitZlavu Is Nothing Then Exit Sub
		pBLayoutControlItemNeuplanitZlavu.ContentVisible = False
		If EditPolozka Is Nothing Then Exit Sub

		If EditPolozka.oZlavyHelperDataOasis IsNot Nothing Then
			'Polozky typu zlava nie su relevantne
			If EditPolozka.oZlavyHelperDataOasis.JeTovarovoOdberatelskaPolozkovaZlava(EditPolozka) = False Then Exit Sub

			Dim jevidno As Boolean = False
			Dim doplnok As String = ""

			Dim strOtaznik As String = ""
			' The returned rate drives both visibility and the label; Decimal.MinValue signals
			' that no discount exists and overrides every earlier reason. For example, a rate of 5
			' with no individual price list gives the label "Neuplatniť 5% zľavu".
			Dim nenulovaVyseZlavyTD As Decimal = EditPolozka.oZlavyHelperDataOasis.DajTovarOdberatelPolozZlava(EditPolozka, strOtaznik, Nothing)

			If nenulovaVyseZlavyTD > 0 Then jevidno = True
			If EditPolozka.NeuplatnujTovarOdberZlavu Then jevidno = True

			' A price from an individual price list always shows the option with a suffix, and on
			' a new line it also ticks the option so the discount is not applied on top of that
			' price.
			If EditPolozka.PovodCeny = ePovodCeny.Ind_Cenník Then
				jevidno = True
				doplnok = " (Cena z IC)"
				If EditMod = Fw.Win.EditMod.eNew Then
					EditPolozka.NeuplatnujTovarOdberZlavu = True
					pBCheckEditNeuplatnitTOZlavu.Checked = True
				End If
			End If


			'Ak zlava neexistuje
			If nenulovaVyseZlavyTD = Decimal.MinValue Then jevidno = False


			If jevidno Then
				pBLayoutControlItemNeuplanitZlavu.ContentVisible = True
				pBCheckEditNeuplatnitTOZlavu.Text = (String.Format("Neuplatniť {0}% zľavu{1}", nenulovaVyseZlavyTD, doplnok))
			Else
				pBLayoutControlItemNeuplanitZlavu.ContentVisible = False
			End If
		End If
	End Sub

	Private Sub BCalcEditCena_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pbCalcEditCena.EditValueChanged

	End Sub

	''' <summary>
	''' Item1 means the entered price includes excise duty, and Item2 is passed on as the second
	''' argument of UpravCenuOSpotrebnuDan; the validation handler resets both after use, so each
	''' setting applies once.
	''' </summary>
	Protected Property ZadavanaCenaVrataneSD As (Boolean, Boolean)

	Protected Sub SpustValidaciuCeny()
		pbCalcEditCena.Select()		' Zavola onFocus eventy - pre vypocty napr. zlavy z detailu polozky atd.
		Me.Validate()		' Zavola event Validated v DxForms.vb pre zavolanie Formname_Validating() objektu a None/SomeObjectOnForm_validated)
	End Sub

	Private Sub BCalcEditCena_validated(ByVal sender As Object, ByVal e As EventArgs) Handles pbCalcEditCena.Validated

		' With the Lanrebex flag, the price is treated as manually entered even when the editor's
		' previous value was 0.
		Dim lVolatOdVypoctuPrepoctuObjem As Boolean = AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Lanrebex

		'Pri prepocte cien bez dph vo formulari nastavi zavolanie NastvZlavu nastavi zlavu na 0 a to sposobi opatovne volanie prepoctu.
		If CDec(CType(sender, bCalcEditPC).OldEditValue) <> 0 OrElse lVolatOdVypoctuPrepoctuObjem Then
			' Either the editor value differs from the previous one, or, with Lanrebex, a price
			' was entered that includes excise duty (Item1). Either case marks the price as
			' manually entered.
			If CType(sender, bCalcEditPC).OldEditValue IsNot CType(sender, bCalcEditPC).EditValue OrElse (lVolatOdVypoctuPrepoctuObjem AndAlso ZadavanaCenaVrataneSD.Item1) Then
				If EditPolozka IsNot Nothing Then
					'Naplnim informaciu o manualnom zadani
					EditPolozka.CenaManualneZadana = True
					EditPolozka.PovodCeny = ePovodCeny.Manuálne_zadaná

					' vratZkDph is True only when both tuple items are True; the price is then
					' reworked for excise duty, and the tuple is cleared so the next validation
					' does not repeat it.
					If lVolatOdVypoctuPrepoctuObjem Then
						Dim vratZkDph As Boolean = False
						If ZadavanaCenaVrataneSD.Item1 Then
							vratZkDph = ZadavanaCenaVrataneSD.Item2
						End If

						EditPolozka.UpravCenuOSpotrebnuDan(EditPolozka.CenaBezDph, vratZkDph)
						ZadavanaCenaVrataneSD = (False, False)
					End If
				End If
			End If
		End If
		' When calculation from the bottom is forced, prices are recomputed from CenaBezDph,
		' CenaDph and the VAT rate with the line's rounding.
		If DphVypocetVynutitZdola Then
			PrepoctyOasis.VypocitajCenyZdola(EditPolozka.CenaBezDph, EditPolozka.CenaDph, EditPolozka.DphSadzba, eCharakterCeny.Predajna, EditPolozka.ZaokruhlenieCien(), True)
		End If

		' Discounts are refreshed only on a loaded form, while the price origin label is refreshed
		' on every validation.
		If Loaded Then
			ZistiZlavy()
		End If
		VypisPovodCeny()
	End Sub

	Public Overridable Sub VypisStav()
		Dim pol As tPol = CType(EditObject, tPol)

		' Each app flag writes the info label in turn, so when several flags are set, the last
		' matching block wins.
		If pbLabelInfo IsNot Nothing Then
			If AplikaciaData.SpolocneAppData.Velvovio Then
				pbLabelInfo.Text = If(pol?.Katalog IsNot Nothing, pol.Katalog.Text1, String.Empty)
			End If

			If (AplikaciaData.SpolocneAppData.Kaktus Or AplikaciaData.SpolocneAppData.Sylania) Then

				If TypeOf Me Is EditPolPE Then
					If pol?.Katalog IsNot Nothing Then
						pbLabelInfo.Text = "MOC: " & pol.Katalog.CenaDph1.ToString("n2") & " €"
						' Margin is the catalogue price 1 minus the line price, as a percentage of
						' the line price: 12 and 10 give 2, shown as 20.00%. The check on the next
						' line avoids division by zero.
						Dim marza As Decimal = pol.Katalog.CenaBezDph1 - pol.CenaBezDph
						If pol.CenaBezDph > 0 Then
							pbLabelInfo.Text &= "   Marža: " & (marza / pol.CenaBezDph * 100).ToString("n2") & "%"
						End If
					End If
				Else
					pbLabelInfo.Text = ""
				End If

			End If

			If AplikaciaData.SpolocneAppData.Syreza Then
				pbLabelInfo.Text = If(pol?.Katalog IsNot Nothing, "Cena 1:  " & pol.Katalog.CenaBezDph1.ToString("n2"), String.Empty)
			End If

			If AplikaciaData.SpolocneAppData.Norrarix Then

				If TypeOf Me Is EditPolVE Then
					' The catalogue member is chosen from the month of the document's period:
					' month 3 gives "CenaPriem03", which is read by name.
					Dim priemCenaNazovZlozky As String = "CenaPriem" & CType(EditPolozka.DokladFenrevel, XpoEcoSunObdobie).ObdobieMesiac.ToString.PadLeft(2, "0"c)
					pbLabelInfo.Text = If(pol?.Katalog IsNot Nothing, "Priemerná cena: " & CType(pol.Katalog.GetMemberValue(priemCenaNazovZlozky), Decimal).ToString("n2") & " €", String.Empty)
				End If

				'Pre Neviazane sklady sa vypisuje cena zo skladovej karty. Pre ostatne sklady cena z katalogu
				If TypeOf Me Is EditPolPE Then
					' When VybranySklad is Nothing, the test is False and the catalogue price is
					' shown.
					If VybranySklad?.Neviazany Then
						pbLabelInfo.Text = If(pol?.Katalog IsNot Nothing, "Cena 1 s DPH:  " & pol.SkladKarta.CenaDph1.ToString("n2") & " €", String.Empty)
					Else
						pbLabelInfo.Text = If(pol?.Katalog IsNot Nothing, "Cena 1 s DPH: " & pol.Katalog.CenaDph1.ToString() & " €", String.Empty)
					End If
				End If
			End If

		End If

		If pBLabelControlStav Is Nothing Then Exit Sub

		If pol.SkladKarta Is Nothing Then
			pBLabelControlStav.Text = " "
		Else
			'Ak je polozka z charakterom JCD tak neukazujem stavy
			If pol.SkladKarta.Katalog.Charakter = eCharakterKarty.JCD Then
				pBLabelControlStav.Text = " "
			Else

				Dim strStav As Decimal = 0
				Dim strDispStav As Decimal = 0

				Dim bZobrazovatStavyPredPohybom As Boolean = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZobrazovatStavyPredPohybom
				Dim MnozstvoVyVydaj As Decimal = 0
				' And binds tighter than OrElse, so EditPolCP always takes this branch, while the
				' listed forms take it only when the setting is on.
				If bZobrazovatStavyPredPohybom And (TypeOf Me Is EditPolVE Or TypeOf Me Is EditPolVI Or TypeOf Me Is EditPolPE Or TypeOf Me Is EditPolPI Or TypeOf Me Is EditPolODPFV Or TypeOf Me Is EditPolOVPFD Or TypeOf Me Is EditPolInv) OrElse TypeOf Me Is EditPolCP Then

					' Sums the signed movement of every document line on the same card, compared
					' by CastItemTyp and CastItemOid: receipts add, issues subtract, and the Pred
					' fields count the other way. One line issuing 3 and one receiving 1 give -2.
					MnozstvoVyVydaj = ParentDoklad.PolozkyBase.Cast(Of tPol).Where(Function(b) pol.SkladKarta.CastItemTyp = b.SkladKarta.CastItemTyp _
													And pol.SkladKarta.CastItemOid = b.SkladKarta.CastItemOid _
													).Sum(Function(x) -x.Vydaj_mj + x.Prijem_mj + x.VydajPred_mj - x.PrijemPred_mj)

					'20200319-- Disponibilny stav nezodpoveda stavu zobrazenom v detaile karty a tiez stavu zobrazenom v zostave stav na sklade. stav zobrazuje aj rezervovane pozicie, disponibilny stav nie
					If TypeOf Me Is EditPolVE Or TypeOf Me Is EditPolVI Or TypeOf Me Is EditPolPE Or TypeOf Me Is EditPolPI Then
						' For these forms, both stock and disposable stock are shifted by the
						' document's movement; ODPFV/OVPFD shift only disposable stock, and any
						' other form here shows the raw card values.
						strStav = CType(pol.SkladKarta, XpoEcoSunStav).Stav + MnozstvoVyVydaj
						strDispStav = pol.SkladKarta.DisponibilnyStav + MnozstvoVyVydaj
					ElseIf TypeOf Me Is EditPolODPFV Or TypeOf Me Is EditPolOVPFD Then
						strStav = CType(pol.SkladKarta, XpoEcoSunStav).Stav
						strDispStav = pol.SkladKarta.DisponibilnyStav + MnozstvoVyVydaj
					Else
						strStav = CType(pol.SkladKarta, XpoEcoSunStav).Stav
						strDispStav = pol.SkladKarta.DisponibilnyStav
					End If
				Else
					'Aby bolo vidiet okamzity stav pri pohybovom zozname
					'ak nie som v scenari kde pri editovani polozky aplikacia zobrazuje aktualny stav bez tejto polozky
					If EditMod = Fw.Win.EditMod.eNew AndAlso poslednestlacene <> Fw.Win.ucStyriEditTlacitka.eTlacitko.Novy Then
						' On a new line not started with the Novy button, the line's own
						' quantities are added before the document's lines are summed.
						MnozstvoVyVydaj = -pol.Vydaj_mj + pol.Prijem_mj + pol.VydajPred_mj - pol.PrijemPred_mj
					End If

					MnozstvoVyVydaj = MnozstvoVyVydaj + ParentDoklad.PolozkyBase.Cast(Of tPol).Where(Function(b) pol.SkladKarta.CastItemTyp = b.SkladKarta.CastItemTyp _
													  And pol.SkladKarta.CastItemOid = b.SkladKarta.CastItemOid _
													  ).Sum(Function(x) -x.Vydaj_mj + x.Prijem_mj + x.VydajPred_mj - x.PrijemPred_mj)

					'20200319-- Disponibilny stav nezodpoveda stavu zobrazenom v detaile karty a tiez stavu zobrazenom v zostave stav na sklade. stav zobrazuje aj rezervovane pozicie, disponibilny stav nie
					If TypeOf Me Is EditPolVE Or TypeOf Me Is EditPolVI Or TypeOf Me Is EditPolPE Or TypeOf Me Is EditPolPI Or TypeOf Me Is EditPolInv Then
						strStav = CType(pol.SkladKarta, XpoEcoSunStav).Stav + MnozstvoVyVydaj
						strDispStav = pol.SkladKarta.DisponibilnyStav + MnozstvoVyVydaj
					Else
						' Forms matched by neither test leave both values at 0.
						If TypeOf Me Is EditPolODPFV Or TypeOf Me Is EditPolOVPFD Then
							strStav = CType(pol.SkladKarta, XpoEcoSunStav).Stav
							strDispStav = pol.SkladKarta.DisponibilnyStav + MnozstvoVyVydaj
						End If
					End If
				End If

				' Shows stock followed by disposable stock in parentheses, for example "12.50
				' (10.00)" under the current culture.
				pBLabelControlStav.Text = strStav.ToString("N2") & " (" & strDispStav.ToString("N2") & ")"

				' Checks run in order: negative stock is red and bold, stock below SpodnyLimit is
				' blue and bold, negative disposable stock is bold in the default colour, and
				' anything else is regular.
				If strStav < 0 Then
					pBLabelControlStav.Appearance.ForeColor = Drawing.Color.Red
					pBLabelControlStav.Appearance.FontStyleDelta = Drawing.FontStyle.Bold
					pBLabelControlStav.Appearance.Options.UseForeColor = True
					' The notice appears only on a new line of an issue document, when
					' OknoPriVydajiDoMinusu is set and it has not yet been shown for this card.
					If EditMod = Fw.Win.EditMod.eNew AndAlso EditPolozka?.DokladFenrevel?.TpohSkladVydaj AndAlso lUzBoloZobrazene = False Then
						If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.OknoPriVydajiDoMinusu Then
							lUzBoloZobrazene = True
							Fw.Win.Info.Oznam(String.Format("{0}Záporný okamžitý stav '{1}'", vbCrLf, strStav))
						End If
					End If
				ElseIf strStav < pol.SkladKarta.SpodnyLimit Then
					pBLabelControlStav.Appearance.ForeColor = Drawing.Color.Blue
					pBLabelControlStav.Appearance.FontStyleDelta = Drawing.FontStyle.Bold
					pBLabelControlStav.Appearance.Options.UseForeColor = True
				ElseIf strDispStav < 0 Then
					pBLabelControlStav.Appearance.Options.UseForeColor = False
					pBLabelControlStav.Appearance.FontStyleDelta = Drawing.FontStyle.Bold
					If EditMod = Fw.Win.EditMod.eNew AndAlso EditPolozka?.DokladFenrevel?.TpohSkladVydaj AndAlso lUzBoloZobrazene = False Then
						If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.OknoPriVydajiDoMinusu Then
							lUzBoloZobrazene = True
							Fw.Win.Info.Oznam(String.Format("{0}Záporný disponibilný stav '{1}'", vbCrLf, strDispStav))
						End If
					End If
				Else
					pBLabelControlStav.Appearance.Options.UseForeColor = False
					pBLabelControlStav.Appearance.FontStyleDelta = Drawing.FontStyle.Regular
				End If

				' With the Obvofen flag on a production movement, negative disposable stock
				' enlarges the label font by 5, and the size returns to normal otherwise.
				If AplikaciaDataEcoSun.SpolocneAppData.Obvofen And CType(EditPolozka.DokladFenrevel, tDokladFenrevelShop).Tpoh = eTpoh.Shop_Vyroba Then
					If strDispStav < 0 Then
						pBLabelControlStav.Appearance.FontSizeDelta = 5
					Else
						pBLabelControlStav.Appearance.FontSizeDelta = 0
					End If
				End If

			End If
		End If
	End Sub

	Private Sub UcStyriEditTlacitka1_SkokPredUloz(coStlacil As Fw.Win.ucStyriEditTlacitka.eTlacitko, ByRef VykonajTlacitko As Boolean) Handles UcStyriEditTlacitka1.PredVykonanimClickTlacitka
		' Records the pressed button before its action runs; VypisStav compares it with Novy to
		' decide whether to count a new line's own quantities.
		poslednestlacene = coStlacil
	End Sub

End Class
End Namespace
