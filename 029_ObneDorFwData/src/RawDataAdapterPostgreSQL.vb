' PostgreSQL version of the raw data adapter: it creates Npgsql data adapters on the provider's
' connection, builds a select by Oid, and fills a data adapter with positional INSERT, UPDATE and
' DELETE commands keyed on the Oid column. Parameter types come from the provider's
' IRawDB.DajSqlDbType, so ConnectionProviderSql must implement IRawDB.
Imports NpgsqlTypes
Imports DevExpress.Xpo.DB

Public Class RawDataAdapterPostgreSQL
    Inherits RawDataAdapter

    Public Sub New(ByVal laplikacadata As AplikaciaData, lConnectionProviderSql As ConnectionProviderSql)
        MyBase.New(laplikacadata, lConnectionProviderSql)
        TypSqlRawDB = eTypSqlRawDB.PostgreSql
    End Sub


    Public Overrides Function GetAdapter(lquery As String) As Common.DbDataAdapter
        ' The adapter shares the provider's connection, which must be an NpgsqlConnection or the
        ' cast throws.
        Dim lSqladapter As New Npgsql.NpgsqlDataAdapter(lquery, CType(ConnectionProviderSql.Connection, Npgsql.NpgsqlConnection))
        Return lSqladapter
    End Function

    Public Overrides Function GetSqlQueryCommand1(lBISqlCommand As String) As String
        ' PostgreSQL needs no rewriting, so the command text is returned unchanged.
        Return lBISqlCommand
    End Function

    Public Overrides Function GetSqlQueryByOid(ltablename As String, lOid As String) As String
        Dim retSelectString As String = String.Format("select * from ""{0}""", ltablename)
        If (Not String.IsNullOrEmpty(lOid)) Then
            ' Apostrophes in the Oid are doubled, e.g. O'x becomes 'O''x'; an empty or missing Oid
            ' selects the whole table.
            retSelectString = retSelectString & String.Format(" WHERE ""Oid""='{0}'", lOid.Replace("'", "''"))
        End If
        Return retSelectString
    End Function

    Public Overrides Sub PripravUpdateCommand(lSqladapter As Common.DbDataAdapter, lDBTable As DBTable)
        'https://www.postgresql.org/docs/9.6/datatype-numeric.html
        Dim columnsupdata As String = String.Empty
        Dim paramsinsert As String = String.Empty
        Dim delimiter As String = String.Empty
        Dim lInsertCommand As New Npgsql.NpgsqlCommand
        Dim lupdateCommand As New Npgsql.NpgsqlCommand
        Dim ldeleteCommand As New Npgsql.NpgsqlCommand
        Dim lParameter As Npgsql.NpgsqlParameter
        Dim ParDbType As DbType
        ' One pass over the columns builds both the SET list and the VALUES list. Example: columns
        ' Oid, Nazov give VALUES (@Oid,@Nazov) and SET "Oid" = @Oid,"Nazov" = @Nazov.
        For Each lDBColumn As DBColumn In lDBTable.Columns
            ParDbType = DirectCast(ConnectionProviderSql, IRawDB).DajSqlDbType(lDBColumn)
            columnsupdata = columnsupdata & delimiter & String.Format("""{0}"" = @{1}", lDBColumn.Name, lDBColumn.Name)
            paramsinsert = paramsinsert & delimiter & String.Format("@{0}", lDBColumn.Name)
            ' The insert and update commands each receive their own parameter objects rather than
            ' sharing one, and SourceColumn ties each parameter to the matching DataRow column.
            lParameter = GetMyparam(ParDbType, String.Format("@{0}", lDBColumn.Name), lDBColumn.Size, String.Format("{0}", lDBColumn.Name))
            lupdateCommand.Parameters.Add(lParameter)
            lParameter = GetMyparam(ParDbType, String.Format("@{0}", lDBColumn.Name), lDBColumn.Size, String.Format("{0}", lDBColumn.Name))
            lInsertCommand.Parameters.Add(lParameter)
            ' The delete command needs only the Oid parameter, found by a case-insensitive name
            ' match.
            If lDBColumn.Name.ToUpper.Equals("OID") Then
                lParameter = GetMyparam(ParDbType, String.Format("@{0}", lDBColumn.Name), lDBColumn.Size, String.Format("{0}", lDBColumn.Name))
                ldeleteCommand.Parameters.Add(lParameter)
            End If
            delimiter = ","
        Next

        ' The INSERT lists no column names, so its parameters must follow the table's column order
        ' exactly, which the loop above preserves.
        PripravCommand(lInsertCommand, String.Format("INSERT INTO ""{0}"" VALUES ({1});", lDBTable.Name, paramsinsert))
        lSqladapter.InsertCommand = lInsertCommand

        PripravCommand(lupdateCommand, String.Format("UPDATE ""{0}"" SET {1} WHERE ""Oid"" = @Oid;", lDBTable.Name, columnsupdata))
        lSqladapter.UpdateCommand = lupdateCommand

        PripravCommand(ldeleteCommand, String.Format("DELETE FROM ""{0}"" WHERE ""Oid""=@Oid;", lDBTable.Name))
        lSqladapter.DeleteCommand = ldeleteCommand

    End Sub

    Private Sub PripravCommand(lNpgsqlCommand As Npgsql.NpgsqlCommand, commandText As String)
        lNpgsqlCommand.CommandText = commandText
        lNpgsqlCommand.Connection = ConnectionProviderSql.Connection
        ' None stops the adapter from writing command results back into the DataRow after each
        ' statement.
        lNpgsqlCommand.UpdatedRowSource = UpdateRowSource.None
    End Sub

    Private Function GetMyparam(lDbType As DbType, parameterName As String, size As Integer, sourceColumn As String) As Npgsql.NpgsqlParameter
        Dim lNpgsqlParameter As New Npgsql.NpgsqlParameter
        lNpgsqlParameter.DbType = lDbType
        lNpgsqlParameter.ParameterName = parameterName
        lNpgsqlParameter.Size = size
        lNpgsqlParameter.SourceColumn = sourceColumn
        Return lNpgsqlParameter
    End Function

End Class
