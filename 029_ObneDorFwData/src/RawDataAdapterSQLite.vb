' Supplies the SQLite pieces of a raw data adapter: a SQLiteDataAdapter on the provider's
' connection, select text filtered by Oid, and parameterized insert, update and delete commands
' built from an XPO DBTable. PripravUpdateCommand walks the table's columns once. For each command
' it creates a separate parameter through GetMyparam, which sets the DbType, size and source
' column. PripravCommand then attaches the SQL text and the provider's connection to each command
' before it is assigned to the adapter.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Data.SQLite
Imports System.Data.Common
Imports System.Data

Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.Metadata
Public Class RawDataAdapterSQLite
    Inherits RawDataAdapter

#Region "konstruktor"
    Sub New(laplikacadata As AplikaciaData, lConnectionProviderSql As ConnectionProviderSql)
        MyBase.New(laplikacadata, lConnectionProviderSql)
        TypSqlRawDB = eTypSqlRawDB.MySql
    End Sub
#End Region

#Region "Override metod je to vlastne pre každý druh databazy"

    ''' <summary>
    ''' The provider's connection is cast to SQLiteConnection, so the cast fails if the provider
    ''' holds any other connection type.
    ''' </summary>
    Public Overrides Function GetAdapter(lquery As String) As DbDataAdapter
        Dim laadapter = New SQLiteDataAdapter(lquery, CType(ConnectionProviderSql.Connection, SQLiteConnection))
        Return laadapter
    End Function

    ''' <summary>
    ''' SQLite needs no rewriting of the command text, so it is returned unchanged.
    ''' </summary>
    Public Overrides Function GetSqlQueryCommand1(lBISqlCommand As String) As String
        Dim lSQL As String = lBISqlCommand
        Return lSQL
    End Function

    Public Overrides Function GetSqlQueryByOid(ltablename As String, lOid As String) As String
        Dim longstring = $"select * from {ltablename}"
        ' The Oid is embedded as a quoted literal with each single quote doubled, so O'B becomes
        ' 'O''B'. A null or empty Oid leaves the query unfiltered and returns the whole table.
        If Not String.IsNullOrEmpty(lOid) Then longstring = longstring & String.Format(" WHERE Oid='{0}'", lOid.Replace("'", "''"))

        Return longstring
    End Function

    Public Overrides Sub PripravUpdateCommand(lSqladapter As DbDataAdapter, lDBTable As DBTable)
        Dim lFieldList As String = String.Empty
        Dim lValueList As String = String.Empty
        Dim li As String = String.Empty
        Dim lMySqlCommandInsert As SQLiteCommand = New SQLiteCommand
        Dim lMySqlCommandUpdate As SQLiteCommand = New SQLiteCommand
        Dim lMySqlCommandDelete As SQLiteCommand = New SQLiteCommand


        Dim lxpbasefieldUpdateDate As SQLiteParameter
        Dim lDbTypeGuid As DbType

        ' Each column adds "Name = @Name" to the SET list and "@Name" to the VALUES list. The
        ' separator li is empty for the first column and a comma after it.
        For Each ldbfield As DevExpress.Xpo.DB.DBColumn In lDBTable.Columns
            lDbTypeGuid = CType(ConnectionProviderSql, IRawDB).DajSqlDbType(ldbfield)
            lFieldList = lFieldList & li & String.Format("{0} = @{1}", ldbfield.Name, ldbfield.Name)
            lValueList = lValueList & li & String.Format("@{0}", ldbfield.Name)
            lxpbasefieldUpdateDate = GetMyparam(lDbTypeGuid, String.Format("@{0}", ldbfield.Name), ldbfield.Size, String.Format("{0}", ldbfield.Name))
            lMySqlCommandUpdate.Parameters.Add(lxpbasefieldUpdateDate)
            lxpbasefieldUpdateDate = GetMyparam(lDbTypeGuid, String.Format("@{0}", ldbfield.Name), ldbfield.Size, String.Format("{0}", ldbfield.Name))
            lMySqlCommandInsert.Parameters.Add(lxpbasefieldUpdateDate)
            ' Only the column named Oid, compared case-insensitively, gets a delete parameter,
            ' matching the WHERE Oid=@Oid clause below.
            If ldbfield.Name.ToUpper.Equals("OID") Then
                lxpbasefieldUpdateDate = GetMyparam(lDbTypeGuid, String.Format("@{0}", ldbfield.Name), ldbfield.Size, String.Format("{0}", ldbfield.Name))
                lMySqlCommandDelete.Parameters.Add(lxpbasefieldUpdateDate)
            End If
            li = ","
        Next

        ' The INSERT names no columns, so the order of DBTable.Columns must match the table's
        ' physical column order.
        PripravCommand(lMySqlCommandInsert, String.Format("INSERT INTO {0} VALUES ({1});", lDBTable.Name, lValueList))
        lSqladapter.InsertCommand = lMySqlCommandInsert
        PripravCommand(lMySqlCommandUpdate, String.Format("UPDATE {0} SET {1} WHERE Oid = @Oid;", lDBTable.Name, lFieldList))

        lSqladapter.UpdateCommand = lMySqlCommandUpdate
        PripravCommand(lMySqlCommandDelete, String.Format("DELETE FROM {0} ", lDBTable.Name) & $"WHERE Oid=@Oid;")
        lSqladapter.DeleteCommand = lMySqlCommandDelete

    End Sub
#End Region

#Region "lokalne pomocne pre override metody je to vlastne pre každý druh databazy"
    Private Sub PripravCommand(ByVal lMySqlCommandInsert As SQLiteCommand, ByVal newParam As String)
        lMySqlCommandInsert.CommandText = newParam
        lMySqlCommandInsert.Connection = CType(ConnectionProviderSql.Connection, SQLiteConnection)
        ' None means no result row or output parameter is copied back into the DataRow after the
        ' command runs.
        lMySqlCommandInsert.UpdatedRowSource = UpdateRowSource.None
    End Sub
#End Region

#Region "Pomocné metody"
    ''' <summary>
    ''' The parameter name carries the @ prefix, while SourceColumn is the bare column name that the
    ''' DataAdapter reads the row value from.
    ''' </summary>
    Private Function GetMyparam(ByVal lDbTypeGuid As DbType, ByVal oid As String, ByVal newParam As Integer, ByVal oid1 As String) As SQLiteParameter
        Dim lxpbasefieldUpdateDate = New SQLiteParameter
        lxpbasefieldUpdateDate.DbType = lDbTypeGuid
        lxpbasefieldUpdateDate.ParameterName = oid
        lxpbasefieldUpdateDate.Size = newParam
        lxpbasefieldUpdateDate.SourceColumn = oid1
        Return lxpbasefieldUpdateDate
    End Function
#End Region

End Class
