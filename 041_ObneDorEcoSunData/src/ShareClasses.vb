' Wraps operation outcomes and builds in-memory tables. DataResult(Of T) holds either a payload or
' an error text, and Result.Create(Of T) turns one into a success flag with the same error text.
' DataTableHelper owns one DataTable: columns are added first with AddColumn, then rows are filled
' by position with AddRow and read or changed by row and column index. Dispose releases the table.
Imports System.Data
Public Class DataResult(Of T)
	Public ReadOnly Property Data() As T
	Public ReadOnly Property ErrorMessage As String

	''' <summary>
	''' Private, so instances come only from the shared factories; an error result stores Nothing as
	''' Data, which is the default value of T.
	''' </summary>
	Private Sub New(myData As T, Optional myErrorMessage As String = Nothing)
		Me._Data = myData
		Me._ErrorMessage = myErrorMessage
	End Sub

	Public ReadOnly Property HaveData() As Boolean
		Get
			Return Me.Data IsNot Nothing
		End Get
	End Property

	Public ReadOnly Property HaveError() As Boolean
		Get
			' Both Nothing and an empty string count as no error.
			Return Not String.IsNullOrEmpty(Me.ErrorMessage)
		End Get
	End Property

	Public Shared Function Create(data As T) As DataResult(Of T)
		Return New DataResult(Of T)(data)
	End Function

	Public Shared Function CreateWithErrorMessage(errorMessage As String) As DataResult(Of T)
		Return New DataResult(Of T)(Nothing, errorMessage)
	End Function

	Public Shared Function CreateWithErrorMessage(ex As Exception) As DataResult(Of T)
		' The whole exception text, including its stack trace, becomes the message.
		Return CreateWithErrorMessage(ex.ToString())
	End Function
End Class
Public Class Result
	Public ReadOnly Property Status As Boolean
	Public ReadOnly Property ErrorMessage As String

	Private Sub New(myStatus As Boolean, Optional myErrorMessage As String = Nothing)
		Me._Status = myStatus
		Me._ErrorMessage = myErrorMessage
	End Sub

	Public ReadOnly Property HaveError() As Boolean
		Get
			Return Not String.IsNullOrEmpty(Me.ErrorMessage)
		End Get
	End Property

	Public Shared Function Create(myStatus As Boolean) As Result
		Return New Result(myStatus, Nothing)
	End Function

	Public Shared Function CreateWithErrorMessage(errorMessage As String) As Result
		Return New Result(False, errorMessage)
	End Function

	''' <summary>
	''' A DataResult with an error becomes a failed Result that carries that message. Otherwise
	''' Status mirrors HaveData, so a result made by Create(Nothing) gives Status False with no
	''' ErrorMessage.
	''' </summary>
	Public Shared Function Create(Of T)(myResult As DataResult(Of T)) As Result
		If myResult.HaveError Then
			Return CreateWithErrorMessage(myResult.ErrorMessage)
		Else
			Return Create(myResult.HaveData)
		End If
	End Function


End Class

Public Class DataTableHelper
	Implements IDisposable

	Private _datatable As DataTable

	Public ReadOnly Property DataSource() As DataTable
		Get
			Return _datatable
		End Get
	End Property

	Public ReadOnly Property Columns() As DataColumnCollection
		Get
			Return _datatable.Columns
		End Get
	End Property

	Public Sub New()
		_datatable = New DataTable
	End Sub

	''' <summary>
	''' Value i goes into column i, so the order of values must match the order in which columns
	''' were added. Fewer values leave the remaining columns at their defaults; more values than
	''' columns fail.
	''' </summary>
	Public Sub AddRow(ParamArray aValues As Object())
		Dim lRow As DataRow = _datatable.NewRow()

		For i As Integer = 0 To aValues.Count - 1 Step 1
			lRow.Item(i) = aValues(i)
		Next

		_datatable.Rows.Add(lRow)
	End Sub

	''' <summary>
	''' Returns False only when the index is at or past the row count. Delete on a row still in the
	''' Added state, as AddRow leaves it, removes the row at once and shifts later indices down. A
	''' row whose changes were accepted is only marked deleted and keeps its slot.
	''' </summary>
	Public Function RemoveRow(lIndex As Integer) As Boolean
		If _datatable.Rows.Count > lIndex Then
			_datatable.Rows(lIndex).Delete()
			Return True
		Else
			Return False
		End If
	End Function
	''' <summary>
	''' An out-of-range row index is silently ignored here, and GetRowValue returns Nothing for it;
	''' the column index is not checked.
	''' </summary>
	Public Sub SetRowValue(lRowIndex As Integer, lColumnIndex As Integer, aValue As Object)
		If _datatable.Rows.Count > lRowIndex Then
			_datatable.Rows(lRowIndex).Item(lColumnIndex) = aValue
		End If
	End Sub
	Public Function GetRowValue(lRowIndex As Integer, lColumnIndex As Integer) As Object
		If _datatable.Rows.Count > lRowIndex Then
			Return _datatable.Rows(lRowIndex).Item(lColumnIndex)
		Else
			Return Nothing
		End If
	End Function

	Public Sub RemoveAllRows()
		_datatable.Rows.Clear()
	End Sub

	''' <summary>
	''' The column type is the enum value's description text resolved through Type.GetType, which
	''' yields Nothing if that text names no loadable type.
	''' </summary>
	Public Sub AddColumn(aColumnName As String, aColumnType As eDataType)
		_datatable.Columns.Add(CreateColumn(aColumnName, Type.GetType(Fw.Data.EnumHelper.GetDescription(aColumnType, False))))
	End Sub

	Private Function CreateColumn(aColumnName As String, aColumnType As Type) As DataColumn
		Dim lDC As DataColumn = New DataColumn()

		lDC.DataType = aColumnType
		lDC.ColumnName = aColumnName


		Return lDC
	End Function


#Region "IDisposable Support"
	Private disposedValue As Boolean ' To detect redundant calls

	''' <summary>
	''' The flag is set even when disposing is False, so any later call does nothing.
	''' </summary>
	Protected Overridable Sub Dispose(disposing As Boolean)
		If Not Me.disposedValue Then
			If disposing Then
				_datatable?.Dispose()
			End If
		End If
		Me.disposedValue = True
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
	End Sub

#End Region

End Class
