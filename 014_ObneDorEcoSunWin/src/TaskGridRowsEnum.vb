' A forward-only enumerator over the TaskGridRows list, which it holds by reference. Position
' starts before the first item at -1. MoveNext advances and reports whether the new position is
' inside the list, and Reset returns to -1. Changes made to the list during enumeration are seen
' directly.
Imports System.Collections

Friend Class TaskGridRowsEnum
    Implements IEnumerator

    ''' <summary>
    ''' This is the same List instance the owner keeps, not a copy.
    ''' </summary>
    Public _taskGridRowList As List(Of TaskGridRow)

    Private _position As Integer = -1

    Public ReadOnly Property CurrentRow As TaskGridRow
        Get
            Try
                Return _taskGridRowList(_position)
            Catch ex As IndexOutOfRangeException
                Throw New InvalidOperationException()
            End Try
        End Get
    End Property

    Public ReadOnly Property Current As Object Implements IEnumerator.Current
        Get
            Return CurrentRow
        End Get
    End Property

    Public Sub New(lTaskGridRowList As List(Of TaskGridRow))
        _taskGridRowList = lTaskGridRowList
    End Sub

    Public Sub Reset() Implements IEnumerator.Reset
        _position = -1
    End Sub

    Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
        _position += 1
        Return _position < _taskGridRowList.Count
    End Function
End Class
