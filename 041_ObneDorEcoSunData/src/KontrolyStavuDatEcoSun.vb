' Defines the data-state checks for the EcoSun settings, each with a code, an area, a name and a
' message. VytvorRegister builds a fresh register on every call by running the per-area
' registration methods in a fixed order (ECO, SHOP, FENREVEL, PÚ, PaM). SpustiKontroly then runs
' that register against a context built on the settings unit of work. Every rule body is a lambda
' that captures ADE, so the settings are read when the check is evaluated, not when it is
' registered. Some rules list another rule's code in Predpoklady, which ties them to an earlier
' check in the same area.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Extensions

Public Class KontrolyStavuDatEcoSun

	Public Shared Function VytvorRegister(ByVal ADE As AplikaciaDataEcosun) As KontrolaStavuDatRegister
		Dim Register = New KontrolaStavuDatRegister
		' naplň pravidlá v čase vytvorenia registra ... z vlastností - aby nebol register registrov, kvôli záťaži
		RegistrujEcoSun(Register, ADE)
		RegistrujSHOP(Register, ADE)
		RegistrujFENREVEL(Register, ADE)
		RegistrujPU(Register, ADE)
		RegistrujPAM(Register, ADE)
		Return Register
	End Function

	''' <summary>
	''' Builds a new register on each call, so nothing is cached between runs; oblasti filters the
	''' run by area codes such as "SHOP.Predaj".
	''' </summary>
	Public Shared Function SpustiKontroly(ByVal ADE As AplikaciaDataEcosun, ParamArray oblasti() As String) As List(Of KontrolaStavuDatVysledok)
		Dim Register = VytvorRegister(ADE)
		Dim Kontext = New KontrolaStavuDatKontext(ADE.Nastavenia.Uow)
		' An empty or missing area list is passed on as Nothing rather than as an empty array; for
		' example, calling SpustiKontroly(ADE) with no areas gives a zero-length array, which
		' becomes Nothing here.
		Return Register.Spusti(Kontext, If(oblasti Is Nothing OrElse oblasti.Length <= 0, Nothing, oblasti))
	End Function

#Region "Pravidlá podľa častí systému"

#Region "ECO"
	Private Shared Sub RegistrujEcoSun(ByVal r As KontrolaStavuDatRegister, ByVal ADE As AplikaciaDataEcosun)

		' vlastná organizácia
		r.Pridaj(New KontrolaStavuDatHodnota With {
			.Kod = "ECO.VlastnaOrg.Nastavena",
			.Nazov = "Vlastná organizácia",
			.Oblast = "ECO.VlastnaOrg",
			.Sprava = "Nie je nastavená vlastná organizácia (ECOSUN - Vlastná organizácia).",
			.Hodnota = Function(k As KontrolaStavuDatKontext)
						   Return ADE.Nastavenia.Global.VlastnaOrganizacia
					   End Function
		})

		' daňový úrad pre vlastnú organizáciu
		r.Pridaj(New KontrolaStavuDatVlastna With {
			.Kod = "ECO.VlastnaOrg.DanovyUrad",
			.Nazov = "Daňový úrad vlastnej organizácie",
			.Oblast = "ECO.VlastnaOrg",
			.Sprava = "Vlastná organizácia nemá priradený daňový úrad (ECOSUN - Vlastná organizácia).",
			.Predpoklady = {"ECO.VlastnaOrg.Nastavena"},
			.Podmienka = Function(k As KontrolaStavuDatKontext)
							 ' The null test on VlastnaOrganizacia is repeated inside the
							 ' condition, so the lambda cannot throw on a missing organization
							 ' even though it also depends on ECO.VlastnaOrg.Nastavena.
							 Return ADE.Nastavenia.Global.VlastnaOrganizacia IsNot Nothing AndAlso ADE.Nastavenia.Global.VlastnaOrganizacia.DanovyUrad IsNot Nothing
						 End Function
		})


	End Sub

#End Region

#Region "SHOP"
	Private Shared Sub RegistrujSHOP(ByVal r As KontrolaStavuDatRegister, ByVal ADE As AplikaciaDataEcosun)

		' shop - typ fiškálnej tlače vyplnený
		r.Pridaj(New KontrolaStavuDatVlastna With {
			.Kod = "SHOP.Shop.TypFiskalnejTlaciarne.Zvoleny",
			.Nazov = "Typ fiškálnej tlačiarne",
			.Oblast = "SHOP.Shop",
			.Sprava = "Nie je zvolený typ fiškálnej tlačiarne (SHOP - Shop).",
			.Podmienka = Function(k As KontrolaStavuDatKontext)
							 ' Passes for any printer type except the Nedefinovany enum value.
							 Return ADE.Nastavenia.PocitacShop.FiscalTyp <> FiscalEcoSun.eTypFiscal.Nedefinovany
						 End Function
		})


		' shop - predaj - pokladňa pre úhrady vyplnená
		r.Pridaj(New KontrolaStavuDatHodnota With {
			.Kod = "SHOP.Predaj.UhradaPokladna.Vyplnena",
			.Nazov = "Pokladňa pre hotovostné úhrady faktúr",
			.Oblast = "SHOP.Predaj",
			.Sprava = "Nie je zvolená pokladňa pre hotovostné úhrady faktúr (SHOP - Predaj).",
			.Hodnota = Function(k As KontrolaStavuDatKontext)
						   Return ADE.Nastavenia.PocitacShop.UhradaPokladna
					   End Function
		})
		' shop - predaj - pokladňa pre úhrady existuje v evidencii
		r.Pridaj(PravidloPokladnaExistuje("SHOP.Predaj.UhradaPokladna.Existuje",
											"SHOP.Predaj",
											"Existencia pokladne pre úhrady",
											"Pokladňa zvolená pre hotovostné úhrady faktúr v evidencii neexistuje.",
											"SHOP.Predaj.UhradaPokladna.Vyplnena",
											ADE,
											Function()
												Return ADE.Nastavenia.PocitacShop.UhradaPokladna
											End Function))


		' shop - denná uzávierka - pokladňa pre dennú uzávierku vyplnená
		r.Pridaj(New KontrolaStavuDatHodnota With {
			.Kod = "SHOP.UzavierkaDenna.Pokladna.Vyplnena",
			.Nazov = "Pokladňa pre dennú uzávierku",
			.Oblast = "SHOP.UzavierkaDenna",
			.Sprava = "Nie je zvolená pokladňa pre dennú uzávierku (SHOP - Denná uzávierka).",
			.Hodnota = Function(k As KontrolaStavuDatKontext)
						   Return ADE.Nastavenia.PocitacShop.UzavierkaDennaPokladna
					   End Function
		})
		' shop - denná uzávierka - pokladňa pre dennú uzávierku existuje v evidencii
		r.Pridaj(PravidloPokladnaExistuje("SHOP.UzavierkaDenna.Pokladna.Existuje",
											"SHOP.UzavierkaDenna",
											"Existencia pokladne pre dennú uzávierku",
											"Pokladňa zvolená pre dennú uzávierku v evidencii neexistuje.",
											"SHOP.UzavierkaDenna.Pokladna.Vyplnena",
											ADE,
											Function()
												Return ADE.Nastavenia.PocitacShop.UzavierkaDennaPokladna
											End Function))

	End Sub
#End Region

#Region "FENREVEL"
	Private Shared Sub RegistrujFENREVEL(ByVal r As KontrolaStavuDatRegister, ByVal ADE As AplikaciaDataEcosun)

	End Sub
#End Region

#Region "PÚ"
	Private Shared Sub RegistrujPU(ByVal r As KontrolaStavuDatRegister, ByVal ADE As AplikaciaDataEcosun)

	End Sub
#End Region

#Region "PaM"
	Private Shared Sub RegistrujPAM(ByVal r As KontrolaStavuDatRegister, ByVal ADE As AplikaciaDataEcosun)
		' pam - nastavenia - výplatný deň vyplnený
		r.Pridaj(New KontrolaStavuDatVlastna With {
			.Kod = "PAM.Nastavenia.VyplatnyDen",
			.Nazov = "Deň určený na výplatu",
			.Oblast = "PAM.Nastavenia",
			.Sprava = "Nie je zadaný deň určený na výplatu (PAM - Nastavenia).",
			.Podmienka = Function(k As KontrolaStavuDatKontext)
							 ' Together with the next rule this enforces the range 1 to 31: for
							 ' example, 0 fails here, while 32 passes here and fails the range
							 ' rule.
							 Return ADE.Nastavenia.GlobalPam.VyplatnyDen > 0
						 End Function
		})
		' pam - nastavenia - výplatný deň v rozsahu
		r.Pridaj(New KontrolaStavuDatVlastna With {
			.Kod = "PAM.Nastavenia.VyplatnyDen.Rozsah",
			.Nazov = "Deň určený na výplatu (rozsah)",
			.Oblast = "PAM.Nastavenia",
			.Sprava = "Deň určený na výplatu musí byť v rozsahu 1 - 31 (PAM - Nastavenia).",
			.Predpoklady = {"PAM.Nastavenia.VyplatnyDen"},
			.Podmienka = Function(k As KontrolaStavuDatKontext)
							 Return ADE.Nastavenia.GlobalPam.VyplatnyDen <= 31
						 End Function
		})
		' pam - rozšírené - účet na výkazy vyplnený
		r.Pridaj(New KontrolaStavuDatHodnota With {
			.Kod = "PAM.Rozsirene.UcetNaVykazy",
			.Nazov = "IBAN uvádzaný na výkazoch",
			.Oblast = "PAM.Rozsirene",
			.Sprava = "Nie je zadaný IBAN uvádzaný na výkazoch (PAM - Rozšírené nastavenia).",
			.Hodnota = Function(k As KontrolaStavuDatKontext)
						   Return ADE.Nastavenia.GlobalPam.PamUcetNaVykazy
					   End Function
		})
		' pam - sociálny fond - zvolený spôsob tvorby
		r.Pridaj(New KontrolaStavuDatVlastna With {
			.Kod = "PAM.SocialnyFond.SposobTvorby",
			.Nazov = "Spôsob tvorby sociálneho fondu",
			.Oblast = "PAM.SocialnyFond",
			.Sprava = "Nie je zvolený spôsob tvorby sociálneho fondu (PAM - Sociálny fond).",
			.Podmienka = Function(k As KontrolaStavuDatKontext)
							 ' Only these two enum values count as chosen; any other value of
							 ' SposobTvorbySocFondu fails the check.
							 Return ADE.Nastavenia.GlobalPam.SposobTvorbySocFondu = enumSposobTvorbySocFondu.Podľa_stredísk OrElse ADE.Nastavenia.GlobalPam.SposobTvorbySocFondu = enumSposobTvorbySocFondu.Podľa_zamestnancov
						 End Function
		})
		' pam - sociálny fond - výška zadaná
		r.Pridaj(New KontrolaStavuDatVlastna With {
			.Kod = "PAM.SocialnyFond.Vyska",
			.Nazov = "Výška sociálneho fondu",
			.Oblast = "PAM.SocialnyFond",
			.Sprava = "Nie je zadaná výška sociálneho fondu (PAM - Sociálny fond).",
			.Podmienka = Function(k As KontrolaStavuDatKontext)
							 ' Zero or a negative amount fails the check.
							 Return ADE.Nastavenia.GlobalPam.VyskaSocFondu > 0
						 End Function
		})

	End Sub
#End Region

	''' <summary>
	''' Builds an existence rule for a cash register number. cislo is a delegate, so the number is
	''' read from the settings each time the condition is built, not when the rule is created.
	''' </summary>
	Private Shared Function PravidloPokladnaExistuje(ByVal kod As String, ByVal oblast As String, ByVal nazov As String, ByVal sprava As String, ByVal predpoklad As String, ByVal ADE As AplikaciaDataEcosun, ByVal cislo As Func(Of String)) As KontrolaStavuDatPravidlo
		Return New KontrolaStavuDatExistujeZaznam With {
					.Kod = kod,
					.Nazov = nazov,
					.Oblast = oblast,
					.Sprava = sprava,
					.Predpoklady = {predpoklad},
					.TypDynamicky = Function(p)
										' The record type depends on the AppJU licence:
										' tAgendaPenaznyDennik when it is set, otherwise
										' tPokladna.
										Return If(ADE.Licencie.AppJU, GetType(tAgendaPenaznyDennik), GetType(tPokladna))
									End Function,
					.Podmienka = Function(k As KontrolaStavuDatKontext)
									 ' Under AppJU the number alone does not identify a record, so
									 ' Kod must also equal eJUagenda.Pokladna. For example, a
									 ' number P01 gives "Cislo = ? And Kod = ?" with P01 and
									 ' eJUagenda.Pokladna; without the licence it gives "Cislo =
									 ' ?" with P01 only.
									 Return If(ADE.Licencie.AppJU, CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ?", "Cislo", "Kod"), cislo.Invoke(), eJUagenda.Pokladna), CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), cislo.Invoke()))
								 End Function
						}

	End Function
#End Region

End Class
