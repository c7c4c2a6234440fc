' s15g002n: written from its caller (002 uPanelGridVe "EDI export DL"): an issued delivery note written as an EDI text
' file in the same fixed-width records that ImportObjednavkaAleboDodakDosle reads (HDR: number at 3 (15), date at 18,
' buyer EAN at 26 and 60, delivery-point EAN at 43, dispatch date at 111; LIN: catalogue number at 32 (25), quantity at
' 59 (12); COV closes the document), into the EDI export folder of the Oasis settings (Edi_cestaPreExport).
Partial Public Class PrepojenieEDI

    Public Sub ExportDodaciListVystaveny(doklad As tDokladVE)
        Dim dl As tDokladFS = CType(doklad, tDokladFS)
        Dim eanOrg As String = If(dl.Organizacia?.EAN, "")
        Dim prev As tPrevadzka = If(dl.Prevadzka, dl.AdresaDorucenia?.Prevadzka)
        Dim datum As String = dl.Datum.ToString("yyyyMMdd")
        Dim sb As New Text.StringBuilder
        sb.Append("HDR" & dl.Cislo.ToString.PadRight(15).Substring(0, 15) & datum & eanOrg.PadRight(17).Substring(0, 17) &
                  If(prev?.EAN, "").PadRight(17).Substring(0, 17) & eanOrg.PadRight(17).Substring(0, 17) & New String(" "c, 34) & datum).AppendLine()
        For Each p As tPolFS In dl.Polozky
            If p.SkladKarta Is Nothing Then Continue For
            sb.Append("LIN" & New String(" "c, 29) & p.SkladKarta.Katalog.Cislo.PadRight(25).Substring(0, 25) & " " & " " &
                      p.Vydaj.ToString("0.000", Globalization.CultureInfo.InvariantCulture).PadLeft(12).Substring(0, 12)).AppendLine()
        Next
        sb.Append("COV").AppendLine()
        Dim cesta As String = IO.Path.Combine(ADE.Nastavenia.GlobalOasis.Edi_cestaPreExport, $"DL_{dl.Cislo}.txt")
        IO.File.WriteAllText(cesta, sb.ToString)
        Log($"DL {dl.Cislo} exportovaný do ""{cesta}""")
    End Sub

End Class
