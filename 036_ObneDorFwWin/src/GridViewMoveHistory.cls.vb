''' <summary>
''' Keeps a back-navigation history of row Guids. AddRow pushes the current row unless it repeats
''' the top entry or NoAddRow is set. GetPreviousRow drops the top entry and returns the one beneath
''' it, setting IsGoingBack so that the AddRow following a back step does not push that row again.
''' The list holds at most 25 entries, oldest first.
''' </summary>
Public Class GridViewMoveHistory
    Implements IDisposable

    Public MoveStack As New List(Of Guid)
    Public IsGoingBack As Boolean
    Dim StackLimit As Integer = 25
    Public NoAddRow As Boolean = False


    Public Function GetPreviousRow() As Guid
        Select Case MoveStack.Count
            Case 0
                ' Nothing for a Guid is Guid.Empty, so an empty history returns an empty Guid.
                Return Nothing
            Case 1
                ' The single remaining entry is kept, so going back never empties the history.
                Return MoveStack(0)
            Case Else
                MoveStack.RemoveAt(MoveStack.Count - 1)
                Dim ID = MoveStack(MoveStack.Count - 1)
                IsGoingBack = True
                Return ID
        End Select
    End Function
    Public Function GetLastRow() As Guid
        Select Case MoveStack.Count
            Case 0
                Return Nothing
            Case 1
                Return MoveStack(0)
            Case Else
                Return MoveStack(MoveStack.Count - 1)
        End Select
    End Function
    ''' <summary>
    ''' Zadam Row (at Header/Detail) podla Guid
    ''' </summary>
    Public Sub AddRow(RowGuid As Guid)
        If NoAddRow Then Exit Sub
        If Not IsGoingBack Then
            If MoveStack.Count = 0 Then
                MoveStack.Add(RowGuid)
            Else
                If MoveStack(MoveStack.Count - 1) <> RowGuid Then
                    MoveStack.Add(RowGuid)
                    ' Adding a 26th entry removes index 0, the oldest.
                    If MoveStack.Count > StackLimit Then MoveStack.RemoveAt(0)
                End If
            End If
        End If
        ' When NoAddRow is set the method exits above, so a pending IsGoingBack stays set.
        IsGoingBack = False
    End Sub


#Region " IDisposable Support "
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                MoveStack.Clear()
                ' The instance must not be used after Dispose, since MoveStack is then Nothing.
                MoveStack = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

#End Region


    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
