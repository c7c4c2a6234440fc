' Loads price-history entries dated within the filter's range into data.Ceny. Each row becomes one
' item holding its catalog, card number and name, price type, and the original and new price.
Imports System.Threading
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie

    Private Shared Async Function NacitajHistoriuAsync(uow As UnitOfWorkEcoSun, filter As FenrevelAnalytikaFilter, data As FenrevelAnalytikaData, token As CancellationToken) As Task
        ' Both bounds drop the time part, and the upper bound is midnight after DatumDo. Entries
        ' at any time on the last day are therefore included.
        Using pohlad = View(uow, GetType(tHistoriaCeny), CriteriaOperator.Parse("Datum >= ? And Datum < ?", filter.DatumOd.Date, filter.DatumDo.Date.AddDays(1)))
            Call Pole(pohlad, "Oid", Nothing)
            Call Pole(pohlad, "Katalog", Nothing)
            Call Pole(pohlad, "Datum", Nothing)
            Call Pole(pohlad, "KartaCislo", Nothing)
            Call Pole(pohlad, "KartaNazov", Nothing)
            Call Pole(pohlad, "TypCeny", Nothing)
            Call Pole(pohlad, "CenaBezDphPovodna", Nothing)
            Call Pole(pohlad, "CenaBezDph", Nothing)
            Await NacitajViewAsync(pohlad, token)
            For Each record As ViewRecord In pohlad
                ' Rows are appended without checking for existing entries, so loading twice into
                ' the same data object repeats them.
                data.Ceny.Add(New FenrevelAnalytikaCena With {
                    .Oid = ReadGuid(record, "Oid"),
                    .KatalogOid = ReadGuid(record, "Katalog"),
                    .Datum = CDate(record("Datum")),
                    .Kod = ReadString(record, "KartaCislo"),
                    .Produkt = ReadString(record, "KartaNazov"),
                    .Typ = ReadString(record, "TypCeny"),
                    .Povodna = DecimalPole(record, "CenaBezDphPovodna"),
                    .Nova = DecimalPole(record, "CenaBezDph")
                })
            Next
        End Using
    End Function

End Class
