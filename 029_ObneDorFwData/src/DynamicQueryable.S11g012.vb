Imports System.Runtime.CompilerServices

Namespace Global.ObneDor.Fw.Base.System.Linq.Dynamic

    ''' <summary>
    ''' Written from its caller (012 uPanelGridDennik: a query of journal lines narrowed by a where clause written as
    ''' text, CriteriaToWhereClauseHelper.GetDynamicLinqWhere): handed on to System.Linq.Dynamic.Core like the rest of
    ''' DynamicQueryable (the stand-in's XPQuery is a list, taken as an in-memory query).
    ''' </summary>
    Public Module DynamicQueryableWhere

        <Extension>
        Public Function Where(Of T)(source As IEnumerable(Of T), predicate As String, ParamArray values() As Object) As IQueryable(Of T)
            Return Global.System.Linq.Dynamic.Core.DynamicQueryableExtensions.Where(Global.System.Linq.Queryable.AsQueryable(source), predicate, If(values, New Object() {}))
        End Function

    End Module

End Namespace
