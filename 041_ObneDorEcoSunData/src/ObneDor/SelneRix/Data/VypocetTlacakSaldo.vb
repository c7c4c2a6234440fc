' Builds the report collection `prehladDokladovCollection` from `tSaldo` records queried through
' the unit of work `uow`. One routine filters by an inclusive date range and a list of
' organization IDs, then adds the advance-payment criteria. Another groups entries by organization
' name and sums `Predpis`. Both routines replace the shared collection, so whichever ran last
' decides its contents. Private helpers filter saldo queries by document type and hold temporary
' report values.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Linq
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
Partial Public Class VypocetTlacakSaldo

    ''' <summary>
    ''' Placeholder label for documents with no type. When a type filter contains it, records whose
    ''' `TypDokladu` is Nothing or empty also match.
    ''' </summary>
    Public Const prazdny_typ_dokladu As String = "bez typu"

    ''' <summary>
    ''' Vyplni kolekciu prehladDokladovCollection zaznamami, ktore zodpovedaju zadanym kriteriam pre kategoriu "Zalohy".
    ''' </summary>
    ''' <param name="ADE">AplikaciaDataSelnerix</param>
    ''' <param name="typKolekcie">Typ kolekcie do ktorej sa pridaju zaznamy.</param>
    ''' <param name="hraniceDatumu">Hranice datumov za ktore program zoskupuje zaznamy.</param>        
    Public Sub SpracujKolekciuPrehladZaloh(ADE As AplikaciaDataSelnerix, typKolekcie As Type, hraniceDatumu As Tuple(Of DateTime, DateTime), organizacie As List(Of Guid))

        ' Dates are compared by calendar day only, and both ends of the range are included.
        Dim queryData = New XPQuery(Of tSaldo)(uow).Where(Function(s) s.Datum.Date >= hraniceDatumu.Item1.Date AndAlso s.Datum.Date <= hraniceDatumu.Item2.Date)

        Dim filteredData As System.Collections.Generic.List(Of tSaldo)
        ' On MSSQL with more than 2000 organizations, the IN list is split into batches of at most
        ' 2000 values. Each batch is queried separately. For example, 4500 IDs give batches
        ' starting at 0, 2000 and 4000, with sizes 2000, 2000 and 500.
        If uow.SQLEngineType = eSQLEngineType.MSSQL AndAlso organizacie.Count > 2000 Then
            filteredData = New System.Collections.Generic.List(Of tSaldo)
            For i = 0 To organizacie.Count Step 2000
                Dim m_organizacie = organizacie.Skip(i).Take(2000).ToList
                filteredData.AddRange(queryData.Where(Function(d) m_organizacie.Contains(d.Organizacia.Oid)))
            Next
            ' From here on, the batched branch queries the materialized list in memory instead of
            ' the database.
            queryData = filteredData.AsQueryable
        Else
            queryData = queryData.Where(Function(s) organizacie.Contains(s.Organizacia.Oid))
        End If


        Dim preMnozstvo = DataSpolfunSelneRix.DajCriteriaZalohy(uow, ADE, "")
        ' The criteria object is turned into a LINQ expression and appended as an extra Where. On
        ' the batched branch, it is evaluated in memory.
        Dim newQuery = queryData.AppendWhere(New CriteriaToExpressionConverter, preMnozstvo).Cast(Of tSaldo)


        ' A new collection replaces the previous one, so earlier contents are discarded.
        Me.prehladDokladovCollection = New XPCollectionSunDisplay(uow, typKolekcie, False)
        Me.prehladDokladovCollection.AddRange(newQuery.ToList)

    End Sub


    Public Sub KolekciaTopDodavateliaAOdberatelia(ADE As AplikaciaDataSelnerix, typKolekcie As Type, hraniceDatumu As Tuple(Of DateTime, DateTime), zoznamAgiend As System.Collections.Generic.List(Of eSaldoAgenda))
        ' `zoznamAgiend` limits the query to the chosen agendas. The date bounds work as in
        ' `SpracujKolekciuPrehladZaloh`.
        Dim queryData = New XPQuery(Of tSaldo)(uow).Where(Function(s) zoznamAgiend.Contains(s.Agenda) AndAlso s.Datum.Date >= hraniceDatumu.Item1.Date AndAlso s.Datum.Date <= hraniceDatumu.Item2.Date)


        ' Grouping uses the organization's name, so different organizations with the same `Nazov`
        ' are summed into one row.
        Dim result = From s In queryData
                     Group By OrganizaciaNazov = s.Organizacia.Nazov Into SumPredpis = Sum(s.Predpis)
                     Select OrganizaciaNazov, SumPredpis

        Me.prehladDokladovCollection = New XPCollectionSunDisplay(uow, typKolekcie, False)

        For Each r In result
            ' One display row is created per group, holding the name and the summed `Predpis`.
            Me.prehladDokladovCollection.Add(New tTlacakSaldoTopDodavatelOdberatel(uow) With {.OrganizaciaNazov = r.OrganizaciaNazov, .SumPredpis = r.SumPredpis})
        Next

    End Sub

    ''' <summary>
    ''' Filters saldo items by the `TypDokladu` of their parent `Saldo`. A Nothing list applies no
    ''' filter and returns the query unchanged.
    ''' </summary>
    Private Function DajSaldoFiltrovanePodlaTypovDokl(baseQuerySaldo As IQueryable(Of tSaldoPol), zvoleneTypyDokladov As List(Of String)) As IQueryable(Of tSaldoPol)
        Dim zoznamTypovDokladov As System.Collections.Generic.List(Of String) = zvoleneTypyDokladov

        'ak bol vybraty filter pre typ dokladu, tak ho najprv uplatním
        If zoznamTypovDokladov IsNot Nothing Then
            If zoznamTypovDokladov.Contains(prazdny_typ_dokladu) Then
                baseQuerySaldo = baseQuerySaldo.Where(
                    Function(x) (x.Saldo.TypDokladu = "") OrElse (x.Saldo.TypDokladu Is Nothing) OrElse zoznamTypovDokladov.Contains(x.Saldo.TypDokladu))
            Else
                baseQuerySaldo = (baseQuerySaldo.Where(Function(x) zoznamTypovDokladov.Contains(x.Saldo.TypDokladu)))
            End If
        End If

        Return baseQuerySaldo
    End Function


    ''' <summary>
    ''' Same document-type filter as the `tSaldoPol` overload, applied directly to
    ''' `tSaldo.TypDokladu`.
    ''' </summary>
    Private Function DajSaldoFiltrovanePodlaTypovDokl(baseQuerySaldo As IQueryable(Of tSaldo), zvoleneTypyDokladov As List(Of String)) As IQueryable(Of tSaldo)
        Dim zoznamTypovDokladov As System.Collections.Generic.List(Of String) = zvoleneTypyDokladov

        'ak bol vybraty filter pre typ dokladu, tak ho najprv uplatním
        If zoznamTypovDokladov IsNot Nothing Then
            If zoznamTypovDokladov.Contains(prazdny_typ_dokladu) Then
                baseQuerySaldo = baseQuerySaldo.Where(
                    Function(x) (x.TypDokladu = "") OrElse (x.TypDokladu Is Nothing) OrElse zoznamTypovDokladov.Contains(x.TypDokladu))
            Else
                baseQuerySaldo = (baseQuerySaldo.Where(Function(x) zoznamTypovDokladov.Contains(x.TypDokladu)))
            End If
        End If

        Return baseQuerySaldo
    End Function


    ''' <summary>
    ''' Named integer range, with a lower bound `HranicaOd` and an upper bound `HranicaDo`.
    ''' </summary>
    Private Class Hranica

        Public HranicaOd As Integer
        Public HranicaDo As Integer
        Public Nazov As String

        Public Sub New()


        End Sub

    End Class


    Partial Private Class ReportTempData

        ''' <summary>
        ''' Row holder for intermediate report values, keyed by the saldo item's Oid.
        ''' </summary>
        Public Property SaldoPolOid As Guid
        Public Property OrganizationName As String
        Public Property SaldoDate As Date
        Public Property DueDate As Date
        Public Property VariableSymbol As String
        Public Property DocumentNumber As Long

    End Class

End Class
End Namespace
