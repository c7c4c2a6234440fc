Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers

''' <summary>
''' Odstranuje zo stromu stromu CriteriaOperator1 pozadovane property
''' Článok na: https://www.devexpress.com/Support/Center/Question/Details/T685783/how-to-change-a-criterialoperator-tree-on-the-fly-with-modifying-it-by-changing-the-operator 
''' Vo funkcii Visit je možné doplniť logiku ktorá prave tieto crteriá modifikuje.
''' </summary>
Public Class CriteriaPatcherSkipProperties
    Inherits ClientCriteriaLazyPatcherBase.AggregatesCommonProcessingBase

    'Zoznam propertyes ktore sa budu z criteria stromu odstranovat. Ak chcete odstranit viacero criterii, oddelte ich ciarkou "This,That"
    Private ReadOnly _propertiesToRemove As IList(Of String)

    'Konctruktor do ktoreho sa predava zoznam properties na odstranenie
    Private Sub New(propertiesToRemove As String)
        ' Names are not trimmed after the split, so "A, B" yields " B", which never matches.
        ' List.Contains compares names case-sensitively.
        _propertiesToRemove = New List(Of String)(propertiesToRemove.Split(","c))
    End Sub

    ''' <summary>
    ''' Funkcia na rozparsovanie stromu criteria. Vrati nove criteria bez poziadovanych parametrov.
    ''' </summary>
    ''' <param name="source"></param>
    ''' <returns></returns>
    Public Overloads Shared Function Patch(source As CriteriaOperator, propertiesToRemove As String) As CriteriaOperator
        Dim patcher = New CriteriaPatcherSkipProperties(propertiesToRemove)
        Return patcher.Process(source)
    End Function

    ''' <summary>
    ''' Kontrola ci criteriaoperator nie je prazdny
    ''' </summary>
    ''' <param name="theOperator"></param>
    ''' <returns></returns>
    Private Shared Function IsNothing(theOperator As CriteriaOperator) As Boolean
        Return ReferenceEquals(theOperator, Nothing)
    End Function


    ''' <summary>
    ''' Vrati kolekciu bez prazdnych operandov
    ''' </summary>
    ''' <param name="source"></param>
    ''' <returns></returns>
    Private Shared Function RemoveEmptyOperands(source As CriteriaOperatorCollection) As CriteriaOperatorCollection
        Dim res = New CriteriaOperatorCollection()

        For Each cop In source
            If Not IsNothing(cop) Then res.Add(cop)
        Next

        Return res
    End Function


    ''' <summary>
    ''' Metoda v ktorej sa zisti ci sa jedna o cielovu propertiu a ak ano, odstrani ju
    ''' </summary>
    Public Overrides Function Visit(theOperand As OperandProperty) As CriteriaOperator
        ' Returning Nothing removes the property. The overrides below treat a missing operand
        ' as grounds to drop their own node, so the removal travels upward.
        If _propertiesToRemove.Contains(theOperand.PropertyName) Then
            Return Nothing
        End If
        Return theOperand
    End Function

    Public Overrides Function Visit(theOperand As AggregateOperand) As CriteriaOperator
        ' The aggregate is dropped if its collection property is removed. Any change made by
        ' the base visit also drops the whole aggregate instead of keeping a partial one.
        Dim patchedCollection As CriteriaOperator = Visit(theOperand.CollectionProperty)
        If IsNothing(patchedCollection) Then Return Nothing
        Dim patched As CriteriaOperator = MyBase.Visit(theOperand)
        Return If(ReferenceEquals(theOperand, patched), theOperand, Nothing)
    End Function


    Public Overrides Function Visit(theOperator As BetweenOperator) As CriteriaOperator
        theOperator = CType(MyBase.Visit(theOperator), BetweenOperator)
        ' Between is dropped if any one of its three expressions was removed.
        If IsNothing(theOperator.BeginExpression) OrElse IsNothing(theOperator.EndExpression) _
            OrElse IsNothing(theOperator.TestExpression) Then
            Return Nothing
        End If
        Return theOperator
    End Function


    Public Overrides Function Visit(theOperator As BinaryOperator) As CriteriaOperator
        theOperator = CType(MyBase.Visit(theOperator), BinaryOperator)
        If IsNothing(theOperator.LeftOperand) OrElse IsNothing(theOperator.RightOperand) Then
            Return Nothing
        End If
        Return theOperator
    End Function

    Public Overrides Function Visit(theOperator As FunctionOperator) As CriteriaOperator
        Dim patchedOperator As FunctionOperator = CType(MyBase.Visit(theOperator), FunctionOperator)
        ' Any changed argument drops the whole function call.
        If Not ReferenceEquals(theOperator, patchedOperator) Then
            Return Nothing
        End If
        Return patchedOperator
    End Function


    Public Overrides Function Visit(theOperator As InOperator) As CriteriaOperator
        Dim patchedOperator As InOperator = CType(MyBase.Visit(theOperator), InOperator)
        If IsNothing(patchedOperator.LeftOperand) Then Return Nothing

        ' If no operand changed, the original node is returned untouched.
        If ReferenceEquals(theOperator.Operands, patchedOperator.Operands) Then
            Return theOperator
        End If

        Dim operands As CriteriaOperatorCollection = RemoveEmptyOperands(patchedOperator.Operands)
        ' If every listed value was removed, the whole In is dropped.
        If operands.Count = 0 Then
            Return Nothing
        End If
        If operands.Count = 1 Then
            ' When one value is left, In is reduced to equality. For example, "X In (A, B)"
            ' with B removed becomes "X = A".
            Return New BinaryOperator(theOperator.LeftOperand, operands(0), BinaryOperatorType.Equal)
        End If

        Return New InOperator(theOperator.LeftOperand, operands)
    End Function

    Public Overrides Function Visit(theOperator As UnaryOperator) As CriteriaOperator
        theOperator = CType(MyBase.Visit(theOperator), UnaryOperator)
        If IsNothing(theOperator.Operand) Then
            Return Nothing
        End If
        Return theOperator
    End Function
End Class
