' Imports Peppol BIS 3 invoice data into an EcoSun document (tDoklad) and reconciles it with the
' amounts stated in the XML. Lookup helpers resolve the unit of measure, the VAT rate and the VAT
' supply type for each received category. They try the settings callbacks first, then fall back to
' defaults, and fail through logAThrowEx when nothing fits. DorovnajPrijatyRozpisDph adds
' correction VAT rows so that each standard-rate group matches BT-116/BT-117, and
' NastavVykazPrijatejKorekcie fills their report values. OverPrijateSumy checks the document
' totals, the rounding and the payable amount against BG-22/BT-110. Every amount passes through
' DajPrijatuSumu and DajPrijateDesatinneCislo, and all lookups and new objects share the settings'
' UnitOfWork.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

    ''' <summary>
    ''' Nájde uložený MJ kód Peppol ZZ, prípadne rozpracovaný objekt v aktuálnej UoW.
    ''' Ak neexistuje, vytvorí nový MJ s kódom ZZ.
    ''' </summary>
    Private Function NajdiAleboVytvorNeznamuMernuJednotku(uow As UnitOfWorkEcoSun, ByRef vytvorena As Boolean) As tMJ
        ' The flag tells the caller whether a new unit was added to the UnitOfWork rather than an
        ' existing one being reused.
        vytvorena = False

        ' The stored units are searched first; the next step handles a unit created earlier in the
        ' same import that is not yet committed.
        Dim mj As tMJ = tMJ.Najdi(uow, "ZZ")
        If mj Is Nothing Then
            ' Searching objects pending save prevents a second "ZZ" unit when several lines of one
            ' import call this method before commit; the match trims and ignores case.
            mj = uow.GetObjectsToSave().OfType(Of tMJ)().
                FirstOrDefault(Function(x) String.Equals(x.Kod?.Trim(), "ZZ", StringComparison.OrdinalIgnoreCase))
        End If
        If mj Is Nothing Then
            ' Created only when neither stored nor pending data has the code, so later calls in
            ' this UnitOfWork will find it through the pending-objects search above.
            mj = New tMJ(uow) With {
                .Kod = "ZZ",
                .Nazov = "Neznáma MJ z eFaktúry"
            }
            vytvorena = True
        End If

        Return mj
    End Function


    Private Function DajPrijatuDphSadzbu(kategoria As String, percento As Decimal, datum As Date, nastavenie As Peppol.PeppolPrijatyDokladNastavenie) As tDphSadzba
        ' Only these Peppol category codes are accepted; any other code, including Nothing, fails
        ' before any lookup.
        If Not {"S", "Z", "E", "AE", "K", "G", "O"}.Contains(kategoria) Then
            logAThrowEx($"Nepodporovaná DPH kategória Peppol '{kategoria}'.")
        End If

        If percento < 0 Then
            logAThrowEx($"DPH sadzba nemôže byť záporná ({percento} %).")
        End If

        ' Only category S may carry a non-zero rate, so for example "Z" with 20 % is rejected
        ' while "Z" with 0 % passes on.
        If kategoria <> "S" AndAlso percento <> 0 Then
            logAThrowEx($"DPH kategória '{kategoria}' musí mať pri importe nulovú sadzbu, nie {percento} %.")
        End If

        ' The settings callback has priority; its result is reloaded by Oid so the returned rate
        ' belongs to the import's UnitOfWork and not to the callback's session.
        Dim sadzba As tDphSadzba = nastavenie.DajDphSadzbu?.Invoke(kategoria, percento, datum)
        If sadzba IsNot Nothing Then
            sadzba = nastavenie.Uow.GetObjectByKey(Of tDphSadzba)(sadzba.Oid)
        End If
        If sadzba Is Nothing Then
            ' The fallback loads all rates into memory and takes the first one with the same
            ' percentage and a non-Nulová type whose validity covers the date. An empty PlatnostDo
            ' is treated as open-ended.
            sadzba = New XPQuery(Of tDphSadzba)(nastavenie.Uow).ToList().
                FirstOrDefault(Function(x) x.Percento = percento AndAlso
                                            x.TypDph <> eDphTyp.Nulová AndAlso
                                            x.PlatnostOd.Date <= datum.Date AndAlso
                                            (x.PlatnostDo = Nothing OrElse
                                             x.PlatnostDo.Date >= datum.Date))
        End If
        If sadzba Is Nothing Then
            logAThrowEx($"Pre DPH kategóriu '{kategoria}' a sadzbu {percento} % nie je k {datum:d} platná sadzba. Doplňte ju v číselníku sadzieb DPH.")
        End If
        ' A callback may return a rate with a different percentage, so the match is checked again
        ' whatever the source of the rate.
        If sadzba.Percento <> percento Then
            logAThrowEx($"Pre DPH kategóriu '{kategoria}' sa našla sadzba {sadzba.Percento} % namiesto požadovaných {percento} %. Skontrolujte nastavenie sadzieb DPH.")
        End If

        Return sadzba
    End Function

    Private Function DajPrijatyPeppolDphKontext(dokument As Peppol.PeppolBis3Document) As PeppolCodeLists.PeppolPrijatyDphKontext
        Dim kontext As New PeppolCodeLists.PeppolPrijatyDphKontext()

        ' A missing TaxTotal or subtotal list is iterated as empty, which leaves the context at
        ' its default.
        For Each tax As Peppol.PeppolBis3Document.PeppolTaxTotal.PeppolTaxTotalTaxSubtotal In If(dokument.P158_BT110_TaxTotal?.P164_BG23_TaxSubtotal, New List(Of Peppol.PeppolBis3Document.PeppolTaxTotal.PeppolTaxTotalTaxSubtotal)())
            Dim category As Peppol.PeppolBis3Document.PeppolTaxTotal.PeppolTaxTotalTaxSubtotal.PeppolTaxTotalTaxSubtotalTaxCategory = tax?.TaxCategory
            ' A single E subtotal whose exemption reason contains an out-of-scope phrase is enough
            ' to mark category E as out of scope for the whole document.
            If String.Equals(category?.P167_BT118_ID?.Trim(), "E", StringComparison.OrdinalIgnoreCase) AndAlso JePrijatyPeppolDovodMimoPredmetuDane(category.P170_BT120_TaxExemptionReason) Then
                kontext.KategoriaEOznacujeMimoPredmetuDane = True
            End If
        Next
        Return kontext
    End Function

    Private Shared Function JePrijatyPeppolDovodMimoPredmetuDane(dovod As String) As Boolean
        If String.IsNullOrWhiteSpace(dovod) Then
            Return False
        End If

        ' The phrases are matched as substrings ignoring case, so a reason such as "Plnenie je
        ' mimo predmetu dane podľa zákona" matches the first entry.
        Dim markery As String() = {
        "mimo predmetu dane",
        "mimo predmetu DPH",
        "nie je predmetom DPH",
        "nie je predmetom dane",
        "outside the scope of tax",
        "outside scope of tax"
    }
        Return markery.Any(Function(x) dovod.IndexOf(x, StringComparison.OrdinalIgnoreCase) >= 0)
    End Function

    Private Shared Function JePrijatePeppolPlnenieMimoPredmetuDane(kategoria As String, kontext As PeppolCodeLists.PeppolPrijatyDphKontext) As Boolean
        ' Category O is always out of scope; E is out of scope only when
        ' DajPrijatyPeppolDphKontext flagged it from the exemption reasons.
        Return String.Equals(kategoria, "O", StringComparison.OrdinalIgnoreCase) OrElse (String.Equals(kategoria, "E", StringComparison.OrdinalIgnoreCase) AndAlso kontext.KategoriaEOznacujeMimoPredmetuDane)
    End Function

    Private Function DajPrijateDphPlnenie(doklad As tDoklad, pol As tPol, kategoria As String, percento As Decimal, nastavenie As Peppol.PeppolPrijatyDokladNastavenie, dphKontext As PeppolCodeLists.PeppolPrijatyDphKontext) As tDphPlnenie
        ' Normalizes the category, for example " e " to "E", so the comparisons below and the
        ' callback see the same form.
        kategoria = kategoria?.Trim().ToUpperInvariant()
        ' Resolution order: the settings callback, then automatic out-of-scope classification,
        ' then the document type's default supply type, which is used only for S and Z.
        Dim plnenie As tDphPlnenie = nastavenie.DajDphPlnenie?.Invoke(kategoria, percento, doklad.Typ)
        If plnenie IsNot Nothing Then
            plnenie = nastavenie.Uow.GetObjectByKey(Of tDphPlnenie)(plnenie.Oid)
        End If
        If plnenie Is Nothing AndAlso JePrijatePeppolPlnenieMimoPredmetuDane(kategoria, dphKontext) Then
            ' Issued invoices use supply code N01 and received ones N02, both resolved as supply
            ' types that do not enter VAT.
            Dim kodPlnenia As String = If(nastavenie.ImportDoVystavenych, "N01", "N02")
            plnenie = DataSpolfunEcoSun.DajPlnenieNevstupujeDoDPH(kodPlnenia, nastavenie.Uow)
            Dim info As String = If(
                kategoria = "O",
                $"DPH kategória 'O' bola automaticky zatriedená ako {kodPlnenia} – nevstupuje do DPH.",
                $"DPH kategória 'E' s dôvodom mimo predmetu dane bola automaticky zatriedená ako {kodPlnenia} – nevstupuje do DPH.")
            ' The note is added only once, even though this method runs for every line of the same
            ' category.
            If Not nastavenie.InformacieImportu.Any(Function(x) x = info) Then
                nastavenie.InformacieImportu.Add(info)
            End If
        End If
        ' Any category other than S or Z that has not been resolved by this point cannot fall back
        ' to the document default, so the import stops here.
        If plnenie Is Nothing AndAlso kategoria <> "S" AndAlso kategoria <> "Z" Then
            logAThrowEx($"DPH kategóriu '{kategoria}' nemožno automaticky zatriediť. Môže ísť o oslobodenie, prenesenie dane, obchod v EÚ, vývoz alebo plnenie mimo rozsahu.")
        End If
        If plnenie Is Nothing Then
            ' For S and Z the default comes from the document type's setting for this line.
            plnenie = doklad.DajDphPlnenie(pol, False)
        End If
        If plnenie Is Nothing Then
            logAThrowEx($"Pre DPH kategóriu '{kategoria}' a sadzbu {percento} % nie je na zvolenom type dokladu nastavené DPH plnenie. Skontrolujte nastavenie typu dokladu.")
        End If
        Return plnenie
    End Function

    Private Sub DorovnajPrijatyRozpisDph(doklad As tDoklad, dokument As Peppol.PeppolBis3Document, smer As Decimal, jeCudziaMena As Boolean, kurz As Decimal, nastavenie As Peppol.PeppolPrijatyDokladNastavenie, kontext As PeppolCodeLists.PeppolPrijatyDphKontext)
        Dim vytvorenaKorekcia As New List(Of tDphBase)()

        ' Assumes TaxTotal and its subtotals are present; only S subtotals are reconciled, the
        ' other categories are skipped.
        For Each tax In dokument.P158_BT110_TaxTotal.P164_BG23_TaxSubtotal
            Dim kategoria As String = tax.TaxCategory.P167_BT118_ID.Trim().ToUpperInvariant()
            If kategoria <> "S" Then
                Continue For
            End If
            Dim percento As Decimal = DajPrijateDesatinneCislo(tax.TaxCategory.P169_BT119_Percent, "BT-119", True)

            Dim polozkyKategorie As List(Of tPol) = kontext.Polozky.Where(
                Function(x) x.Value = kategoria AndAlso x.Key.SpoluDPH <> x.Key.SpoluBezDPH AndAlso
                            x.Key.DphSadzba.Percento = percento).Select(
                Function(x) x.Key).ToList()

            ' Existing VAT rows are selected by comparing the supply code with the percentage
            ' text, then ordered by a fixed chain ending in Oid. This keeps the order, and with it
            ' the last row that absorbs the remainder, deterministic.
            Dim dphPolozky As IOrderedEnumerable(Of tDphBase) = doklad.DphPolozkyBase.
                Cast(Of tDphBase)().
                Where(Function(dph) dph.DphPlnenie.Kod = percento.ToString()).
                OrderBy(Function(dph) dph.DphPlnenie.Kod).
                ThenBy(Function(dph) dph.Koeficient).
                ThenBy(Function(dph) dph.PomernyOdpocet).
                ThenBy(Function(dph) dph.PomernyOdpocetZaklad).
                ThenBy(Function(dph) dph.BezKrateniaZakladu).
                ThenBy(Function(dph) dph.Oid)

            Dim dphKorekciePodlaPlneniaPrijatie As List(Of tDphBase) = dphPolozky.ToList()

            ' smer applies the document's sign to the XML amounts before they are compared with
            ' the stored rows.
            Dim cielovyZaklad As Decimal = smer * DajPrijatuSumu(tax.P165_BT116_TaxableAmount, "BT-116")
            Dim cielovaDPH As Decimal = smer * DajPrijatuSumu(tax.P166_BT117_TaxAmount, "BT-117")

            Dim existujuciZakladKorekcii As Decimal = dphKorekciePodlaPlneniaPrijatie.Sum(Function(dph) If(jeCudziaMena, dph.CmZaklad, dph.Zaklad))
            Dim existujucaDph As Decimal = dphKorekciePodlaPlneniaPrijatie.Sum(Function(dph) If(jeCudziaMena, dph.CmDph, dph.Dph))

            ' The existing sums must already lie within the tolerance, so the corrections only
            ' close small rounding gaps. For example, with tolerance 0.05, an existing 100.00
            ' against a target of 100.03 passes and 0.03 is distributed.
            OverPrijatuSumu($"základ BT-116 ({kategoria}/{percento})", existujuciZakladKorekcii, cielovyZaklad, nastavenie.ToleranciaSumy)
            OverPrijatuSumu($"DPH BT-117 ({kategoria}/{percento})", existujucaDph, cielovaDPH, nastavenie.ToleranciaSumy)

            Dim rozdielZakladu As Decimal = cielovyZaklad - existujuciZakladKorekcii
            Dim rozdielDph As Decimal = cielovaDPH - existujucaDph
            If rozdielZakladu = 0 AndAlso rozdielDph = 0 Then
                Continue For
            End If

            ' A non-zero difference with no matching rows fails, because a correction row must
            ' copy its settings from an existing row.
            If dphKorekciePodlaPlneniaPrijatie.Count = 0 Then
                logAThrowEx($"Pre DPH skupinu {kategoria}/{percento} chýba položka na dorovnanie rozpisu.")
            End If

            Dim vahaSpolu As Decimal = dphKorekciePodlaPlneniaPrijatie.Sum(Function(dph) If(jeCudziaMena, dph.CmZaklad, dph.Zaklad))
            Dim kumulativnaVaha As Decimal = 0
            Dim kumulativnyZaklad As Decimal = 0
            Dim kumulativnaDph As Decimal = 0

            For i As Integer = 0 To dphKorekciePodlaPlneniaPrijatie.Count - 1
                Dim vzor As tDphBase = dphKorekciePodlaPlneniaPrijatie(i)
                ' Weights are the rows' bases; when they sum to zero each row gets weight 1, so
                ' the difference is split evenly by row count.
                kumulativnaVaha += If(vahaSpolu = 0, 1, Math.Abs(If(jeCudziaMena, vzor.CmZaklad, vzor.Zaklad)))
                Dim pomer As Decimal = kumulativnaVaha / If(vahaSpolu = 0, dphKorekciePodlaPlneniaPrijatie.Count, vahaSpolu)

                ' Cumulative rounding keeps the parts summing exactly: with difference 0.05 and
                ' weights 100 and 300, row 1 targets round(0.05×0.25)=0.01 and gets 0.01; the last
                ' row takes 0.05−0.01=0.04.
                Dim cielovyZakladPolozka As Decimal = If(i = dphKorekciePodlaPlneniaPrijatie.Count - 1, rozdielZakladu, Math.Round(rozdielZakladu * pomer, 2, MidpointRounding.AwayFromZero))
                Dim cielovaDphPolozka As Decimal = If(i = dphKorekciePodlaPlneniaPrijatie.Count - 1, rozdielDph, Math.Round(rozdielDph * pomer, 2, MidpointRounding.AwayFromZero))

                Dim zakladPolozky As Decimal = cielovyZakladPolozka - kumulativnyZaklad
                Dim dphPolozky2 As Decimal = cielovaDphPolozka - kumulativnaDph

                kumulativnyZaklad = cielovyZakladPolozka
                kumulativnaDph = cielovaDphPolozka
                ' A row whose share rounds to zero gets no correction row.
                If zakladPolozky = 0 AndAlso dphPolozky2 = 0 Then
                    Continue For
                End If

                ' FS documents get tDph corrections and other documents get tDphNedanova. The copy
                ' from the template keeps supply type, coefficient and deduction settings, but the
                ' quantity and currency amounts are cleared.
                Dim dphKorekcia As tDphBase = If(TypeOf doklad Is tDokladFS, DirectCast(New tDph(doklad.Uow), tDphBase), New tDphNedanova(doklad.Uow))
                With dphKorekcia
                    .ImportPropertyFrom(vzor, False)
                    .CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia
                    .Vydaj_mj = 0
                    .CmZaklad = 0
                    .CmDph = 0
                    .CmCelkom = 0
                End With

                Dim zakladVykazKorekcia As Decimal = zakladPolozky
                Dim dphVykazKorekcia As Decimal = dphPolozky2
                If jeCudziaMena Then
                    dphKorekcia.CmZaklad = zakladPolozky
                    dphKorekcia.CmDph = dphPolozky2
                    dphKorekcia.CmCelkom = zakladPolozky + dphPolozky2
                    ' The home-currency amount is computed as conversion(template + delta) minus
                    ' conversion(template), so the template and its correction add up to the
                    ' correctly rounded conversion of the combined foreign amount.
                    dphKorekcia.Zaklad = PrepoctyOasis.DajCenuZoZahranicnej(vzor.CmZaklad + zakladPolozky, kurz, eZaokruhlenie.Dvajato_desatinne) - PrepoctyOasis.DajCenuZoZahranicnej(vzor.CmZaklad, kurz, eZaokruhlenie.Dvajato_desatinne)
                    dphKorekcia.Dph = PrepoctyOasis.DajCenuZoZahranicnej(vzor.CmDph + dphPolozky2, kurz, eZaokruhlenie.Dvajato_desatinne) - PrepoctyOasis.DajCenuZoZahranicnej(vzor.CmDph, kurz, eZaokruhlenie.Dvajato_desatinne)
                    ' For PE documents whose tax date differs from the issue date and that have a
                    ' VAT rate set, the report values use KurzDph instead of the invoice rate.
                    Dim kurzVykaz As Decimal = If(TypeOf doklad Is tDokladPE AndAlso doklad.DatumDanPln <> doklad.Datum AndAlso doklad.KurzDph > 0, doklad.KurzDph, kurz)
                    zakladVykazKorekcia = PrepoctyOasis.DajCenuZoZahranicnej(vzor.CmZaklad + zakladPolozky, kurzVykaz, eZaokruhlenie.Dvajato_desatinne) - PrepoctyOasis.DajCenuZoZahranicnej(vzor.CmZaklad, kurzVykaz, eZaokruhlenie.Dvajato_desatinne)
                    dphVykazKorekcia = PrepoctyOasis.DajCenuZoZahranicnej(vzor.CmDph + dphPolozky2, kurzVykaz, eZaokruhlenie.Dvajato_desatinne) - PrepoctyOasis.DajCenuZoZahranicnej(vzor.CmDph, kurzVykaz, eZaokruhlenie.Dvajato_desatinne)
                Else
                    dphKorekcia.Zaklad = zakladPolozky
                    dphKorekcia.Dph = dphPolozky2
                End If
                dphKorekcia.Celkom = dphKorekcia.Zaklad + dphKorekcia.Dph
                NastavVykazPrijatejKorekcie(dphKorekcia, vzor, zakladVykazKorekcia, dphVykazKorekcia, doklad)
                doklad.DphPolozkyBase.Add(dphKorekcia)
                vytvorenaKorekcia.Add(dphKorekcia)
            Next
        Next

        If vytvorenaKorekcia.Count > 0 Then
            ' The document is recalculated only when at least one correction row was added, so its
            ' totals include the new rows before OverPrijateSumy checks them.
            doklad.Prepocet()
            nastavenie.InformacieImportu.Add($"Rozpis DPH bol dorovnaný na sumy eFaktúry dopísanými korekciami ({vytvorenaKorekcia.Count}).")
        End If
    End Sub

    Private Sub NastavVykazPrijatejKorekcie(korekcia As tDphBase, vzor As tDphBase, rozdielZakladu As Decimal, rozdielDph As Decimal, doklad As tDoklad)
        ' Pre-deduction values of the correction are just the differences; the report values below
        ' are derived incrementally from the template row.
        korekcia.ZakladPredOdpoctom = rozdielZakladu
        korekcia.DphPredOdpoctom = rozdielDph
        korekcia.CelkomPredOdpoctom = rozdielZakladu + rozdielDph

        ' The report base for §69d is the template plus the difference. When Dph68d applies, it
        ' starts from the template's after-deduction amounts instead of its pre-deduction ones.
        Dim zakladPredOdpoctomPre69D As Decimal = vzor.ZakladPredOdpoctom + rozdielZakladu
        Dim dphPredOdpoctomPre69D As Decimal = vzor.DphPredOdpoctom + rozdielDph
        If doklad.Dph68d Then
            zakladPredOdpoctomPre69D = vzor.Zaklad + rozdielZakladu
            dphPredOdpoctomPre69D = vzor.Dph + rozdielDph
        End If

        ' The proportional deduction reduces the reported values: with PomernyOdpocet 20, pomer is
        ' 0.8, so a pre-deduction VAT of 20.03 reports round(16.024)=16.02. The base is reduced
        ' only when BezKrateniaZakladu is off.
        Dim pomer As Decimal = 1 - vzor.PomernyOdpocet / 100D
        Dim zakladPolozkyPre69D As Decimal = Math.Round(zakladPredOdpoctomPre69D * If(vzor.BezKrateniaZakladu, 1, pomer), 2, MidpointRounding.AwayFromZero)
        Dim dphPolozkyPre69D As Decimal = Math.Round(dphPredOdpoctomPre69D * pomer, 2, MidpointRounding.AwayFromZero)

        ' These are what the template alone reports; the correction stores only the change from
        ' them, so template plus correction equals the report for the combined amount.
        Dim zakladVykazPolozky As Decimal = vzor.ZakladVykaz
        Dim dphVykazPolozky As Decimal = vzor.DphVykaz
        Dim dphVykazKVPolozky As Decimal = vzor.DphVykazKV
        Dim celkomVykazPolozky As Decimal = vzor.CelkomVykaz
        Dim dphVykazNezaokruhlenePolozky As Decimal = vzor.DphVykazNezaokruhlena
        ' With Dph68d the template's own values are recomputed the same way as the combined ones,
        ' unless the global old-rounding setting says to take the template's stored §69d values.
        If doklad.Dph68d Then
            Dim zakladPolozkyZaokruhleny As Decimal = Math.Round(vzor.Zaklad * If(vzor.BezKrateniaZakladu, 1, pomer), 2, MidpointRounding.AwayFromZero)
            dphVykazNezaokruhlenePolozky = Math.Round(vzor.Dph * pomer, 2, MidpointRounding.AwayFromZero)
            zakladVykazPolozky = tDphBase.DajKoeficientHodnotu(zakladPolozkyZaokruhleny, doklad.Uow, vzor.Koeficient)
            dphVykazPolozky = tDphBase.DajKoeficientHodnotu(dphVykazNezaokruhlenePolozky, doklad.Uow, vzor.Koeficient)
            dphVykazKVPolozky = dphVykazPolozky
            celkomVykazPolozky = tDphBase.DajKoeficientHodnotu(zakladPolozkyZaokruhleny + dphVykazNezaokruhlenePolozky, doklad.Uow, vzor.Koeficient)
            If doklad.AplikaciaDataEcoSun.Nastavenia.Global.StarySposobZaokruhlovaniaPreKoeficientDPH Then
                zakladVykazPolozky = vzor.ZakladPre69D
                dphVykazPolozky = vzor.DphPre69D
                dphVykazKVPolozky = vzor.DphPre69D
                celkomVykazPolozky = vzor.CelkomPre69D
                dphVykazNezaokruhlenePolozky = vzor.DphPre69D
            End If
        End If

        ' Each report field is the coefficient value of the combined amount minus the template's
        ' part, so the rounding of the coefficient is applied once to the total.
        korekcia.ZakladVykaz = tDphBase.DajKoeficientHodnotu(zakladPolozkyPre69D, doklad.Uow, vzor.Koeficient) - zakladVykazPolozky
        korekcia.DphVykaz = tDphBase.DajKoeficientHodnotu(dphPolozkyPre69D, doklad.Uow, vzor.Koeficient) - dphVykazPolozky
        korekcia.DphVykazKV = tDphBase.DajKoeficientHodnotu(dphPolozkyPre69D, doklad.Uow, vzor.Koeficient) - dphVykazKVPolozky
        korekcia.CelkomVykaz = tDphBase.DajKoeficientHodnotu(zakladPolozkyPre69D + dphPolozkyPre69D, doklad.Uow, vzor.Koeficient) - celkomVykazPolozky
        Dim dphVykazNezaokruhlene As Decimal = dphPolozkyPre69D
        If doklad.AplikaciaDataEcoSun.Nastavenia.Global.StarySposobZaokruhlovaniaPreKoeficientDPH Then
            dphVykazNezaokruhlene = tDphBase.DajKoeficientHodnotu(dphPolozkyPre69D, doklad.Uow, vzor.Koeficient)
        End If
        korekcia.DphVykazNezaokruhlena = dphVykazNezaokruhlene - dphVykazNezaokruhlenePolozky

        ' Corrections on documents that are not FA, or whose type does not report VAT, have their
        ' report values cleared.
        If Not doklad.JeFA() OrElse Not doklad.Typ.DphVykazovat Then
            tDph.NulujHodnotyPreVykaz(korekcia, True)
        End If
    End Sub

    Private Sub OverPrijateSumy(doklad As tDoklad, dokument As Peppol.PeppolBis3Document, smer As Decimal, jeCudziaMena As Boolean, kurz As Decimal, nastavenie As Peppol.PeppolPrijatyDokladNastavenie)
        Dim suma As Peppol.PeppolBis3Document.PeppolLegalMonetaryTotal = dokument.P153_BG22_LegalMonetaryTotal
        If suma Is Nothing OrElse dokument.P158_BT110_TaxTotal Is Nothing Then
            logAThrowEx("Prijatý dokument nemá povinné súčty BG-22/BT-110.")
        End If

        Dim tolerancia As Decimal = nastavenie.ToleranciaSumy
        ' All XML totals are converted to the document's sign with smer before they are compared.
        Dim bt109 As Decimal = smer * DajPrijatuSumu(suma.P157_BT109_TaxExclusiveAmount, "BT-109")
        Dim bt110 As Decimal = smer * DajPrijatuSumu(dokument.P158_BT110_TaxTotal.P158_BT110_TaxAmount, "BT-110")
        Dim bt112 As Decimal = smer * DajPrijatuSumu(suma.P160_BT112_TaxInclusiveAmount, "BT-112")

        Dim zakladDok As Decimal = If(jeCudziaMena, doklad.CmZaklad, doklad.Zaklad)
        Dim dphDok As Decimal = If(jeCudziaMena, doklad.CmDph, doklad.Dph)
        Dim zaokruhlenieDok As Decimal = If(jeCudziaMena, doklad.CmZaokruhlenie, doklad.Zaokruhlenie)
        ' The document total is compared without its own rounding, because BT-112 excludes the
        ' BT-114 rounding.
        Dim celkomDok As Decimal = (If(jeCudziaMena, doklad.CmCelkom, doklad.Celkom)) - zaokruhlenieDok

        OverPrijatuSumu("základ BT-109", zakladDok, bt109, tolerancia)
        OverPrijatuSumu("DPH BT-110", dphDok, bt110, tolerancia)
        OverPrijatuSumu("celkom BT-112", celkomDok, bt112, tolerancia)

        ' BT-114 je nepovinné zaokrúhlenie celkovej sumy faktúry.
        Dim bt114 As Decimal = smer * DajPrijatuSumu(suma.P162_BT114_PayableRoundingAmount, "BT-114", True)
        ' For issued invoices the rounding from the document type must already equal BT-114;
        ' otherwise saving would recalculate and change the total.
        If nastavenie.ImportDoVystavenych AndAlso zaokruhlenieDok <> bt114 Then
            logAThrowEx($"Zaokrúhlenie vystavenej eFaktúry (BT-114) nezodpovedá nastaveniu typu dokladu '{doklad.Typ.Kod}'. Vyberte typ so zodpovedajúcim zaokrúhlením, aby sa suma pri uložení nezmenila.")
        End If
        If jeCudziaMena Then
            ' In a foreign currency, BT-114 is stored as the currency rounding and converted with
            ' the invoice rate for the home rounding. The home total swaps the old rounding for
            ' the converted one.
            doklad.CmZaokruhlenie = bt114
            doklad.CmCelkom = celkomDok + bt114
            Dim zaokruhlenieEur As Decimal = PrepoctyOasis.DajCenuZoZahranicnej(bt114, kurz, eZaokruhlenie.Dvajato_desatinne)
            doklad.Celkom = doklad.Celkom - doklad.Zaokruhlenie + zaokruhlenieEur
            doklad.Zaokruhlenie = zaokruhlenieEur
        Else
            doklad.Zaokruhlenie = bt114
            doklad.Celkom = celkomDok + bt114
        End If
        Dim uhradene As Decimal = smer * DajPrijatuSumu(suma.P161_BT113_PrepaidAmount, "BT-113", True)
        Dim bt115 As Decimal = smer * DajPrijatuSumu(suma.P163_BT115_PayableAmount, "BT-115")
        ' Checks BT-115 = BT-112 − BT-113 + BT-114, for example 120.00 − 20.00 + 0.01 = 100.01.
        OverPrijatuSumu("splatná suma BT-115", bt112 - uhradene + bt114, bt115, tolerancia)

        ' Prepaid amounts are ignored for OPF and PDF documents. Otherwise a callback handles
        ' them, issued invoices get a note, and received invoices without a callback fail.
        If uhradene <> 0 AndAlso Not TypeOf doklad Is tDokladOPF AndAlso Not TypeOf doklad Is tDokladPDF Then
            If nastavenie.SpracujUhradenuSumu IsNot Nothing Then
                nastavenie.SpracujUhradenuSumu.Invoke(DirectCast(doklad, tDokladPEVE), uhradene, dokument.P004_BT5_DocumentCurrencyCode?.Trim().ToUpperInvariant())
            ElseIf nastavenie.ImportDoVystavenych Then
                nastavenie.InformacieImportu.Add($"XML uvádza uhradenú sumu {uhradene} {dokument.P004_BT5_DocumentCurrencyCode} (BT-113). Úhrady ani zápočty NEBOLI importované. Spárujte ich samostatne; dovtedy saldo nezodpovedá splatnej sume XML. Údaj o úhrade je zachovaný v poznámke a pôvodnom XML.")
            Else
                logAThrowEx("Prijatá eFaktúra obsahuje uhradenú sumu (BT-113), ktorú nemožno automaticky zaevidovať. Skontrolujte úhradu alebo zápočet preddavku.")
            End If
        End If
    End Sub

    Private Sub OverPrijatuSumu(popis As String, skutocna As Decimal, ocakavana As Decimal, tolerancia As Decimal)
        ' The tolerance is inclusive: a difference exactly equal to it passes.
        If Math.Abs(skutocna - ocakavana) > tolerancia Then
            logAThrowEx($"Kontrolný súčet {popis} nesedí: EcoSun {skutocna}, Peppol {ocakavana}, tolerancia {tolerancia}.")
        End If
    End Sub

    Private Function DajPrijatuSumu(suma As Peppol.PeppolAmountValue, popis As String, Optional nepovinna As Boolean = False) As Decimal
        ' A missing element or blank value returns 0 only for optional amounts; mandatory ones
        ' fail with the element name.
        If suma Is Nothing OrElse String.IsNullOrWhiteSpace(suma.Value) Then
            If nepovinna Then
                Return 0D
            End If
            logAThrowEx("Chýba " & popis & ".")
        End If
        Return DajPrijateDesatinneCislo(suma.Value, popis, False)
    End Function

    Private Function DajPrijateDesatinneCislo(hodnota As String, popis As String, Optional prazdneJeNula As Boolean = False) As Decimal
        If String.IsNullOrWhiteSpace(hodnota) Then
            If prazdneJeNula Then
                Return 0D
            End If
            logAThrowEx("Chýba " & popis & ".")
        End If

        Dim vysledok As Decimal
        ' The parse uses invariant culture and allows only a leading sign and a decimal point, so
        ' "1234.50" parses, while "1,234.50", "1234,50", exponents and surrounding spaces fail.
        If Not Decimal.TryParse(hodnota, Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, vysledok) Then
            logAThrowEx($"Neplatná číselná hodnota {popis}: '{hodnota}'.")
        End If
        Return vysledok
    End Function

End Class
