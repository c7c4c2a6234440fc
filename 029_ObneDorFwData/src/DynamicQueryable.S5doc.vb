Imports System.Runtime.CompilerServices

Namespace Global.ObneDor.Fw.Base.System.Linq.Dynamic

    ''' <summary>
    ''' Written from its callers (041 UctZavNapocet, UctZavNapocetOld: Aggregate("Sum", column name) over a query of
    ''' the general ledger): an aggregate function over one member of an untyped query, handed on to
    ''' System.Linq.Dynamic.Core like the rest of DynamicQueryable.
    ''' </summary>
    Public Module DynamicQueryableAggregate

        <Extension>
        Public Function Aggregate(source As IQueryable, [function] As String, member As String) As Object
            Return Global.System.Linq.Dynamic.Core.DynamicQueryableExtensions.Aggregate(source, [function], member)
        End Function

        <Extension>
        Public Function Aggregate(Of T)(source As IQueryable(Of T), [function] As String, member As String) As Object
            Return Global.System.Linq.Dynamic.Core.DynamicQueryableExtensions.Aggregate(source, [function], member)
        End Function

        <Extension>
        Public Function Aggregate(Of T)(source As IEnumerable(Of T), [function] As String, member As String) As Object
            Return Global.System.Linq.Dynamic.Core.DynamicQueryableExtensions.Aggregate(Global.System.Linq.Queryable.AsQueryable(source), [function], member)
        End Function

    End Module

End Namespace
