Imports System.Runtime.CompilerServices
Imports System.Linq.Expressions

Public Module ExtensionsQuery

    ''' <summary>
    ''' Nastaví checker na hodnoty v liste hodnôt.
    ''' Ak treba nastaviť NOT IN tak checker treba nastaviť na FALSE
    ''' </summary>
    '''<typeparam name="TSource">object na ktorý sa aplikuje Where</typeparam>
    '''<typeparam name="TSequence">datový typ údaju podľa ktorého sa where vykonáva</typeparam>
    ''' <param name="source">Zdrojový objekt</param>
    ''' <param name="dataMember">Lambda na položku podľa ktorej sa vykonáva Where</param>
    ''' <param name="dataCollection">Zoznam hodnôt</param>
    <Extension()>
    Public Function WhereMemberInSequence(Of TSource, TSequence)(
        ByVal source As IQueryable(Of TSource),
        ByVal dataMember As Expression(Of Func(Of TSource, TSequence)),
        ByVal dataCollection As IEnumerable(Of TSequence)) As List(Of TSource)

        Dim _items = dataCollection
        Dim chunkSize As Integer = 2000 'default
        Dim _result As New List(Of TSource)
        ' Each chunk of up to 2000 values runs as its own query and the rows are appended. A
        ' row whose value appears in two chunks is returned twice.
        For i = 0 To _items.Count Step chunkSize
            Dim subCollection = _items.Skip(i).Take(chunkSize)
            ' Builds the predicate x => Enumerable.Contains(chunk, member(x)) from the member
            ' lambda's own parameter.
            Dim _query = Expression.Lambda(Of Func(Of TSource, Boolean))(
                Expression.Call(GetType(Enumerable), "Contains", {GetType(TSequence)}, Expression.Constant(subCollection),
                dataMember.Body), dataMember.Parameters)
            _result.AddRange(source.Where(_query))
        Next

        Return _result

    End Function

    ''' <summary>
    ''' Obejkty, ktorých hodnota dataMember sa vyskytuje v dataCollection
    ''' =ANO IN daTA will return whether each entry in data is EQUAL TO one or more of the values in [1,2,3].
    ''' The SQL equivalent is: SELECT * FROM data WHERE content IN (1,2,3);
    '''
    ''' Ako zamedzenie problému ORA-01795: maximum number of expressions in a list is 1000
    ''' </summary>
    '''<typeparam name="TSource">object na ktorý sa aplikuje Where</typeparam>
    '''<typeparam name="TSequence">datový typ údaju podľa ktorého sa where vykonáva</typeparam>
    ''' <param name="source">Zdrojový objekt</param>
    ''' <param name="dataMember">Lambda na položku podľa ktorej sa vykonáva Where</param>
    ''' <param name="dataCollection">Zoznam hodnôt</param>
    <Extension()>
    Public Function WhereMemberInSequence2(Of TSource, TSequence)(
        ByVal source As IQueryable(Of TSource),
        ByVal dataMember As Expression(Of Func(Of TSource, TSequence)),
        ByVal dataCollection As IEnumerable(Of TSequence)) As List(Of TSource)

        Dim chunkSize As Integer = 2000 'default
        Dim _result As New List(Of TSource)
        ' Materialised once so the source collection is enumerated a single time. Empty input
        ' runs no query and returns an empty list.
        Dim dataCollectionList = dataCollection.ToList

        ' Example: 4500 values give chunks at 0, 2000 and 4000 with sizes 2000, 2000 and 500,
        ' so three queries.
        For i = 0 To dataCollectionList.Count - 1 Step chunkSize
            ' ToList fixes the chunk's values in the constant instead of embedding a deferred
            ' Skip/Take over the whole list.
            Dim subCollection = dataCollectionList.Skip(i).Take(chunkSize).ToList
            Dim _c = Expression.Constant(subCollection)
            Dim _containsExpr = Expression.Call(GetType(Enumerable), "Contains", {GetType(TSequence)}, _c, dataMember.Body)
            Dim _query = Expression.Lambda(Of Func(Of TSource, Boolean))(_containsExpr, dataMember.Parameters)
            _result.AddRange(source.Where(_query))
        Next

        Return _result

    End Function

End Module
