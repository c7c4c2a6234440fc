' Builds the printable list of cash-journal documents for one journal and date range, with running
' balances and a report heading on each row. DajPenaznyDennikDoklady queries the stored documents,
' copies each one into a report object, and sorts the collection. It then gets the opening
' balances from DajPocStav and walks the sorted rows, accumulating closing balances in two
' parallel amounts. The headings depend on oTlacakTree.ParentIndex.
Imports ObneDor.SelneRix.Data.Pu
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports System.Linq

Namespace EcoSun.Win.Pu
Partial Public Class TlacakJuPenaznyDennik
    Inherits TlacakSelneRix

    ''' <summary>
    ''' The range is inclusive at both ends. Only the date parts of the bounds and of each
    ''' document's Datum are compared, so the time of day never excludes a document.
    ''' </summary>
    Private Function DajPenaznyDennikDoklady(ByVal pokladnica As Guid, ByVal DatumOd As DateTime, ByVal DatumDo As DateTime) As ObneDor.Fw.Data.XPCollectionSunDisplay
        Dim PenaznyDennikDoklady As New ObneDor.Fw.Data.XPCollectionSunDisplay(UnitOfWorkSelneRix, GetType(Data.tTlacakPenaznyDennikDoklad), False)

        ' A document with no currency code is given "EUR". Text and Adresant come from the item
        ' with the lowest Polozka. When a document has no items, both are Nothing.
        Dim zoznamPenaznyDennikDoklady = (From doklad In (New XPQuery(Of Data.tPenaznyDennikDoklad)(UnitOfWorkSelneRix)) Where doklad.AgendaDennik.Oid = pokladnica AndAlso doklad.Datum.Date >= DatumOd.Date AndAlso doklad.Datum.Date <= DatumDo.Date _
            Select New With {doklad.Prijem, doklad.PrijemCM, doklad.Vydaj, doklad.VydajCM, .kodMeny = IIf(doklad.Mena.KodMeny = Nothing, "EUR", CObj(doklad.Mena.KodMeny)),
            doklad.Kurz, doklad.DruhDokladu.Druh, doklad.CisloDokladu, doklad.Datum, doklad.PV,
             .Text = (From x As Data.tPenaznyDennik In doklad.Polozky Order By x.Polozka Select x.Poznamka).FirstOrDefault,
             .Adresant = (From x As Data.tPenaznyDennik In doklad.Polozky Order By x.Polozka Select x.Organizacia.Nazov).FirstOrDefault}).ToList

        ' The query results are copied into report objects in the same unit of work. The copies
        ' are then added to the display collection and later filled with balances.
        Dim zoznamSelneRixTlacak As List(Of Data.tTlacakPenaznyDennikDoklad) = (From z In zoznamPenaznyDennikDoklady Select New Data.tTlacakPenaznyDennikDoklad(UnitOfWorkSelneRix) With
                                                                              {.Prijem = z.Prijem,
                                                                               .PrijemCM = z.PrijemCM,
                                                                               .Vydaj = z.Vydaj,
                                                                               .VydajCM = z.VydajCM,
                                                                               .KodMeny = z.kodMeny,
                                                                               .KurzPrepoctu = z.Kurz,
                                                                               .DruhDokladu = z.Druh,
                                                                               .CisloDokladu = z.CisloDokladu,
                                                                               .Datum = z.Datum,
                                                                               .Text = z.Text,
                                                                               .PV = z.PV,
                                                                               .Adresant = z.Adresant
                                                                               }).ToList

        PenaznyDennikDoklady.AddRange(zoznamSelneRixTlacak)
        ' This ordering (Datum, then PV, then CisloDokladu) decides the order of the running
        ' totals in the loop below. Changing it changes every KonStav after the first affected
        ' row.
        Dim sorting As SortingCollection = New SortingCollection
        sorting.Add(New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        sorting.Add(New SortProperty("PV", DevExpress.Xpo.DB.SortingDirection.Ascending))
        sorting.Add(New SortProperty("CisloDokladu", DevExpress.Xpo.DB.SortingDirection.Ascending))
        PenaznyDennikDoklady.Sorting = sorting
        ' DajPocStav is called with False and then with True for the same journal and start date.
        ' The two results seed the totals and the CM totals separately.
        Dim pocStav, pocStavCM As Decimal
        pocStav = DajPocStav(pokladnica, DatumOd, False)
        pocStavCM = DajPocStav(pokladnica, DatumOd, True)
        Dim Pokladna As String = UnitOfWorkSelneRix.FindObject(Of Data.tAgendaPenaznyDennik)(CriteriaOperator.Parse("Oid = ?", pokladnica)).Nazov

        Dim konStav As Decimal = pocStav
        Dim konStavCM As Decimal = pocStavCM

        ' Each row's closing balance is the previous closing balance plus its Prijem minus its
        ' Vydaj. For example, with an opening balance of 100, a first row with Prijem 50 gets
        ' KonStav 150. A second row with Vydaj 30 then gets 120. PocStav, Pokladna and
        ' DatumPocStavu are repeated on every row.
        For Each doklad As Data.tTlacakPenaznyDennikDoklad In PenaznyDennikDoklady
            konStav = konStav + (doklad.Prijem - doklad.Vydaj)
            konStavCM = konStavCM + (doklad.PrijemCM - doklad.VydajCM)
            doklad.KonStav = konStav
            doklad.KonStavCM = konStavCM
            doklad.PocStav = pocStav
            doklad.PocStavCM = pocStavCM
            doklad.Pokladna = Pokladna
            doklad.DatumPocStavu = DatumOd
            ' For each ParentIndex case listed here, a heading is set. Every heading except the
            ' 5601/5602/56011 one includes the period as dd.MM.yyyy. Any other value leaves
            ' NadpisReportu unchanged.
            Select Case oTlacakTree.ParentIndex
                Case 5601, 5602, 56011
                    doklad.NadpisReportu = "Pokladničné doklady"
                Case 5603, 5604
                    doklad.NadpisReportu = "Pohyby v pokladni za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
                Case 5605, 5606, 5607, 5608
                    doklad.NadpisReportu = "Pokladničná kniha za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
                Case 5701, 5702
                    doklad.NadpisReportu = "Bankové výpisy za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
                Case 5801, 5802
                    doklad.NadpisReportu = "Iný príjem/výdaj za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
                Case 5992
                    doklad.NadpisReportu = "Sociálny fond za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")
            End Select
        Next

        Return PenaznyDennikDoklady
    End Function
End Class
End Namespace
