' Owns the TaskGridRow objects made from a list of TaskInfoItem, keeps their backgrounds
' alternating, and reacts to image clicks. A click deactivates another running row if one exists,
' then toggles the clicked row. Row heights are written into the parent Grid by list index, so
' grid RowDefinitions must line up with the list order. Afterwards the grid height is recomputed
' and RowStateChanged is raised.
Imports System.Collections
Imports System.Windows
Imports System.Windows.Controls

Friend Class TaskGridRows
    Implements IEnumerable

    Private _taskGridRowList As List(Of TaskGridRow)
    Private _taskInfoItemList As List(Of TaskInfoItem)
    Private _parentGrid As Grid
    ''' <summary>
    ''' The stripe flag for the next row added; it flips after each add.
    ''' </summary>
    Private _evenRow As Boolean
    ''' <summary>
    ''' The row last activated by a click. SetTaskTime ticks only this row, and Dispose clears it.
    ''' </summary>
    Private _currentActiveRow As TaskGridRow

    Public Event RowStateChanged(lRowActivated As Boolean)

    Public Sub New(lTaskInfoItemList As List(Of TaskInfoItem), lParentGrid As Grid)
        _taskGridRowList = New List(Of TaskGridRow)
        _taskInfoItemList = lTaskInfoItemList
        _parentGrid = lParentGrid

        MakeRowsByItemInfo()
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetTaskGridRowsEnumerator()
    End Function

    Public Function GetTaskGridRowsEnumerator() As TaskGridRowsEnum
        Return New TaskGridRowsEnum(_taskGridRowList)
    End Function

    Public Sub Dispose()
        _currentActiveRow = Nothing
    End Sub
    ''' <summary>
    ''' Remove-then-add keeps a single subscription even if the same row is added twice. The row is
    ''' added only to the row list, not to the item list or the grid.
    ''' </summary>
    Public Sub AddGridRow(lGridRow As TaskGridRow)
        RemoveHandler lGridRow.OnImageClick, AddressOf AGridRow_OnImageClick
        AddHandler lGridRow.OnImageClick, AddressOf AGridRow_OnImageClick

        lGridRow.ChangeRowBackground(_evenRow)
        _taskGridRowList.Add(lGridRow)

        _evenRow = Not _evenRow
    End Sub

    ''' <summary>
    ''' Removes both the item and the row, then restripes every remaining row from the start. The
    ''' grid's RowDefinitions are left as they are.
    ''' </summary>
    Public Sub RemoveGridRow(lGridRow As TaskGridRow)
        _taskInfoItemList.Remove(lGridRow.TaskInfo)
        _taskGridRowList.Remove(lGridRow)
        ChangeGridRowsBackground()
    End Sub

    ''' <summary>
    ''' Returns Nothing only for an empty list; otherwise lIndex must be within range.
    ''' </summary>
    Public Function GetGridRow(lIndex As Integer) As TaskGridRow
        If Not _taskGridRowList Is Nothing AndAlso _taskGridRowList.Count > 0 Then
            Return _taskGridRowList(lIndex)
        Else
            Return Nothing
        End If
    End Function

    Private Sub AGridRow_OnImageClick(sender As TaskGridRow)
        ' Find returns the first running row other than the sender, matched by TaskOid. Example: A
        ' runs and B is clicked, so A drops to 30, B grows to 40, and the grid becomes 30 + 40 for
        ' two rows.
        Dim rActiveRow As TaskGridRow = _taskGridRowList.Find(Function(x) x.TaskInfo.TaskIsRunning AndAlso x.TaskInfo.TaskOid <> sender.TaskInfo.TaskOid)
        If Not rActiveRow Is Nothing Then
            rActiveRow.SetRowAsInactive()
            _parentGrid.RowDefinitions.Item(_taskGridRowList.IndexOf(rActiveRow)).Height = New GridLength(30)
        End If

        ' Clicking the running row itself stops it; clicking an idle row starts it and makes it
        ' the current active row.
        If sender.TaskInfo.TaskIsRunning Then
            sender.SetRowAsInactive()
            _parentGrid.RowDefinitions.Item(_taskGridRowList.IndexOf(sender)).Height = New GridLength(30)
        Else
            _currentActiveRow = sender
            sender.SetRowAsActive()
            _parentGrid.RowDefinitions.Item(_taskGridRowList.IndexOf(sender)).Height = New GridLength(40)
        End If

        SetGridHeight()

        ' Raised with True when the clicked row is now running, False when it was stopped.
        RaiseEvent RowStateChanged(sender.TaskInfo.TaskIsRunning)
    End Sub

    Public Sub SetTaskTime()
        If Not _currentActiveRow Is Nothing AndAlso _currentActiveRow.TaskInfo.TaskIsRunning Then
            _currentActiveRow.SetTime()
        End If
    End Sub

    ''' <summary>
    ''' One row per item, in list order, with stripes starting from False.
    ''' </summary>
    Private Sub MakeRowsByItemInfo()
        For Each taskInfoItem As TaskInfoItem In _taskInfoItemList
            Dim rGridRow = New TaskGridRow(taskInfoItem)
            AddGridRow(rGridRow)
        Next
    End Sub

    Private Sub ChangeGridRowsBackground()
        ' 0 converts to False, so the stripes restart the same way the constructor started them.
        _evenRow = 0

        For rCounter = 0 To _taskGridRowList.Count - 1
            _taskGridRowList(rCounter).ChangeRowBackground(_evenRow)
            _evenRow = Not _evenRow
        Next
    End Sub

    ''' <summary>
    ''' Sums the Value of every RowDefinition height; three rows of 30, 40 and 30 give 100. The sum
    ''' ignores whether a height is Star or Auto.
    ''' </summary>
    Private Sub SetGridHeight()
        Dim rGridHeight As Double = 0

        For rCounter = 0 To _parentGrid.RowDefinitions.Count - 1
            rGridHeight += _parentGrid.RowDefinitions.Item(rCounter).Height.Value
        Next

        _parentGrid.Height = rGridHeight
    End Sub
End Class
