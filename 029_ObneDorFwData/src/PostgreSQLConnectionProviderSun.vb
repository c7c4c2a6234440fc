' XPO data-store provider for PostgreSQL that builds on the DevExpress
' PostgreSqlConnectionProvider and is registered under its own provider type string. It changes
' the schema mapping (citext text columns, plain numeric and timestamp) and SQL generation (ILIKE,
' optimistic-lock updates, custom functions), and creates the citext and pg_trgm extensions when
' it creates a database. SelectData and ModifyData each run on a fresh connection through a
' short-lived copy of the provider, falling back to this instance's own connection when that
' fails. Command timeouts come from Konstanty, and the multiplier is raised while UpdateSchema and
' CreateIndex run on attachment tables. Through IRawDB it also supplies the PostgreSQL raw data
' adapter.
Imports NpgsqlTypes
Imports System.Data
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports System.IO

Public Class PostgreSQLConnectionProviderSun
    Inherits PostgreSqlConnectionProvider
    Implements IRawDB
    Implements IDisposable

    ''' <summary>
    ''' Base command timeout in seconds: Konstanty.CommandTimeOut divided by 1000, or
    ''' Konstanty.TimeOut when that is greater than zero.
    ''' </summary>
    Dim _TimeOutInterval As Integer
    ''' <summary>
    ''' Multiplier taken from Konstanty.TimeoutNasobok; it is copied into _Nasobok only during
    ''' schema work.
    ''' </summary>
    Dim _PomNasobok As Integer = 1
    ''' <summary>
    ''' Multiplier CreateCommand actually applies; 1 means the base timeout is used unchanged.
    ''' </summary>
    Dim _Nasobok As Integer = 1

    Public Shared disposableArray As IDisposable()

    Public Const XpoProviderTypeString As String = "SunPostgreSQL"

    ''' <summary>
    ''' Connection string captured at construction; GetConnectionStringToUse prefers it over
    ''' Connection.ConnectionString.
    ''' </summary>
    Private _connectionString As String

    Public Sub New(connection As IDbConnection, autoCreateOption As AutoCreateOption)
        MyBase.New(connection, autoCreateOption)
        _connectionString = connection.ConnectionString

        ' CommandTimeOut is divided by 1000 and rounded by CInt, e.g. 30000 gives 30 seconds; a
        ' positive Konstanty.TimeOut then replaces that value.
        _TimeOutInterval = CInt(Konstanty.CommandTimeOut / 1000)
        _PomNasobok = Konstanty.TimeoutNasobok

        If Konstanty.TimeOut > 0 Then
            _TimeOutInterval = Konstanty.TimeOut
        End If
    End Sub

    Public Sub New(connectionString As String, autoCreateOption As AutoCreateOption)
        MyBase.New(New Npgsql.NpgsqlConnection(connectionString), autoCreateOption)
        _connectionString = connectionString

        _TimeOutInterval = CInt(Konstanty.CommandTimeOut / 1000)
        _PomNasobok = Konstanty.TimeoutNasobok

        If Konstanty.TimeOut > 0 Then
            _TimeOutInterval = Konstanty.TimeOut
        End If
    End Sub

    Protected Overrides Sub CreateDataBase()

        ' The database name comes from the connection string, and the command is issued on a
        ' connection to the postgres database, because the database being created cannot be the
        ' one connected to.
        Dim databaseName As String = GetDatabaseNameFromConnection()
        Dim createDatabaseSql As String = $"CREATE DATABASE ""{databaseName}"";"

        ' Použitie postgres databázy (defaultná database vždy existuje)
        Using conn As IDbConnection = CreateConnectionWithoutDatabase()
            conn.Open()

            Using cmd As IDbCommand = conn.CreateCommand()
                cmd.CommandText = createDatabaseSql
                ' Any failure of CREATE DATABASE, such as the database already existing, is
                ' ignored, so the extension installation below still runs.
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try
            End Using
        End Using

        ' Inštalácia rozšírení do vytvorenej databázy
        InstallRequiredExtensions(databaseName)

    End Sub

    ''' <summary>
    ''' Connects to the newly created database itself, because extensions are installed per
    ''' database.
    ''' </summary>
    Private Sub InstallRequiredExtensions(databaseName As String)
        ' Vytvorenie connection string pre novu databazu
        Dim builder As New Npgsql.NpgsqlConnectionStringBuilder(GetConnectionStringToUse())
        builder.Database = databaseName

        Using db As New Npgsql.NpgsqlConnection(builder.ConnectionString)
            db.Open()


            ' Instalácia citext rozšírenia
            Using citextExtensionCommand As New Npgsql.NpgsqlCommand("CREATE EXTENSION IF NOT EXISTS citext;", db)
                ' IF NOT EXISTS makes both statements harmless when the extensions are already
                ' present; citext backs the string columns and parameters this provider creates.
                citextExtensionCommand.ExecuteNonQuery()

                citextExtensionCommand.CommandText = "CREATE EXTENSION IF NOT EXISTS pg_trgm;"
                citextExtensionCommand.ExecuteNonQuery()

            End Using

            ' Reloads Npgsql's type information on this connection so that the freshly installed
            ' citext type is known to it.
            db.ReloadTypes()
        End Using
    End Sub

    ''' <summary>
    ''' Throws InvalidOperationException when neither the stored string nor a connection is
    ''' available.
    ''' </summary>
    Private Function GetConnectionStringToUse() As String
        If Not String.IsNullOrEmpty(_connectionString) Then Return _connectionString
        ' Fallback na Connection.ConnectionString
        If Connection IsNot Nothing Then Return Connection.ConnectionString
        Throw New InvalidOperationException("Connection string is not available")
    End Function

    Private Function GetDatabaseNameFromConnection() As String
        Dim connStr As String = GetConnectionStringToUse()
        Dim builder As New Npgsql.NpgsqlConnectionStringBuilder(connStr)
        Return builder.Database
    End Function

    Private Function CreateConnectionWithoutDatabase() As IDbConnection
        Dim connStr As String = GetConnectionStringToUse()
        Dim builder As New Npgsql.NpgsqlConnectionStringBuilder(connStr)

        Dim originalDatabase As String = builder.Database

        ' Zmena database na postgres (default systémová databáza)
        builder.Database = "postgres"

        Return New Npgsql.NpgsqlConnection(builder.ConnectionString)
    End Function


    ''' <summary>
    ''' Returns an unopened connection to the same database; the caller opens and disposes it.
    ''' </summary>
    Private Function CreateNewSelectConnection() As IDbConnection
        Return New Npgsql.NpgsqlConnection(GetConnectionStringToUse())
    End Function

    Public Overrides Function CreateCommand() As IDbCommand
        Dim l As IDbCommand
        l = MyBase.CreateCommand()
        ' Example: a base of 30 seconds with _Nasobok 4 gives a CommandTimeout of 120; otherwise
        ' the base value is used as is.
        If _Nasobok <> 1 Then
            l.CommandTimeout = _TimeOutInterval * _Nasobok
        Else
            l.CommandTimeout = _TimeOutInterval
        End If
        Return l
    End Function

    Public Overrides Function SelectData(ParamArray selects As SelectStatement()) As SelectedData
        ' Each select gets its own connection and a temporary provider on it; the connection is
        ' disposed by this Using whichever way the method ends.
        Using dataConnection As IDbConnection = CreateNewSelectConnection()
            Try
                dataConnection.Open()
                Using selectProvider As New PostgreSQLConnectionProviderSun(dataConnection, AutoCreateOption)
                    ' Skopírovanie timeout nastavení do nového provider-a
                    selectProvider._TimeOutInterval = _TimeOutInterval
                    selectProvider._Nasobok = _Nasobok
                    selectProvider._PomNasobok = _PomNasobok

                    ' ExecuteSelectWithProvider calls the base SelectData on the temporary
                    ' provider, bypassing this override so it does not recurse into another new
                    ' connection.
                    Return selectProvider.ExecuteSelectWithProvider(selects)
                End Using
            Catch ex As Exception
                ' Any exception, from opening the connection or from the query itself, sends the
                ' statements once more through the base SelectData on this provider's own
                ' connection.
                Return MyBase.SelectData(selects)
            End Try
        End Using
    End Function


    ''' <summary>
    ''' Same pattern as SelectData: modifications run on a fresh connection through a temporary
    ''' provider, and on any exception they run through the base ModifyData on this instance.
    ''' </summary>
    Public Overrides Function ModifyData(ParamArray dmlStatements() As ModificationStatement) As ModificationResult
        Using dataConnection As IDbConnection = CreateNewSelectConnection()
            Try
                dataConnection.Open()
                Using selectProvider As New PostgreSQLConnectionProviderSun(dataConnection, AutoCreateOption)
                    ' Skopírovanie timeout nastavení do nového provider-a
                    selectProvider._TimeOutInterval = _TimeOutInterval
                    selectProvider._Nasobok = _Nasobok
                    selectProvider._PomNasobok = _PomNasobok

                    Return selectProvider.ExecuteModifyWithProvider(dmlStatements)
                End Using
            Catch ex As Exception
                Return MyBase.ModifyData(dmlStatements)
            End Try
        End Using
    End Function

    Private Function ExecuteSelectWithProvider(selects() As SelectStatement) As SelectedData
        Return MyBase.SelectData(selects)
    End Function

    Private Function ExecuteModifyWithProvider(ParamArray dmlStatements() As ModificationStatement) As ModificationResult
        Return MyBase.ModifyData(dmlStatements)
    End Function

    Protected Overrides Function IsConnectionBroken(e As Exception) As Boolean
        Dim result As Boolean = MyBase.IsConnectionBroken(e)
        ' IOException, NullReferenceException and NpgsqlException always count as a broken
        ' connection; the current connection is closed first so that the base class can reopen it.
        If TypeOf e Is IOException Or TypeOf e Is NullReferenceException Or TypeOf e Is Npgsql.NpgsqlException Then
            Reconnect()
            result = True
        End If
        If result Then

        End If
        Return result
    End Function

    ''' <summary>
    ''' Closes an open connection and returns; only a missing connection throws.
    ''' </summary>
    Private Sub Reconnect()
        If Connection IsNot Nothing Then
            If Connection.State = ConnectionState.Open Then Connection.Close()
            Exit Sub
        End If
        Throw New NullReferenceException("Connection is null !")
    End Sub

    Protected Overrides Sub OnReconnected()
        MyBase.OnReconnected()
    End Sub


    Protected Overrides Function GetSqlCreateColumnTypeForDateTime(ByVal table As DBTable, ByVal column As DBColumn) As String
        ' Every DateTime column is created as timestamp.
        Return "timestamp"
    End Function


    Protected Overrides Function GetSqlCreateColumnTypeForDecimal(ByVal table As DBTable, ByVal column As DBColumn) As String
        Dim s As String = MyBase.GetSqlCreateColumnTypeForDecimal(table, column)
        ' Only the exact default precision 28,8, in either spelling and any letter case, becomes
        ' unconstrained numeric; other precisions pass through unchanged.
        If s.ToLower = "decimal(28,8)" OrElse s.ToLower = "numeric(28,8)" Then
            s = "numeric"
        End If
        Return s
    End Function


    Protected Overrides Function GetSqlCreateColumnTypeForString(ByVal table As DBTable, ByVal column As DBColumn) As String
        ' String and Char columns become citext whatever their Size, so text columns compare
        ' case-insensitively; any other type goes to the base GetSqlCreateColumnType.
        If column.ColumnType = DBColumnType.String OrElse column.ColumnType = DBColumnType.Char Then
            If column.Size > 0 Then
                Return "citext"
            End If
            Return "citext"
        Else
            Dim result As String = MyBase.GetSqlCreateColumnType(table, column)
            Return result
        End If
    End Function


    Protected Overrides Function CreateCommand(ByVal query As Helpers.Query) As IDbCommand
        Dim l As IDbCommand = MyBase.CreateCommand(query)
        Return l
    End Function

    Public Overrides Function FormatUpdate(tableName As String, sets As String, whereClause As String) As String
        ' A lock value of -1 turns the optimistic check into an unconditional increment. Example:
        ' the where clause ("Oid" = @p0) and ("OptimisticLockField" = -1) becomes ("Oid" = @p0),
        ' and the sets gain , "OptimisticLockField"="OptimisticLockField"+1. The condition is
        ' removed only when it appears with exactly that "and (" spelling and spacing.
        If whereClause.Contains("""OptimisticLockField"" = -1") Then
            whereClause = whereClause.Replace("and (""OptimisticLockField"" = -1)", String.Empty)
            sets += ", ""OptimisticLockField""=""OptimisticLockField""+1"
        End If
        Return MyBase.FormatUpdate(tableName, sets, whereClause)
    End Function

    Public Overrides Function FormatSelect(selectedPropertiesSql As String, fromSql As String, whereSql As String, orderBySql As String, groupBySql As String, havingSql As String, topSelectedRecords As Integer) As String
        Return MyBase.FormatSelect(selectedPropertiesSql, fromSql, whereSql, orderBySql, groupBySql, havingSql, topSelectedRecords)
    End Function

    Public Overrides Function FormatSelect(selectedPropertiesSql As String, fromSql As String, whereSql As String, orderBySql As String, groupBySql As String, havingSql As String, skipSelectedRecords As Integer, topSelectedRecords As Integer) As String
        Return MyBase.FormatSelect(selectedPropertiesSql, fromSql, whereSql, orderBySql, groupBySql, havingSql, skipSelectedRecords, topSelectedRecords)
    End Function

    Public Overrides Sub CreateIndex(table As DBTable, index As DBIndex)
        Try
            MyBase.CreateIndex(table, index)
        Catch ex As Exception

        End Try
        ' After each index attempt, failed or not, later commands use the multiplied timeout until
        ' UpdateSchema resets it.
        _Nasobok = _PomNasobok
    End Sub

    Public Overrides Function UpdateSchema(dontCreateIfFirstTableNotExist As Boolean, ParamArray tables() As DBTable) As UpdateSchemaResult
        ' The timeout multiplier applies to the whole schema update when any table name contains
        ' TPRILOHA in any letter case; otherwise timeouts stay at the base value.
        _Nasobok = 1
        For Each l As DBTable In tables
            If l.Name.ToUpper.Contains("TPRILOHA") Then
                _Nasobok = _PomNasobok
                Exit For
            End If
        Next
        Return MyBase.UpdateSchema(dontCreateIfFirstTableNotExist, tables)
    End Function

    Public Overrides Function FormatFunction(operatorType As DevExpress.Data.Filtering.FunctionOperatorType, ParamArray operands() As String) As String
        Select Case operatorType
            Case DevExpress.Data.Filtering.FunctionOperatorType.Len
                ' Casting to text lets char_length measure values of non-text types as well.
                Return $"char_length(CAST({operands(0)} AS text))"

            Case DevExpress.Data.Filtering.FunctionOperatorType.Custom
                ' For Custom functions operands(0) holds the function name, matched
                ' case-insensitively; a name that matches none of these falls through to the base
                ' FormatFunction.
                Select Case operands(0).ToLower
                    Case "priemernacenazaobdobie"
                        ' operands(1) becomes a two-digit suffix of a column name, e.g. "3" yields
                        ' CenaPriem03.
                        Dim rok As String = CInt(operands(1)).ToString("D2")
                        Return $"CenaPriem{rok}"

                    Case "getweek"
                        Return $"EXTRACT(WEEK FROM {operands(1)})"
                    Case "getquarter"
                        Return $"EXTRACT(QUARTER FROM {operands(1)})"
                    Case "saldodatum"
                        ' These three insert a quoted date literal from AplikaciaData, formatted
                        ' yyyy-M-d without zero padding; the saldo and last-sale dates are moved
                        ' one day forward.
                        Return $"'{AplikaciaData.DatumSaldo.AddDays(1):yyyy-M-d}'"
                    Case "poslednypredajdatum"
                        Return $"'{AplikaciaData.DatumPoslednyPredaj.AddDays(1):yyyy-M-d}'"
                    Case "upozornovatdnicislo"
                        Return $"{AplikaciaData.CisloUpozornovatDni}"
                    Case "stavkdatumu"
                        Return $"'{AplikaciaData.StavKDatumu:yyyy-M-d}'"
                End Select
        End Select
        Return MyBase.FormatFunction(operatorType, operands)
    End Function

    Public Overrides Function FormatBinary(op As DevExpress.Data.Filtering.BinaryOperatorType, leftOperand As String, rightOperand As String) As String
        If op = DevExpress.Data.Filtering.BinaryOperatorType.Like Then
            ' COALESCE turns a null left side into an empty string, so ILIKE returns false for it
            ' instead of null; ILIKE itself ignores letter case.
            Return $"(COALESCE({leftOperand}, '') ILIKE {rightOperand})" 'case-insensitive zhoda
        End If
        Return MyBase.FormatBinary(op, leftOperand, rightOperand)
    End Function

    Protected Overrides Function CreateParameter(command As IDbCommand, value As Object, name As String, dbType As DBColumnType, dbTypeName As String, size As Integer) As IDataParameter
        Dim p As Npgsql.NpgsqlParameter = DirectCast(MyBase.CreateParameter(command, value, name, dbType, dbTypeName, size), Npgsql.NpgsqlParameter)
        ' String parameters with no explicit type name are sent as citext, matching the citext
        ' columns created above.
        If p.DbType = DbType.String AndAlso dbTypeName Is Nothing Then
            p.NpgsqlDbType = NpgsqlTypes.NpgsqlDbType.Citext
        End If
        Return p
    End Function

    ''' <summary>
    ''' Registers CreateProviderFromString under XpoProviderTypeString; any exception during
    ''' registration is ignored.
    ''' </summary>
    Public Shared Shadows Sub Register()
        Try
            RegisterDataStoreProvider(XpoProviderTypeString, New DataStoreCreationFromStringDelegate(AddressOf CreateProviderFromString))
        Catch

        End Try
    End Sub

    Public Shared Shadows Function CreateProviderFromString(connectionString As String, autoCreateOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect() As IDisposable) As IDataStore
        ' The provider creates its own connection from the string, so nothing extra is handed back
        ' for disposal on disconnect.
        objectsToDisposeOnDisconnect = System.Array.Empty(Of IDisposable)()
        Return New PostgreSQLConnectionProviderSun(connectionString, autoCreateOption)
    End Function

    Public Shared Shadows Function CreateProviderFromConnection(connection As IDbConnection, autoCreateOption As AutoCreateOption) As IDataStore
        Return New PostgreSQLConnectionProviderSun(connection, autoCreateOption)
    End Function

    Public Shared Shadows Function CreateConnection(connectionString As String) As IDbConnection
        Return New Npgsql.NpgsqlConnection(connectionString)
    End Function
    ''' <summary>
    ''' Binds the PostgreSQL raw adapter to this provider, so its adapters and commands use this
    ''' provider's Connection.
    ''' </summary>
    Public Function GetRawDataAdapter(laplikacadata As AplikaciaData) As RawDataAdapter Implements IRawDB.GetRawDataAdapter
        Return New RawDataAdapterPostgreSQL(laplikacadata, Me)
    End Function

    Public Function DajSqlCreateColumnType(oDBTable As DBTable, lDBColumn As DBColumn) As String Implements IRawDB.DajSqlCreateColumnType
        Return MyBase.GetSqlCreateColumnType(oDBTable, lDBColumn)
    End Function
    Public Function DajSqlDbType(lDBColumn As DBColumn) As DbType Implements IRawDB.DajSqlDbType
        ' A Char column with Size 0 is treated as a string; every other column type uses the
        ' standard ConnectionProviderSql mapping.
        If lDBColumn.ColumnType = DBColumnType.Char AndAlso lDBColumn.Size = 0 Then
            Return DbType.String
        End If
        Return ConnectionProviderSql.GetDbType(lDBColumn.ColumnType)
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Pour détecter les appels redondants

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' No resources are released here; the method only records that Dispose has run.
        If Not Me.disposedValue Then
            If disposing Then
            End If
            Me.disposedValue = True
        End If
    End Sub

    ' Ce code est ajouté par Visual Basic pour permettre l'implémentation correcte du modèle pouvant être supprimé.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ne modifiez pas ce code. Insérez le code de nettoyage ci-dessus dans Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
