' Rewrites expression trees by applying a callback to every node of type T, with module-level
' entry points for plain expressions, typed lambdas and IQueryable sources. Each entry point
' creates a fresh ExpressionVisitor(Of T) holding the callback. Its Visit override swaps matching
' nodes before the base visitor walks into their children.
Imports System.Linq
Imports System.Linq.Expressions

Public Module ExpressionExtensions

    Public Function Visit(Of T As System.Linq.Expressions.Expression)(exp As Expression, visitor As Func(Of T, Expression)) As Expression
        Return ExpressionVisitor(Of T).Visit(exp, visitor)
    End Function

    Public Function Visit(Of T As System.Linq.Expressions.Expression, TExp As System.Linq.Expressions.Expression)(exp As TExp, visitor As Func(Of T, Expression)) As TExp
        ' The cast throws if the callback replaced the root with a node that is not a TExp.
        Return DirectCast(ExpressionVisitor(Of T).Visit(exp, visitor), TExp)
    End Function

    Public Function Visit(Of T As System.Linq.Expressions.Expression, TDelegate)(exp As Expression(Of TDelegate), visitor As Func(Of T, Expression)) As Expression(Of TDelegate)
        Return ExpressionVisitor(Of T).Visit(Of TDelegate)(exp, visitor)
    End Function

    Public Function Visit(Of T As System.Linq.Expressions.Expression, TSource)(source As IQueryable(Of TSource), visitor As Func(Of T, Expression)) As IQueryable(Of TSource)
        ' The rewritten tree becomes a new query from the same provider; the source query object
        ' is not changed.
        Return source.Provider.CreateQuery(Of TSource)(ExpressionVisitor(Of T).Visit(source.Expression, visitor))
    End Function
End Module

Public Class ExpressionVisitor(Of T As System.Linq.Expressions.Expression)
    Inherits ExpressionVisitor
    Private visitor As Func(Of T, Expression)

    Public Sub New(visitor As Func(Of T, Expression))
        Me.visitor = visitor
    End Sub

    Public Overloads Shared Function Visit(exp As Expression, visitor As Func(Of T, Expression)) As Expression
        Return New ExpressionVisitor(Of T)(visitor).Visit(exp)
    End Function

    Public Overloads Shared Function Visit(Of TDelegate)(exp As Expression(Of TDelegate), visitor As Func(Of T, Expression)) As Expression(Of TDelegate)
        Return DirectCast(New ExpressionVisitor(Of T)(visitor).Visit(DirectCast(exp, Expression)), Expression(Of TDelegate))
    End Function

    ''' <summary>
    ''' The callback's result, not the original node, is what the base visitor then walks, so
    ''' children of a replacement are visited as well. A null result comes back as null.
    ''' </summary>
    Public Overrides Function Visit(exp As Expression) As Expression
        If TypeOf exp Is T AndAlso visitor IsNot Nothing Then
            exp = visitor(DirectCast(exp, T))
        End If

        Return MyBase.Visit(exp)
    End Function
End Class
