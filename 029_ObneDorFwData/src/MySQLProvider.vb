' Adapts the DevExpress XPO MySQL provider to this application's database and registers it under
' its own provider key. When the database is created it uses the charset from the connection
' string and a matching collation. It also adjusts generated column types, UPDATE statements and
' custom criteria functions. Command timeouts are raised for schema updates that touch attachment
' tables, and broken connections are detected and closed. A companion raw adapter builds
' MySqlDataAdapter insert, update and delete commands from XPO table metadata for direct DataTable
' work.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports MySql.Data.MySqlClient
Imports ObneDor.Fw.Data.RawDataAdapter
Imports ObneDor.Fw.Base


Public Class MySqlConnectionProviderSun
    Inherits MySqlConnectionProvider
    Implements IRawDB
    ''' <summary>
    ''' The timeout in seconds starts as Konstanty.CommandTimeOut divided by 1000 and rounded on
    ''' assignment, so 30000 becomes 30. A positive Konstanty.TimeOut then replaces it.
    ''' </summary>
    Public Sub New(ByVal connection As IDbConnection, ByVal autoCreateOption As AutoCreateOption)
        MyBase.New(connection, autoCreateOption)
        _TimeOutInterval = Konstanty.CommandTimeOut / 1000
        _PomNasobok = Konstanty.TimeoutNasobok
        If Konstanty.TimeOut > 0 Then
            _TimeOutInterval = Konstanty.TimeOut
        End If
    End Sub
    ''' <summary>
    ''' Vytvorí databázu s definovanou kódovkou a collation
    ''' </summary>
    Protected Overrides Sub CreateDataBase()
        ' The database name, charset and collation all come from the current connection string, so
        ' they are read before any connection is opened.
        Dim dbName As String = GetDatabaseNameFromConnection()
        Dim charset As String = GetCharacterSetFromConnection() ' dostane napr. utf8mb4 alebo cp1250
        Dim collation As String = GetCollationForCharset(charset) ' urči správny collation podľa charsetu

        ' With no charset in the connection string, the base provider creates the database its own
        ' way.
        If String.IsNullOrEmpty(charset) Then
            MyBase.CreateDataBase()
            Return
        End If

        Dim sql As String
        ' Charsets without a known collation get a CHARACTER SET clause only, leaving MySQL's
        ' default collation for that charset.
        If String.IsNullOrEmpty(collation) Then
            sql = $"CREATE DATABASE IF NOT EXISTS `{dbName}` CHARACTER SET {charset};"
        Else
            sql = $"CREATE DATABASE IF NOT EXISTS `{dbName}` CHARACTER SET {charset} COLLATE {collation};"
        End If

        ' The target database may not exist yet, so the statement runs on a separate connection
        ' that names no database.
        Using connection As IDbConnection = CreateConnectionWithoutDatabase()
            connection.Open()
            Using cmd = connection.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
    Private Function GetDatabaseNameFromConnection() As String
        Dim builder As New MySqlConnectionStringBuilder(Me.Connection.ConnectionString)
        Return builder.Database
    End Function

    Private Function GetCharacterSetFromConnection() As String
        Dim builder As New MySqlConnectionStringBuilder(Me.Connection.ConnectionString)
        If Not String.IsNullOrEmpty(builder.CharacterSet) Then
            Return builder.CharacterSet
        Else

            Return Nothing
        End If
    End Function
    Private Function GetCollationForCharset(charset As String) As String
        If String.IsNullOrEmpty(charset) Then Return Nothing
        ' The match ignores case, so "UTF8MB4" gives utf8mb4_slovak_ci; any other charset returns
        ' Nothing.
        Select Case charset.ToLower()
            Case "cp1250"
                Return "cp1250_general_ci"
            Case "utf8mb4"
                Return "utf8mb4_slovak_ci"
            Case "utf8"
                Return "utf8_slovak_ci"
            Case Else
                Return Nothing ' alebo vynechať collation, ak nepotrebné
        End Select
    End Function


    Private Function CreateConnectionWithoutDatabase() As IDbConnection
        Dim builder As New MySqlConnectionStringBuilder(Me.Connection.ConnectionString)
        ' Clearing Database keeps server, credentials and other options but opens the connection
        ' at server level.
        builder.Database = ""
        Return New MySqlConnection(builder.ConnectionString)
    End Function


    Public Overrides Function CreateCommand() As IDbCommand
        Dim scmd = MyBase.CreateCommand
        ' The multiplier scales the base timeout, so an interval of 30 and a multiplier of 4 give
        ' each command 120 seconds. UpdateSchema and CreateIndex change the multiplier.
        If _Nasobok <> 1 Then
            scmd.CommandTimeout = _TimeOutInterval * _Nasobok
        Else
            scmd.CommandTimeout = _TimeOutInterval
        End If
        Return scmd
    End Function
    Public Overrides Function SelectData(ByVal ParamArray selects() As DevExpress.Xpo.DB.SelectStatement) As DevExpress.Xpo.DB.SelectedData
        Return MyBase.SelectData(selects)
    End Function
    Protected Overrides Function IsConnectionBroken(e As Exception) As Boolean
        Dim result As Boolean = MyBase.IsConnectionBroken(e)
        ' Add any exception reasons here as they come up in testing.
        If TypeOf e Is System.IO.IOException Or TypeOf e Is NullReferenceException Or TypeOf e Is MySql.Data.MySqlClient.MySqlException Then
            Reconnect()
            result = True
        End If
        If result Then
        End If
        Return result
    End Function

    ''' <summary>
    ''' Closes an open connection and does not open it again itself; a closed connection is left as
    ''' it is.
    ''' </summary>
    Private Sub Reconnect()
        If Connection Is Nothing Then
            Throw New NullReferenceException("Connection is null !")
        ElseIf Connection.State = ConnectionState.Open Then
            Connection.Close()
        End If
    End Sub

    Protected Overrides Sub OnReconnected()
        MyBase.OnReconnected()
    End Sub
    Protected Overrides Function GetSqlCreateColumnTypeForDateTime(ByVal table As DBTable, ByVal column As DBColumn) As String
        Dim falsesqlcommand As String = MyBase.GetSqlCreateColumnTypeForDateTime(table, column)
        ' Only the exact text datetime(6) is changed, which drops fractional seconds; other
        ' datetime definitions pass through.
        If falsesqlcommand = "datetime(6)" Then
            falsesqlcommand = "datetime(0)"
        End If
        Return falsesqlcommand
    End Function
    Protected Overrides Function GetSqlCreateColumnTypeForDecimal(ByVal table As DBTable, ByVal column As DBColumn) As String
        Dim falsesqlcommand As String = MyBase.GetSqlCreateColumnTypeForDecimal(table, column)
        ' A base decimal(28,8) column, compared without regard to case, is created as double
        ' instead.
        If falsesqlcommand.ToLower = "decimal(28,8)" Then
            falsesqlcommand = "double"
        End If
        Return falsesqlcommand
    End Function
    Protected Overrides Function GetSqlCreateColumnTypeForBoolean(ByVal table As DBTable, ByVal column As DBColumn) As String
        Return MyBase.GetSqlCreateColumnTypeForBoolean(table, column)
    End Function
    Protected Overrides Function CreateCommand(ByVal query As Query) As IDbCommand
        Dim scmd As IDbCommand = MyBase.CreateCommand(query)
        Return scmd
    End Function
    ''' <summary>
    ''' Timeout in seconds computed in the constructor.
    ''' </summary>
    Private _TimeOutInterval As Integer
    ''' <summary>
    ''' Configured multiplier, copied into _Nasobok when a long-running schema step applies.
    ''' </summary>
    Private _PomNasobok As Integer = 1
    ''' <summary>
    ''' Multiplier in effect for commands created by CreateCommand.
    ''' </summary>
    Private _Nasobok As Integer = 1

#Region "Upravy SCHEMA"
    ''' <summary>
    ''' Ošetrí MySQL a zrýchli poriadnym formátom
    ''' </summary>
    Public Overrides Function FormatUpdate(ByVal tableName As String, ByVal sets As String, ByVal whereClause As String) As String
        ' Prepis UPDATE pre MySQL 5.5.38
        If whereClause.Contains("`OptimisticLockField` = -1") Then
            whereClause = whereClause.Replace("and (`OptimisticLockField` = -1)", String.Empty)
            sets += ", `OptimisticLockField`=`OptimisticLockField`+1"
        End If

        Return MyBase.FormatUpdate(tableName, sets, whereClause)
    End Function
    Public Overrides Function FormatSelect(ByVal selectedPropertiesSql As String, ByVal fromSql As String, ByVal whereSql As String, ByVal orderBySql As String, ByVal groupBySql As String, ByVal havingSql As String, ByVal topSelectedRecords As Integer) As String
        Return MyBase.FormatSelect(selectedPropertiesSql, fromSql, whereSql, orderBySql, groupBySql, havingSql, topSelectedRecords)
    End Function

    Public Overrides Function FormatSelect(selectedPropertiesSql As String, fromSql As String, whereSql As String, orderBySql As String, groupBySql As String, havingSql As String, skipSelectedRecords As Integer, topSelectedRecords As Integer) As String
        Return MyBase.FormatSelect(selectedPropertiesSql, fromSql, whereSql, orderBySql, groupBySql, havingSql, skipSelectedRecords, topSelectedRecords)
    End Function

    ''' <summary>
    ''' GetBaseException unwraps nested exceptions, so a MySQL error 1553 inside an XPO wrapper is
    ''' still recognised.
    ''' </summary>
    Public Shared Function JeIndexPotrebnyPreCudziKluc(ByVal chyba As Exception) As Boolean
        Dim chybaMySql As MySqlException = TryCast(chyba.GetBaseException(), MySqlException)
        Return chybaMySql IsNot Nothing AndAlso chybaMySql.Number = 1553 'SQL error 1553: Cannot drop index: needed in a foreign key constraint
    End Function
    ''' <summary>
    ''' Exceptions from index creation are caught and ignored, so schema updating goes on.
    ''' Afterwards every later command uses the configured multiplier until UpdateSchema resets it.
    ''' </summary>
    Public Overrides Sub CreateIndex(table As DBTable, index As DBIndex)
        Try
            MyBase.CreateIndex(table, index)
        Catch ex As Exception
        End Try
        _Nasobok = _PomNasobok
    End Sub
    Public Overrides Function UpdateSchema(dontCreateIfFirstTableNotExist As Boolean, ParamArray tables() As DBTable) As UpdateSchemaResult
        ' The multiplier is reset on each call and switched on for the whole batch when any table
        ' name contains TPRILOHA in any letter case.
        _Nasobok = 1
        For Each table As DBTable In tables
            If table.Name.ToUpper.Contains("TPRILOHA") Then
                _Nasobok = _PomNasobok
                Exit For
            End If
        Next

        'Alter uz vytvorenou tabulku
        UpravSchemaPredAktualizaciou?.Invoke(tables)
        Return MyBase.UpdateSchema(dontCreateIfFirstTableNotExist, tables)
    End Function
    ''' <summary>
    ''' Optional callback run by UpdateSchema just before the base schema update.
    ''' </summary>
    Public Property UpravSchemaPredAktualizaciou As Action(Of DBTable())

#End Region
#Region "OSETRENIA"
    Public Shared disposableArray As IDisposable()

    ''' <summary>
    ''' For custom functions, operands(0) is the function name, compared in lower case, and
    ''' operands(1) its argument. For example, priemernacenazaobdobie with "3" becomes the column
    ''' name CenaPriem03. Unknown names and non-custom operators go to the base formatter.
    ''' </summary>
    Public Overrides Function FormatFunction(ByVal operatorType As FunctionOperatorType, ByVal ParamArray operands() As String) As String
        If operatorType = FunctionOperatorType.Custom Then
            Select Case operands(0).ToLower
                Case "priemernacenazaobdobie"
                    Dim month As String = CInt(operands(1)).ToString("D2")
                    Return $"CenaPriem{month}"
                Case "getweek"
                    ' WEEK mode 3 gives ISO-style week numbers.
                    Return $"WEEK({operands(1)},3)"

                Case "getquarter"
                    Return $"QUARTER({operands(1)})"
                Case "saldodatum"
                    ' The day after DatumSaldo is written as a quoted literal without zero
                    ' padding, so 5 March becomes year-3-6.
                    Return $"'{AplikaciaData.DatumSaldo.AddDays(1).Year}-{AplikaciaData.DatumSaldo.AddDays(1).Month}-{AplikaciaData.DatumSaldo.AddDays(1).Day}'"
                Case "poslednypredajdatum"
                    Return $"'{AplikaciaData.DatumPoslednyPredaj.AddDays(1).Year}-{AplikaciaData.DatumPoslednyPredaj.AddDays(1).Month}-{AplikaciaData.DatumPoslednyPredaj.AddDays(1).Day}'"
                Case "upozornovatdnicislo"
                    Return $"{AplikaciaData.CisloUpozornovatDni}"
                Case "stavkdatumu"
                    Return $"'{AplikaciaData.StavKDatumu.Year}-{AplikaciaData.StavKDatumu.Month}-{AplikaciaData.StavKDatumu.Day}'"
            End Select
        End If
        Return MyBase.FormatFunction(operatorType, operands)
    End Function

    ''' <summary>
    ''' Any exception from registration, for example a repeated registration, is swallowed.
    ''' </summary>
    Public Shared Sub Register()
        Try
            DataStoreBase.RegisterDataStoreProvider(XpoProviderTypeString, New DataStoreCreationFromStringDelegate(AddressOf CreateProviderFromString))
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The new connection is handed back for disposal on disconnect. A reference is also kept in
    ''' the shared field, and each call overwrites it.
    ''' </summary>
    Public Shared Function CreateProviderFromString(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption,
                                                ByRef objectsToDisposeOnDisconnect As IDisposable()) As IDataStore
        Dim connection As IDbConnection = MySqlConnectionProvider.CreateConnection(connectionString)
        objectsToDisposeOnDisconnect = New IDisposable() {connection}
        disposableArray = objectsToDisposeOnDisconnect
        Return CreateProviderFromConnection(connection, autoCreateOption)
    End Function
    Public Shared Function CreateProviderFromConnection(ByVal connection As IDbConnection, ByVal autoCreateOption As AutoCreateOption) As IDataStore
        Return New MySqlConnectionProviderSun(connection, autoCreateOption)
    End Function
    ''' <summary>
    ''' Key under which Register records this provider's factory.
    ''' </summary>
    Public Const XpoProviderTypeString As String = "SunMySql"

    Public Function GetRawDataAdapter(laplikacadata As AplikaciaData) As RawDataAdapter Implements IRawDB.GetRawDataAdapter
        Return New RawDataAdapterMySQL(laplikacadata, Me)
    End Function

    Public Function DajSqlCreateColumnType(ByVal oDBTable As DBTable, ByVal lDBColumn As DBColumn) As String Implements IRawDB.DajSqlCreateColumnType
        Return MyBase.GetSqlCreateColumnType(oDBTable, lDBColumn)
    End Function
    ''' <summary>
    ''' A Char column with size 0 maps to DbType.String; all other columns use the generic XPO type
    ''' mapping.
    ''' </summary>
    Public Function DajSqlDbType(ByVal lDBColumn As DBColumn) As DbType Implements IRawDB.DajSqlDbType
        If lDBColumn.ColumnType = DBColumnType.Char AndAlso lDBColumn.Size = 0 Then
            Return DbType.String
        Else
            Return ConnectionProviderSql.GetDbType(lDBColumn.ColumnType)

        End If
    End Function
#End Region
End Class


''' <summary>
''' Raw DataTable access over the MySQL connection owned by a connection provider; the provider must
''' implement IRawDB for PripravUpdateCommand.
''' </summary>
Public Class RawDataAdapterMySQL
    Inherits RawDataAdapter
    Public Sub New(ByVal laplikacadata As AplikaciaData, lConnectionProviderSql As ConnectionProviderSql)
        MyBase.New(laplikacadata, lConnectionProviderSql)

        TypSqlRawDB = eTypSqlRawDB.MySql
    End Sub
    Public Overrides Function GetAdapter(ByVal lquery As String) As System.Data.Common.DbDataAdapter
        ' The adapter shares the provider's connection, so that connection must be a
        ' MySqlConnection.
        Dim sqladapter = New MySqlDataAdapter(lquery, CType(Me.ConnectionProviderSql.Connection, MySqlConnection))

        Return sqladapter
    End Function
    Public Overrides Function GetSqlQueryCommand1(ByVal lBISqlCommand As String) As String
        Return lBISqlCommand
    End Function
    Public Overrides Function GetSqlQueryByOid(ByVal ltablename As String, ByVal lOid As String) As String
        ' An empty or Nothing Oid returns the whole table; otherwise the Oid is escaped and
        ' quoted.
        Dim lcom As String = String.Format("select * from {0}", ltablename)
        If Not String.IsNullOrEmpty(lOid) Then
            lcom &= String.Format(" WHERE Oid='{0}'", MySqlHelper.EscapeString(lOid))
        End If
        Return lcom
    End Function

    Public Overrides Sub PripravUpdateCommand(ByVal lSqladapter As System.Data.Common.DbDataAdapter, ByVal lDBTable As DevExpress.Xpo.DB.DBTable)
        Dim lcolvals As String = String.Empty
        Dim lquestmarks As String = String.Empty
        Dim lalias As String = String.Empty
        Dim lMySqlCommandInsert = New MySqlCommand()
        Dim lMySqlCommandUpdate = New MySqlCommand()
        Dim lMySqlCommandDelete = New MySqlCommand()
        Dim newParam As MySqlParameter
        For Each lDBColumn As DevExpress.Xpo.DB.DBColumn In lDBTable.Columns
            Dim lDbTypeGuid As DbType = CType(ConnectionProviderSql, IRawDB).DajSqlDbType(lDBColumn)
            ' lalias is empty before the first column and a comma afterwards, which separates the
            ' lists.
            lcolvals &= lalias & String.Format("{0} = @{1}", lDBColumn.Name, lDBColumn.Name)
            lquestmarks &= lalias & String.Format("@{0}", lDBColumn.Name)

            ' Insert and update each get their own parameter instance for every column.
            newParam = GetMyparam(lDbTypeGuid, String.Format("@{0}", lDBColumn.Name), lDBColumn.Size, String.Format("{0}", lDBColumn.Name))
            lMySqlCommandUpdate.Parameters.Add(newParam)
            newParam = GetMyparam(lDbTypeGuid, String.Format("@{0}", lDBColumn.Name), lDBColumn.Size, String.Format("{0}", lDBColumn.Name))
            lMySqlCommandInsert.Parameters.Add(newParam)
            ' Only the Oid column, matched in any letter case, is bound to the delete command.
            If lDBColumn.Name.ToUpper.Equals("OID") Then
                newParam = GetMyparam(lDbTypeGuid, String.Format("@{0}", lDBColumn.Name), lDBColumn.Size, String.Format("{0}", lDBColumn.Name))
                lMySqlCommandDelete.Parameters.Add(newParam)
            End If
            lalias = ","
        Next
        PripravCommand(lMySqlCommandInsert, String.Format("INSERT INTO {0} VALUES ({1});", lDBTable.Name, lquestmarks))
        lSqladapter.InsertCommand = lMySqlCommandInsert

        PripravCommand(lMySqlCommandUpdate, String.Format("UPDATE {0} SET {1} WHERE Oid = @Oid;", lDBTable.Name, lcolvals))
        lSqladapter.UpdateCommand = lMySqlCommandUpdate

        PripravCommand(lMySqlCommandDelete, String.Format("DELETE {0} FROM {1} ", lDBTable.Name, lDBTable.Name) & "WHERE Oid=@Oid;")
        lSqladapter.DeleteCommand = lMySqlCommandDelete
    End Sub
    ''' <summary>
    ''' UpdatedRowSource None keeps command results from being written back into the DataRow.
    ''' </summary>
    Private Sub PripravCommand(ByVal lMySqlCommandInsert As MySqlCommand, ByVal newParam As String)
        lMySqlCommandInsert.CommandText = newParam
        lMySqlCommandInsert.Connection = CType(Me.ConnectionProviderSql.Connection, MySqlConnection)
        lMySqlCommandInsert.UpdatedRowSource = UpdateRowSource.None
    End Sub
    ''' <summary>
    ''' SourceColumn binds the parameter to the DataTable column of the same name, so the adapter
    ''' fills it from each changed row.
    ''' </summary>
    Private Function GetMyparam(ByVal lDbTypeGuid As DbType, ByVal oid As String, ByVal newParam As Integer, ByVal oid1 As String) As MySqlParameter
        Dim newDelParam As MySqlParameter = New MySqlParameter
        newDelParam.DbType = lDbTypeGuid
        newDelParam.ParameterName = oid
        newDelParam.Size = newParam
        newDelParam.SourceColumn = oid1
        Return newDelParam
    End Function

End Class
