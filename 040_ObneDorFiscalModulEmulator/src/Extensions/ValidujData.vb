' Pairs a value with a predicate so checks on different types can be held behind IValidujData.
' Validuj runs the predicate on the stored value each time it is called.
Option Infer On

Namespace Extensions
Public Class ValidujData(Of T)

    Implements IValidujData

    Private validacnaFunkcia As Func(Of T, Boolean)

    Public Sub New(aValidacnaFunkcia As Func(Of T, Boolean), aHodnota As T)
        validacnaFunkcia = aValidacnaFunkcia
        _Hodnota = aHodnota
    End Sub

    Public ReadOnly Property Hodnota As T

    Public Function Validuj() As Boolean Implements IValidujData.Validuj

        Return validacnaFunkcia(Hodnota)
    End Function

    ''' <summary>
    ''' Returns the interface type, so results for different T can share one collection.
    ''' </summary>
    Public Shared Function Vytvor(aValidacnaFunkcia As Func(Of T, Boolean), aHodnota As T) As IValidujData

        Return New ValidujData(Of T)(aValidacnaFunkcia, aHodnota)
    End Function
End Class
End Namespace
