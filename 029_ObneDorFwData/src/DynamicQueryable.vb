Imports System.Runtime.CompilerServices

Namespace Global.ObneDor.Fw.Base.System.Linq.Dynamic

    ''' <summary>
    ''' Dynamic LINQ on an untyped query (selector, grouping and ordering written as text), in the form
    ''' QueryHelper calls it; handed on to System.Linq.Dynamic.Core.
    ''' </summary>
    Public Module DynamicQueryable

        <Extension>
        Public Function [Select](source As IQueryable, selector As String, ParamArray values() As Object) As IQueryable
            Return Global.System.Linq.Dynamic.Core.DynamicQueryableExtensions.Select(source, selector, If(values, New Object() {}))
        End Function

        <Extension>
        Public Function GroupBy(source As IQueryable, keySelector As String, elementSelector As String, ParamArray values() As Object) As IQueryable
            Return Global.System.Linq.Dynamic.Core.DynamicQueryableExtensions.GroupBy(source, keySelector, elementSelector, If(values, New Object() {}))
        End Function

        <Extension>
        Public Function OrderBy(source As IQueryable, ordering As String, ParamArray values() As Object) As IQueryable
            Return Global.System.Linq.Dynamic.Core.DynamicQueryableExtensions.OrderBy(source, ordering, If(values, New Object() {}))
        End Function

    End Module

End Namespace
