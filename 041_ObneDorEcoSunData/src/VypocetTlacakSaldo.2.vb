' Gathers tSaldoPol items from two XPO queries on the same unit of work. The first takes items
' whose parent saldo date lies in the period and whose prescribed amount still differs from the
' paid amount, counting only payments up to the cutoff date. The second takes items whose saldo is
' dated after the period and that carry a payment up to that cutoff. Both queries get the same
' filters, are loaded, optionally per organization, and are joined with period items first.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class VypocetTlacakSaldo

  Private Function DajSaldoPol(uhradyKDatumu As Date, odDo As (DateTime, DateTime), zoznamTypov As List(Of eSaldoAgenda), zvoleneTypyDokladov As List(Of String), vCudzejMene As Boolean, vybraneUcty As List(Of Object), vybraneHS As List(Of String), zoznamOrg As List(Of Guid)) As List(Of tSaldoPol)
    Dim query2 = From x In New XPQuery(Of tSaldoPol)(uow) Select x
    Dim queryPred = From x In query2 Where
                 x.Saldo.Datum.Date >= odDo.Item1.Date AndAlso x.Saldo.Datum.Date <= odDo.Item2.Date
                 Where x.Datum.Date <= uhradyKDatumu.Date OrElse x.JeDatumNothing

    Dim querySeq As IQueryable(Of tSaldoPol)
    ' The comparison is by year only. For example, with a period ending 31.12.2023 and a cutoff of
    ' 15.01.2024, 2024 is greater than 2023, so the later query becomes an empty one and the code
    ' below can still treat both queries the same way.
    If uhradyKDatumu.Year <= odDo.Item2.Year Then
      querySeq = From x In (From sal In New XPQuery(Of tSaldoPol)(uow) Select sal)
                 Where x.Saldo.Datum.Date > odDo.Item2.Date
                 Where x.Datum.Date <= uhradyKDatumu.Date OrElse x.JeDatumNothing
    Else
      querySeq = From sal In New XPQuery(Of tSaldoPol)(uow) Where False
    End If

    ' Unsettled means the amounts differ in either the domestic or the foreign currency.
    queryPred = From x In queryPred Where x.Predpis <> x.Uhrada OrElse x.CmPredpis <> x.CmUhrada
    querySeq = From x In querySeq Where x.Uhrada <> 0 OrElse x.CmUhrada <> 0
    queryPred = From x In queryPred Where zoznamTypov.Contains(x.Saldo.Agenda)
    querySeq = From x In querySeq Where zoznamTypov.Contains(x.Saldo.Agenda)
    queryPred = DajSaldoFiltrovanePodlaTypovDokl(queryPred, zvoleneTypyDokladov)
    querySeq = DajSaldoFiltrovanePodlaTypovDokl(querySeq, zvoleneTypyDokladov)
    If vCudzejMene Then
      queryPred = From x In queryPred Where x.CudziaMena = vCudzejMene
      querySeq = From x In querySeq Where x.CudziaMena = vCudzejMene
    End If
    If vybraneUcty IsNot Nothing Then
      queryPred = From x In queryPred Where vybraneUcty.Contains(x.Saldo.Ucet.Oid)
      querySeq = From x In querySeq Where vybraneUcty.Contains(x.Saldo.Ucet.Oid)
    End If
    If vybraneHS IsNot Nothing Then
      ' The special "Bez hospodárskeho strediska" entry also lets through items with no HS.
      ' Ordering by Datum is applied only when an HS list is given.
      If vybraneHS.Contains("Bez hospodárskeho strediska") Then 'bez HS
        queryPred = From x In queryPred Where x.HS Is Nothing OrElse vybraneHS.Contains(x.HS.Cislo) Order By x.Datum
        querySeq = From x In querySeq Where x.HS Is Nothing OrElse vybraneHS.Contains(x.HS.Cislo) Order By x.Datum
      Else
        queryPred = From x In queryPred Where vybraneHS.Contains(x.HS.Cislo) Order By x.Datum
        querySeq = From x In querySeq Where vybraneHS.Contains(x.HS.Cislo) Order By x.Datum
      End If
    End If
    Dim zoznam As New List(Of tSaldoPol)
    Dim zoznamSeq As New List(Of tSaldoPol)
    If zoznamOrg Is Nothing Then
      zoznam = queryPred.ToList
      zoznamSeq = querySeq.ToList
    Else
    If uow.SQLEngineType = eSQLEngineType.Oracle Then
      ' 4000 organization ids become chunks of 1700, 1700 and 600, and each chunk runs as its own
      ' query.
      Dim maxChunk = 1700
      Dim zoznamOrgChunks = zoznamOrg.Select(Function(orgId, index) New With {.Index = index, .OrgId = orgId}).
                              GroupBy(Function(x) x.Index \ maxChunk).
                              Select(Function(g) g.Select(Function(x) x.OrgId).ToList)
      For Each chunk In zoznamOrgChunks
        zoznam.AddRange(queryPred.Where(Function(x) chunk.Contains(x.Saldo.Organizacia.Oid)).ToList)
      Next
      For Each chunk In zoznamOrgChunks
        zoznamSeq.AddRange(querySeq.Where(Function(x) chunk.Contains(x.Saldo.Organizacia.Oid)).ToList)
      Next

    Else
      zoznam = queryPred.WhereMemberInSequence(Function(x) x.Saldo.Organizacia.Oid, zoznamOrg)
      zoznamSeq = querySeq.WhereMemberInSequence(Function(x) x.Saldo.Organizacia.Oid, zoznamOrg)
    End If
    ' Items whose saldo has no organization are added even when they are not in zoznamOrg.
    zoznam.AddRange(queryPred.Where(Function(x) x.Saldo.Organizacia Is Nothing))
    zoznamSeq.AddRange(querySeq.Where(Function(x) x.Saldo.Organizacia Is Nothing))
    End If
    ' Items dated after the period are appended after the period items.
    zoznam.AddRange(zoznamSeq)
    Return zoznam
  End Function


End Class
