' XPO connection provider for Firebird that changes generated SQL in three places. String columns
' become UTF8 with UNICODE_CI collation, some optimistic-lock updates become increments, and
' several function operators and custom names get Firebird-specific text. Register installs
' CreateProviderFromString under the "Firebird" provider name, and that method builds a connection
' and wraps it in this class. Through IRawDB it also hands out a RawDataAdapterFB bound to itself
' and exposes column type mappings that the adapter uses to build its parameters.
Imports System.Data.Common
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports System.Globalization
Imports FirebirdSql.Data.FirebirdClient
''' <exclude/>
Public Class FirebirdConnectionProviderSun
	Inherits FirebirdConnectionProvider
	Implements IRawDB
	Public Sub New(ByVal connection As IDbConnection, ByVal autoCreateOption As AutoCreateOption)
		MyBase.New(connection, autoCreateOption)
	End Sub

	Protected Overrides Function GetSqlCreateColumnTypeForString(table As DBTable, column As DevExpress.Xpo.DB.DBColumn) As String
		' Sizes 1 through 4000 become a sized varchar, so size 100 gives "char varying (100) ...".
		' Zero, negative or larger sizes fall through to a text blob.
		If column.Size > 0 AndAlso column.Size <= 4000 Then
			Return String.Format("char varying ({0}) CHARACTER SET UTF8 COLLATE UNICODE_CI", column.Size.ToString(CultureInfo.InvariantCulture))
		End If
		Return "BLOB SUB_TYPE TEXT CHARACTER SET UTF8 COLLATE UNICODE_CI"
	End Function


	Public Overrides Function FormatUpdate(tableName As String, sets As String, whereClause As String) As String
		' A lock comparison against -1 is removed from the WHERE clause, and the SET list gains an
		' increment of the lock field done by the database, so the row is updated whatever its
		' current lock value.
		If (whereClause.Contains("""OptimisticLockField"" = -1")) Then
			whereClause = whereClause.Replace("and (""OptimisticLockField"" = -1)", String.Empty)
			sets = sets + ", " + """OptimisticLockField""=""OptimisticLockField""+1"
		End If

		Return MyBase.FormatUpdate(tableName, sets, whereClause)
	End Function

	Protected Overrides Function CreateCommand(query As Query) As IDbCommand
		Dim command As IDbCommand = MyBase.CreateCommand(query)
		Return command
	End Function

	Public Overrides Function FormatFunction(operatorType As FunctionOperatorType, ParamArray operands() As String) As String
		Select Case operatorType
			Case FunctionOperatorType.Substring
				' Adds 1 to the start index, so Substring(x, 0, 3) becomes SUBSTRING(x FROM 0+1
				' FOR 3), counting from Firebird's first character.
				Return String.Format("SUBSTRING({0} FROM {1}+1 FOR {2})", operands(0), operands(1), operands(2))
			Case FunctionOperatorType.Len
				Return String.Format("CHAR_LENGTH({0})", operands(0))
			Case FunctionOperatorType.AddMonths
				' The operands are swapped into DateAdd order: the month count comes first and the
				' date second.
				Return String.Format("DateAdd(Month, {1}, {0})", operands(0), operands(1))
			Case FunctionOperatorType.Custom

				' For custom functions, operands(0) holds the function name, matched
				' case-insensitively, and operands(1) holds its argument. Names not listed fall
				' through to the base formatting below.
				Select Case operands(0).ToLower()

					Case "priemernacenazaobdobie"
						' The argument must convert to an integer, and it is padded to two digits
						' to build a column name, so 3 gives CenaPriem03.
						Dim polozka As String = CInt(operands(1)).ToString("D2")
						Return String.Format("CenaPriem{0}", polozka)

					Case "getweek"
						Return String.Format("EXTRACT(WEEK FROM {0})", operands(1))

					Case "getquarter"
						' Integer division maps months 1-3 to 1 and 4-6 to 2, and so on; for month
						' 5, (5-1)/3+1 = 2.
						Return String.Format("((EXTRACT(MONTH FROM {0}) - 1) / 3 + 1)", operands(1))

					Case "saldodatum"
						' Builds a quoted year-month-day literal from the value plus one day.
						' Month and day are not zero-padded.
						Return String.Format("'{0}-{1}-{2}'", AplikaciaData.DatumSaldo.AddDays(1).Year, AplikaciaData.DatumSaldo.AddDays(1).Month, AplikaciaData.DatumSaldo.AddDays(1).Day)

					Case "poslednypredajdatum"
						Return String.Format("'{0}-{1}-{2}'", AplikaciaData.DatumPoslednyPredaj.AddDays(1).Year, AplikaciaData.DatumPoslednyPredaj.AddDays(1).Month, AplikaciaData.DatumPoslednyPredaj.AddDays(1).Day)

					Case "upozornovatdnicislo"
						Return String.Format("{0}", AplikaciaData.CisloUpozornovatDni)

					Case "stavkdatumu"
						Return String.Format("'{0}-{1}-{2}'", AplikaciaData.StavKDatumu.Year, AplikaciaData.StavKDatumu.Month, AplikaciaData.StavKDatumu.Day)
				End Select
		End Select

		Dim string0 As String = MyBase.FormatFunction(operatorType, operands)
		' Renames any strlen left in the base output to CHAR_LENGTH.
		string0 = string0.Replace("strlen", "CHAR_LENGTH")

		' tymto sa nahradzuje nahrada pre varchar(MAX) a to je Blob
		string0 = string0.Replace("varchar(10921)", "varchar(50)")

		Return string0
	End Function


	Public Shared Shadows Sub Register()
		Try
			' Any exception thrown while registering is swallowed, so Register never raises.
			DataStoreBase.RegisterDataStoreProvider("Firebird", New DataStoreCreationFromStringDelegate(AddressOf CreateProviderFromString))
		Catch
		End Try
	End Sub

	Public Shared Shadows Function CreateProviderFromString(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect() As IDisposable) As IDataStore
		Dim connection As IDbConnection = CreateConnection(connectionString)
		' The connection is handed back through objectsToDisposeOnDisconnect, so XPO disposes it
		' when the data store disconnects.
		objectsToDisposeOnDisconnect = New IDisposable() {connection}
		Return CreateProviderFromConnection(connection, autoCreateOption)
	End Function

	Public Shared Shadows Function CreateProviderFromConnection(connection As IDbConnection, autoCreateOption As AutoCreateOption) As IDataStore
		Return New FirebirdConnectionProviderSun(connection, autoCreateOption)
	End Function

	Public Function GetRawDataAdapter(laplikacadata As AplikaciaData) As RawDataAdapter Implements IRawDB.GetRawDataAdapter
		Return New RawDataAdapterFB(laplikacadata, Me)
	End Function

	Public Function DajSqlCreateColumnType(oDBTable As DBTable, lDBColumn As DevExpress.Xpo.DB.DBColumn) As String Implements IRawDB.DajSqlCreateColumnType
		Return MyBase.GetSqlCreateColumnType(oDBTable, lDBColumn)
	End Function
	Public Function DajSqlDbType(lDBColumn As DevExpress.Xpo.DB.DBColumn) As DbType Implements IRawDB.DajSqlDbType
		Dim ltypdbcolumn As DBColumnType = lDBColumn.ColumnType
		' Char columns of size 0 map to DbType.String; every other column uses the base SQL type
		' mapping. RawDataAdapterFB applies the same size-0 Char rule to its parameters and column
		' types.
		If (lDBColumn.ColumnType = DBColumnType.Char) And lDBColumn.Size = 0 Then
			Return DbType.String
		End If
		Return ConnectionProviderSql.GetDbType(ltypdbcolumn)
	End Function

End Class
