' Collects the chosen delivery notes into the base class's output buffer through PridajDodaciList,
' then writes that buffer once to a .prn file and returns its path. Each note gets a title line
' with its date, the customer, a column header, a dashed rule, one row per tPolFS item, another
' rule and a bold total that closes it.
Imports System.IO
Imports System.Text

' s17g002fb: written from its caller (002 TlacakIhlickovaTlacFenrevel, index 1310): the dot-matrix print file of the
' chosen delivery notes (tDokladVE with DL), one document after another, built on 029's IhlickovaTlac.
''' <summary>
''' Tlačový výstup dodacích listov pre ihličkovú tlačiareň.
''' </summary>
Public Class IhlickovaTlacFenrevel
    Inherits IhlickovaTlac

    ''' <summary>
    ''' Item column widths. With the one space after the quantity, a row is 50 + 12 + 1 + 6 + 3 × 14
    ''' = 111 characters wide.
    ''' </summary>
    Private Const sirkaNazov As Integer = 50
    Private Const sirkaMnozstvo As Integer = 12
    Private Const sirkaMJ As Integer = 6
    Private Const sirkaCena As Integer = 14

    Public Sub New(ByVal coZobrazit As eIhlickovaTlacCoZobrazit)
        MyBase.New(coZobrazit)
    End Sub

    ''' <summary>
    ''' Zapíše doklady do súboru v adresári cestaPreSubor; vráti (či sa niečo zapísalo, cesta súboru).
    ''' </summary>
    Public Overrides Function VytvorSubor(ByVal cestaPreSubor As String, ByVal objektyNaTlac As List(Of XPObjectObneDor)) As Tuple(Of Boolean, String)
        ' Called before the empty check, so it runs even when no file is written.
        VytvorSuborDalsi()
        ' A Nothing list counts as empty, and OfType keeps only tDokladVE objects, dropping other
        ' types and null entries.
        Dim doklady As List(Of tDokladVE) = If(objektyNaTlac, New List(Of XPObjectObneDor)).OfType(Of tDokladVE)().ToList()
        If doklady.Count = 0 Then Return Tuple.Create(False, String.Empty)

        For Each doklad In doklady
            PridajDodaciList(doklad)
        Next

        ' With no folder given, the file goes to the temporary folder. CreateDirectory also
        ' creates missing parents and does nothing when the folder exists.
        If String.IsNullOrEmpty(cestaPreSubor) Then cestaPreSubor = Path.GetTempPath()
        Directory.CreateDirectory(cestaPreSubor)
        ' The name depends only on coZobrazit, so a later run in the same mode and folder
        ' overwrites the earlier file.
        Dim subor As String = Path.Combine(cestaPreSubor, $"Ihlickova{coZobrazit}.prn")
        File.WriteAllText(subor, output, Encoding.GetEncoding(1250))
        Return Tuple.Create(True, subor)
    End Function

    Private Sub PridajDodaciList(ByVal doklad As tDokladVE)
        ' Set before the note's first line, so it holds this note's number, for example "DL 123",
        ' while that note's lines are added.
        identifikatorDokumentuAkNaViacStran = $"DL {doklad.Cislo}"

        DoplnOutput(esqSeq_kombo_zaciatok & escSeq_escE_zapnutZvyraznenyMod & UpravDlzku($"DODACI LIST {doklad.Cislo}", 40) & escSeq_escF_vypnutZvyraznenyMod & $"Datum: {doklad.Datum.ToString(formatDatum)}")
        DoplnOutput($"Odberatel: {UpravDlzku(doklad.OrganizaciaNazov, 60)}")
        DoplnOutput(String.Empty)
        DoplnOutput(escSeq_si_zapnutZhustenePismo &
                    UpravDlzku("Nazov", sirkaNazov) &
                    UpravDlzku("Mnozstvo", sirkaMnozstvo, doplnujuceMedzery:=eMedzeryVlozitNa.Zaciatok) & " " &
                    UpravDlzku("MJ", sirkaMJ) &
                    UpravDlzku("Cena/MJ", sirkaCena, doplnujuceMedzery:=eMedzeryVlozitNa.Zaciatok) &
                    UpravDlzku("Spolu bez DPH", sirkaCena, doplnujuceMedzery:=eMedzeryVlozitNa.Zaciatok) &
                    UpravDlzku("Spolu s DPH", sirkaCena, doplnujuceMedzery:=eMedzeryVlozitNa.Zaciatok))
        ' 111 dashes, the full row width, so the rule matches the header and item rows.
        DoplnOutput(DajZnakXKrat("-"c, sirkaNazov + sirkaMnozstvo + 1 + sirkaMJ + 3 * sirkaCena))

        ' Only tPolFS items are printed, and other item types in Polozky are skipped. Quantities
        ' show three decimals and prices two.
        For Each polozka In doklad.Polozky.OfType(Of tPolFS)()
            DoplnOutput(UpravDlzku(polozka.Nazov, sirkaNazov) &
                        UpravDlzku(polozka.Vydaj.ToString(formatDesatinne3), sirkaMnozstvo, doplnujuceMedzery:=eMedzeryVlozitNa.Zaciatok) & " " &
                        UpravDlzku(polozka.MJ?.Kod, sirkaMJ) &
                        UpravDlzku(polozka.CenaBezDph.ToString(formatDesatinne2), sirkaCena, doplnujuceMedzery:=eMedzeryVlozitNa.Zaciatok) &
                        UpravDlzku(polozka.SpoluBezDPH.ToString(formatDesatinne2), sirkaCena, doplnujuceMedzery:=eMedzeryVlozitNa.Zaciatok) &
                        UpravDlzku(polozka.SpoluDPH.ToString(formatDesatinne2), sirkaCena, doplnujuceMedzery:=eMedzeryVlozitNa.Zaciatok))
        Next

        DoplnOutput(DajZnakXKrat("-"c, sirkaNazov + sirkaMnozstvo + 1 + sirkaMJ + 3 * sirkaCena))
        ' koniecDokladu:=True marks this total as the note's last line.
        DoplnOutput(esqSeq_kombo_klasickePismo & escSeq_escE_zapnutZvyraznenyMod & $"Spolu: {doklad.Suma.ToString(formatDesatinne2)}" & escSeq_escF_vypnutZvyraznenyMod, koniecDokladu:=True)
    End Sub
End Class
