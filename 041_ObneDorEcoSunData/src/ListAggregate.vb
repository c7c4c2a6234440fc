' Custom criteria aggregate ListAGG that joins the distinct values of a group into one string.
' Register must run first: it registers the shared instance and stores the application data that
' Format needs to read the SQL Server version. In memory, CreateEvaluationContext, Process and
' GetResult collect values into a set and join them. For a database, Format emits STRING_AGG,
' GROUP_CONCAT or Max depending on the provider. For LINQ, Convert builds a distinct count
' instead. The delimiter is an instance field, so every use of the single instance shares it.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class ListAggregate

    Implements ICustomAggregate, ICustomAggregateQueryable, ICustomAggregateFormattable, ICustomAggregateConvertibleToExpression
    ''' <summary>
    ''' Refreshed on every SQL Server Format call rather than cached between calls.
    ''' </summary>
    Private Shared CisloVerzie As Integer
    Private Shared lAplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Single instance used by both Register and Unregister, so both act on the same registration.
    ''' </summary>
    Private Shared instance As ListAggregate = New ListAggregate()

    Public Sub New()
    End Sub

    Public Shared Sub Register(ByVal oAplikaciaData As AplikaciaDataEcosun)
        DevExpress.Data.Filtering.CriteriaOperator.RegisterCustomAggregate(instance)
        lAplikaciaData = oAplikaciaData
    End Sub

    Public Shared Sub Unregister()
        DevExpress.Data.Filtering.CriteriaOperator.UnregisterCustomAggregate(instance)
    End Sub

    Public ReadOnly Property Name As String Implements ICustomAggregateFormattable.Name
        Get
            Return "ListAGG"
        End Get
    End Property

    Public Function ResultType(ParamArray ByVal operands() As Type) As Type Implements ICustomAggregate.ResultType
        Return GetType(String)
    End Function

    Public Function CreateEvaluationContext() As Object Implements ICustomAggregate.CreateEvaluationContext
        ' A HashSet drops repeated values, so each value appears once in the joined result.
        Return New HashSet(Of Object)()
    End Function

    Public Function GetResult(ByVal context As Object) As Object Implements ICustomAggregate.GetResult
        Dim col As HashSet(Of Object) = CType(context, HashSet(Of Object))
        ' With values A and B and a delimiter of ';', the result is 'A; B'. An empty group gives
        ' an empty string. Values come in the set's enumeration order, with no sorting here.
        Return String.Join(Delimiter & " ", col)
    End Function

    Public Function Process(ByVal context As Object, ByVal operands() As Object) As Boolean Implements ICustomAggregate.Process
        Dim col As HashSet(Of Object) = CType(context, HashSet(Of Object))
        col.Add(operands(0))
        ' The optional second operand sets the delimiter. It is stored on the shared instance, so
        ' the value set last is the one the next GetResult uses.
        Delimiter = If((operands.Count > 1), operands(1).ToString(), ", ")
        Return False
    End Function

    Dim Delimiter As String = ", "

    Public Function GetMethodInfo() As MethodInfo Implements ICustomAggregateQueryable.GetMethodInfo
        Return GetType(ListAggregate).GetMethod(Name)
    End Function

    Public Function Format(ByVal providerType As Type, ParamArray ByVal operands() As String) As String Implements ICustomAggregateFormattable.Format
        ' Operands here are already SQL fragments, so the delimiter is inserted into the statement
        ' exactly as given.
        Delimiter = If((operands.Count > 1), operands(1).ToString(), ", ")

        ' SQL Server gets STRING_AGG only from version 14 on. Older versions fall through to Max,
        ' which yields a single value rather than a list.
        If (GetType(DB.MSSqlConnectionProvider).IsAssignableFrom(providerType)) Then
            CisloVerzie = DataSpolfunEcoSun.VratCisloVerzieSQL(lAplikaciaData)
            If (CisloVerzie >= 14) Then
                Return String.Format("STRING_AGG({0},{1})", operands(0), Delimiter)
            End If
        Else
            If (GetType(DB.MySqlConnectionProvider).IsAssignableFrom(providerType)) Then
                ' The MySQL form removes duplicates and sorts the values inside the database.
                Return String.Format("GROUP_CONCAT(DISTINCT {0} ORDER BY {0} ASC SEPARATOR {1})", operands(0), Delimiter)
            End If
        End If

        ' Fallback for other providers returns only the largest value in the group, not a joined
        ' list.
        Return String.Format("Max({0})", operands(0))
    End Function

    ''' <summary>
    ''' In LINQ the aggregate becomes a count of distinct values, not a joined string.
    ''' </summary>
    Public Function Convert(ByVal converter As DevExpress.Data.Linq.ICriteriaToExpressionConverter, ByVal collectionProperty As Expressions.Expression, ByVal elementParameter As Expressions.ParameterExpression, ByVal ParamArray operands() As Expressions.Expression) As Expressions.Expression Implements ICustomAggregateConvertibleToExpression.Convert
        ' Parallel queries need ParallelEnumerable's methods; everything else uses Enumerable.
        Dim linqType As Type = If(GetType(ParallelQuery).IsAssignableFrom(collectionProperty.Type), GetType(ParallelEnumerable), GetType(Enumerable))
        Dim arg As Expressions.LambdaExpression = Expressions.Expression.Lambda(operands(0), elementParameter)

        ' linqEnumerable.Select(arg) 
        Dim selectCall As Expressions.MethodCallExpression = Expressions.Expression.Call(linqType, "Select", New Type() {elementParameter.Type, operands(0).Type}, New Expressions.Expression() {collectionProperty, arg})

        ' linqEnumerable.Distinct() 
        Dim distinctCall As Expressions.MethodCallExpression = Expressions.Expression.Call(linqType, "Distinct", New Type() {operands(0).Type}, New Expressions.Expression() {selectCall})

        ' linqEnumerable.Count() 
        Return Expressions.Expression.Call(linqType, "Count", New Type() {operands(0).Type}, New Expressions.Expression() {distinctCall})
    End Function


    ''' <summary>
    ''' GetMethodInfo finds this method by the name ListAGG. It only throws if called directly.
    ''' </summary>
    Public Shared Function ListAGG(Of T)(ByVal collection As IEnumerable(Of String), ByVal arg As Expressions.Expression(Of Func(Of String, String))) As String
        Throw New InvalidOperationException("This method should not be called explicitly.")
    End Function

End Class
