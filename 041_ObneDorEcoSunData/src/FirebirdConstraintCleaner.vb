' Lists and removes the table constraints of a Firebird database through the injected unit of
' work. GetAllConstraints reads the system table RDB$RELATION_CONSTRAINTS and turns each row into
' a ConstraintInfo. DropAllConstraints removes foreign keys first, then check, unique and primary
' key constraints, so no foreign key still points at a key when that key is dropped. Each group is
' dropped by one server-side EXECUTE BLOCK and committed on its own.
Imports ObneDor.Fw.Data

Public Class FirebirdConstraintCleaner
    Private ReadOnly Uow As UnitOfWorkEcoSun

    Public Sub New(in_uow As UnitOfWorkEcoSun)
        If in_uow Is Nothing Then Throw New ArgumentNullException(NameOf(in_uow))
        Uow = in_uow
    End Sub

    Public Function GetAllConstraints() As List(Of ConstraintInfo)
        Dim constraints As New List(Of ConstraintInfo)()

        ' System columns are fixed-width and padded with spaces, hence TRIM. Sorting by table
        ' keeps each table's constraints together.
        Dim sql As String = "SELECT TRIM(RDB$RELATION_NAME) AS TABLE_NAME, TRIM(RDB$CONSTRAINT_NAME) AS CONSTRAINT_NAME, TRIM(RDB$CONSTRAINT_TYPE) AS CONSTRAINT_TYPE FROM RDB$RELATION_CONSTRAINTS ORDER BY RDB$RELATION_NAME"

        Dim result = Uow.ExecuteQuery(sql)

        ' Only the first result set is read. Values(0) to Values(2) follow the column order of the
        ' SELECT.
        For Each row As Global.DevExpress.Xpo.DB.SelectStatementResultRow In result.ResultSet(0).Rows
            Dim info As New ConstraintInfo() With {
                .TableName = row.Values(0).ToString(),
                .ConstraintName = row.Values(1).ToString(),
                .ConstraintType = row.Values(2).ToString()
            }
            constraints.Add(info)
        Next

        Return constraints
    End Function

    Public Sub DropAllConstraints()
        ' Each step commits on its own, so if a later step throws, the drops already done stay in
        ' place.
        DropForeignKeys()
        DropCheckConstraints()
        DropUniqueConstraints()
        DropPrimaryKeys()
    End Sub
    Public Sub DropForeignKeys()
        ExecuteBlockForConstraintType("FOREIGN KEY")
    End Sub

    Public Sub DropCheckConstraints()
        ExecuteBlockForConstraintType("CHECK")
    End Sub

    Public Sub DropUniqueConstraints()
        ExecuteBlockForConstraintType("UNIQUE")
    End Sub
    Public Sub DropPrimaryKeys()
        ExecuteBlockForConstraintType("PRIMARY KEY")
    End Sub

    Private Sub ExecuteBlockForConstraintType(constraintType As String)
        ' The block builds one ALTER TABLE ... DROP CONSTRAINT per matching row and quotes the
        ' names so they are used exactly as stored. WHEN ANY DO with an empty body ignores a
        ' failing drop and moves on to the next row. The type is put into the SQL text as given,
        ' and the callers here pass only four fixed literals.
        Dim sqlBlock As String = $"EXECUTE BLOCK AS DECLARE VARIABLE V_SQL VARCHAR(1000); BEGIN   FOR     SELECT       'ALTER TABLE ""' || TRIM(RDB$RELATION_NAME) || '"" DROP CONSTRAINT ""' || TRIM(RDB$CONSTRAINT_NAME) || '""'     FROM RDB$RELATION_CONSTRAINTS     WHERE TRIM(RDB$CONSTRAINT_TYPE) = '{constraintType}'     INTO :V_SQL   DO   BEGIN     BEGIN       EXECUTE STATEMENT :V_SQL;     WHEN ANY DO       BEGIN       END     END   END END"

        Uow.ExecuteNonQuery(sqlBlock)
        Uow.CommitChanges()
    End Sub

    Public Class ConstraintInfo
        Public Property TableName As String
        Public Property ConstraintName As String
        Public Property ConstraintType As String
        ''' <summary>
        ''' GetAllConstraints fills neither DropSql nor CreateSql.
        ''' </summary>
        Public Property DropSql As String
        Public Property CreateSql As String
        Public Overrides Function ToString() As String
            ' A row for table ORDERS with constraint FK_1 of type FOREIGN KEY prints as "FOREIGN
            ' KEY ORDERS.FK_1".
            Return $"{ConstraintType} {TableName}.{ConstraintName}"
        End Function
    End Class
End Class
