' s17g002y: written from its caller (002 uPanelGridShopFiscal.TlacPredajPoTsSkladoch: "New ShopPrehladTovaroveSkupiny(ADE,
' DatumOd, DatumDo, Typ (SKLADY / TOVAROVE_SKUPINY), Sumarne, DKP)" then "VratText" goes to the fiscal printer as direct
' text) and from the class's own fields and header (VratTextIba: "PREHĽAD DENNÝCH TRŽIEB"): the sales of the closed
' receipts in the period, by goods group (the card's KartaSkupina, as eTypZlavy.TovarovaSkupina) or by warehouse.
Partial Public Class ShopPrehladTovaroveSkupiny

    ''' <summary>
    ''' The header (VratTextIba), the period and cash register, then per group (per day and group unless Sumar) the sale
    ''' without VAT, the VAT and the sale with VAT of the closed sale receipts (Stav "U", not invoice payments) dated in
    ''' DatumOd..DatumDo of the cash register DKP (all when empty); cancelled lines and notes are left out. Ends with the
    ''' totals.
    ''' </summary>
    Public Function VratText() As String
        Dim sb As New Text.StringBuilder(VratTextIba())
        sb.AppendLine($"Obdobie: {DatumOd:dd.MM.yyyy} - {DatumDo:dd.MM.yyyy}")
        If Not String.IsNullOrEmpty(DKP) Then sb.AppendLine($"DKP: {DKP}")
        sb.AppendLine(If(Typ = eTyp.Sklady, "Po skladoch", "Po tovarových skupinách"))
        sb.AppendLine("=========,=========,=========,=========,")

        Dim datumDoVratane As Date = DatumDo.Date.AddDays(1)
        Dim paragony = Uow.Query(Of tParagon)().Where(Function(p) p.Datum >= DatumOd.Date AndAlso p.Datum < datumDoVratane).ToList().
            Where(Function(p) p.Stav = "U"c AndAlso p.TypHlavicky <> tParagon.eTypHlavicky.UhradaFaktury AndAlso
                              (String.IsNullOrEmpty(DKP) OrElse String.Equals(p.DKP, DKP, StringComparison.OrdinalIgnoreCase)))
        Dim riadky = (From p In paragony
                      From pol In p.Polozky.OfType(Of tParagonPol)()
                      Where pol.TypPolozky <> tParagonPol.eTypPolozky.Storno AndAlso pol.TypPolozky <> tParagonPol.eTypPolozky.NormalnaStorno AndAlso
                            pol.TypPolozky <> tParagonPol.eTypPolozky.Poznamka
                      Select Den = If(Sumar, Date.MinValue, p.Datum.Date), Skupina = NazovSkupiny(pol), pol.CenaCelkomBezDph, pol.CenaCelkomDph).ToList()

        For Each den In riadky.GroupBy(Function(r) r.Den).OrderBy(Function(g) g.Key)
            If Not Sumar Then sb.AppendLine($"Dňa {den.Key:dd.MM.yyyy}")
            For Each skupina In den.GroupBy(Function(r) r.Skupina).OrderBy(Function(g) g.Key)
                Dim bezDph = skupina.Sum(Function(r) r.CenaCelkomBezDph), sDph = skupina.Sum(Function(r) r.CenaCelkomDph)
                sb.AppendLine(skupina.Key)
                sb.AppendLine($"  bez DPH {bezDph:0.00}  DPH {sDph - bezDph:0.00}  s DPH {sDph:0.00}")
            Next
        Next

        Dim celkomBez = riadky.Sum(Function(r) r.CenaCelkomBezDph), celkomS = riadky.Sum(Function(r) r.CenaCelkomDph)
        sb.AppendLine("=========,=========,=========,=========,")
        sb.AppendLine($"SPOLU bez DPH {celkomBez:0.00}  DPH {celkomS - celkomBez:0.00}  s DPH {celkomS:0.00}")
        Return sb.ToString()
    End Function

    ''' <summary>The line's warehouse (number and name) or goods group (KartaSkupina); "Nezaradené" when it has none.</summary>
    Private Function NazovSkupiny(pol As tParagonPol) As String
        If Typ = eTyp.Sklady Then
            Dim sklad = pol.SkladKarta?.Sklad
            Return If(sklad Is Nothing, "Nezaradené", $"{sklad.Cislo} {sklad.Nazov}".Trim())
        End If
        Dim skupina = pol.SkladKarta?.Katalog?.KartaSkupina
        Return If(skupina Is Nothing, "Nezaradené", $"{skupina.Skupina} {skupina.Nazov}".Trim())
    End Function

End Class
