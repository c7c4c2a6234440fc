' Builds the rows for a cash-journal report covering one journal agenda and a date range. An XPO
' LINQ query selects that agenda's journal entries dated inside the range and projects them to
' flat values. Each projected entry is copied into a new report-row object. The rows are then
' sorted by date and walked once to accumulate running balances from the opening balances returned
' by DajPocStav. The same walk stamps each row with the agenda name and a heading chosen by the
' tree's ParentIndex.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
Partial Public Class TlacakJuPenaznyDennik
    Inherits TlacakEcoSun

    Private Function DajPenaznyDennikPolozky(ByVal pokladnica As Guid, ByVal DatumOd As Date, ByVal DatumDo As Date) As XPCollectionSunDisplay

        Dim retkol As New XPCollectionSunDisplay(UnitOfWorkEcoSun, GetType(Data.tTlacakPenaznyDennikDoklad), False)

        ' Only the date parts are compared, so the range is inclusive at both ends and entries at
        ' any time on DatumDo still count.
        Dim penDennikDokladKol = From penDennik In UnitOfWorkEcoSun.Query(Of Data.tPenaznyDennik)()
                                 Where penDennik.DennikDoklad.AgendaDennik.Oid = pokladnica AndAlso
                                 penDennik.Datum.Date >= DatumOd.Date AndAlso
                                 penDennik.Datum.Date <= DatumDo.Date

        ' When the document has no currency code, "EUR" is used instead; both branches are cast to
        ' Object because IIf takes and returns Object.
        Dim poLoz = From penDennik In penDennikDokladKol
                    Select prijem = penDennik.Prijem, prijemCM = penDennik.PrijemCM, vydaj = penDennik.Vydaj, vydajCM = penDennik.VydajCM, polozka = penDennik.Polozka, hs = penDennik.HS, zakazka = penDennik.Zakazka, pohybClenenie = penDennik.PohybClenenie, kodMeny = IIf(penDennik.DennikDoklad.Mena.KodMeny = Nothing, DirectCast("EUR", Object), DirectCast(penDennik.DennikDoklad.Mena.KodMeny, Object)), kurzPrepoctu = penDennik.DennikDoklad.Kurz, druhDokladu = penDennik.DennikDoklad.DruhDokladu.Druh, cisloDokladu = penDennik.DennikDoklad.CisloDokladu, datum = penDennik.Datum, text = penDennik.Poznamka, adresant = penDennik.Organizacia.Nazov


        ' ToList runs the query first, so the report objects are built in memory rather than
        ' inside the translated query.
        Dim pokLoz = From penDennik In poLoz.ToList
                     Select New Data.tTlacakPenaznyDennikDoklad(UnitOfWorkEcoSun) With {
                         .Prijem = penDennik.prijem,
                         .PrijemCM = penDennik.prijemCM,
                         .Vydaj = penDennik.vydaj,
                         .VydajCM = penDennik.vydajCM,
                         .Polozka = penDennik.polozka,
                         .HS = penDennik.hs,
                         .Zakazka = penDennik.zakazka,
                         .PohybClenenie = penDennik.pohybClenenie,
                         .KodMeny = penDennik.kodMeny,
                         .KurzPrepoctu = penDennik.kurzPrepoctu,
                         .DruhDokladu = penDennik.druhDokladu,
                         .CisloDokladu = penDennik.cisloDokladu,
                         .Datum = penDennik.datum,
                         .Text = penDennik.text,
                         .Adresant = penDennik.adresant
                                     }

        retkol.AddRange(pokLoz.ToList)

        ' Rows are ordered by Datum ascending because the balance loop below accumulates in the
        ' order it enumerates retkol; this code sets no order among rows with the same date.
        Dim sortProp As SortProperty
        sortProp = New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending)
        Dim sortCol As SortingCollection = New SortingCollection()
        sortCol.Add(sortProp)
        retkol.Sorting = sortCol

        ' The opening balance is computed twice for DatumOd: with False for the Prijem/Vydaj
        ' amounts and with True for the PrijemCM/VydajCM amounts.
        Dim pocStav As Decimal = DajPocStav(pokladnica, DatumOd, False)
        Dim pocStavCM As Decimal = DajPocStav(pokladnica, DatumOd, True)
        ' If no agenda has this Oid, FindObject yields Nothing and reading Nazov throws.
        Dim pokladna As String = UnitOfWorkEcoSun.FindObject(Of Data.tAgendaPenaznyDennik)(CriteriaOperator.Parse("Oid = ?", pokladnica)).Nazov
        Dim stav As Decimal = pocStav
        Dim stavCM As Decimal = pocStavCM

        ' Example: with an opening balance of 100, a row with Prijem 50 and Vydaj 20 gets KonStav
        ' 130, and a following row with Vydaj 30 gets 100. Every row also carries the same opening
        ' balances and DatumOd.
        For Each tp As Data.tTlacakPenaznyDennikDoklad In retkol
            stav = stav + (tp.Prijem - tp.Vydaj)
            stavCM = stavCM + (tp.PrijemCM - tp.VydajCM)
            tp.KonStav = stav
            tp.KonStavCM = stavCM
            tp.PocStav = pocStav
            tp.PocStavCM = pocStavCM
            tp.Pokladna = pokladna
            tp.DatumPocStavu = DatumOd

            ' The heading depends only on ParentIndex and the dates, so every row gets the same
            ' text; any other ParentIndex leaves NadpisReportu unset.
            Select Case oTlacakTree.ParentIndex
                Case 5601, 5602, 56011
                    tp.NadpisReportu = "Pokladničné doklady"

                Case 5603, 5604
                    tp.NadpisReportu = "Pohyby v pokladni za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
                Case 5605, 5606, 5607, 5608
                    tp.NadpisReportu = "Pokladničná kniha za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
                Case 5701, 5702
                    tp.NadpisReportu = "Bankové výpisy za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
                Case 5801, 5802
                    tp.NadpisReportu = "Iný príjem/výdaj za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
                Case 5992
                    tp.NadpisReportu = "Sociálny fond za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
            End Select


        Next

        Return retkol
    End Function


End Class
End Namespace
