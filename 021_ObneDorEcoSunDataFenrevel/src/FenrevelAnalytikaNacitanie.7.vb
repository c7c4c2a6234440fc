' Finds, for a set of already loaded documents, the orders they point to and the sale and purchase
' documents that follow from those orders, then writes these links back onto the documents.
' NacitajVazbyAsync runs five steps in a fixed order. First it loads the orders, then the
' tDokladOPF2FS link rows for those orders, then the linked and directly supplied documents of the
' four types VE, PE, PI and VI. It then attaches orders and their documents to each source
' document, and finally attaches the direct invoices. Each step reads the dictionaries the earlier
' steps filled, and every database read goes through View, Pole and NacitajViewAsync in batches of
' 500 ids.
Imports System.Threading
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie

    ' ========================================================================
    ' Vazby dokladov cez objednavku: doklad -> objednavka -> nadvazujuce
    ' doklady (VE/PE/PI/VI) zo zaznamov tDokladOPF2FS.
    ' ========================================================================
    Private Shared Async Function NacitajVazbyAsync(uow As UnitOfWorkEcoSun,
                                             doklady As Dictionary(Of Guid, FenrevelAnalytikaDoklad),
                                             objednavkaDokladu As Dictionary(Of Guid, Guid),
                                             typZdroj As Type,
                                             token As CancellationToken,
                                             Optional priameFaktury As Dictionary(Of Guid, Guid) = Nothing) As Task
        ' -------- KROK 1: objednavky priradene dokladom --------
        Dim DocumentIds = objednavkaDokladu.Values.Where(Function(id) id <> Guid.Empty).Distinct().ToArray()
        ' OrderNumbers and Orders are always filled together, so a key found in OrderNumbers can
        ' be looked up in Orders later on.
        Dim OrderNumbers As New Dictionary(Of Guid, String)   ' Objednavka.Oid -> popis objednavky
        Dim Orders As New Dictionary(Of Guid, FenrevelAnalytikaDoklad) ' Objednavka.Oid -> zaznam v Fenrevel
        ' Only tDokladOVPFD as the source type selects that table. Any other typZdroj reads
        ' OrderDocument, which also decides the Zdroj given below.
        Dim DocumentType = If(typZdroj Is GetType(tDokladOVPFD), GetType(tDokladOVPFD), GetType(OrderDocument))
        ' The ids are queried in slices of 500 for the InOperator. For example, 1200 ids give
        ' slices of 500, 500 and 200. An empty array runs no query at all.
        For Offset = 0 To DocumentIds.Length - 1 Step 500
            Using OrderView = View(uow, DocumentType, New InOperator("Oid", DocumentIds.Skip(Offset).Take(500)))
                Pole(OrderView, "Oid", Nothing)
                Pole(OrderView, "CisloOBJ", Nothing)
                Pole(OrderView, "Datum", Nothing)
                Await NacitajViewAsync(OrderView, token)
                For Each OrderRecord As ViewRecord In OrderView
                    ' Rok and the Rok part of Kluc come from the current application year, not
                    ' from the record, so Kluc looks like "Rok|Oid".
                    Orders(ReadGuid(OrderRecord, "Oid")) = New FenrevelAnalytikaDoklad With {
                        .Oid = ReadGuid(OrderRecord, "Oid"),
                        .Rok = uow.AplikaciaData.ROT.AppRok.Rok,
                        .Kluc = uow.AplikaciaData.ROT.AppRok.Rok & "|" & ReadGuid(OrderRecord, "Oid").ToString(),
                        .Datum = CDate(OrderRecord("Datum")),
                        .Cislo = ReadString(OrderRecord, "CisloOBJ"),
                        .Zdroj = If(DocumentType Is GetType(OrderDocument), FenrevelAnalytikaZdroj.ObjednavkyPrijate, FenrevelAnalytikaZdroj.ObjednavkyVystavene),
                        .TypDokladu = DocumentType.Name
                    }
                    ' This is the order text later appended to NasledujuciDoklad, in the form "Rok
                    ' / CisloOBJ".
                    OrderNumbers(ReadGuid(OrderRecord, "Oid")) = uow.AplikaciaData.ROT.AppRok.Rok & " / " & ReadString(OrderRecord, "CisloOBJ")
                Next
            End Using
        Next

        ' -------- KROK 2: doklady naviazane na objednavky cez tDokladOPF2FS --------
        Dim LinkedDocumentsByOrder As New Dictionary(Of Guid, List(Of Guid)) ' Objednavka.Oid -> DokladFS.Oid
        ' Only orders that were actually found are looked up, so ids pointing to missing orders
        ' stop here.
        DocumentIds = OrderNumbers.Keys.ToArray()
        For LinkOffset = 0 To DocumentIds.Length - 1 Step 500
            Using LinkView = View(uow, GetType(tDokladOPF2FS),
                                New InOperator("Objednavka.Oid", DocumentIds.Skip(LinkOffset).Take(500)))
                Pole(LinkView, "ObjednavkaOid", "Objednavka.Oid")
                Pole(LinkView, "DokladOid", "DokladFS.Oid")
                Await NacitajViewAsync(LinkView, token)
                For Each LinkRecord As ViewRecord In LinkView
                    Dim OrderKey = ReadGuid(LinkRecord, "ObjednavkaOid")
                    ' One order can have several linked documents. Each link row adds one id, and
                    ' a repeated row adds that id again.
                    If Not LinkedDocumentsByOrder.ContainsKey(OrderKey) Then LinkedDocumentsByOrder(OrderKey) = New List(Of Guid)
                    LinkedDocumentsByOrder(OrderKey).Add(ReadGuid(LinkRecord, "DokladOid"))
                Next
            End Using
        Next

        ' -------- KROK 3: nacitanie nadvazujucich dokladov (aj priamych faktur) --------
        Dim Descriptions As New Dictionary(Of Guid, String)   ' DokladFS.Oid -> popis dokladu
        Dim Documents As New Dictionary(Of Guid, FenrevelAnalytikaDoklad)   ' DokladFS.Oid -> zaznam v Fenrevel
        ' Ids from the order links and from the direct invoices are merged, empty ids are dropped,
        ' and each id is queried once.
        DocumentIds = LinkedDocumentsByOrder.Values.SelectMany(Function(v) v) _
                 .Concat(If(priameFaktury Is Nothing, Enumerable.Empty(Of Guid)(), priameFaktury.Values)) _
                 .Where(Function(id) id <> Guid.Empty).Distinct().ToArray()
        For Each CurrentType In {GetType(tDokladVE), GetType(tDokladPE), GetType(tDokladPI), GetType(tDokladVI)}
            ' VE documents are skipped when a signed-in user lacks full PristupFV access. These
            ' documents then never reach Documents or Descriptions, and steps 4 and 5 leave them
            ' out. With no signed-in user, VE is still loaded.
            If CurrentType Is GetType(tDokladVE) AndAlso uow.AplikaciaData.AktualnyUzivatel IsNot Nothing AndAlso
               uow.AplikaciaData.AktualnyUzivatel.Pristup("PristupFV") <> ePristup.Plny Then Continue For
            For InvoiceOffset = 0 To DocumentIds.Length - 1 Step 500
                Using InvoiceView = View(uow, CurrentType, New InOperator("Oid", DocumentIds.Skip(InvoiceOffset).Take(500)))
                    For Each FieldName In {"Oid", "Cislo", "FA", "DL", "Datum", "DatumV"}
                        Pole(InvoiceView, FieldName, Nothing)
                    Next
                    Await NacitajViewAsync(InvoiceView, token)
                    For Each InvoiceRecord As ViewRecord In InvoiceView
                        ' The same Oid found under two types keeps the record from the type read
                        ' last.
                        Documents(ReadGuid(InvoiceRecord, "Oid")) = New FenrevelAnalytikaDoklad With {
                            .Oid = ReadGuid(InvoiceRecord, "Oid"),
                            .Rok = uow.AplikaciaData.ROT.AppRok.Rok,
                            .Kluc = uow.AplikaciaData.ROT.AppRok.Rok & "|" & ReadGuid(InvoiceRecord, "Oid").ToString(),
                            .Datum = CDate(InvoiceRecord("Datum")),
                            .DatumVystavenia = PlatnyDatum(InvoiceRecord, "DatumV"),
                            .FA = ReadBool(InvoiceRecord, "FA"),
                            .DL = ReadBool(InvoiceRecord, "DL"),
                            .Cislo = ReadString(InvoiceRecord, "Cislo"),
                            .Zdroj = If(CurrentType Is GetType(tDokladVE), FenrevelAnalytikaZdroj.Predaj, FenrevelAnalytikaZdroj.Nakup),
                            .TypDokladu = CurrentType.Name
                        }
                        ' The description is built from Rok, then "FA" if FA is set, then "/DL" if
                        ' DL is set, then a space and Cislo. For example, with both flags set and
                        ' Cislo 17 it gives "Rok / FA/DL 17".
                        Descriptions(ReadGuid(InvoiceRecord, "Oid")) = uow.AplikaciaData.ROT.AppRok.Rok & " / " &
                            If(ReadBool(InvoiceRecord, "FA"), "FA", String.Empty) &
                            If(ReadBool(InvoiceRecord, "DL"), "/DL", String.Empty) & " " &
                            ReadString(InvoiceRecord, "Cislo")
                    Next
                End Using
            Next
        Next

        ' -------- KROK 4: doplnenie NadvazujuceDoklady, NasledujuciDoklad a Faktury --------
        For Each CurrentOrderDocument In objednavkaDokladu
            Dim LinkedDocumentId = CurrentOrderDocument.Value
            ' Documents whose order is empty or was not found get no links from this step.
            If Not OrderNumbers.ContainsKey(LinkedDocumentId) Then Continue For
            ' Every key of objednavkaDokladu must exist in doklady, otherwise the lookup throws.
            Dim TargetDocument = doklady(CurrentOrderDocument.Key)
            ' A document that is itself the order does not list itself as a following document.
            If TargetDocument.Oid <> LinkedDocumentId Then TargetDocument.NadvazujuceDoklady.Add(Orders(LinkedDocumentId))
            If LinkedDocumentsByOrder.ContainsKey(LinkedDocumentId) Then
                TargetDocument.NadvazujuceDoklady.AddRange(LinkedDocumentsByOrder(LinkedDocumentId) _
                    .Where(Function(id) Documents.ContainsKey(id)) _
                    .Select(Function(id) Documents(id)))
            End If
            ' SpojVazby combines the existing NasledujuciDoklad with the order text, so calling
            ' this again adds to the value instead of replacing it.
            TargetDocument.NasledujuciDoklad = SpojVazby(TargetDocument.NasledujuciDoklad, OrderNumbers(LinkedDocumentId))
            If LinkedDocumentsByOrder.ContainsKey(LinkedDocumentId) Then
                ' Invoice descriptions are joined with ", " after Distinct, while
                ' NadvazujuceDoklady above takes the linked ids as they come.
                TargetDocument.Faktury = SpojVazby(TargetDocument.Faktury, String.Join(", ", LinkedDocumentsByOrder(LinkedDocumentId) _
                    .Where(Function(id) Descriptions.ContainsKey(id)) _
                    .Select(Function(id) Descriptions(id)).Distinct()))
            End If
        Next

        ' -------- KROK 5: priame faktury bez objednavky --------
        If priameFaktury IsNot Nothing Then
            For Each DirectLink In priameFaktury
                ' Descriptions and Documents share their keys, so this check also guards the
                ' Documents lookup. Direct invoices that were not loaded, such as skipped VE
                ' documents, are ignored.
                If Descriptions.ContainsKey(DirectLink.Value) Then
                    doklady(DirectLink.Key).NadvazujuceDoklady.Add(Documents(DirectLink.Value))
                    doklady(DirectLink.Key).Faktury = SpojVazby(doklady(DirectLink.Key).Faktury, Descriptions(DirectLink.Value))
                End If
            Next
        End If
    End Function

End Class
