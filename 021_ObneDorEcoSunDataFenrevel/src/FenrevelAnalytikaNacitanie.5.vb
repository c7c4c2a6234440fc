' Loads journal rows on cost and revenue accounts in the filter's date range into the analytics
' data. Each row becomes one item. Rows sharing an accounting document hang under a single shared
' document object. The view's columns must all be defined before it is loaded asynchronously and
' iterated.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data


Partial Public NotInheritable Class FenrevelAnalytikaNacitanie


    Private Shared Async Function NacitajUctovnictvoAsync(uow As UnitOfWorkEcoSun, rok As String, filter As FenrevelAnalytikaFilter, data As FenrevelAnalytikaData, token As Threading.CancellationToken) As Task
        ' The upper bound is the day after DatumDo with "<", so entries on the whole last day are
        ' included. Only rows with ObdobieMesiac 1 to 12 on cost or revenue accounts qualify.
        Dim criteria As CriteriaOperator = CriteriaOperator.Parse(
        "Datum >= ? And Datum < ? And ObdobieMesiac >= 1 And ObdobieMesiac <= 12 And (Ucet.Typ = ? Or Ucet.Typ = ?)",
        filter.DatumOd.Date, filter.DatumDo.Date.AddDays(1), eTypUctu.Nákladový, eTypUctu.Výnosový)

        ' Holds the first document built for each document Oid, so later rows of the same document
        ' reuse it instead of adding duplicates.
        Dim dennikPodkladId As New Dictionary(Of Guid, FenrevelAnalytikaDoklad)

        Using dennikView = View(uow, GetType(tDennik), criteria)

            For Each n In {
            "Oid", "Datum", "DennikDoklad.Oid", "CisloDokladu",
            "Ucet.Oid", "Ucet.Ucet", "Ucet.Nazov", "Ucet.Typ",
            "MaDat", "Dal",
            "HS.Oid", "Organizacia.Oid", "Organizacia.Nazov",
            "Zakazka.Oid", "Zakazka.Cislo"
        }
                Pole(dennikView, n, Nothing)
            Next
            ' Builds the centre as number, space, name, with missing parts as empty text. The Trim
            ' later removes the leftover space when either part is missing.
            Pole(dennikView, "Stredisko", "Concat(IsNull(HS.Cislo,''),' ',IsNull(HS.Nazov,''))")

            Await NacitajViewAsync(dennikView, token)
            For Each rekord As ViewRecord In dennikView
                Dim uctovnyDokladId As Guid = ReadGuid(rekord, "Oid")
                Dim ucOid As Guid = ReadGuid(rekord, "DennikDoklad.Oid")
                Dim partnerId As Guid = ReadGuid(rekord, "Organizacia.Oid")

                ' A row without a parent document becomes its own document, keyed by the row's
                ' Oid.
                If ucOid = Guid.Empty Then
                    ucOid = uctovnyDokladId
                End If

                Dim podklad As New FenrevelAnalytikaDoklad With {
                    .Kluc = rok & "|" & ucOid.ToString(),
                    .Oid = ucOid,
                    .Rok = rok,
                    .Datum = CDate(rekord("Datum")),
                    .Cislo = ReadString(rekord, "CisloDokladu"),
                    .Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo,
                    .PartnerKluc = partnerId.ToString(),
                    .Partner = ReadString(rekord, "Organizacia.Nazov"),
                    .Stredisko = ReadString(rekord, "Stredisko").Trim(),
                    .StrediskoOid = ReadGuid(rekord, "HS.Oid"),
                    .TypDokladu = If(ReadGuid(rekord, "DennikDoklad.Oid") <> Guid.Empty, GetType(tDennikDoklad).Name, GetType(tDennik).Name)
                }

                ' Only the first row of a document supplies its date, number, partner and centre.
                ' Later rows' values for these fields are discarded.
                If Not dennikPodkladId.ContainsKey(ucOid) Then
                    dennikPodkladId.Add(ucOid, podklad)
                    data.Doklady.Add(podklad)
                End If

                Dim typUctu As eTypUctu = CType(CInt(rekord("Ucet.Typ")), eTypUctu)
                Dim sumaUctu As Decimal = FenrevelAnalytikaUctovnictvo.DajSumu(typUctu, DecimalPole(rekord, "MaDat"), DecimalPole(rekord, "Dal"))
                ' A cost row of 100 gives Hodnota 0, Naklady 100 and Marza -100. A revenue row of
                ' 100 gives 100, 0 and 100.
                Dim hodnotaNaklad As Decimal = If(typUctu = eTypUctu.Nákladový, sumaUctu, Decimal.Zero)
                Dim hodnotaVynos As Decimal = If(typUctu = eTypUctu.Výnosový, sumaUctu, Decimal.Zero)

                data.Polozky.Add(New FenrevelAnalytikaPolozka With {
                    .ZakazkaOid = ReadGuid(rekord, "Zakazka.Oid"),
                    .Zakazka = ReadString(rekord, "Zakazka.Cislo"),
                    .Doklad = podklad,
                    .Oid = uctovnyDokladId,
                    .Kod = ReadString(rekord, "Ucet.Ucet"),
                    .Produkt = ReadString(rekord, "Ucet.Nazov"),
                    .ProduktKluc = "ucet|" & ReadGuid(rekord, "Ucet.Oid").ToString(),
                    .MJ = String.Empty,
                    .Sklad = String.Empty,
                    .Hodnota = hodnotaVynos,
                    .Naklady = hodnotaNaklad,
                    .Marza = hodnotaVynos - hodnotaNaklad
                })
                ' The count covers every item in data.Polozky, including any added before this
                ' method ran, and is checked after each add.
                If data.Polozky.Count > FenrevelAnalytikaNacitanie.MaxPoloziek Then Throw New InvalidOperationException("Rozsah obsahuje viac ako 500 000 účtovných položiek. Zvoľte kratšie obdobie.")
            Next
        End Using
    End Function


End Class
