' Written for round 18 from the callers (OnGridLoad, which hands the result to uPanelGrid.InitAsParent; the nested
' classes Data and DataUrada; FormPodkladyNaMzdy, whose two date ranges and "Nový výpočet" reach the constructor):
' DajData builds the payroll-source rows, one per item (tPolFS) of the sales documents (tDokladVE) dated within the
' items' range, with the document's payments (tSaldoPol of its Saldo) dated within the payments' range; a document
' with no such payment gives no rows (Data.Inicializuj needs at least one). Each row is computed by Inicializuj, or by
' InicializujNew when the new computation was asked for. The rows are held in memory in an XPCollection of Data.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Class GridPodkladyNaMzdy

	Private Function DajData() As XPCollection(Of Data)
		Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
		Dim riadky As New XPCollection(Of Data)(uow, False)

		' The upper bounds are whole days: everything before the next day counts.
		Dim polozkyPred As Date = If(polozkyDoDatumu < Date.MaxValue.Date, polozkyDoDatumu.AddDays(1), Date.MaxValue)
		Dim uhradyPred As Date = If(uhradyDoDatumu < Date.MaxValue.Date, uhradyDoDatumu.AddDays(1), Date.MaxValue)

		Dim doklady As New XPCollection(Of tDokladVE)(uow, CriteriaOperator.Parse("Datum >= ? And Datum < ?", polozkyOdDatumu, polozkyPred),
													   New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
		For Each doklad As tDokladVE In doklady
			Dim vsetkyUhrady = doklad.Uhrady
			Dim uhrady As IReadOnlyList(Of DataUrada) = (From u As tSaldoPol In vsetkyUhrady
														 Where u.Datum >= uhradyOdDatumu AndAlso u.Datum < uhradyPred
														 Order By u.Datum
														 Select New DataUrada With {.Datum = u.Datum, .Suma = u.Uhrada}).ToList()
			If uhrady.Count = 0 Then Continue For

			For Each pol As tPolFS In doklad.Polozky
				Dim karta = pol.SkladKarta
				Dim riadok As New Data With {
					.Datum = doklad.Datum,
					.Organizacia = doklad.Organizacia?.Nazov,
					.CisloDL = doklad.Cislo,
					.CisloFA = doklad.CisloFa,
					.CisloKarty = If(karta?.Cislo, pol.Cislo),
					.NazovKarty = If(karta?.Nazov, pol.Nazov),
					.Sklad = karta?.Sklad?.Cislo,
					.DatumSplatnosti = doklad.DatumSplatnosti,
					.TypDokladu = doklad.Typ?.Kod,
					.TypPohybu = CInt(doklad.Tpoh),
					.Dph = If(pol.DphSadzba?.Percento, 0D),
					.Zaklad = doklad.Zaklad,
					.SumaBezDph = pol.SpoluBezDPH,
					.ZodpovednyPol = pol.Zodpovedný?.CeleMeno,
					.Obchodnik = doklad.Zodpovedny?.CeleMeno,
					.VsetkyUhrady = vsetkyUhrady,
					.Marza = pol.Marza,
					.MarzaFA = pol.MarzaFA,
					.SumaPriemernaCena = pol.SpoluPriemCena,
					.PriemernaCena = pol.PriemernaCena,
					.Vydaj = pol.Vydaj_mj,
					.CenaBezDph = pol.CenaBezDph,
					.CenaNakupBezDph = If(pol.Katalog?.CenaNakupBezDph, 0D),
					.CenaKomponentu = pol.CenaKomponentu,
					.CenaKomponentuOriginal = pol.CenaKomponentu,
					.PocetMJ = pol.Mnozstvo,
					.Neskladova = If(karta?.Neskladova, False),
					.OidPol = pol.Oid,
					.Kategoria2_Nazov = pol.Katalog?.Kategoria2?.Nazov,
					.Zlava = pol.ZlavaPercentoCelkom}
				If NovyVypocet Then
					riadok.InicializujNew(uhrady)
				Else
					riadok.Inicializuj(uhrady)
				End If
				riadky.Add(riadok)
			Next
		Next
		Return riadky
	End Function

End Class
End Namespace
