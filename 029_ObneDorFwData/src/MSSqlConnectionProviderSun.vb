' A custom XPO provider for Microsoft SQL Server, registered under the name "SunMSSql". It adjusts
' the SQL that XPO generates. Updates flagged with an OptimisticLockField of -1 skip the lock
' check, decimal columns can become float, and command timeouts come from Konstanty. Named custom
' functions turn into SQL fragments or date literals, and nested IIF CASE expressions are
' flattened. Through IRawDB it also hands out a RawDataAdapterMSSQL bound to this provider, plus
' column type lookups for raw table access.
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Data.Filtering


Public Class MSSqlConnectionProviderSun
  Inherits MSSqlConnectionProvider
  Implements IRawDB

  Public Const XpoProviderTypeString As String = "SunMSSql"
  Private _TimeOutInterval As Integer

  Public Sub New(ByVal connection As IDbConnection, ByVal autoCreateOption As AutoCreateOption)
    MyBase.New(connection, autoCreateOption)
  End Sub

  Public Overrides Function FormatUpdate(ByVal tableName As String, ByVal sets As String, ByVal whereClause As String) As String
    ' A lock value of -1 means the row is saved without comparing the lock. The condition is cut
    ' from WHERE, but the field is still incremented. For example, "... and ("OptimisticLockField"
    ' = -1)" loses that clause, and SET gains "OptimisticLockField"="OptimisticLockField"+1.
    If whereClause.Contains("""OptimisticLockField"" = -1") Then
      whereClause = whereClause.Replace("and (""OptimisticLockField"" = -1)", String.Empty)
      sets = sets & ", " & """OptimisticLockField""=""OptimisticLockField""+1"
    End If
    Return MyBase.FormatUpdate(tableName, sets, whereClause)
  End Function

  Protected Overrides Function CreateCommand(ByVal query As Helpers.Query) As IDbCommand
    Dim a As IDbCommand = MyBase.CreateCommand(query)
    Return a
  End Function

  Protected Overrides Function GetSqlCreateColumnTypeForDecimal(table As DBTable, column As DBColumn) As String
    Dim lsqlType = MyBase.GetSqlCreateColumnTypeForDecimal(table, column)
    ' The swap happens only when the base picked money and the application flag FloatMSSQL is on;
    ' every other type passes through unchanged.
    If lsqlType.ToLower = "money" And AplikaciaData.FloatMSSQL Then lsqlType = "float"
    Return lsqlType
  End Function


  Public Overrides Function CreateCommand() As IDbCommand
    Dim cmd As IDbCommand = MyBase.CreateCommand
    ' The division treats Konstanty.CommandTimeOut as milliseconds, because CommandTimeout is in
    ' seconds. For example, 30000 gives 30, and CType rounds fractional results such as 1500 to 2.
    cmd.CommandTimeout = CType(Konstanty.CommandTimeOut / 1000, Integer)
    Return cmd
  End Function

  Public Overrides Function FormatSelect(ByVal selectedPropertiesSql As String, ByVal fromSql As String, ByVal whereSql As String, ByVal orderBySql As String, ByVal groupBySql As String, ByVal havingSql As String, ByVal topSelectedRecords As Integer) As String

    Return MyBase.FormatSelect(selectedPropertiesSql, fromSql, whereSql, orderBySql, groupBySql, havingSql, topSelectedRecords)
  End Function

  Public Overrides Function FormatSelect(ByVal selectedPropertiesSql As String, ByVal fromSql As String, ByVal whereSql As String, ByVal orderBySql As String, ByVal groupBySql As String, ByVal havingSql As String, ByVal skipSelectedRecords As Integer, ByVal topSelectedRecords As Integer) As String
    Return MyBase.FormatSelect(selectedPropertiesSql, fromSql, whereSql, orderBySql, groupBySql, havingSql, skipSelectedRecords, topSelectedRecords)
  End Function

  Public Overrides Function FormatFunction(ByVal operatorType As FunctionOperatorType, ByVal ParamArray operands() As String) As String
    ' Custom functions are matched by their first operand, ignoring case, and the remaining
    ' operands are arguments. Unknown names fall through to the base formatter.
    If operatorType = FunctionOperatorType.Custom Then
      Select Case operands(0).ToLower
        Case "priemernacenazaobdobie"
          ' The month argument is zero-padded to build a column name, so 3 gives CenaPriem03.
          Dim mesiac As String = CType(operands(1), Integer).ToString("D2")
          Return String.Format("CenaPriem{0}", mesiac)
        Case "getweek"
          Return String.Format("DATEPART(wk,{0})", operands(1))
        Case "getquarter"
          Return String.Format("DATEPART(q,{0})", operands(1))
        Case "saldodatum"
          ' This uses the day after DatumSaldo, written as a quoted year-month-day literal without
          ' zero padding. The same pattern is used for the last-sale date below.
          Return String.Format("'{0}-{1}-{2}'", AplikaciaData.DatumSaldo.AddDays(1).Year, AplikaciaData.DatumSaldo.AddDays(1).Month, AplikaciaData.DatumSaldo.AddDays(1).Day)
        Case "poslednypredajdatum"
          Return String.Format("'{0}-{1}-{2}'", AplikaciaData.DatumPoslednyPredaj.AddDays(1).Year, AplikaciaData.DatumPoslednyPredaj.AddDays(1).Month, AplikaciaData.DatumPoslednyPredaj.AddDays(1).Day)
        Case "upozornovatdnicislo"
          Return String.Format("{0}", AplikaciaData.CisloUpozornovatDni)
        Case "stavkdatumu"
          ' Unlike the two cases above, StavKDatumu is used as is, without adding a day.
          Return String.Format("'{0}-{1}-{2}'", AplikaciaData.StavKDatumu.Year, AplikaciaData.StavKDatumu.Month, AplikaciaData.StavKDatumu.Day)
      End Select
    End If
    Dim lRetval = MyBase.FormatFunction(operatorType, operands)
    If operatorType = FunctionOperatorType.Iif Then
      ' Nested IIFs come back from the base as a CASE inside an ELSE; one level is merged into a
      ' single CASE. For example, "case when A then X else case when B then Y else Z end end"
      ' becomes "case when A then X when B then Y else Z end".
      If lRetval.ToLower.Contains("else case when") Then
        lRetval = lRetval.Replace("else case when", "when")
        ' Merging removes one CASE, so the last "end" is dropped to keep CASE and END balanced.
        lRetval = lRetval.Remove(lRetval.LastIndexOf("end"), 3)
      End If
    End If

    Return lRetval
  End Function

#Region "Raw query"

  Public Function GetRawDataAdapter(laplikacadata As AplikaciaData) As RawDataAdapter Implements IRawDB.GetRawDataAdapter
    ' The adapter gets this provider, so raw queries run on the same connection as XPO.
    Return New RawDataAdapterMSSQL(laplikacadata, Me)
  End Function

  Public Function DajSqlCreateColumnType(oDBTable As DBTable, lDBColumn As DBColumn) As String Implements IRawDB.DajSqlCreateColumnType
    Return MyBase.GetSqlCreateColumnType(oDBTable, lDBColumn)
  End Function

  Protected Overrides Function GetSqlCreateColumnTypeForBoolean(table As DBTable, column As DBColumn) As String
    Return MyBase.GetSqlCreateColumnTypeForBoolean(table, column)
  End Function

  Public Function DajSqlDbType(lDBColumn As DBColumn) As DbType Implements IRawDB.DajSqlDbType
    Return MyBase.GetDbType(lDBColumn.ColumnType)
  End Function

#End Region 'Raw query


#Region "connectionHelper"

  Public Shared Shadows Sub Register()
    Try
      ' Any exception from registration is swallowed, so calling Register more than once does not
      ' throw.
      DB.DataStoreBase.RegisterDataStoreProvider(XpoProviderTypeString, AddressOf CreateProviderFromString)
    Catch
    End Try
  End Sub

  Public Shared Shadows Function CreateProviderFromString(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption, <System.Runtime.InteropServices.Out> ByRef objectsToDisposeOnDisconnect() As IDisposable) As IDataStore
    Dim connection As IDbConnection = New System.Data.SqlClient.SqlConnection(connectionString)
    ' Returning the connection here lets XPO dispose of it when the data layer disconnects.
    objectsToDisposeOnDisconnect = New IDisposable() {connection}
    Return CreateProviderFromConnection(connection, autoCreateOption)
  End Function

  Public Shared Shadows Function CreateProviderFromConnection(ByVal connection As IDbConnection, ByVal autoCreateOption As AutoCreateOption) As IDataStore
    Return New MSSqlConnectionProviderSun(connection, autoCreateOption)
  End Function

#End Region 'connectionHelper

End Class
