' Extends the XPO SQLite provider for the application. It registers itself under "SunSQLite",
' scales command timeouts, rewrites some generated SQL and implements the IRawDB hooks used by the
' raw adapter. Base timeouts come from Konstanty at construction. UpdateSchema and CreateIndex set
' the multiplier _Nasobok, which CreateCommand reads, so every command created afterwards carries
' the scaled timeout until the next UpdateSchema resets it. FormatFunction turns custom function
' names into SQLite expressions or values from AplikaciaData. Shared helpers locate the database
' file and make an online backup copy.
Imports System.Convert
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.SQLite
Imports System.Diagnostics
Imports System.IO
Imports System.Threading
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering

Public Class SQLiteConnectionProviderSun
    Inherits SQLiteConnectionProvider
    Implements IRawDB

    Public Const XpoProviderTypeString As String = "SunSQLite"

    'to sú 2 viporty
    '_PomNasobok bude 1 - vtedy škluzy 4 kolko by mali byt
    '_PomNasobok bude hodnota z databazy udavajúca násobok -  niekedy aj 4
    Dim _TimeOutInterval As Integer
    ''' <summary>
    ''' Configured multiplier, copied from Konstanty.TimeoutNasobok in the constructor.
    ''' </summary>
    Dim _PomNasobok As Integer = 1
    ''' <summary>
    ''' Multiplier currently applied by CreateCommand; 1 means the base interval is used unscaled.
    ''' </summary>
    Dim _Nasobok As Integer = 1

    Sub New(ByVal connection As IDbConnection, ByVal autoCreateOption As DevExpress.Xpo.DB.AutoCreateOption)
        MyBase.New(connection, autoCreateOption)
        ' CommandTimeOut is divided by 1000 and rounded by CInt, so 30000 gives 30. A positive
        ' Konstanty.TimeOut then replaces this value.
        _TimeOutInterval = CInt(Konstanty.CommandTimeOut / 1000)

        _PomNasobok = Konstanty.TimeoutNasobok

        If Konstanty.TimeOut > 0 Then _TimeOutInterval = Konstanty.TimeOut
    End Sub
    ''' <summary>
    ''' Vráti absolutnú cestu k databázovému súboru
    ''' </summary>
    ''' <param name="pripojenie">Spojenie ku sqlite databáze</param>
    ''' <returns></returns>
    Public Shared Function CestaDatabazovehoSuboru(pripojenie As IDbConnection) As String
        ' Works only when the connection is a SQLiteConnection; the path comes from its FileName.
        Return CType(pripojenie, SQLiteConnection).FileName
    End Function
    ''' <summary>
    ''' Vykoná online backup sqlite db suboru.
    ''' </summary>
    ''' <param name="cestaZdroja"> absolutna cesta k zdrojovemu suboru</param>
    ''' <param name="cestaKopie"> Už neexistujúci súbor(ak už existuje tak ho treba zmazať pred zadaním parametru)</param>
    Public Shared Sub KopirujDatabazu(cestaZdroja As String, cestaKopie As String)
        ' The source is opened read-only and must already exist.
        Dim zdrojovyBuilder = New SQLiteConnectionStringBuilder() With {.DataSource = cestaZdroja, .ReadOnly = True, .FailIfMissing = True, .JournalMode = SQLiteJournalModeEnum.Default}

        ' FailIfMissing on the target means the file must exist before the connection opens. That
        ' is why an empty file is created first with CreateNew, which throws if the file already
        ' exists. This happens before the Try, so an existing file is left untouched.
        Dim ciloveBuilder = New SQLiteConnectionStringBuilder() With {.DataSource = cestaKopie, .FailIfMissing = True}

        Using zdrojoveSpojenie = New SQLiteConnection(zdrojovyBuilder.ConnectionString)
            zdrojoveSpojenie.Open()

            ' Vytvoríme súbor, ak neexistuje
            Using fs = File.Open(cestaKopie, FileMode.CreateNew, FileAccess.Write, FileShare.None)
            End Using

            Try
                Using cieloveSpojenie = New SQLiteConnection(ciloveBuilder.ConnectionString)
                    cieloveSpojenie.Open()
                    Dim stopky = Stopwatch.StartNew()

                    ' Funkcia, ktorá sa vyhodnocuje po každom kroku zálohy. Ak vráti False
                    ' tak sa operácia ukončí. Ak operácia trvá dlhšie ako 30 sekúnd, vyhodí výnimku
                    ' a rozpracovaná kópia sa zmaže.
                    Dim obmedzenieCasu As SQLiteBackupCallback = Function(zdrojoveSpojenie1 As SQLiteConnection, zdrojovaDatabaza As String, cieloveSpojenie1 As SQLiteConnection, cielovaDatabaza As String, strany As Integer, zvysneStrany As Integer, celkomStran As Integer, opakovat As Boolean) As Boolean
                                                                     ' The stopwatch starts once the target opens.
                                                                     ' Throwing from the callback aborts the backup, and
                                                                     ' the Catch below then removes the partial file.
                                                                     If stopky.Elapsed >= TimeSpan.FromSeconds(30) Then
                                                                         Throw New TimeoutException("SQLite databáza je zamknutá. Zálohu spustite znova po dokončení zápisu.")
                                                                     End If

                                                                     Return True
                                                                 End Function

                    ' Passing -1 copies all pages in one step, and 50 is the wait in milliseconds
                    ' before retrying a busy or locked source. The callback runs after each step.
                    zdrojoveSpojenie.BackupDatabase(cieloveSpojenie, "main", "main", -1, obmedzenieCasu, 50)
                End Using
            Catch
                ' Any failure after the empty file exists, including failure to open the target,
                ' deletes the copy before the original exception is rethrown.
                File.Delete(cestaKopie)
                Throw
            End Try
        End Using
    End Sub
    Public Overrides Function SelectData(ParamArray selects() As SelectStatement) As SelectedData
        Return MyBase.SelectData(selects)
    End Function

    ''' <summary>
    ''' IOException, NullReferenceException and MySqlException are treated as a broken connection
    ''' whatever the base decides. The connection is closed through Reconnect before True is
    ''' returned.
    ''' </summary>
    Protected Overrides Function IsConnectionBroken(e As Exception) As Boolean

        Dim ret As Boolean = MyBase.IsConnectionBroken(e)

        If TypeOf e Is System.IO.IOException Or TypeOf e Is System.NullReferenceException Or TypeOf e Is MySqlException Then

            Reconnect()

            ret = True

        End If

        Return ret

    End Function

    ''' <summary>
    ''' Closes the connection only if it is open. A missing connection raises
    ''' NullReferenceException, which propagates out of IsConnectionBroken.
    ''' </summary>
    Private Sub Reconnect()
        If Not Me.Connection Is Nothing Then

            If Me.Connection.State = ConnectionState.Open Then Me.Connection.Close()

        Else
            Throw New NullReferenceException("Connection is null !")
        End If
    End Sub


    Protected Overrides Sub OnReconnected()
        MyBase.OnReconnected()

    End Sub


    Protected Overrides Function GetSqlCreateColumnTypeForDateTime(table As DBTable, column As DBColumn) As String

        Dim ret As String = MyBase.GetSqlCreateColumnTypeForDateTime(table, column)

        Return ret

    End Function

    Protected Overrides Function GetSqlCreateColumnTypeForDecimal(table As DBTable, column As DBColumn) As String

        Dim ret As String = MyBase.GetSqlCreateColumnTypeForDecimal(table, column)

        Return ret

    End Function

    Protected Overrides Function GetSqlCreateColumnTypeForBoolean(table As DBTable, column As DBColumn) As String


        Return MyBase.GetSqlCreateColumnTypeForBoolean(table, column)

    End Function

    Protected Overrides Function CreateCommand(query As Query) As IDbCommand

        Dim ret As IDbCommand = MyBase.CreateCommand(query)

        Return ret

    End Function

    Public Overrides Function CreateCommand() As IDbCommand
        Dim ret As IDbCommand
        ret = MyBase.CreateCommand()
        ' With _TimeOutInterval 30 and _Nasobok 4, the timeout is 120; with _Nasobok 1 it stays
        ' 30.
        If _Nasobok <> 1 Then ret.CommandTimeout = _TimeOutInterval * _Nasobok Else ret.CommandTimeout = _TimeOutInterval
        Return ret
    End Function

    ''' <summary>
    ''' When XPO's condition compares OptimisticLockField with -1, the exact text "and
    ''' (`OptimisticLockField` = -1)" is removed and the SET list increments the column in SQL. The
    ''' row then matches whatever lock value is stored, and its lock value is still bumped.
    ''' </summary>
    Public Overrides Function FormatUpdate(tableName As String, sets As String, whereClause As String) As String

        If whereClause.Contains("`OptimisticLockField` = -1") Then

            whereClause = whereClause.Replace("and (`OptimisticLockField` = -1)", String.Empty)

            sets = sets & ", `OptimisticLockField`=`OptimisticLockField`+1"

        End If

        Return MyBase.FormatUpdate(tableName, sets, whereClause)

    End Function

    Public Overrides Function FormatSelect(selectedPropertiesSql As String, fromSql As String, whereSql As String, orderBySql As String, groupBySql As String, havingSql As String, topSelectedRecords As Integer) As String

        'back compat 
        Return MyBase.FormatSelect(selectedPropertiesSql, fromSql, whereSql, orderBySql, groupBySql, havingSql, topSelectedRecords)
    End Function

    Public Overrides Function FormatSelect(selectedPropertiesSql As String, fromSql As String, whereSql As String, orderBySql As String, groupBySql As String, havingSql As String, skipSelectedRecords As Integer, topSelectedRecords As Integer) As String
        Return MyBase.FormatSelect(selectedPropertiesSql, fromSql, whereSql, orderBySql, groupBySql, havingSql, skipSelectedRecords, topSelectedRecords)
    End Function

    ''' <summary>
    ''' An exception from the base index creation is discarded. The multiplier is raised to
    ''' _PomNasobok afterwards either way, so commands created later use the scaled timeout.
    ''' </summary>
    Public Overrides Sub CreateIndex(table As DBTable, index As DBIndex)
        Try
            MyBase.CreateIndex(table, index)
        Catch ex As Exception
        End Try
        _Nasobok = _PomNasobok

    End Sub

    ''' <summary>
    ''' The multiplier is reset to 1 for every schema update. It is raised only if some table name
    ''' contains TPRILOHA, compared case-insensitively.
    ''' </summary>
    Public Overrides Function UpdateSchema(dontCreateIfFirstTableNotExist As Boolean, ParamArray tables() As DBTable) As UpdateSchemaResult
        _Nasobok = 1
        For Each tbl As DBTable In tables
            If tbl.Name.ToUpper.Contains("TPRILOHA") Then
                _Nasobok = _PomNasobok
                Exit For
            End If
        Next
        Return MyBase.UpdateSchema(dontCreateIfFirstTableNotExist, tables)
    End Function

    Public Overrides Function FormatFunction(operatorType As FunctionOperatorType, ParamArray operands() As String) As String


        Select Case operatorType
            Case FunctionOperatorType.Custom
                ' The custom function's name is operands(0), compared in lower case. Custom names
                ' not listed here fall through to the base formatter.
                Select Case operands(0).ToLower()
                    Case "priemernacenazaobdobie"
                        ' The operand is converted to Integer and padded to two digits, so 3
                        ' yields the column name CenaPriem03 and 12 yields CenaPriem12.
                        Dim i As String = CType(operands(1), Integer).ToString("D2")
                        Return String.Format("CenaPriem{0}", i)
                    Case "getweek"
                        ' SQLite's %W gives the week of the year as two-digit text, counting
                        ' Monday as the first day of the week.
                        Return String.Format("strftime('%W',{0})", operands(1))
                    Case "getquarter"
                        ' strftime returns the month as text such as '03'; adding 0 makes it
                        ' numeric so BETWEEN compares numbers.
                        Return String.Format("case 
                        when 0 + strftime('%m', {0}) between  1 and  3 then 4
                        when 0 + strftime('%m', {0}) between  4 and  6 then 3
                        when 0 + strftime('%m', {0}) between  7 and  9 then 2
                        when 0 + strftime('%m', {0}) between 10 and 12 then 1
                    end", operands(1))
                    Case "saldodatum"
                        ' Emits the day after DatumSaldo as a quoted year-month-day literal, built
                        ' from the numeric Year, Month and Day without zero padding.
                        Return String.Format("'{0}-{1}-{2}'", AplikaciaData.DatumSaldo.AddDays(1).Year, AplikaciaData.DatumSaldo.AddDays(1).Month, AplikaciaData.DatumSaldo.AddDays(1).Day)
                    Case "poslednypredajdatum"
                        Return String.Format("'{0}-{1}-{2}'", AplikaciaData.DatumPoslednyPredaj.AddDays(1).Year, AplikaciaData.DatumPoslednyPredaj.AddDays(1).Month, AplikaciaData.DatumPoslednyPredaj.AddDays(1).Day)
                    Case "upozornovatdnicislo" 'ucto 
                        ' The number is inlined without quotes.
                        Return String.Format("{0}", AplikaciaData.CisloUpozornovatDni)
                    Case "stavkdatumu"
                        ' Unlike the two cases above, this uses StavKDatumu itself, with no day
                        ' added.
                        Return String.Format("'{0}-{1}-{2}'", AplikaciaData.StavKDatumu.Year, AplikaciaData.StavKDatumu.Month, AplikaciaData.StavKDatumu.Day)
                End Select
            Case FunctionOperatorType.PadLeft, FunctionOperatorType.PadRight
                ' Expects the string expression, the target width and the fill character, in that
                ' order.
                If operands.Length <> 3 Then Throw New Exception($"Sqlite FormatFunction - nerozpoznaný počet argumentov: {String.Join(", ", operands)}")
                Dim theString = operands(0)
                Dim howMany = operands(1)
                ' Quotes of both kinds are stripped from the fill operand, and what remains must
                ' be exactly one character.
                Dim charByChar = operands(2).Replace("'", "").Replace("""", "")
                If charByChar.ToCharArray.Length <> 1 Then Throw New Exception($"Sqlite FormatFunction - vypĺňajúci char nie je char ale string: {charByChar}")

                Dim chars = New String(charByChar(0), 1000)
                Select Case operatorType
                    Case FunctionOperatorType.PadLeft
                        ' If the value already has at least howMany characters, it is returned as
                        ' is. Otherwise the fill run is prepended to the value (null counts as
                        ' empty) and substr takes the last howMany characters, starting at the
                        ' total length minus (howMany - 1).
                        Return "CASE WHEN length(" & theString & ") >= " & howMany & " THEN " & theString & " ELSE substr((" & chars & " || ifnull(" & theString & ",'')), length(" & chars & " || ifnull(" & theString & ",'')) - (" & howMany & " - 1), " & howMany & ") END"
                    Case FunctionOperatorType.PadRight
                        ' The value (null counts as empty) is followed by the fill run, and the
                        ' first howMany characters are kept.
                        Return "CASE WHEN length(" & theString & ") >= " & howMany & " THEN " & theString & " ELSE substr((ifnull(" & theString & ", '') || " & chars & "), 1, " & howMany & ") END"
                End Select
        End Select
        ' Non-custom operators other than the pad functions, and unmatched custom names, use the
        ' base translation.
        Return MyBase.FormatFunction(operatorType, operands)
    End Function

    Public Shared Sub Register()

        ' Any exception from registration is swallowed, so repeated calls to Register do not fail.
        Try
            DataStoreBase.RegisterDataStoreProvider(XpoProviderTypeString, New DataStoreCreationFromStringDelegate(AddressOf CreateProviderFromString))

        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Holds the disposables from the most recent CreateProviderFromString call; each call
    ''' overwrites it.
    ''' </summary>
    Public Shared disposableArray As IDisposable()

    Public Shared Function CreateProviderFromString(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect As IDisposable()) As IDataStore

        ' The connection is created by XPO's own SQLite provider. Listing it in
        ' objectsToDisposeOnDisconnect lets XPO dispose it when the data store disconnects.
        Dim lsqliteconnection As IDbConnection = DevExpress.Xpo.DB.SQLiteConnectionProvider.CreateConnection(connectionString)
        objectsToDisposeOnDisconnect = New IDisposable() {lsqliteconnection}
        disposableArray = objectsToDisposeOnDisconnect
        Return CreateProviderFromConnection(lsqliteconnection, autoCreateOption)
    End Function

    Public Shared Function CreateProviderFromConnection(connection As IDbConnection, autoCreateOption As AutoCreateOption) As IDataStore
        Return New SQLiteConnectionProviderSun(connection, autoCreateOption)
    End Function

    Public Function GetRawDataAdapter(laplikacadata As AplikaciaData) As RawDataAdapter Implements IRawDB.GetRawDataAdapter
        ' The adapter receives this provider, so its commands run on the same connection.
        Return New RawDataAdapterSQLite(laplikacadata, Me)
    End Function

    Public Function DajSqlCreateColumnType(oDBTable As DBTable, lDBColumn As DBColumn) As String Implements IRawDB.DajSqlCreateColumnType
        ' Exposes the protected base column-type mapping to IRawDB callers.
        Return MyBase.GetSqlCreateColumnType(oDBTable, lDBColumn)

    End Function

    Public Function DajSqlDbType(lDBColumn As DBColumn) As DbType Implements IRawDB.DajSqlDbType
        ' A string column with size 0 maps directly to DbType.String. Every other column goes
        ' through the shared ConnectionProviderSql.GetDbType mapping.
        If lDBColumn.ColumnType = DBColumnType.String AndAlso lDBColumn.Size = 0 Then
            Return System.Data.DbType.String
        Else
            Return ConnectionProviderSql.GetDbType(lDBColumn.ColumnType)
        End If
    End Function


End Class
