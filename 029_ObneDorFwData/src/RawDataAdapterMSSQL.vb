' A SQL Server raw data adapter. It builds SqlDataAdapter instances and SELECT text on the shared
' provider connection. For a given DBTable it builds parameterized INSERT, UPDATE and DELETE
' commands keyed on Oid, so that DataTable changes can be written back.
Imports System.Data
Imports System.Data.Common
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.Data.SqlClient

Public Class RawDataAdapterMSSQL
  Inherits RawDataAdapter

  Public Sub New(laplikacadata As AplikaciaData, lConnectionProviderSql As ConnectionProviderSql)
    MyBase.New(laplikacadata, lConnectionProviderSql)
    TypSqlRawDB = eTypSqlRawDB.MSSql

  End Sub

  Public Overrides Function GetAdapter(lquery As String) As DbDataAdapter
    Dim ladapter As SqlDataAdapter
    ' The cast requires the provider's connection to be a SqlConnection.
    ladapter = New SqlDataAdapter(lquery, CType(ConnectionProviderSql.Connection, SqlConnection))
    Return ladapter
  End Function

  Public Overrides Function GetSqlQueryCommand1(lBISqlCommand As String) As String
    Return lBISqlCommand
  End Function

  Public Overrides Function GetSqlQueryByOid(ltablename As String, lOid As String) As String
    Dim lquery As String
    lquery = String.Format("select * from {0}", ltablename)
    ' Single quotes are doubled, so O'x becomes O''x. A null or empty Oid selects the whole table.
    If Not String.IsNullOrEmpty(lOid) Then lquery += String.Format(" WHERE Oid='{0}'", lOid.Replace("'", "''"))
    Return lquery
  End Function

  Public Overrides Sub PripravUpdateCommand(ByVal lSqladapter As DbDataAdapter, lDBTable As DBTable)
    Dim lSqlCommandInsert As SqlCommand
    Dim lSqlCommandDelete As SqlCommand
    Dim lpart1, lpart2, lpart3 As String
    lpart1 = String.Empty
    lpart2 = String.Empty
    lpart3 = String.Empty
    lSqlCommandInsert = New SqlCommand
    lSqlCommandDelete = New SqlCommand
    Dim lSqlCommandUpdate As New SqlCommand
    'http://stackoverflow.com/questions/13486159/sqlcommand-parameter-will-not-accept-guid
    For Each lDBColumn In lDBTable.Columns
      Dim lDbTypeGuid As System.Data.DbType = DirectCast(ConnectionProviderSql, IRawDB).DajSqlDbType(lDBColumn)
      lpart1 &= lpart3 & String.Format("{0} = @{1}", lDBColumn.Name, lDBColumn.Name)
      lpart2 &= String.Format("{0}@{1}", lpart3, lDBColumn.Name)
      Dim lparamdeleteoidupdate = GetMyparam(lDbTypeGuid, String.Format("@{0}", lDBColumn.Name), lDBColumn.Size, String.Format("{0}", lDBColumn.Name))
      lSqlCommandUpdate.Parameters.Add(lparamdeleteoidupdate)
      Dim lMyparam = GetMyparam(lDbTypeGuid, String.Format("@{0}", lDBColumn.Name), lDBColumn.Size, String.Format("{0}", lDBColumn.Name))
      lSqlCommandInsert.Parameters.Add(lMyparam)
      If lDBColumn.Name.ToUpper.Equals("OID") Then
        Dim lMyparam2 = GetMyparam(lDbTypeGuid, String.Format("@{0}", lDBColumn.Name), lDBColumn.Size, String.Format("{0}", lDBColumn.Name))
        ' DELETE needs only the key, so only the Oid column adds a parameter.
        lSqlCommandDelete.Parameters.Add(lMyparam2)
      End If

      lpart3 = ","
    Next
    ' INSERT has no column list, so the DBTable column order must match the table's physical
    ' column order.
    PripravCommand(lSqlCommandInsert, String.Format("INSERT INTO {0} VALUES ({1});", lDBTable.Name, lpart2))
    lSqladapter.InsertCommand = lSqlCommandInsert
    PripravCommand(lSqlCommandUpdate, String.Format("UPDATE {0} SET {1} WHERE Oid = @Oid;", lDBTable.Name, lpart1))
    lSqladapter.UpdateCommand = lSqlCommandUpdate
    PripravCommand(lSqlCommandDelete, String.Format("DELETE {0} FROM {1} ", lDBTable.Name, lDBTable.Name) & "WHERE Oid=@Oid;")
    lSqladapter.DeleteCommand = lSqlCommandDelete
  End Sub

  Private Sub PripravCommand(ByVal lMySqlCommandInsert As SqlCommand, newParam As String)
    lMySqlCommandInsert.CommandText = newParam
    lMySqlCommandInsert.Connection = ConnectionProviderSql.Connection
    ' None means results of the command are not copied back into the DataRow.
    lMySqlCommandInsert.UpdatedRowSource = UpdateRowSource.None
  End Sub


  Private Function GetMyparam(lDbTypeGuid As DbType, oid As String, newParam As Integer, oid1 As String) As SqlParameter
    Dim lMyParameter As SqlParameter
    lMyParameter = New SqlParameter
    lMyParameter.DbType = lDbTypeGuid
    lMyParameter.ParameterName = oid
    lMyParameter.Size = newParam
    ' SourceColumn makes the adapter fill the parameter from the DataRow column with the same
    ' name.
    lMyParameter.SourceColumn = oid1
    Return lMyParameter
  End Function

End Class
