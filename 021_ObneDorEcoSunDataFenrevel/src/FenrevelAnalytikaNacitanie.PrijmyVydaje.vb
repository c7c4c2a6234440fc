' For one year, loads the sales documents and their items that the year's analytics items point
' to, and attaches them to those items. Documents are fetched in batches of 500 ids and stored by
' Oid. Each item's document then gets its collective document, if one was loaded. The matching
' sales items are read next, restricted to documents already loaded, and become billing records
' set on the analytics items. The document dictionary must be filled before the items are read.
Imports System
Imports System.Collections.Generic
Imports System.Linq

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Imports ObneDor.Fw.Base
Imports System.Threading
Imports System.Threading.Tasks

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie

    Private Shared Async Function NacitajFakturaciuDlAsync(uow As UnitOfWorkEcoSun, rok As String, data As FenrevelAnalytikaData, token As CancellationToken) As Task

        ' Only items whose document belongs to the requested year are read or changed.
        Dim polozkyRok As List(Of FenrevelAnalytikaPolozka) = data.Polozky.Where(Function(p) p.Doklad.Rok = rok).ToList()

        ' Ids from both fields are merged, empty Guids are dropped, and duplicates are removed, so
        ' each document is fetched only once.
        Dim idsByRok As Guid() = polozkyRok.Select(Function(p) p.Doklad.ZbernaFaOid).
                                            Concat(polozkyRok.Select(Function(p) p.ZbernaPolozkaDokladOid)). ' DL poli캜ka odkazuje na DL, nie na FA!!!
                                            Where(Function(id) id <> Guid.Empty).Distinct().ToArray()
        Dim doklady As New Dictionary(Of Guid, FenrevelAnalytikaDoklad)

        ' The batches keep each IN list at no more than 500 ids. For example, 1200 ids give i = 0,
        ' 500 and 1000, and the last batch holds 200.
        For i As Int32 = 0 To idsByRok.Length - 1 Step 500
            Using rv4c6a1c6c As XPView = View(uow, GetType(tDokladVE), New InOperator("Oid", idsByRok.Skip(i).Take(500)))
                Dim fieldsRv4c6a1c6c() As String = New String() {"Oid", "Cislo", "Datum", "DatumV", "FA", "DL"}
                For Each fieldRv4c6a1c6c As String In fieldsRv4c6a1c6c
                    Pole(rv4c6a1c6c, fieldRv4c6a1c6c, Nothing)
                Next

                ' The fields must be registered before the view is loaded.
                Await NacitajViewAsync(rv4c6a1c6c, token)

                For Each rvVE As ViewRecord In rv4c6a1c6c
                    Dim id As Guid = ReadGuid(rvVE, "Oid")
                    ' Assigning through the indexer replaces an entry with a repeated Oid instead
                    ' of throwing. The key combines the year and the Oid.
                    doklady(id) = New FenrevelAnalytikaDoklad() With {
                        .Oid = id,
                        .Kluc = rok & "|" & id.ToString(),
                        .Rok = rok,
                        .Cislo = ReadString(rvVE, "Cislo"),
                        .Datum = CDate(rvVE("Datum")),
                        .DatumVystavenia = PlatnyDatum(rvVE, "DatumV"),
                        .FA = ReadBool(rvVE, "FA"),
                        .DL = ReadBool(rvVE, "DL"),
                        .Zdroj = FenrevelAnalytikaZdroj.Predaj,
                        .TypDokladu = "tDokladVE"
                    }
                Next

            End Using
        Next

        For Each d As FenrevelAnalytikaDoklad In polozkyRok.Select(Function(p) p.Doklad).Distinct()
            ' When the collective document was not loaded, the existing ZbernaFa stays unchanged.
            If doklady.ContainsKey(d.ZbernaFaOid) Then
                d.ZbernaFa = doklady(d.ZbernaFaOid)
            End If
        Next

        ' polozky

        Dim idsFaByRok As Guid() = polozkyRok.Where(Function(p) doklady.ContainsKey(p.ZbernaPolozkaDokladOid)).Select(Function(p) p.ZbernaPolozkaOid).Where(Function(id) id <> Guid.Empty).Distinct().ToArray()

        ' Maps each item id to its document ids, using only documents found in doklady.
        Dim skupiny As ILookup(Of Guid, Guid) = polozkyRok.Where(Function(p) doklady.ContainsKey(p.ZbernaPolozkaDokladOid)).ToLookup(Function(p) p.ZbernaPolozkaOid, Function(p) p.ZbernaPolozkaDokladOid)

        Dim fakturacie As New Dictionary(Of Guid, FenrevelAnalytikaFakturacia)

        For i As Int32 = 0 To idsFaByRok.Length - 1 Step 500

            Dim criteria As CriteriaOperator
            ' Both conditions must hold. The second keeps only rows whose document is in the group
            ' for this batch. A missing key in the lookup yields an empty sequence.
            criteria = CriteriaOperator.And(New InOperator("Oid", idsFaByRok.Skip(i).Take(500)),
                                            New InOperator("DokladFS.Oid", idsFaByRok.Skip(i).Take(500).SelectMany(Function(id) skupiny(id)).Distinct()))

            Using rv1 = View(uow, GetType(SalesItem), criteria)
                Dim fields As String() = {"Oid", "DokladFS.Oid", "Katalog.Oid", "Katalog.Cislo", "Nazov", "Katalog.MJ.Kod", "MJ.Kod", "Vydaj_mj", "Prijem_mj", "TypZbernejPolozky"}
                For Each field In fields
                    Pole(rv1, field, Nothing)
                Next
                Await NacitajViewAsync(rv1, token)

                For Each rv1item As ViewRecord In rv1

                    ' The catalog unit is used first, and the row's own unit is used when it is
                    ' blank.
                    Dim mj As String = ReadString(rv1item, "Katalog.MJ.Kod")
                    If String.IsNullOrWhiteSpace(mj) Then mj = ReadString(rv1item, "MJ.Kod")

                    ' The quantity is issued minus received. For example, 5 issued and 2 received
                    ' give 3.
                    fakturacie(ReadGuid(rv1item, "Oid")) = New FenrevelAnalytikaFakturacia() With {
                            .Oid = ReadGuid(rv1item, "Oid"),
                            .Doklad = doklady(ReadGuid(rv1item, "DokladFS.Oid")),
                            .ProduktKluc = ProduktKluc(ReadString(rv1item, "Katalog.Cislo"), ReadString(rv1item, "Nazov"), mj, ReadGuid(rv1item, "Katalog.Oid")),
                            .MJ = mj,
                            .Mnozstvo = DecimalPole(rv1item, "Vydaj_mj") - DecimalPole(rv1item, "Prijem_mj"),
                            .Sumarna = CInt(rv1item("TypZbernejPolozky")) = 10
                            }

                Next
            End Using
        Next

        For Each p As FenrevelAnalytikaPolozka In polozkyRok
            ' Items with no loaded billing row keep their current Fakturacia.
            If fakturacie.ContainsKey(p.ZbernaPolozkaOid) Then
                p.Fakturacia = fakturacie(p.ZbernaPolozkaOid)
            End If
        Next
    End Function

End Class
