' Firebird version of RawDataAdapter that runs raw SQL through the provider's connection, which
' must be an FbConnection. PripravUpdateCommand fills a DbDataAdapter with INSERT, UPDATE and
' DELETE commands for a DBTable. It makes one pass over the columns, builds the SQL text and
' creates Firebird parameters whose SourceColumn equals the column name. Parameter types come from
' the provider's IRawDB.DajSqlDbType, except Char columns of size 0, which get a one-character
' Firebird Char.
Imports System.Data.Common
Imports DevExpress.Xpo.DB
Imports FirebirdSql.Data.FirebirdClient
Public Class RawDataAdapterFB
	Inherits RawDataAdapter

	Public Sub New(laplikacadata As AplikaciaData, lConnectionProviderSql As ConnectionProviderSql)
		MyBase.New(laplikacadata, lConnectionProviderSql)
		' Marks this adapter as the Firebird variant for code that checks TypSqlRawDB.
		MyBase.TypSqlRawDB = eTypSqlRawDB.FBSql
	End Sub

	''' <exclude/>
	Public Overrides Function GetAdapter(lquery As String) As DbDataAdapter
		Dim lMySqladapter As FbDataAdapter
		' The cast throws if the provider's connection is not an FbConnection.
		lMySqladapter = New FbDataAdapter(lquery, CType(ConnectionProviderSql.Connection, FbConnection))
		Return lMySqladapter
	End Function

	''' <exclude/>
	Public Overrides Function GetColumnType(lDbColumn As DevExpress.Xpo.DB.DBColumn) As Type
		Dim ltyp As Type
		' The type name is built from the DBColumnType name, so Int32 resolves to System.Int32.
		' The two overrides below replace that result.
		ltyp = Type.GetType("System." & lDbColumn.ColumnType.ToString())
		If (lDbColumn.ColumnType = DBColumnType.Char) And lDbColumn.Size = 0 Then
			ltyp = GetType(String)
		ElseIf (lDbColumn.ColumnType = DBColumnType.String) And lDbColumn.Size = 36 Then
			ltyp = GetType(Guid)
		End If
		Return ltyp
	End Function

	Public Overrides Function GetSqlQueryCommand1(lBISqlCommand As String) As String
		Return lBISqlCommand
	End Function
	Public Overrides Function GetSqlQueryByOid(ltablename As String, lOid As String) As String
		Dim lSql As String = String.Format("select * from ""{0}""", ltablename)
		If Not String.IsNullOrEmpty(lOid) Then
			' With no Oid, the query returns the whole table. Quotes in the Oid are doubled, so
			' a'b is sent as 'a''b'.
			lSql &= String.Format(" WHERE ""Oid""='{0}'", lOid.Replace("'", "''"))
		End If
		Return lSql
	End Function

	Public Overrides Sub PripravUpdateCommand(lSqladapter As DbDataAdapter, lDBTable As DBTable)
		Dim lMyCommand As String = String.Empty
		Dim lAopatameters As String = String.Empty
		Dim lodd As String = String.Empty
		Dim FbmyInsertSqlCommand As FbCommand = New FbCommand()
		Dim FbmyUpdateSqlCommand As FbCommand = New FbCommand()
		Dim FbmyDeleteSqlCommand As FbCommand = New FbCommand()
		Dim lMyparam As FbParameter

		Dim lMyDatarowSize As Integer = 0
		Dim lMyDatarowDbType As DbType
		For Each lMyDataRowTable As DevExpress.Xpo.DB.DBColumn In lDBTable.Columns
			' The separator is empty for the first column and a comma afterwards. For columns Oid
			' and Name this gives "Oid" = @Oid,"Name" = @Name, and the values list gives
			' @Oid,@Name.
			lMyCommand &= lodd & String.Format("""{0}"" = @{1}", lMyDataRowTable.Name, lMyDataRowTable.Name)
			lAopatameters &= lodd & String.Format("@{0}", lMyDataRowTable.Name)
			lMyDatarowSize = lMyDataRowTable.Size
			lMyDatarowDbType = CType(ConnectionProviderSql, IRawDB).DajSqlDbType(lMyDataRowTable)
			' Each command gets its own parameter object per column, so no parameter instance is
			' shared between two commands' collections.
			lMyparam = GetMyparam1(lMyDatarowDbType, lMyDatarowSize, lMyDataRowTable)
			FbmyUpdateSqlCommand.Parameters.Add(lMyparam)
			lMyparam = GetMyparam1(lMyDatarowDbType, lMyDatarowSize, lMyDataRowTable)
			FbmyInsertSqlCommand.Parameters.Add(lMyparam)
			' The DELETE command gets only the Oid parameter, matched regardless of case.
			If (lMyDataRowTable.Name.ToUpper().Equals("OID")) Then
				Dim lfbmyParameterOid2 As FbParameter = GetMyparam1(lMyDatarowDbType, lMyDatarowSize, lMyDataRowTable)
				FbmyDeleteSqlCommand.Parameters.Add(lfbmyParameterOid2)
			End If
			lodd = ","
		Next

		' INSERT has no column list, so the order of lDBTable.Columns must match the physical
		' column order of the table.
		PripravCommand(FbmyInsertSqlCommand, String.Format("INSERT INTO ""{0}"" VALUES ({1});", lDBTable.Name, lAopatameters))
		lSqladapter.InsertCommand = FbmyInsertSqlCommand

		' The SET list also assigns Oid, from the same @Oid parameter that the WHERE clause uses.
		PripravCommand(FbmyUpdateSqlCommand, String.Format("UPDATE ""{0}"" SET {1} WHERE ""Oid"" = @Oid;", lDBTable.Name, lMyCommand))
		lSqladapter.UpdateCommand = FbmyUpdateSqlCommand
		PripravCommand(FbmyDeleteSqlCommand, String.Format("DELETE FROM ""{0}"" ", lDBTable.Name) & "WHERE ""Oid""=@Oid;")
		lSqladapter.DeleteCommand = FbmyDeleteSqlCommand
	End Sub

	Private Function GetMyparam1(lDbType As DbType, lMyDatarowSize As Integer, myDatarow As DevExpress.Xpo.DB.DBColumn) As FbParameter
		Dim lfbmyParameter As FbParameter
		' Char columns of size 0 get a one-character FbDbType.Char parameter; all others use the
		' mapped DbType and the column's own size.
		If (myDatarow.ColumnType = DBColumnType.Char) And (myDatarow.Size = 0) Then
			lfbmyParameter = GetMyparam(FbDbType.Char, String.Format("@{0}", myDatarow.Name), 1, String.Format("{0}", myDatarow.Name))
		Else
			lfbmyParameter = GetMyparam(lDbType, String.Format("@{0}", myDatarow.Name), lMyDatarowSize, String.Format("{0}", myDatarow.Name))
		End If
		Return lfbmyParameter
	End Function

	Private Sub PripravCommand(lMySqlCommandInsert As FbCommand, newParam As String)
		lMySqlCommandInsert.CommandText = newParam
		lMySqlCommandInsert.Connection = CType(ConnectionProviderSql.Connection, FbConnection)
		' With UpdateRowSource.None, command results are not written back into the DataRow.
		lMySqlCommandInsert.UpdatedRowSource = UpdateRowSource.None
	End Sub

	Private Function GetMyparam(lDbTypeGuid As FbDbType, paramField As String, sizefield As Integer, field As String) As FbParameter
		' Typed by FbDbType through the constructor, and used for the Char case.
		Dim lSQLPARAM As New FbParameter(paramField, lDbTypeGuid, sizefield, field)
		Return lSQLPARAM
	End Function

	Private Function GetMyparam(lDbTypeGuid As DbType, paramField As String, sizefield As Integer, field As String) As FbParameter
		' Typed by a generic DbType set as a property. SourceColumn ties the parameter to the
		' DataTable column of the same name.
		Dim lSQLPARAM As New FbParameter()
		lSQLPARAM.DbType = lDbTypeGuid
		lSQLPARAM.ParameterName = paramField
		lSQLPARAM.Size = sizefield
		lSQLPARAM.SourceColumn = field
		Return lSQLPARAM
	End Function
End Class
