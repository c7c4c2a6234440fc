' Turns document VAT data into the Peppol VAT category codes, exemption reasons, VAT breakdowns,
' document-level corrections and amount strings used on an exported invoice. Each item or tDph
' line is first classified by DajPeppolDphKategoriu and then filled out by DajPeppolDphUdaje. Both
' use a PeppolDphKontext built once per document by DajPeppolDphKontext. The breakdown and
' correction builders combine those per-line results with signed amounts, and
' DajPeppolEvidovanuDph decides whether the document's own recorded VAT may replace the computed
' per-rate VAT.
Imports System.Globalization
Imports ObneDor.EcoSun.Data.Peppol

Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

    ''' <summary>
    ''' Formats an amount with the invariant culture, so the decimal separator is always a dot. With
    ''' -1 the value keeps every significant digit and drops trailing zeros, so 20.50 becomes
    ''' "20.5". Otherwise it rounds half away from zero without padding, so 12.345 gives "12.35" and
    ''' 10.5 stays "10.5".
    ''' </summary>
    Private Function DajPeppolSumaDecimalToString(dec As Decimal, Optional maxPocetDesatinnychMiest As Integer = 2) As String
        Dim invC As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        If maxPocetDesatinnychMiest = -1 Then
            Return dec.ToString("0.############################", invC)
        End If
        Return System.Math.Round(dec, maxPocetDesatinnychMiest, System.MidpointRounding.AwayFromZero).ToString(invC)
    End Function

    ''' <summary>
    ''' Pairs the formatted amount with the currency code given by the caller, using the same
    ''' rounding rule as DajPeppolSumaDecimalToString.
    ''' </summary>
    Private Function DajPeppolSumaSMenou(dec As Decimal, kodMeny As String, Optional maxPocetDesatinnychMiest As Integer = 2) As PeppolAmountValue
        Return New PeppolAmountValue() With {
            .Value = DajPeppolSumaDecimalToString(dec, maxPocetDesatinnychMiest),
            .CurrencyID = kodMeny
        }
    End Function

    ''' <summary>
    ''' Rounds the base to cents before applying the rate, then rounds the result again. For
    ''' example, base 100.005 becomes 100.01, and at rate "20" the VAT is 20.002, which rounds to
    ''' 20.00. Any category other than S gives zero, even when its rate text is empty.
    ''' </summary>
    Private Shared Function VypocitajPeppolDphPreRozpis(zaklad As Decimal, kategoria As String, sadzba As String) As Decimal
        ' Kategória S má plnú DPH sadzbu, ostatné kategórie používaného EN16931 subsetu sa vypisujú s 0.00 DPH.
        If Not String.Equals(kategoria, "S", StringComparison.Ordinal) Then
            Return 0D
        End If

        Dim sadzbaValue As Decimal
        ' NumberStyles.Number accepts a sign and thousands separators, but only with invariant
        ' symbols, so "20,5" does not parse as 20.5. For category S, a missing or invalid rate
        ' throws instead of yielding zero.
        If Not Decimal.TryParse(sadzba, NumberStyles.Number, CultureInfo.InvariantCulture, sadzbaValue) Then
            Throw New ArgumentException("Pre štandardnú kategóriu DPH chýba platná sadzba BT-119.", NameOf(sadzba))
        End If

        Dim zakladZaokruhleny As Decimal = System.Math.Round(zaklad, 2, System.MidpointRounding.AwayFromZero)
        Return System.Math.Round((zakladZaokruhleny * sadzbaValue) / 100D, 2, System.MidpointRounding.AwayFromZero)
    End Function

    Private Function DajPeppolEvidovanuDph(doklad As tDokladFS,
                                           polozky As List(Of tPol),
                                           kontext As PeppolCodeLists.PeppolDphKontext,
                                           vypocitanaDph As Dictionary(Of PeppolCodeLists.PeppolDphRozpisUdaje, Decimal),
                                           zakladDokladu As Decimal,
                                           celkomPredZaokruhlenim As Decimal) As Dictionary(Of PeppolCodeLists.PeppolDphRozpisUdaje, Decimal)
        ' Vráti explicitne nahlásenú DPH rozpíska len v režime zhodnej súčtovej DPH a v rámci schválenej tolerancie připočítania korekcie ±0.01 do štandardnej sadzby.

        Dim zakladDokladuZaokruhleny As Decimal = System.Math.Round(doklad.Zaklad, 2, System.MidpointRounding.AwayFromZero)
        ' The caller's base must already be whole cents, and base plus the document's VAT must
        ' equal the pre-rounding total. If either check fails, the caller keeps its computed VAT.
        Dim dphDokladuZaokruhleny As Decimal = System.Math.Round(doklad.Dph, 2, System.MidpointRounding.AwayFromZero)
        If zakladDokladu <> zakladDokladuZaokruhleny OrElse (zakladDokladu + doklad.Dph) <> celkomPredZaokruhlenim Then
            Return Nothing
        End If

        ' A document containing any item marked Vyradena never uses the recorded VAT.
        If polozky.Any(Function(pol As tPol) pol.Vyradena) Then
            Return Nothing
        End If

        ' The dictionary keys are the same breakdown objects used in vypocitanaDph, which makes
        ' the lookup on the difference line below always succeed. The values are each breakdown's
        ' own VAT, rounded to cents.
        Dim evidovanaDph As Dictionary(Of PeppolCodeLists.PeppolDphRozpisUdaje, Decimal) = vypocitanaDph.Keys.ToDictionary(Function(rozpis As PeppolCodeLists.PeppolDphRozpisUdaje) rozpis, Function(rozpis As PeppolCodeLists.PeppolDphRozpisUdaje) System.Math.Round(rozpis.Dph, 2, System.MidpointRounding.AwayFromZero))
        ' The rounded breakdown VAT values must add up exactly to the document's VAT rounded to
        ' cents.
        If evidovanaDph.Values.Sum() <> dphDokladuZaokruhleny Then
            Return Nothing
        End If

        For Each rozdiel As KeyValuePair(Of PeppolCodeLists.PeppolDphRozpisUdaje, Decimal) In evidovanaDph
            Dim rozpisDph As PeppolCodeLists.PeppolDphRozpisUdaje = rozdiel.Key
            ' Compares recorded against computed VAT for this breakdown. For example, recorded
            ' 20.01 against computed 20.00 leaves 0.01, which is then checked against the base
            ' below.
            Dim rozdielDph As Decimal = rozdiel.Value - vypocitanaDph(rozpisDph)
            If rozdielDph = 0D Then
                Continue For
            End If

            ' Only a standard-rate breakdown that differs by exactly one cent is accepted. A 0.02
            ' difference, or any difference in another category, rejects the whole result.
            If rozpisDph.Kategoria <> "S" OrElse System.Math.Abs(rozdielDph) <> 0.01D Then
                Return Nothing
            End If

            ' Decimal.Parse throws if the breakdown's rate text is not a valid invariant number.
            Dim sadzba As Decimal = Decimal.Parse(rozpisDph.Sadzba, CultureInfo.InvariantCulture)
            ' Collects the unrounded VAT base of the VAT-payer items, computed via
            ' DajCiastkuPreDPH in the Zdola mode, and the document's VAT lines that the same
            ' filter keeps.
            Dim zaklad As Decimal = polozky.
                Where(Function(pol As tPol) pol.PlatcaDPH = True AndAlso pol.DphSadzba IsNot Nothing AndAlso VypocitajPeppolDphPreRozpis(1D, "S", CStr(pol.DphSadzba.Percento)) = sadzba).
                Sum(Function(pol As tPol) pol.DajCiastkuPreDPH(eDphVypocet.Zdola))
            Dim dphDoklad As List(Of tDph) = doklad.DphPolozky.
                Cast(Of tDph)().
                Where(Function(dph As tDph) dph.PlatcaDPH = True AndAlso dph.DphSadzba IsNot Nothing AndAlso VypocitajPeppolDphPreRozpis(1D, "S", CStr(dph.DphSadzba.Percento)) = sadzba).
                ToList()
            Dim zakladPol As Decimal = System.Math.Round(zaklad, 2, System.MidpointRounding.AwayFromZero)
            ' Rounded item base plus the bases of those VAT lines must equal this breakdown's base
            ' rounded to cents.
            If (zakladPol + dphDoklad.Sum(Function(dph As tDph) dph.Zaklad)) <> System.Math.Round(rozpisDph.Zaklad, 2, System.MidpointRounding.AwayFromZero) Then
                Return Nothing
            End If

            ' Recomputes the VAT from the unrounded item base with Matematicky rounding. Added to
            ' the VAT of the matching VAT lines, it must equal the recorded value exactly, or the
            ' explicit VAT is discarded.
            Dim dphZoZakladu As Decimal = DatoveFunkcieEcosun.DajDphZoZakladu(zaklad, sadzba, Global.ObneDor.Fw.Data.eZaokruhlenie.Matematicky)
            If (dphZoZakladu + dphDoklad.Sum(Function(dph2 As tDph) dph2.Dph)) <> rozdiel.Value Then
                Return Nothing
            End If
        Next

        Return evidovanaDph
    End Function

    ''' <summary>
    ''' Rounds both sides to cents before subtracting. For example, breakdown base 100.00 minus line
    ''' sum 99.994 (rounded to 99.99) gives a correction of 0.01, while 100.004 against 99.995 gives
    ''' 0.
    ''' </summary>
    Private Shared Function VypocitajPeppolDokladovuKorekciu(zakladDph As Decimal, sumaRiadkov As Decimal) As Decimal
        Return System.Math.Round(zakladDph, 2, System.MidpointRounding.AwayFromZero) - System.Math.Round(sumaRiadkov, 2, System.MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Sums only entries of type Úhrada, using the foreign-currency amount CmUhrada when the
    ''' document is in a foreign currency. An empty sequence yields 0.
    ''' </summary>
    Private Function DajPeppolPreddavok(uhrady As IEnumerable(Of tSaldoPol), jeDokladVCudzejMene As Boolean) As Decimal
        Return uhrady.
                   Where(Function(uhrada As tSaldoPol) uhrada.Typ = eSaldoPolTyp.Úhrada).
                   Sum(Function(uhrada As tSaldoPol) If(jeDokladVCudzejMene, uhrada.CmUhrada, uhrada.Uhrada))
    End Function

    Private Function DajPeppolDphUdaje(dph As tDph, kontext As PeppolCodeLists.PeppolDphKontext) As PeppolCodeLists.PeppolDphUdaje
        ' tDph lines are never treated as packaging items, so they cannot get the packaging
        ' wording in the reason text.
        Return DajPeppolDphUdaje(dph.PlatcaDPH, dph.DphPlnenie, dph.DphSadzba, kontext, False)
    End Function

    Private Function DajPeppolDphUdaje(pol As tPol, kontext As PeppolCodeLists.PeppolDphKontext) As PeppolCodeLists.PeppolDphUdaje
        ' For items, the context decides whether the line is a packaging item, which only changes
        ' the reason text when category O has been reported as E.
        Return DajPeppolDphUdaje(pol.PlatcaDPH, pol.DphPlnenie, pol.DphSadzba, kontext, kontext.JeObalovaPolozka(pol))
    End Function

    Private Function DajPeppolDphUdaje(somPlatcaDph As Boolean,
                                       dphPlnenie As tDphPlnenie,
                                       dphSadzba As tDphSadzba,
                                       kontext As PeppolCodeLists.PeppolDphKontext,
                                       jeObalovaPolozka As Boolean) As PeppolCodeLists.PeppolDphUdaje
        ' The category is computed twice, once without and once with the context's switch to E.
        ' When O became E only because of that switch, the line gets the "outside the scope of
        ' tax" reason instead of an exemption description.
        Dim povodnaKategoria As ePeppolVatCategory = DajPeppolDphKategoriu(somPlatcaDph, dphPlnenie, dphSadzba, False)
        Dim peppolKategoria As ePeppolVatCategory = DajPeppolDphKategoriu(somPlatcaDph, dphPlnenie, dphSadzba, kontext.PouzitDocasnuKategoriuEPreMimoPredmetuDane)
        Dim jeEsOutOfScope As Boolean = povodnaKategoria = ePeppolVatCategory.MimoPredmetuDane AndAlso peppolKategoria = ePeppolVatCategory.OslobodeneOdDane

        Dim peppolDphUdaje As New PeppolCodeLists.PeppolDphUdaje() With {
            .Kategoria = DajPeppolDphKod(peppolKategoria)
        }

        ' O sets a reason and code but no rate. E sets rate "0" and a reason but no VATEX code. Z
        ' sets only rate "0". S, L and M take the full-precision percent, so 20.00 becomes "20".
        Select Case peppolKategoria
            Case ePeppolVatCategory.MimoPredmetuDane
                peppolDphUdaje.Dovod = "Plnenie nie je predmetom DPH"
                peppolDphUdaje.DovodKod = "VATEX-EU-O"

            Case ePeppolVatCategory.PrenesenieDanovejPovinnosti
                peppolDphUdaje.Sadzba = "0"
                peppolDphUdaje.Dovod = "Prenesenie daňovej povinnosti"
                peppolDphUdaje.DovodKod = "VATEX-EU-AE"

            Case ePeppolVatCategory.OslobodeneOdDane
                peppolDphUdaje.Sadzba = "0"
                If jeEsOutOfScope Then
                    peppolDphUdaje.Dovod = If(jeObalovaPolozka, "outside the scope of tax - obalová položka", "outside the scope of tax")
                Else
                    peppolDphUdaje.Dovod = DajPeppolDovodOslobodeniaOdDaneString(dphPlnenie)
                End If

            Case ePeppolVatCategory.ExportBezDPH
                peppolDphUdaje.Sadzba = "0"
                peppolDphUdaje.Dovod = DajPeppolDovodOslobodeniaOdDaneString(dphPlnenie)
                peppolDphUdaje.DovodKod = "VATEX-EU-G"

            Case ePeppolVatCategory.IntrakomunitarneDodanie
                peppolDphUdaje.Sadzba = "0"
                peppolDphUdaje.Dovod = DajPeppolDovodOslobodeniaOdDaneString(dphPlnenie)
                peppolDphUdaje.DovodKod = "VATEX-EU-IC"

            Case ePeppolVatCategory.NulovaSadzba
                peppolDphUdaje.Sadzba = "0"

            Case ePeppolVatCategory.KanarskeOstrovyIGIC,
                 ePeppolVatCategory.CeutaMelillaIPSI,
                 ePeppolVatCategory.StandardnaSadzba
                peppolDphUdaje.Sadzba = DajPeppolSumaDecimalToString(dphSadzba.Percento, -1)

            ' Any category without a branch here, such as PrenesenaDPHvTaliansku, is logged and
            ' rejected.
            Case Else
                Log($"DajPeppolDphUdaje(): Error - nerozpoznaná kategória DPH {CInt(peppolKategoria)}")
                Throw New ArgumentOutOfRangeException(NameOf(peppolKategoria))
        End Select

        Return peppolDphUdaje
    End Function

    Private Function DajPeppolDphKategoriu(pol As tPol, kontext As PeppolCodeLists.PeppolDphKontext) As PeppolCodeLists.ePeppolVatCategory
        Return DajPeppolDphKategoriu(pol.PlatcaDPH, pol.DphPlnenie, pol.DphSadzba, kontext.PouzitDocasnuKategoriuEPreMimoPredmetuDane)
    End Function

    Private Function DajPeppolDphKategoriu(somPlatcaDph As Boolean,
                                           dphPlnenie As tDphPlnenie,
                                           dphSadzba As tDphSadzba,
                                           Optional pouzitDocasnuKategoriuEPreMimoPredmetuDane As Boolean = False) As PeppolCodeLists.ePeppolVatCategory
        ' For a non-VAT-payer, the plnenie and rate are not inspected and may be Nothing. The
        ' result is O, or E when the context flag is set.
        If somPlatcaDph = False Then
            Return If(pouzitDocasnuKategoriuEPreMimoPredmetuDane, ePeppolVatCategory.OslobodeneOdDane, ePeppolVatCategory.MimoPredmetuDane)
        End If

        ' These checks apply only to VAT payers, and the plnenie must be an output-tax
        ' (Daň_na_výstupe) plnenie before its code is examined.
        If dphPlnenie Is Nothing Then logAThrowEx("DPH plnenie nie je vyplnené - nie je možné určiť Peppol kategóriu DPH")
        If dphSadzba Is Nothing Then logAThrowEx("Sadzba DPH nie je vyplnená - nie je možné určiť Peppol kategóriu DPH")
        If dphPlnenie.PV <> eDphPV.Daň_na_výstupe Then logAThrowEx($"DPH plnenie {dphPlnenie.Kod} nie je plnenie na výstupe - nie je možné ho použiť na vystavenej eFaktúre")

        ' The code is trimmed and upper-cased, so " veu02 " matches VEU02. A null code becomes
        ' empty and falls through to the rate check below.
        Select Case If(dphPlnenie.Kod, String.Empty).Trim().ToUpperInvariant()
            Case "N01"
                Return If(pouzitDocasnuKategoriuEPreMimoPredmetuDane, ePeppolVatCategory.OslobodeneOdDane, ePeppolVatCategory.MimoPredmetuDane)

            Case "N03", "TO01", "VEU01", "VEU07", "VZ03"
                Return ePeppolVatCategory.PrenesenieDanovejPovinnosti

            Case "VEU05", "VEU09", "VT01", "VT02", "VT06", "VTS02", "VTS04", "VZ01", "VZ02", "VZ04"
                Return ePeppolVatCategory.OslobodeneOdDane

            Case "VTS01", "VTS03"
                Return ePeppolVatCategory.ExportBezDPH

            Case "VEU02", "VEU03", "VEU04", "VEU06"
                Return ePeppolVatCategory.IntrakomunitarneDodanie
        End Select

        ' A code not listed above defaults to S unless its rate type is Nulová, which goes through
        ' logAThrowEx.
        If dphSadzba.TypDph = eDphTyp.Nulová Then logAThrowEx($"DPH plnenie {dphPlnenie.Kod} s nulovou sadzbou nemá definovanú Peppol kategóriu DPH")
        Return ePeppolVatCategory.StandardnaSadzba
    End Function

    ''' <summary>
    ''' Maps each category to its one-letter Peppol code. Unlisted enum values are logged and
    ''' rejected with ArgumentOutOfRangeException.
    ''' </summary>
    Private Function DajPeppolDphKod(peppolKategoria As PeppolCodeLists.ePeppolVatCategory) As String
        Select Case peppolKategoria
            Case ePeppolVatCategory.PrenesenieDanovejPovinnosti : Return "AE"
            Case ePeppolVatCategory.PrenesenaDPHvTaliansku : Return "B"
            Case ePeppolVatCategory.OslobodeneOdDane : Return "E"
            Case ePeppolVatCategory.ExportBezDPH : Return "G"
            Case ePeppolVatCategory.IntrakomunitarneDodanie : Return "K"
            Case ePeppolVatCategory.KanarskeOstrovyIGIC : Return "L"
            Case ePeppolVatCategory.CeutaMelillaIPSI : Return "M"
            Case ePeppolVatCategory.MimoPredmetuDane : Return "O"
            Case ePeppolVatCategory.StandardnaSadzba : Return "S"
            Case ePeppolVatCategory.NulovaSadzba : Return "Z"
            Case Else
                Log($"DajPeppolDphKod(): Error - nerozpoznaná kategória DPH {CInt(peppolKategoria)}")
                Throw New ArgumentOutOfRangeException(NameOf(peppolKategoria))
        End Select
    End Function

    Private Function DajCisloKartyPartnera(doklad As tDoklad, pol As tPol) As String
        ' Returns empty when there is no item, no stock card or no document.
        If pol?.SkladKarta Is Nothing OrElse doklad Is Nothing Then
            Return String.Empty
        End If

        ' Returns the catalog number from the first supplier relation whose organization Oid
        ' matches the document's organization, or empty if none matches.
        For Each dodavateleRelacia As tOrganizaciaRelacia In pol.SkladKarta.Katalog.Dodavatelia
            If dodavateleRelacia?.Organizacia?.Oid = doklad.Organizacia.Oid Then
                Return dodavateleRelacia.KatalogoveCislo
            End If
        Next

        Return String.Empty
    End Function

    Private Function DajPeppolDovodOslobodeniaOdDaneString(dphPlnenie As tDphPlnenie) As String
        ' Prefers the plnenie's Popis and falls back to Nazov when Popis is empty or whitespace.
        Dim dovod As String = If(dphPlnenie?.Popis, String.Empty).Trim()
        If dovod.IsEmpty Then
            dovod = If(dphPlnenie?.Nazov, String.Empty).Trim()
        End If

        ' Cuts everything from "(výkaz DPH" onward, matched case-insensitively, then trailing
        ' semicolons and commas. For example, "Oslobodené dodanie; (výkaz DPH r. 15)" becomes
        ' "Oslobodené dodanie".
        Dim indexVykazuDph As Integer = dovod.IndexOf("(výkaz DPH", StringComparison.OrdinalIgnoreCase)
        If indexVykazuDph >= 0 Then
            dovod = dovod.Substring(0, indexVykazuDph).Trim().TrimEnd(";"c, ","c)
        End If

        ' An empty result is replaced by a generic exemption sentence, so the reason is never
        ' blank.
        Return If(dovod.IsEmpty, "Dodanie je oslobodené od dane", dovod)
    End Function

    Private Function DajPeppolDphKontext(polozky As IEnumerable(Of tPol)) As PeppolCodeLists.PeppolDphKontext
        ' The item list is materialized once here, and the later category and packaging checks
        ' read kontext.Polozky.
        Dim kontext As New PeppolCodeLists.PeppolDphKontext() With {
            .Polozky = polozky.ToList()
        }

        Dim kategorieDph As List(Of ePeppolVatCategory) = kontext.Polozky.
                                                          Select(Function(pol As tPol) DajPeppolDphKategoriu(pol.PlatcaDPH, pol.DphPlnenie, pol.DphSadzba, False)).
                                                          ToList()
        ' The flag is set only when O appears alongside at least one other category, for example
        ' items classified O and S. All-O documents, documents without O and empty lists leave it
        ' False.
        kontext.PouzitDocasnuKategoriuEPreMimoPredmetuDane = kategorieDph.Contains(ePeppolVatCategory.MimoPredmetuDane) AndAlso kategorieDph.Any(Function(kategoria As ePeppolVatCategory) kategoria <> ePeppolVatCategory.MimoPredmetuDane)

        Return kontext
    End Function

    Private Function DajPeppolDphRozpis(dphPolozky As IEnumerable(Of tDph),
                                        polozky As IEnumerable(Of tPol),
                                        jeDokladVCudzejMene As Boolean,
                                        smer As Decimal,
                                        kontext As PeppolCodeLists.PeppolDphKontext) As List(Of PeppolCodeLists.PeppolDphRozpisUdaje)
        Dim peppolDphRozpis As New List(Of PeppolCodeLists.PeppolDphRozpisUdaje)()
        ' Item lines are passed with zero base and zero VAT, so they supply only their category
        ' data.
        For Each pol As tPol In polozky
            PridajPeppolDphRozpis(peppolDphRozpis, DajPeppolDphUdaje(pol, kontext), Decimal.Zero, Decimal.Zero)
        Next

        ' Amounts come only from the tDph lines, taken in foreign currency when the document is in
        ' one and multiplied by smer to carry the sign.
        For Each dph As tDph In dphPolozky
            Dim peppolDphUdaje As PeppolCodeLists.PeppolDphUdaje = DajPeppolDphUdaje(dph, kontext)
            PridajPeppolDphRozpis(peppolDphRozpis, peppolDphUdaje, If(jeDokladVCudzejMene, dph.CmZaklad, dph.Zaklad) * smer, If(jeDokladVCudzejMene, dph.CmDph, dph.Dph) * smer)
        Next

        Return peppolDphRozpis
    End Function

    Private Function DajPeppolDokladoveKorekcie(polozky As IEnumerable(Of tPol),
                                                dphRozpisy As IEnumerable(Of PeppolCodeLists.PeppolDphRozpisUdaje),
                                                jeDokladVCudzejMene As Boolean,
                                                smer As Decimal,
                                                kontext As PeppolCodeLists.PeppolDphKontext) As List(Of PeppolCodeLists.PeppolDokladovaKorekciaUdaje)
        Dim peppolDphRozpisRiadkov As New List(Of PeppolCodeLists.PeppolDphRozpisUdaje)()
        ' Each line's net amount is signed by smer and rounded to cents before being passed, so
        ' the line sum is built from already-rounded line amounts.
        For Each pol As tPol In polozky
            Dim peppolDphUdaje As PeppolCodeLists.PeppolDphUdaje = DajPeppolDphUdaje(pol, kontext)
            Dim sumaRiadka As Decimal = System.Math.Round(If(jeDokladVCudzejMene, pol.CmSpoluBezDPH, pol.SpoluBezDPH) * smer, 2, System.MidpointRounding.AwayFromZero)
            PridajPeppolDphRozpis(peppolDphRozpisRiadkov, peppolDphUdaje, sumaRiadka, Decimal.Zero)
        Next

        Dim dokladoveKorekcie As New List(Of PeppolCodeLists.PeppolDokladovaKorekciaUdaje)()
        For Each peppolDphRozpis As PeppolCodeLists.PeppolDphRozpisUdaje In dphRozpisy
            ' Matches a breakdown to line totals by DovodKod. When no line total matches, the line
            ' sum counts as zero and the whole breakdown base becomes the correction.
            Dim rozpisRiadkov As PeppolCodeLists.PeppolDphRozpisUdaje = peppolDphRozpisRiadkov.FirstOrDefault(Function(rozpis As PeppolCodeLists.PeppolDphRozpisUdaje) rozpis.DovodKod = peppolDphRozpis.DovodKod)
            Dim sumaRiadkov As Decimal = If(rozpisRiadkov Is Nothing, Decimal.Zero, rozpisRiadkov.Zaklad)
            Dim suma As Decimal = VypocitajPeppolDokladovuKorekciu(peppolDphRozpis.Zaklad, sumaRiadkov)
            ' Only non-zero differences produce a correction, which carries the breakdown's
            ' category and rate.
            If suma <> Decimal.Zero Then
                dokladoveKorekcie.Add(New PeppolCodeLists.PeppolDokladovaKorekciaUdaje() With {
                    .Kategoria = peppolDphRozpis.Kategoria,
                    .Sadzba = peppolDphRozpis.Sadzba,
                    .Suma = suma
                })
            End If
        Next

        Return dokladoveKorekcie
    End Function
End Class
