' Abstract base of the raw data access helpers that hand out ADO.NET data adapters, select text
' and insert, update and delete commands for a table, while keeping the application data and the
' SQL connection provider they work through. Derived classes supply the database-specific SQL.
Imports DevExpress.Xpo.DB

Public MustInherit Class RawDataAdapter
    Implements IDisposable

    ''' <summary>
    ''' Set by each derived constructor to the SQL dialect it implements.
    ''' </summary>
    Public TypSqlRawDB As eTypSqlRawDB

    Protected AplikaciaData As AplikaciaData
    Protected ConnectionProviderSql As ConnectionProviderSql

    Public Sub New(ByVal laplikacadata As AplikaciaData, lConnectionProviderSql As ConnectionProviderSql)
        Me.AplikaciaData = laplikacadata
        ConnectionProviderSql = lConnectionProviderSql
    End Sub

    Public MustOverride Function GetAdapter(lquery As String) As Common.DbDataAdapter
    Public MustOverride Function GetSqlQueryByOid(ltablename As String, lOid As String) As String
    Public MustOverride Function GetSqlQueryCommand1(lBISqlCommand As String) As String
    Public MustOverride Sub PripravUpdateCommand(ladapter As Common.DbDataAdapter, lDBTable As DBTable)

    Public Overridable Function GetColumnType(lDbColumn As DBColumn) As Type
        ' The type name is "System." plus the DBColumnType member name, e.g. Int32 gives
        ' System.Int32; a name with no matching System type gives Nothing.
        Dim retType As Type = System.Type.GetType("System." & lDbColumn.ColumnType.ToString)
        If lDbColumn.ColumnType = DBColumnType.Boolean And lDbColumn.Size = 0 Then
            retType = GetType(Boolean)
        ElseIf lDbColumn.ColumnType = DBColumnType.Guid And lDbColumn.Size = 38 And Not lDbColumn.Name.ToLower.Contains("unique") Then
            retType = GetType(Guid)
        End If
        Return retType
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Pour détecter les appels redondants

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region


End Class
