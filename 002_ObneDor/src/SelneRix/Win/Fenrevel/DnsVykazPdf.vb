' Fills a DSN tax-form PDF template with data from an XML return and saves the result as a new
' file. VytvorPdf reads the header and part 1 of the XDocument. It turns each value into named
' form-field entries through Pridaj, PridajDatum and PridajSuma, then writes them into the
' template's form fields with the DevExpress PdfDocumentProcessor. Blank values never enter the
' dictionary, so their fields keep whatever the template holds. Every collected key must exist in
' the template, otherwise nothing is saved.
Option Compare Text

Imports System.Globalization
Imports System.IO
Imports DevExpress.Pdf

Namespace SelneRix.Win.Fenrevel
Public NotInheritable Class DnsVykazPdf
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Element calls are chained without checks, so the root needs hlavicka with osoba, sidlo and
    ''' obchodneMeno, and telo with cast1. A missing one throws NullReferenceException.
    ''' </summary>
    Public Shared Sub VytvorPdf(ByVal dokument As XDocument, ByVal vzor As String, ByVal ciel As String)
        If dokument Is Nothing Then Throw New ArgumentNullException("dokument")
        If Not File.Exists(vzor) Then Throw New FileNotFoundException("Vzor tlačiva DSN sa nenašiel.", vzor)
        ' Full paths are compared case-insensitively, so the output can never replace the template
        ' that is loaded below.
        If String.Equals(Path.GetFullPath(vzor), Path.GetFullPath(ciel), StringComparison.OrdinalIgnoreCase) Then Throw New InvalidOperationException("Výstupné PDF musí mať iný názov ako vzor tlačiva DSN.")

        Dim hodnoty As New Dictionary(Of String, String)
        Dim hlavicka = dokument.Root.Element("hlavicka")
        Dim zdanovacieObdobie = hlavicka.Element("zdanovacieObdobie")
        Dim osoba = hlavicka.Element("osoba")
        Dim sidlo = osoba.Element("sidlo")
        Dim opravnenaOsoba = hlavicka.Element("opravnenaOsoba")
        Dim nazovRiadky = osoba.Element("obchodneMeno").Elements("riadok").ToList()

        Pridaj(hodnoty, "dic", Text(hlavicka, "dic"))
        Pridaj(hodnoty, "zo-mes", Text(zdanovacieObdobie, "mesiac"))
        Pridaj(hodnoty, "zo-rok", Text(zdanovacieObdobie, "rok"))

        Dim druhPriznania = hlavicka.Element("druhPriznania")
        ' Check boxes get "X" only when the flag text is "1". Any other value, or a missing
        ' element, leaves the box untouched.
        If Text(druhPriznania, "riadne") = "1" Then Pridaj(hodnoty, "dp1", "X")
        If Text(druhPriznania, "opravne") = "1" Then Pridaj(hodnoty, "dp2", "X")
        If Text(druhPriznania, "dodatocne") = "1" Then Pridaj(hodnoty, "dp3", "X")

        Dim postavenieOsoby = hlavicka.Element("postavenieOsoby")
        If Text(postavenieOsoby, "platitel") = "1" Then Pridaj(hodnoty, "pzo1", "X")
        If Text(postavenieOsoby, "exporter") = "1" Then Pridaj(hodnoty, "pzo2", "X")
        If Text(postavenieOsoby, "osobaPodlaPar11") = "1" Then Pridaj(hodnoty, "pzo3", "X")

        PridajDatum(hodnoty, "02", Text(druhPriznania, "datumDodatocnehoPriznania"))

        ' At most three name lines are used, keyed 03a, 03b and 03c (ChrW(97) is "a"). Any further
        ' lines are dropped.
        For i = 0 To Math.Min(nazovRiadky.Count, 3) - 1
            Pridaj(hodnoty, "03" & ChrW(97 + i), nazovRiadky(i).Value)
        Next

        Pridaj(hodnoty, "04", Text(sidlo, "ulica"))
        Pridaj(hodnoty, "05", Text(sidlo, "supisneOrientacneCislo"))
        Pridaj(hodnoty, "06", Text(sidlo, "psc"))
        Pridaj(hodnoty, "07", Text(sidlo, "obec"))
        Pridaj(hodnoty, "08", Text(sidlo, "tel"))
        Pridaj(hodnoty, "09", Text(sidlo, "email"))
        Pridaj(hodnoty, "10", Text(opravnenaOsoba, "menoPriezvisko"))
        Pridaj(hodnoty, "11", Text(opravnenaOsoba, "tel"))
        Pridaj(hodnoty, "12", Text(opravnenaOsoba, "email"))
        Pridaj(hodnoty, "13", Text(hlavicka, "poznamky"))
        PridajDatum(hodnoty, "14", Text(hlavicka, "datumVyhlasenia"))

        Dim cast1 = dokument.Root.Element("telo").Element("cast1")
        ' Row 17 is skipped here because it only has a tax column, filled below. Rows up to 16
        ' read mnozstvo and dan, and rows 18–25 read the correction differences. For example, i=5
        ' reads r05 and fills c1-05a, c1-05ad, c1-05b and c1-05bd.
        For i = 1 To 25
            If i = 17 Then Continue For
            Dim riadok = "r" & i.ToString("00", CultureInfo.InvariantCulture)
            Dim najdeny = cast1.Element(riadok)
            Dim pre = "c1-" & i.ToString("00", CultureInfo.InvariantCulture)
            Dim mnozstvoName = If(i <= 16, "mnozstvo", "rozdielZakladuAOpravy")
            Dim danName = If(i <= 16, "dan", "rozdielDaneAOpravy")
            PridajSuma(hodnoty, pre, "a", Text(najdeny, mnozstvoName))
            PridajSuma(hodnoty, pre, "b", Text(najdeny, danName))
        Next

        PridajSuma(hodnoty, "c1-17", "b", Text(cast1, "r17"))

        ' Unlike the other rows, r26 may be negative. Its sign goes to the separate field c1-26bz,
        ' and the absolute value is passed so PridajSuma accepts it. A missing r26 is an empty
        ' string, which Decimal.Parse rejects.
        Dim r26 = Decimal.Parse(Text(cast1, "r26"), CultureInfo.InvariantCulture)

        If r26 < 0 Then
            Pridaj(hodnoty, "c1-26bz", "-")
        End If

        PridajSuma(hodnoty, "c1-26", "b", Math.Abs(r26).ToString("0.00", CultureInfo.InvariantCulture))

        Using processor As New PdfDocumentProcessor()
            processor.LoadDocument(vzor)
            Dim formData As PdfFormData = processor.GetFormData()
            Dim dostupnePolia = New HashSet(Of String)(formData.GetFieldNames())

            For Each hodnota In hodnoty
                ' Any unknown key throws before SaveDocument runs, so no output file is written.
                If Not dostupnePolia.Contains(hodnota.Key) Then Throw New InvalidOperationException("Vzor tlačiva DSN neobsahuje pole " & hodnota.Key & ".")
                formData(hodnota.Key).Value = hodnota.Value
            Next

            processor.ApplyFormData(formData)
            processor.SaveDocument(ciel)
        End Using
    End Sub

    Private Shared Function Text(ByVal rodic As XElement, ByVal nazov As String) As String
        ' Returns an empty string when either the parent or the child is missing. Absent and empty
        ' elements are both treated as blank later.
        Return If(rodic?.Element(nazov)?.Value, String.Empty)
    End Function

    Private Shared Sub Pridaj(ByVal hodnoty As Dictionary(Of String, String), ByVal nazov As String, ByVal hodnota As String)
        ' Blank values are not stored. A repeated key overwrites the earlier value.
        If Not String.IsNullOrWhiteSpace(hodnota) Then hodnoty(nazov) = hodnota
    End Sub

    Private Shared Sub PridajDatum(ByVal hodnoty As Dictionary(Of String, String), ByVal prefix As String, ByVal hodnota As String)
        If String.IsNullOrWhiteSpace(hodnota) Then Return
        ' Only the dd.MM.yyyy form is accepted, and other shapes throw FormatException. Day and
        ' month are zero-padded, so day 5 becomes "05".
        Dim datum = Date.ParseExact(hodnota, "dd.MM.yyyy", CultureInfo.InvariantCulture)
        Pridaj(hodnoty, prefix & "-den", datum.Day.ToString("00", CultureInfo.InvariantCulture))
        Pridaj(hodnoty, prefix & "-mes", datum.Month.ToString("00", CultureInfo.InvariantCulture))
        Pridaj(hodnoty, prefix & "-rok", datum.Year.ToString(CultureInfo.InvariantCulture))
    End Sub

    Private Shared Sub PridajSuma(ByVal hodnoty As Dictionary(Of String, String), ByVal prefix As String, ByVal stlpec As String, ByVal hodnota As String)
        If String.IsNullOrWhiteSpace(hodnota) Then Return
        ' The decimal point must be ".". The amount is split into a whole part and a two-digit
        ' fraction: 12.5 gives 12 in field prefix+stlpec and "50" in the field with a trailing
        ' "d".
        Dim suma = Decimal.Parse(hodnota, CultureInfo.InvariantCulture)
        If suma < 0 Then Throw New InvalidOperationException("Záporné množstvo alebo daň na riadku DSN.")
        Dim cela = Math.Truncate(suma)
        Dim desatinne = Convert.ToInt32((suma - cela) * 100D)
        Pridaj(hodnoty, prefix & stlpec, cela.ToString("0", CultureInfo.InvariantCulture))
        Pridaj(hodnoty, prefix & stlpec & "d", desatinne.ToString("00", CultureInfo.InvariantCulture))
    End Sub
End Class
End Namespace
