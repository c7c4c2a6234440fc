' Converts a parsed received Peppol BIS 3 document into an EcoSun document: either a received one
' or, when ImportDoVystavenych is set, an issued one. KonvertujDoklad drives the whole flow. It
' validates the number, type, dates, parties and duplicates, picks the currency and rate, creates
' the document class, copies header data, adds lines, allowances and charges, recalculates, and
' checks totals. Prepayment invoices (type 388) go a longer route: a pro-forma document is
' created, a manual payment is written from BT-113 by VytvorPrijatuUhraduPredfaktury, and a
' prepayment invoice is built from both. On any failure the catch deletes every new record it
' holds and rethrows.
Imports System.Globalization

Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

    ''' <summary>
    ''' Returns the prepayment invoice (predfakturaPDF) for type 388, and otherwise the single
    ''' created document. The catch block needs the four locals below to be declared outside the Try
    ''' so it can remove whatever was already created.
    ''' </summary>
    Private Function KonvertujDoklad(dokument As Peppol.PeppolBis3Document, nastavenie As Peppol.PeppolPrijatyDokladNastavenie) As tDoklad
        Log($"KonvertujPrijatyDoklad(): začiatok, BT-1={dokument?.P001_BT1_ID}, " &
            $"BT-3={dokument?.P003_BT3_InvoiceTypeCode}")

        Dim doklad As tDoklad = Nothing
        Dim predfakturaSaldoPol As tSaldoPol = Nothing
        Dim predfakturaPDF As tDokladPDF = Nothing
        Dim odberatel As tOrganizacia = Nothing

        Try
            If dokument Is Nothing Then
                logAThrowEx("Prijatú eFaktúru sa nepodarilo načítať.")
            End If
            If nastavenie Is Nothing OrElse nastavenie.Uow Is Nothing Then
                logAThrowEx("Import prijatej eFaktúry nie je správne pripravený. Zavrite okno a skúste import spustiť znova.")
            End If
            If nastavenie.ToleranciaSumy < 0D Then
                logAThrowEx("Tolerancia súm importu nemôže byť záporná.")
            End If

            Dim cisloEfaktury = dokument.P001_BT1_ID?.Trim()
            If String.IsNullOrWhiteSpace(cisloEfaktury) Then
                logAThrowEx("Chýba číslo prijatej eFaktúry (BT-1).")
            End If
            ' The 40-character limit is enforced by rejecting the document, not by truncating, so
            ' CisloKV and the duplicate checks always see the full BT-1.
            If cisloEfaktury.Length > 40 Then
                logAThrowEx($"Číslo prijatej eFaktúry (BT-1) má {cisloEfaktury.Length} znakov, " &
                            $"povolených je najviac 40. Číslo sa nesmie skrátiť.")
            End If

            Dim cisloVystavenejFA As Long
            ' For issued documents BT-1 becomes the EcoSun invoice number. NumberStyles.None
            ' accepts digits only, so "-5", " 12" or "1 000" fail, as does anything above
            ' Long.MaxValue. "0" parses but is rejected by the <= 0 test.
            If nastavenie.ImportDoVystavenych AndAlso
               (Not Long.TryParse(cisloEfaktury, NumberStyles.None, CultureInfo.InvariantCulture, cisloVystavenejFA) OrElse
                cisloVystavenejFA <= 0) Then
                logAThrowEx("Číslo vystavenej eFaktúry (BT-1) musí byť kladné celé číslo " &
                            "v rozsahu čísla FA EcoSunu.")
            End If

            Dim typEfaktury = dokument.P003_BT3_InvoiceTypeCode?.Trim()
            Dim jeDobropis = dokument.JeCreditNote
            ' Only a non-credit-note with code 388 takes the pro-forma plus prepayment-invoice
            ' path. A credit note must be 381, and a plain invoice must be 380.
            Dim jePreddavkova = Not jeDobropis AndAlso typEfaktury = "388"
            If jeDobropis Then
                If typEfaktury <> "381" Then
                    logAThrowEx($"Nepodporovaný typ prijatého dobropisu '{typEfaktury}'. Očakáva sa 381.")
                End If
            ElseIf typEfaktury <> "380" AndAlso typEfaktury <> "388" Then
                ' Type 386 gets its own explanatory message before the generic unsupported-type
                ' message.
                If typEfaktury = "386" Then
                    logAThrowEx("Typ 386 je proforma/predfaktúra, nie daňový doklad k prijatej platbe. " &
                                "Prijatá preddavková eFaktúra sa importuje ako typ 388.")
                End If
                logAThrowEx($"Nepodporovaný typ prijatej eFaktúry '{typEfaktury}'. " &
                            "Podporované sú 380 a 388.")
            End If

            Dim uow = nastavenie.Uow
            Dim typDokladu = DajTypPrijatehoDokladu(nastavenie, jeDobropis, jePreddavkova)
            OverTypPrijatehoDokladu(typDokladu, jePreddavkova, nastavenie.ImportDoVystavenych)
            ' For prepayments the pro-forma type is derived from the configured prepayment type.
            ' Otherwise both variables hold the same type.
            Dim typPredfaktury = If(jePreddavkova, DajTypPrijatejPredfaktury(typDokladu, uow), typDokladu)
            Dim datumVystavenia = DajPrijatyDatum(dokument.P002_BT2_IssueDate, "dátum vystavenia (BT-2)", True)
            ' The tax point date uses BT-7 first and falls back to the actual delivery date BT-72.
            ' If both are blank, DajPrijatyDatum returns Date.MinValue and the next line
            ' substitutes the issue date.
            Dim datumDanPln = DajPrijatyDatum(
                If(Not String.IsNullOrWhiteSpace(dokument.P006_BT7_TaxPointDate),
                   dokument.P006_BT7_TaxPointDate,
                   dokument.P093_BG13_Delivery?.P097_BT72_ActualDeliveryDate),
                "dátum daňového plnenia (BT-7/BT-72)", False)
            If datumDanPln = Date.MinValue Then datumDanPln = datumVystavenia

            ' An issued document must name our own organization as supplier. A received one is
            ' checked against us as recipient only when the setting asks for it.
            If nastavenie.ImportDoVystavenych Then
                OverVlastnehoDodavatela(dokument, uow.VlastnaOrganizacia)
            ElseIf nastavenie.KontrolovatPrijemcu Then
                OverPrijemcu(dokument, uow.VlastnaOrganizacia)
            End If

            ' odberatel is passed to the partner lookup, and the catch later deletes it if it
            ' holds a newly created organization.
            Dim partner As tOrganizacia = If(nastavenie.ImportDoVystavenych,
                                             DajOdberatela(dokument, nastavenie, odberatel),
                                             DajDodavatela(dokument, nastavenie, odberatel))

            If nastavenie.ImportDoVystavenych Then
                OverDuplicituVystavenehoDokladu(cisloEfaktury, cisloVystavenejFA, jePreddavkova, uow)
            ElseIf nastavenie.KontrolovatDuplicitu Then
                OverDuplicituPrijatehoDokladu(cisloEfaktury, partner, jePreddavkova, nastavenie)
            End If

            Dim menaKod As String = dokument.P004_BT5_DocumentCurrencyCode?.Trim().ToUpperInvariant()
            If String.IsNullOrWhiteSpace(menaKod) Then
                logAThrowEx("Chýba mena prijatej eFaktúry (BT-5).")
            End If

            ' Both codes are trimmed and upper-cased, so "eur " and "EUR" count as the home
            ' currency and no rate is needed.
            Dim domacaMena = uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.KodMeny.Trim().ToUpperInvariant()
            Dim jeCudziaMena = menaKod <> domacaMena
            Dim mena As tMena = Nothing
            Dim kurz As Decimal = 0D
            If jeCudziaMena Then
                ' Loads the whole currency list and matches KodMeny exactly against the normalized
                ' code.
                mena = New DevExpress.Xpo.XPQuery(Of tMena)(uow).ToList().
                    FirstOrDefault(Function(m) m.KodMeny = menaKod)
                If mena Is Nothing Then
                    logAThrowEx($"Mena '{menaKod}' z prijatej eFaktúry nie je v číselníku mien EcoSun.")
                End If

                ' A rate entered in the import settings overrides the currency's rate for the tax
                ' point date. A result of zero or less stops the import.
                kurz = If(nastavenie.Kurz.HasValue, nastavenie.Kurz.Value, mena.DajKurzPreDatum(datumDanPln))
                If kurz <= 0D Then
                    logAThrowEx($"Pre menu '{menaKod}' chýba platný kurz k {datumDanPln:d}. Kurz možno zadať v nastavení importu.")
                End If
            End If

            ' The two flags select one of four document classes: pro-forma received or issued for
            ' prepayments, and invoice received or issued otherwise.
            If jePreddavkova Then
                Dim dan As tDoklad
                If Not nastavenie.ImportDoVystavenych Then
                    dan = New tDokladOVPFD(uow)
                Else
                    dan = New tDokladODPFV(uow)
                End If
                doklad = dan
            Else
                Dim dav As tDoklad
                If Not nastavenie.ImportDoVystavenych Then
                    dav = New tDokladPE(uow)
                Else
                    dav = New tDokladVE(uow)
                End If
                doklad = dav
            End If

            ' Each TryCast yields Nothing when the class does not match. The header code below
            ' writes to dokladOPF when that cast succeeded and to dokladPE otherwise.
            Dim dokladPE As tDokladPEVE = TryCast(doklad, tDokladPEVE)
            Dim dokladOPF As tDokladOPF = TryCast(doklad, tDokladOPF)
            doklad.Organizacia = partner
            ' Accounting date priority: an explicit date from settings, then the issue date for
            ' issued documents, then the receipt date for received ones.
            doklad.Datum = If(nastavenie.DatumUctovnehoPripadu.HasValue,
                             nastavenie.DatumUctovnehoPripadu.Value.Date,
                             If(nastavenie.ImportDoVystavenych, datumVystavenia, nastavenie.DatumPrijatia.Date))
            doklad.Typ = typPredfaktury

            If dokladOPF IsNot Nothing Then
                dokladOPF.PF = True
                dokladOPF.OBJ = False
                dokladOPF.CisloKV = cisloEfaktury
                dokladOPF.CisloExternejOBJ = dokument.P012_BT13_OrderReference?.P012_BT13_ID?.Trim()
            Else
                dokladPE.FA = True
                dokladPE.DL = False
                dokladPE.Dobropis = jeDobropis
                dokladPE.DatumP = nastavenie.DatumPrijatia
                dokladPE.CisloKV = cisloEfaktury
                dokladPE.CisloExternejOBJ = dokument.P012_BT13_OrderReference?.P012_BT13_ID?.Trim()
                dokladPE.ICDPH = partner.ICDPH
                If nastavenie.ImportDoVystavenych Then
                    dokladPE.ManualneCisloFa = True
                    dokladPE.CisloFa = cisloVystavenejFA
                End If
            End If

            doklad.DatumV = datumVystavenia
            doklad.DatumDanPln = datumDanPln
            doklad.FakturacnaAdresa = partner.FakturacnaAdresa
            doklad.FormaUhrady = DajPrijatuFormuUhrady(dokument.P109_BG16_PaymentMeans)
            ' Dph68d is set only when the BT-22 note contains this phrase, compared
            ' case-insensitively. It is never cleared here.
            If Not String.IsNullOrWhiteSpace(dokument.P023_BT22_Note) AndAlso
               dokument.P023_BT22_Note.IndexOf("daň sa uplatňuje na základe prijatia platby",
                                               StringComparison.OrdinalIgnoreCase) >= 0 Then
                doklad.Dph68d = True
            End If

            ' BT-9 from the header wins. The payment-means due date is used only when BT-9 is
            ' blank, and a missing date leaves DatumSplatnosti untouched.
            Dim datumSplatnostiText As String = dokument.P008_BT9_DueDate
            If String.IsNullOrWhiteSpace(datumSplatnostiText) Then
                datumSplatnostiText = dokument.P109_BG16_PaymentMeans?.P008_BT9_PaymentDueDate
            End If
            Dim datumSplatnosti = DajPrijatyDatum(datumSplatnostiText, "dátum splatnosti (BT-9)", False)
            If datumSplatnosti <> Date.MinValue Then
                If dokladOPF IsNot Nothing Then
                    dokladOPF.DatumSplatnosti = datumSplatnosti
                Else
                    dokladPE.DatumSplatnosti = datumSplatnosti
                End If
            End If

            Dim vlastnyBankovyUcet As tBankovyUcet = Nothing
            Dim paymentMeans = dokument.P109_BG16_PaymentMeans
            If paymentMeans IsNot Nothing Then
                If Not String.IsNullOrWhiteSpace(paymentMeans.P112_BT83_PaymentID) Then
                    If dokladOPF IsNot Nothing Then
                        ' The payment ID is stored as the variable symbol, shortened to 50
                        ' characters by SkratPrijatyText.
                        dokladOPF.VS = SkratPrijatyText(paymentMeans.P112_BT83_PaymentID.Trim(), 50)
                    Else
                        dokladPE.VS = SkratPrijatyText(paymentMeans.P112_BT83_PaymentID.Trim(), 50)
                    End If
                End If
                ' The IBAN is matched after normalizing both sides. For issued documents it is
                ' looked up among our own accounts and set as VlastnyBU only on a hit. For
                ' received documents it is looked up in the partner's accounts and assigned even
                ' when no account matched.
                Dim ibanPrijemcu = NormalizujPrijatyIdentifikator(paymentMeans.PayeeFinancialAccountXml?.P118_BT84_ID)
                If Not String.IsNullOrEmpty(ibanPrijemcu) Then
                    Dim prijemcovaOrganizacia = If(nastavenie.ImportDoVystavenych, uow.VlastnaOrganizacia, partner)
                    Dim bankovyUcet = prijemcovaOrganizacia.BankoveUcty.Cast(Of tBankovyUcet)().
                        FirstOrDefault(Function(bu) NormalizujPrijatyIdentifikator(bu.IBAN) = ibanPrijemcu)
                    If nastavenie.ImportDoVystavenych Then
                        ' Kept in a variable because the prepayment invoice created later must
                        ' carry the same own bank account.
                        vlastnyBankovyUcet = bankovyUcet
                        If vlastnyBankovyUcet IsNot Nothing Then
                            doklad.VlastnyBU = vlastnyBankovyUcet
                        End If
                    Else
                        doklad.BankovyUcet = bankovyUcet
                    End If
                End If
            End If

            If jeCudziaMena Then
                doklad.Mena = mena
                doklad.ZadavatVCudzejMene = True
                ' The same rate is used for both the document rate and the VAT rate.
                doklad.Kurz = kurz
                doklad.KurzDph = kurz
            Else
                doklad.Mena = Nothing
            End If

            ' Only the first billing reference is used as the original invoice number of a credit
            ' note.
            If jeDobropis Then
                dokladPE.CisloPovodnejFA = dokument.P027_BG03_BillingReference?.
                    FirstOrDefault()?.InvoiceDocumentReference?.P028_BT25_ID?.Trim()
            End If

            NastavPrijateTexty(doklad, dokument)

            ' Credit notes use -1 so their lines are stored negated. Allowances get
            ' -znamienkoKoeficient: an allowance on an invoice is entered with -1, and an
            ' allowance on a credit note with +1. Charges use the coefficient unchanged.
            Dim znamienkoKoeficient = If(jeDobropis, -1D, 1D)
            ' poradie numbers lines, allowances and charges in one sequence. For example, 3 lines,
            ' 1 allowance and 1 charge give positions 1 to 5, and the final log reports 5.
            Dim poradie = 0

            Dim dphKontext = DajPrijatyPeppolDphKontext(dokument)
            ' A document without BG-25 lines is rejected even if it has allowances or charges.
            If dokument.P179_BG25_InvoiceLine Is Nothing OrElse
               dokument.P179_BG25_InvoiceLine.Count = 0 Then
                logAThrowEx("Prijatá eFaktúra nemá žiadny riadok (BG-25).")
            End If

            For Each polozka In dokument.P179_BG25_InvoiceLine
                poradie += 1
                PridajPrijatuPolozku(doklad, polozka, znamienkoKoeficient, poradie,
                                     datumDanPln, nastavenie, jeCudziaMena, kurz, dphKontext)
            Next

            For Each zrazka In If(dokument.P128_BG20_AllowanceCharge,
                                  New List(Of Peppol.PeppolBis3Document.PeppolAllowanceCharge))
                poradie += 1
                PridajPrijatuKorekciu(doklad, zrazka.P129_BT92_Amount, zrazka.TaxCategory?.P132_BT95_ID,
                                      zrazka.TaxCategory?.P133_BT96_Percent, -znamienkoKoeficient, poradie,
                                      "Zrážka", zrazka.P134_BT97_AllowanceChargeReason,
                                      zrazka.P135_BT98_AllowanceChargeReasonCode, datumDanPln,
                                      nastavenie, jeCudziaMena, kurz, dphKontext)
            Next

            For Each prirazka In If(dokument.P136_BG21_AllowanceCharge,
                                    New List(Of Peppol.PeppolBis3Document.PeppolChargeAllowanceCharge))
                poradie += 1
                PridajPrijatuKorekciu(doklad, prirazka.P137_BT99_Amount, prirazka.TaxCategory?.P140_BT102_ID,
                                      prirazka.TaxCategory?.P150_BT103_Percent, znamienkoKoeficient, poradie,
                                      "Prirážka", prirazka.P151_BT104_AllowanceChargeReason,
                                      prirazka.P152_BT105_AllowanceChargeReasonCode, datumDanPln,
                                      nastavenie, jeCudziaMena, kurz, dphKontext)
            Next

            ' The order matters: totals are recalculated first, the VAT breakdown is then aligned
            ' with the document's VAT, and only then are the resulting sums compared with the
            ' eFaktúra totals.
            doklad.Prepocet()
            DorovnajPrijatyRozpisDph(doklad, dokument, znamienkoKoeficient, jeCudziaMena, kurz,
                                     nastavenie, dphKontext)
            OverPrijateSumy(doklad, dokument, znamienkoKoeficient, jeCudziaMena, kurz, nastavenie)
            ' Prepayment path. The pro-forma gets its number and balance, then BT-113 must be
            ' positive and equal the pro-forma total within ToleranciaSumy. With tolerance 0.01,
            ' BT-113 = 100.00 and a total of 100.02, the difference 0.02 exceeds the tolerance and
            ' the import stops.
            If dokladOPF IsNot Nothing Then
                If nastavenie.NastavitInterneCislo Then
                    dokladOPF.SetCislo(typPredfaktury, eFaSkl.FA)
                End If
                dokladOPF.SaldoPrepocet()
                dokladOPF.Saldo.SetZdroj(dokladOPF)
                Dim uhradenaSuma = DajPrijatuSumu(dokument.P153_BG22_LegalMonetaryTotal.P161_BT113_PrepaidAmount, "BT-113", True)
                If uhradenaSuma <= 0D Then
                    logAThrowEx("Prijatá preddavková eFaktúra nemá kladnú uhradenú sumu BT-113; " &
                                "preddavkovú faktúru nemožno vytvoriť.")
                End If
                ' In a foreign currency BT-113 is compared with the foreign-currency total
                ' CmCelkom; otherwise with Celkom.
                Dim predfakturaSuma = If(jeCudziaMena, dokladOPF.CmCelkom, dokladOPF.Celkom)
                If Math.Abs(uhradenaSuma - predfakturaSuma) > nastavenie.ToleranciaSumy Then
                    logAThrowEx("Predfaktúra musí byť uhradená kompletne, aby bolo možné vytvoriť " &
                                "preddavkovú faktúru z položiek prijatej eFaktúry.")
                End If
                ' The payment is written before the prepayment invoice exists, because
                ' VytvorPreddavkovuFaPodlaPredfa receives it along with the pro-forma.
                predfakturaSaldoPol = VytvorPrijatuUhraduPredfaktury(dokladOPF, uhradenaSuma,
                                                                     datumDanPln, jeCudziaMena, cisloEfaktury)

                Dim novaPDF As tDokladPDF
                If Not nastavenie.ImportDoVystavenych Then
                    novaPDF = New tDokladPDFD(uow)
                Else
                    novaPDF = New tDokladPDFV(uow)
                End If
                predfakturaPDF = novaPDF
                predfakturaPDF.VytvorPreddavkovuFaPodlaPredfa(dokladOPF, predfakturaSaldoPol)
                ' The prepayment invoice gets the configured prepayment type, while the pro-forma
                ' keeps the derived pro-forma type.
                predfakturaPDF.Typ = typDokladu
                predfakturaPDF.DatumV = datumVystavenia
                predfakturaPDF.DatumP = nastavenie.DatumPrijatia
                predfakturaPDF.CisloKV = cisloEfaktury
                If Not String.IsNullOrWhiteSpace(paymentMeans?.P112_BT83_PaymentID) Then
                    predfakturaPDF.VS = SkratPrijatyText(paymentMeans.P112_BT83_PaymentID.Trim(), 50)
                End If
                predfakturaPDF.CisloExternejOBJ = dokument.P012_BT13_OrderReference?.P012_BT13_ID?.Trim()
                predfakturaPDF.ICDPH = partner.ICDPH
                If nastavenie.ImportDoVystavenych Then
                    If vlastnyBankovyUcet IsNot Nothing Then
                        predfakturaPDF.VlastnyBU = vlastnyBankovyUcet
                    End If
                    predfakturaPDF.ManualneCisloFa = True
                    predfakturaPDF.CisloFa = cisloVystavenejFA
                    predfakturaPDF.CisloKV = cisloEfaktury
                End If
                If nastavenie.NastavitInterneCislo Then
                    predfakturaPDF.SetCislo(predfakturaPDF.Typ, eNastav.Vsetky)
                End If
                ' The prepayment invoice goes through the same recalculation, VAT alignment and
                ' total checks as the pro-forma.
                DirectCast(predfakturaPDF, tDokladPEVE).Prepocet()
                DorovnajPrijatyRozpisDph(predfakturaPDF, dokument, znamienkoKoeficient, jeCudziaMena, kurz,
                                         nastavenie, dphKontext)
                OverPrijateSumy(predfakturaPDF, dokument, znamienkoKoeficient, jeCudziaMena, kurz, nastavenie)
                nastavenie.InformacieImportu.Add($"Prijatá eFaktúra {cisloEfaktury} vytvorila predfaktúru " &
                                                $"{dokladOPF.CisloPF} a preddavkovú faktúru {predfakturaPDF.CisloFa}.")
                nastavenie.InformacieImportu.Add("Úhrada predfaktúry bola zapísaná manuálne podľa BT-113 " &
                                                  "bez bankového alebo pokladničného dokladu; treba ju zosúladiť " &
                                                  "s evidovanou platbou.")
                ' From here on the prepayment invoice stands for the result: it is linked to the
                ' eFaktúra record, marked for issued handling and returned.
                dokladPE = predfakturaPDF
            ElseIf nastavenie.NastavitInterneCislo Then
                dokladPE.SetCislo(typPredfaktury, eNastav.Vsetky)
            End If

            If nastavenie.EfakturaPrijata IsNot Nothing Then
                ' The record is reloaded by Oid in this unit of work, so the link is made between
                ' objects of the same session. A record already linked to a document is refused,
                ' which prevents a second import of the same eFaktúra.
                Dim efaktura = uow.GetObjectByKey(Of tEfakturaPrijata)(nastavenie.EfakturaPrijata.Oid)
                If efaktura Is Nothing Then
                    logAThrowEx("Záznam prijatej eFaktúry nie je dostupný pre import. " &
                                "Obnovte zoznam prijatých eFaktúr a skúste to znova.")
                End If
                If efaktura.Doklad IsNot Nothing Then
                    logAThrowEx("Záznam prijatej eFaktúry už je prepojený s dokladom.")
                End If

                efaktura.CisloDokladu = cisloEfaktury
                efaktura.DatumPrijatia = nastavenie.DatumPrijatia
                efaktura.Stav = eFakturaStavPrijatia.Naimportovana
                If dokladPE IsNot Nothing Then
                    ' The link is set on both sides, and the approval state is copied only when
                    ' the approval module is enabled.
                    efaktura.Doklad = dokladPE
                    dokladPE.eFakturaPrijatie = efaktura
                    If uow.AplikaciaDataEcoSun.Nastavenia.Global.ProModulySchvalovanie Then
                        dokladPE.StavSchvalenia = efaktura.StavSchvalenia
                    End If
                End If
            End If
            If nastavenie.ImportDoVystavenych Then
                ' Imported issued documents are marked as not to be sent.
                dokladPE.eFakturaPovinnostOdoslat = eEfakturaPovinnostOdoslat.Neodoslat_UrcenePouzivatelom
            End If

            Log($"KonvertujPrijatyDoklad(): OK, BT-1={cisloEfaktury}, BT-3={typEfaktury}, " &
                $"položiek={poradie}, doklad={If(dokladPE IsNot Nothing, dokladPE.GetType().Name, doklad.GetType().Name)}")
            Return If(dokladPE IsNot Nothing, CType(dokladPE, tDoklad), doklad)
        Catch ex As Exception
            ' Cleanup runs in reverse dependency order: prepayment invoice, payment, main
            ' document, new organization. Only records whose NovyZaznam flag is set are deleted.
            ' Each delete swallows its own error so that Throw rethrows the original exception
            ' with its stack.
            If predfakturaPDF IsNot Nothing AndAlso predfakturaPDF.NovyZaznam Then
                Try
                    predfakturaPDF.Delete()
                Catch
                End Try
            End If
            If predfakturaSaldoPol IsNot Nothing AndAlso predfakturaSaldoPol.NovyZaznam Then
                Try
                    predfakturaSaldoPol.Delete()
                Catch
                End Try
            End If
            If doklad IsNot Nothing AndAlso doklad.NovyZaznam Then
                Try
                    doklad.Delete()
                Catch
                End Try
            End If
            If odberatel IsNot Nothing AndAlso odberatel.NovyZaznam Then
                Try
                    odberatel.Delete()
                Catch
                End Try
            End If
            Log("KonvertujPrijatyDoklad(): Error - " & ex.ToString())
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Writes a manual payment into the pro-forma's balance. Domestic amounts come from the
    ''' pro-forma total, not from BT-113. In a foreign currency the foreign amounts are BT-113,
    ''' taken at the pro-forma's rate. If building it fails, the half-built record is deleted and
    ''' the error rethrown.
    ''' </summary>
    Private Function VytvorPrijatuUhraduPredfaktury(predfaktura As tDokladOPF, uhradenaSuma As Decimal,
                                                   datumUhrady As Date, jeCudziaMena As Boolean,
                                                   cisloEfaktury As String) As tSaldoPol
        Dim uhrada As New tSaldoPol(predfaktura.Uow)
        Try
            uhrada.Oid = Guid.NewGuid()
            uhrada.ManualneZadane = True
            uhrada.Typ = eSaldoPolTyp.Úhrada
            uhrada.Saldo = predfaktura.Saldo
            uhrada.Datum = datumUhrady
            uhrada.CisloDokladu = predfaktura.CisloPF
            uhrada.FormaUhrady = eFormaUhrady.Iná
            uhrada.Poznamka = $"Úhrada podľa prijatej eFaktúry {cisloEfaktury}, BT-113"
            uhrada.Uhrada = predfaktura.Celkom
            ' The whole paid amount is marked as usable for the prepayment invoice.
            uhrada.SumaPrePreddavok = uhrada.Uhrada
            If jeCudziaMena Then
                uhrada.CudziaMena = True
                uhrada.Mena = predfaktura.Mena
                uhrada.Kurz = predfaktura.Kurz
                uhrada.CmUhrada = uhradenaSuma
                uhrada.CMSumaPrePreddavok = uhradenaSuma
            End If
            ' Adding it to Saldo.Uhrady is what makes the payment visible to the balance the
            ' prepayment invoice is built from.
            predfaktura.Saldo.Uhrady.Add(uhrada)
            Return uhrada
        Catch
            Try
                uhrada.Delete()
            Catch
            End Try
            Throw
        End Try
    End Function

    Private Function DajTypPrijatehoDokladu(nastavenie As Peppol.PeppolPrijatyDokladNastavenie,
                                             jeDobropis As Boolean,
                                             jePreddavkova As Boolean) As tDokladTyp
        ' Priority is prepayment type, then credit-note type, then invoice type. The chosen type
        ' is reloaded by Oid into the import unit of work so that the new documents reference an
        ' object of that session.
        Dim typ = If(jePreddavkova, nastavenie.TypPrijatejPreddavkovejFaktury,
                     If(jeDobropis, nastavenie.TypPrijatehoDobropisu, nastavenie.TypPrijatejFaktury))
        If typ Is Nothing Then
            logAThrowEx(If(jePreddavkova, "Chýba typ dokladu pre prijatú preddavkovú eFaktúru.",
                           If(jeDobropis, "Chýba typ prijatého dobropisu.",
                              "Chýba typ dokladu pre prijatú eFaktúru.")))
        End If

        Dim typPrijatehoDokladu = nastavenie.Uow.GetObjectByKey(Of tDokladTyp)(typ.Oid)
        If typPrijatehoDokladu Is Nothing Then
            logAThrowEx("Zvolený typ prijatého dokladu nie je dostupný. Vyberte ho znova.")
        End If

        Return typPrijatehoDokladu
    End Function

    ''' <summary>
    ''' Maps the movement code of a prepayment-invoice type to a pro-forma movement code: 350→400,
    ''' 300→450, and 315–318→465–468. Any other code stops the import.
    ''' </summary>
    Private Function DajTypPrijatejPredfaktury(typPreddavkovej As tDokladTyp, uow As UnitOfWorkEcoSun) As tDokladTyp
        Dim typPredfaktury As Integer
        Select Case typPreddavkovej.TypPohybu.Kod
            Case 350
                typPredfaktury = 400
            Case 300
                typPredfaktury = 450
            Case 315
                typPredfaktury = 465
            Case 316
                typPredfaktury = 466
            Case 317
                typPredfaktury = 467
            Case 318
                typPredfaktury = 468
            Case Else
                logAThrowEx($"Pre typ preddavkovej faktúry '{typPreddavkovej.Kod}' nie je známy " &
                            "typ zdrojovej predfaktúry.")
        End Select

        ' Loads all document types and keeps those whose movement code equals the mapped code.
        Dim kandidati = (From typ In New DevExpress.Xpo.XPQuery(Of tDokladTyp)(uow).ToList()
                         Where typ.TypPohybu IsNot Nothing AndAlso
                               typ.TypPohybu.Kod = typPredfaktury).ToList()
        Dim koncovkaKodu = (If(typPreddavkovej.Kod, String.Empty)).Trim()
        ' The expected code is the mapped number plus everything after the first three characters
        ' of the prepayment type's code. For example, "300A" gives "450A", and a three-character
        ' code gives just "450".
        Dim ocakavanyKod = typPredfaktury.ToString(CultureInfo.InvariantCulture) &
                           If(koncovkaKodu.Length > 3, koncovkaKodu.Substring(3), String.Empty)
        Dim typPredfaktury1 = kandidati.FirstOrDefault(Function(typ) typ.Kod = ocakavanyKod)
        ' If no candidate has the expected code, a single candidate is still accepted. With no
        ' candidates, or several without an exact match, the import stops.
        If typPredfaktury1 Is Nothing AndAlso kandidati.Count = 1 Then
            typPredfaktury1 = kandidati(0)
        End If
        If typPredfaktury1 Is Nothing Then
            logAThrowEx($"K typu '{typPreddavkovej.Kod}' sa nenašiel jednoznačný typ prijatej " &
                        $"predfaktúry s pohybom {typPredfaktury}.")
        End If

        Return typPredfaktury1
    End Function

    Private Sub OverTypPrijatehoDokladu(typ As tDokladTyp, jePreddavkova As Boolean, vystaveny As Boolean)
        If typ?.TypPohybu Is Nothing Then
            logAThrowEx("Typ prijatého dokladu nemá nastavený typ pohybu.")
        End If

        ' Required movement codes: issued prepayment 350, issued invoice 200, received prepayment
        ' 300, received invoice 100.
        Dim pozadovanyTyp As Integer = If(vystaveny,
                                          If(jePreddavkova, 350, 200),
                                          If(jePreddavkova, 300, 100))
        ' For issued documents a wrong movement code is reported with the issued-specific message
        ' first.
        If vystaveny AndAlso typ.TypPohybu.Kod <> pozadovanyTyp Then
            logAThrowEx("Zvolený typ dokladu nie je určený pre vystavenú faktúru alebo " &
                        "vystavenú preddavkovú faktúru.")
        End If
        If typ.TypPohybu.Kod <> pozadovanyTyp Then
            logAThrowEx($"Typ '{typ.Nazov}' nie je určený pre " &
                        $"{If(jePreddavkova, "prijaté preddavkové doklady", "prijaté doklady")}.")
        End If
    End Sub

    ''' <summary>
    ''' Blank optional dates return Date.MinValue, which callers use as the "not present" marker.
    ''' Non-blank values must match PeppolDatumFormat exactly in the invariant culture, and the time
    ''' part is dropped.
    ''' </summary>
    Private Function DajPrijatyDatum(hodnota As String, popis As String, povinny As Boolean) As Date
        If String.IsNullOrWhiteSpace(hodnota) Then
            If povinny Then logAThrowEx($"Chýba {popis}.")
            Return Date.MinValue
        End If

        Dim datum As Date
        If Not Date.TryParseExact(hodnota.Trim(), PeppolDatumFormat, CultureInfo.InvariantCulture,
                                  DateTimeStyles.None, datum) Then
            logAThrowEx($"Neplatný {popis}: '{hodnota}'.")
        End If

        Return datum.Date
    End Function

    ''' <summary>
    ''' Confirms that the eFaktúra's supplier is our own organization before it is imported as an
    ''' issued document.
    ''' </summary>
    Private Sub OverVlastnehoDodavatela(dokument As Peppol.PeppolBis3Document,
                                       vlastna As tOrganizacia)
        If vlastna Is Nothing Then
            logAThrowEx("Nie sú dostupné údaje vlastnej organizácie potrebné na overenie dodávateľa.")
        End If

        Dim dodavatel = dokument.P030_BG04_AccountingSupplierParty?.Party
        If dodavatel Is Nothing Then
            logAThrowEx("V eFaktúre chýba dodávateľ (BG-4).")
        End If

        ' pocetOverenych is passed to every identifier check: VAT ID BT-31, endpoint BT-34,
        ' registration BT-30 and each BT-29. If it is still zero after all of them, the supplier
        ' is rejected.
        Dim pocetOverenych = 0
        OverPrijatyIdentifikator("BT-31 IČ DPH dodávateľa", dodavatel.PartyTaxScheme?.P037_BT31_CompanyID,
                                vlastna.ICDPH, pocetOverenych)
        OverPrijatyIdentifikatorPodlaSchemy("BT-34 endpoint dodávateľa",
                                           dodavatel.EndpointID?.P041_BT34_schemeID, dodavatel.EndpointID?.P040_BT34_EndpointID,
                                           vlastna, pocetOverenych)
        OverPrijatyIdentifikatorPodlaSchemy("BT-30 registrácia dodávateľa",
                                           dodavatel.PartyLegalEntity?.CompanyID?.P036_BT30_schemeID,
                                           dodavatel.PartyLegalEntity?.CompanyID?.P035_BT30_CompanyID, vlastna,
                                           pocetOverenych)
        ' A missing PartyIdentifications list is treated as empty, so the loop simply does not
        ' run.
        For Each identifikacia In If(dodavatel.PartyIdentifications,
                                    New List(Of Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyIdentification))
            OverPrijatyIdentifikatorPodlaSchemy("BT-29 identifikátor dodávateľa",
                                               identifikacia.ID?.P034_BT29_schemeID,
                                               identifikacia.ID?.P033_BT29_ID, vlastna, pocetOverenych)
        Next

        If pocetOverenych = 0 Then
            logAThrowEx("Dodávateľa nebolo možné overiť podľa IČ DPH, DIČ ani IČO vlastnej organizácie.")
        End If
    End Sub

End Class
