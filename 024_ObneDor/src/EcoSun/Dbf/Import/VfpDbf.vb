' Holds the DataRow that every derived import class reads, along with the typed getters they call.
' Each getter goes through GetRowPole, which returns Nothing for an absent column instead of
' failing.
Namespace EcoSun.Dbf.Import

Public Class VfpDbf
    ''' <summary>
    ''' Must be assigned before any read, because GetRowPole dereferences it. Only GetRowDate
    ''' survives an unset row, by catching the exception.
    ''' </summary>
    Public row As DataRow

    Public Function GetRowPole(DbfPole As String) As Object
        If row.Table.Columns(DbfPole) Is Nothing Then Return Nothing
        Return row(DbfPole)
    End Function

    Public Overridable ReadOnly Property del_zaznam() As Boolean
        Get
            Return GetRowBoolean("del_zaznam")
        End Get
    End Property

    Friend Function GetRowString(DbfPole As String) As String
        Return CType(GetRowPole(DbfPole), String)?.TrimEnd
    End Function
    Friend Function GetRowDecimal(DbfPole As String) As Decimal
        Return CDec(GetRowPole(DbfPole))
    End Function
    Friend Function GetRowLong(DbfPole As String) As Long
        Return CLng(GetRowPole(DbfPole))
    End Function
    Friend Function GetRowInteger(DbfPole As String) As Integer
        Return CInt(GetRowPole(DbfPole))
    End Function
    Friend Function GetRowDate(DbfPole As String) As Date
        Dim pom As Date
        Try
            pom = GetRowPole(DbfPole)
        Catch ex As Exception
            Return Date.MinValue
        End Try
        If IsDBNull(pom) Then
            Return Date.MinValue
        End If
        ' 1 January 1900 is treated like an empty date and mapped to Date.MinValue.
        If pom = New Date(1900, 1, 1) Then
            Return Date.MinValue
        Else
            Return pom
        End If
    End Function

    Friend Function GetRowBoolean(DbfPole As String) As Boolean
        Return CBool(GetRowPole(DbfPole))
    End Function
End Class

End Namespace
