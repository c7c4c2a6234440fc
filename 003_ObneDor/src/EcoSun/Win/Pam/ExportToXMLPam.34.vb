' Builds the bulk ELDP export for the social insurance agency into the shared lXml document, and
' reports gaps in the source data to lInfoList as errors or warnings. It fills the employer header
' first: the agency payer number, the organization ID, its name and its address. It then adds one
' eldpZec block for each employment relationship in MainCollection, with the insured person, the
' relationship dates and the insurance periods, and finally the sending date and the user's
' contact details. The running lXmlIndex selects which repeated block each value lands in, so
' elements must be added before their values are set. The document is saved even when problems
' were reported.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

	Public Sub HromadnyELDPpreSP()

		' Counts the period rows written so far. It is never reset between employees, so the index
		' passed for a period row is lXmlIndex plus this running total.
		Dim lXmlVztahIndex As Integer = 0
		Dim lOrganiz As tOrganizacia
		lOrganiz = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
		' Without the application's own organization there is nothing to report, so the method
		' leaves before setting the info list heading or writing any XML.
		If lOrganiz Is Nothing Then Exit Sub
		lInfoList.NastavNadpis("Upozornenia pri generovaní ELDP")

		Dim lSP As tSocPoistovna
        ' The agency is found by its literal name in the catalogue. A different spelling there
        ' means no match, and the export stops.
        lSP = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
        If lSP IsNot Nothing Then
            If Not String.IsNullOrEmpty(lSP.SpCisloPlatitela) Then
                lXml.SetNodeValue("icz", lSP.SpCisloPlatitela)
            Else
                lInfoList.PridajRiadok("Nie je vyplnené IČZ!", "V číselníku Sociálnej poisťovni vyplňte IČZ.", EnumObrazok.Chyba)
            End If
        Else
            lInfoList.PridajRiadok("Nie zadaná Sociálna poisťovňa!", "Doplňte v číselníku Sociálnu poisťovňu.", EnumObrazok.Chyba)
            ' A missing agency aborts the export, while a missing payer number only logs an error
            ' and the export continues without the icz node.
            Exit Sub
        End If

		If Not String.IsNullOrEmpty(lOrganiz.ICO) Then
			lXml.SetNodeValue("ico", lOrganiz.ICO)
		Else
			lInfoList.PridajRiadok("Nie zadané IČO zamestnávateľa!", "Doplňte IČO zamestnávateľa.", EnumObrazok.Chyba)
		End If
		If Not String.IsNullOrEmpty(lOrganiz.Nazov) Then
			lXml.SetNodeValue("nazov", lOrganiz.Nazov)
		Else
			lInfoList.PridajRiadok("Nie zadaný názov zamestnávateľa!", "Doplňte názov zamestnávateľa.", EnumObrazok.Chyba)
		End If
        ' The billing address is used first and the postal address only as a fallback. If both are
        ' missing, an error is logged and no address nodes are written.
        If lOrganiz.FakturacnaAdresa IsNot Nothing Then
            lXml.SetNodeValue("ulica", lOrganiz.FakturacnaAdresa.Ulica)
            lXml.SetNodeValue("supCislo", lOrganiz.FakturacnaAdresa.Supisne)
            lXml.SetNodeValue("oCislo", lOrganiz.FakturacnaAdresa.Orientacne)
            lXml.SetNodeValue("obec", lOrganiz.FakturacnaAdresa.Mesto)
            ' Spaces are removed from the postal code, so "811 01" is written as "81101".
            lXml.SetNodeValue("psc", lOrganiz.FakturacnaAdresa.PSC.Replace(" ", String.Empty))
        Else
            If lOrganiz.PostovaAdresa IsNot Nothing Then
                lXml.SetNodeValue("ulica", lOrganiz.PostovaAdresa.Ulica)
                lXml.SetNodeValue("supCislo", lOrganiz.PostovaAdresa.Supisne)
                lXml.SetNodeValue("oCislo", lOrganiz.PostovaAdresa.Orientacne)
                lXml.SetNodeValue("obec", lOrganiz.PostovaAdresa.Mesto)
                lXml.SetNodeValue("psc", lOrganiz.PostovaAdresa.PSC.Replace(" ", String.Empty))
            Else
                lInfoList.PridajRiadok("Nie je zadaná fakturačná adresa!", "Zadajte fakturačnú adresu!", EnumObrazok.Chyba)
            End If
        End If
        Dim lZamestnanec As tPamKmen

        ' Relationships whose Zamestnanec is Nothing are skipped before any element is added, so
        ' lXmlIndex only advances for employees that were actually written.
        For Each PracovnyPomer As tPamPracovnyPomer In MainCollection

            lZamestnanec = PracovnyPomer.Zamestnanec
            If lZamestnanec Is Nothing Then Continue For
            ' Each nested element is created under the parent with the same lXmlIndex, so the
            ' eldpZec, poistenec, adresa, poistVztah and obdobiaPoist blocks of one relationship
            ' share one index.
            lXml.AddElementByParentIndex("zoznamELDPZec", "eldpZec", lXmlIndex)

            lXml.AddElementByParentIndex("eldpZec", "poistenec", lXmlIndex)
            lXml.SetElementValueByParentIndex("poistenec", lXmlIndex, "rc", lZamestnanec.RodneCislo.Trim)
            lXml.SetElementValueByParentIndex("poistenec", lXmlIndex, "priezvisko", lZamestnanec.Priezvisko)
            lXml.SetElementValueByParentIndex("poistenec", lXmlIndex, "meno", lZamestnanec.Meno)
            If lZamestnanec.Titul IsNot Nothing Then lXml.SetElementValueByParentIndex("poistenec", lXmlIndex, "titul", lZamestnanec.Titul.Titul)
            ' Missing employee data is logged as a warning that cites the relationship number and
            ' the person's name. Export of that employee continues without the field.
            If Not String.IsNullOrEmpty(lZamestnanec.RodnePriezvisko) Then
                lXml.SetElementValueByParentIndex("poistenec", lXmlIndex, "rodPriezvisko", lZamestnanec.RodnePriezvisko)
            Else
                lInfoList.PridajRiadok(String.Format("({0}) {1} nemá vyplnené rodné priezvisko!", PracovnyPomer.Cislo, lZamestnanec.PriezviskoMenoTitul), "Vyplňte rodné priezvisko na formulári zamestnanca.", EnumObrazok.Varovanie)
            End If
            If lZamestnanec.MiestoNarodenia IsNot Nothing Then
                lXml.SetElementValueByParentIndex("poistenec", lXmlIndex, "miestoNarodenia", lZamestnanec.MiestoNarodenia.NazovObce)
            Else
                lInfoList.PridajRiadok(String.Format("({0}) {1} nemá vyplnené miesto narodenia!", PracovnyPomer.Cislo, lZamestnanec.PriezviskoMenoTitul), "Vyplňte miesto narodenia na formulári zamestnanca.", EnumObrazok.Varovanie)
            End If
            ' Comparing with Nothing tests for the default Date value, so an unset birth date
            ' writes no datNarodenia.
            If lZamestnanec.DatumNarodenia <> Nothing Then lXml.SetElementValueByParentIndex("poistenec", lXmlIndex, "datNarodenia", lZamestnanec.DatumNarodenia.ToString("dd.MM.yyyy"))

            ' The adresa element is always created, even when the employee has no postal address
            ' and only a warning is logged.
            lXml.AddElementByParentIndex("poistenec", "adresa", lXmlIndex)
            If lZamestnanec.PostovaAdresa IsNot Nothing Then
                lXml.SetElementValueByParentIndex("adresa", lXmlIndex, "ulica", lZamestnanec.PostovaAdresa.Ulica)
                lXml.SetElementValueByParentIndex("adresa", lXmlIndex, "supCislo", lZamestnanec.PostovaAdresa.Supisne)
                lXml.SetElementValueByParentIndex("adresa", lXmlIndex, "oCislo", lZamestnanec.PostovaAdresa.Orientacne)
                lXml.SetElementValueByParentIndex("adresa", lXmlIndex, "obec", lZamestnanec.PostovaAdresa.Mesto)
                If Not String.IsNullOrEmpty(lZamestnanec.PostovaAdresa.PSC) Then lXml.SetElementValueByParentIndex("adresa", lXmlIndex, "psc", lZamestnanec.PostovaAdresa.PSC.Replace(" ", String.Empty))
                If lZamestnanec.PostovaAdresa.Stat IsNot Nothing Then lXml.SetElementValueByParentIndex("adresa", lXmlIndex, "stat", lZamestnanec.PostovaAdresa.Stat.Skratka2)
            Else
                lInfoList.PridajRiadok(String.Format("({0}) {1} nemá vyplnenú adresu!", PracovnyPomer.Cislo, lZamestnanec.PriezviskoMenoTitul), "Vyplňte adresu zamestnanca na formulári zamestnanca.", EnumObrazok.Varovanie)
            End If

            lXml.AddElementByParentIndex("eldpZec", "poistVztah", lXmlIndex)
            ' Zaciatok is converted to Date unconditionally, unlike Koniec, which is checked for
            ' Nothing first.
            lXml.SetElementValueByParentIndex("poistVztah", lXmlIndex, "datVzniku", CType(PracovnyPomer.Zaciatok, Date).ToString("dd.MM.yyyy"))
            If PracovnyPomer.Koniec IsNot Nothing AndAlso PracovnyPomer.Koniec <> Date.MinValue Then
                lXml.SetElementValueByParentIndex("poistVztah", lXmlIndex, "datZaniku", CType(PracovnyPomer.Koniec, Date).ToString("dd.MM.yyyy"))
                ' The boundary is the first day of the month after the processed year and month,
                ' e.g. month 3 gives day 1 of month 4. An end date before it means the
                ' relationship is over, so trva is omitted; an end date on or after it, or no end
                ' date at all, writes trva = 1.
                If PracovnyPomer.Koniec < (New Date(lAktualnyRok.ToInteger, lAktualnyMesiac.ToInteger, 1).AddMonths(1)) Then
                    'Vo fijan netreba
                Else
                    lXml.SetElementValueByParentIndex("poistVztah", lXmlIndex, "trva", "1")
                End If
            Else
                lXml.SetElementValueByParentIndex("poistVztah", lXmlIndex, "trva", "1")
            End If

            lXml.AddElementByParentIndex("eldpZec", "obdobiaPoist", lXmlIndex)
            ' The retirement-age date is written as an attribute of obdobiaPoist only for
            ' employees whose ZdravotnyStav is RocneSocPoist.
            If PracovnyPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.RocneSocPoist Then lXml.SetElementValueByIndexAndAttribute("obdobiaPoist", lXmlIndex, "datDovrseniaDV", PracovnyPomer.Zamestnanec.DochodkovyVekDatum.ToString("dd.MM.yyyy"))
            Dim lZoradenie1 As New SortingCollection
            lZoradenie1.Add(New SortProperty("PoistOd", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Dim lZoradenieOriginal As SortingCollection = PracovnyPomer.PamELDP.Sorting
            Dim lOpravnyELDP As tPamELDP = Nothing
            ' Sorting by PoistOd ascending makes the period rows come out in chronological order.
            PracovnyPomer.PamELDP.Sorting = lZoradenie1
            For Each ELDP As tPamELDP In PracovnyPomer.PamELDP
                'POZOR: O tom, či sa uvádzajú opravné v EDLP pre SP, nie je jednotná informácia. Kým jeden postup začal uvádzať opravné časové obdobia, s nasledujúcim ELDP, druhý postup uvádzal Opravný aj v nasledujúcich štvrťroch. Musíme teda správne odhadnúť, kedy začal dodatočný postup znamenať, že sa Opravný bude uvádzať aj ďalším štvrťrokom. A aj toho druhého postupu už začiatok si pamätá...
                lOpravnyELDP = CType(uow.FindObject(GetType(tPamELDP), CriteriaOperator.Parse("PamPracovnyPomer.Oid=? And PoistOd=? And Opravny = ?", PracovnyPomer.Oid, ELDP.PoistOd, True)), tPamELDP)
                ' When a corrective record exists for the same relationship and the same PoistOd,
                ' the ordinary record for that start date is skipped, so only the corrective one
                ' is exported.
                If ELDP.Opravny = False AndAlso lOpravnyELDP IsNot Nothing Then Continue For
                ' Records with zero assessment base, zero excluded-period base and zero excluded
                ' days are skipped, unless the insurance mark is Nezamestnany.
                If ELDP.VZ = 0 AndAlso ELDP.VZvylucDoba = 0 AndAlso ELDP.DniVylucDoba = 0 AndAlso ELDP.ZnakPoistenia <> enumZnakPoistenia.Nezamestnany Then Continue For
                ' One corrective period marks the whole eldpZec block with opravny = 1.
                If ELDP.Opravny = True Then lXml.SetElementValueByIndexAndAttribute("eldpZec", lXmlIndex, "opravny", "1")

                lXml.AddElementByParentIndex("obdobiaPoist", "vzZaObdobiePoist", lXmlIndex + lXmlVztahIndex)
                lXml.SetElementValueByIndexAndAttribute("vzZaObdobiePoist", lXmlIndex + lXmlVztahIndex, "rok", ELDP.Rok.ToString)
                ' For DohodaOSprac periods starting after the cutoff date in the code, the
                ' insurance mark and the from and to dates are left out, and only year and amounts
                ' are written.
                If ELDP.ZnakPoistenia = enumZnakPoistenia.DohodaOSprac AndAlso ELDP.PoistOd > New Date(2005, 6, 30) Then
                Else
                    ' The enum member name is written as the mark, and the unset value Nezadaný
                    ' becomes an empty string.
                    lXml.SetElementValueByIndexAndAttribute("vzZaObdobiePoist", lXmlIndex + lXmlVztahIndex, "znakPoist", ELDP.ZnakPoistenia.ToString.Replace("Nezadaný", String.Empty))
                    lXml.SetElementValueByIndexAndAttribute("vzZaObdobiePoist", lXmlIndex + lXmlVztahIndex, "datOd", ELDP.PoistOd.ToString("dd.MM.yyyy"))
                    lXml.SetElementValueByIndexAndAttribute("vzZaObdobiePoist", lXmlIndex + lXmlVztahIndex, "datDo", ELDP.PoistDo.ToString("dd.MM.yyyy"))
                End If
                ' The assessment base is always written, rounded to two decimals. The
                ' excluded-period base and days are written only when they are non-zero.
                lXml.SetElementValueByIndexAndAttribute("vzZaObdobiePoist", lXmlIndex + lXmlVztahIndex, "vzDP", Zaokruhli(ELDP.VZ, 2))
                If ELDP.VZvylucDoba <> 0 Then lXml.SetElementValueByIndexAndAttribute("vzZaObdobiePoist", lXmlIndex + lXmlVztahIndex, "vzVyluc", Zaokruhli(ELDP.VZvylucDoba, 2))
                If ELDP.DniVylucDoba <> 0 Then lXml.SetElementValueByIndexAndAttribute("vzZaObdobiePoist", lXmlIndex + lXmlVztahIndex, "dniVyluc", ELDP.DniVylucDoba.ToString)
                lXmlVztahIndex += 1
            Next
            lXmlIndex += 1
        Next

        ' The sending date is today's date, set on the single spELDPZec element at index 0.
        lXml.SetElementValueByParentIndex("spELDPZec", 0, "datOdoslania", Today.ToString("dd.MM.yyyy"))

		' The contact section is filled only when a payroll user is set. Each missing field logs
		' an error and leaves its node unset.
		If PouzivatelPam Is Nothing = False Then
			If Not String.IsNullOrEmpty(PouzivatelPam.Priezvisko) Then
				lXml.SetNodeValueByParentName("kontakt", "priezvisko", PouzivatelPam.Priezvisko)
			Else
				lInfoList.PridajRiadok("Nie je vyplnené Vaše priezvisko v tabuľke užívateľov!", "Vyplňte Vaše priezvisko na formulári užívateľa.", EnumObrazok.Chyba)
			End If
			If Not String.IsNullOrEmpty(PouzivatelPam.Meno) Then
				lXml.SetNodeValueByParentName("kontakt", "meno", PouzivatelPam.Meno)
			Else
				lInfoList.PridajRiadok("Nie je vyplnené Vaše meno v tabuľke užívateľov!", "Vyplňte Vaše meno na formulári užívateľa.", EnumObrazok.Chyba)
			End If
			If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
				lXml.SetNodeValueByParentName("kontakt", "email", PouzivatelPam.Mail)
			Else
				lInfoList.PridajRiadok("Nie je vyplnené Váš e-mail v tabuľke užívateľov!", "Vyplňte Váš e-mail na formulári užívateľa.", EnumObrazok.Chyba)
			End If
			If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
				lXml.SetNodeValueByParentName("kontakt", "telCislo", PouzivatelPam.Telefon)
			Else
				lInfoList.PridajRiadok("Nie je vyplnené Vaše telefónne číslo v tabuľke užívateľov!", "Vyplňte Vaše telefónne číslo na formulári užívateľa.", EnumObrazok.Chyba)
			End If
		End If
		' The document is saved regardless of how many errors or warnings were logged above.
		lXml.SaveXML()
	End Sub
End Class
End Namespace
