Imports System.Runtime.CompilerServices

Namespace Global.ObneDor.Fw.Base.System.Linq.Dynamic

    ' Written from its callers (041 tPamUctovnaDavka.vb: lMzdyVypocetZoznam.AsQueryable().Aggregate("Sum", column)):
    ' an aggregate function of a column named as text, handed on to System.Linq.Dynamic.Core as the others.
    Partial Public Module DynamicQueryable

        <Extension>
        Public Function Aggregate(source As IQueryable, [function] As String, member As String) As Object
            Return Global.System.Linq.Dynamic.Core.DynamicQueryableExtensions.Aggregate(source, [function], member)
        End Function

    End Module

End Namespace
