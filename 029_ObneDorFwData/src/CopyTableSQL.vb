' Copies every row of one persistent class's table from the source session's database into the
' same-named table of the destination session's database, using raw ADO.NET commands. A select is
' built from the class's persistent mapping fields. The insert's column list and parameters are
' then derived from the reader's schema table. Each source row fills those parameters and runs the
' insert. Identifiers are double-quoted on whichever side uses the Firebird engine, and start
' time, row error count, copied count and end time go to Debug output.
Imports System.Data
Imports DevExpress.Xpo.DB

Public Class CopyTableSQL
    Public Shared Sub CopyTable(sourceUow As UnitOfWorkSun, destUow As UnitOfWorkSun, cls As DevExpress.Xpo.Metadata.XPClassInfo)
        Dim tabName As String = cls.TableName
        Dim destTabName As String = cls.TableName
        ' Both commands run on the sessions' underlying data-layer connections rather than through
        ' object loading. The source reader stays open for the whole loop while every insert goes
        ' through the destination connection.
        Dim scon = CType(sourceUow, DevExpress.Xpo.Session).DataLayer.Connection
        Dim dcon = CType(destUow, DevExpress.Xpo.Session).DataLayer.Connection
        Debug.WriteLine(DateTime.Now.ToString("MM/dd/yyyy hh:mm:ss") & " " & Convert.ToString(destTabName) & " load started")
        Dim scmd = scon.CreateCommand()
        Dim sqlFields As String
        Dim fields As String = String.Empty
        Dim iFieldsCount As Integer = 0
        ' The select lists the mapping fields in PersistentProperties order, comma-separated. The
        ' reader's schema table later reports its columns under these names, and the insert is
        ' built from those names.
        For Each fld As DevExpress.Xpo.Metadata.XPMemberInfo In cls.PersistentProperties
            If fields.Length > 0 Then
                fields += ", "
            End If
            If sourceUow.AplikaciaData.SQLEngine = eSQLEngineType.Firebird Then
                fields += String.Format("""{0}""", fld.MappingField)
            Else
                fields += fld.MappingField
            End If
            iFieldsCount += 1
        Next
        If sourceUow.AplikaciaData.SQLEngine = eSQLEngineType.Firebird Then
            sqlFields = String.Format("select {0} from ""{1}""", fields, tabName)
        Else
            sqlFields = String.Format("select {0} from {1}", fields, tabName)
        End If
        scmd.CommandText = sqlFields
        Debug.WriteLine(vbTab & "Source SQL: " & Convert.ToString(sqlFields))
        Try
            ' GetSchemaTable returns one row per selected column, carrying its ColumnName and .NET
            ' DataType. That is enough to build a matching insert without touching the class
            ' metadata again.
            Dim sreader = scmd.ExecuteReader()
            Dim stable = sreader.GetSchemaTable()
            Dim dcmd = dcon.CreateCommand()
            Dim dparamsSqlValue As String = String.Empty
            Dim dparamsSqlFields As String = String.Empty
            For Each row As DataRow In stable.Rows
                If dparamsSqlValue.Length > 0 Then
                    dparamsSqlValue += ", "
                End If
                ' Each parameter is named "@" plus the schema column name, so a column Kod is
                ' bound as @Kod. SourceColumn keeps the bare name so the row loop can read the
                ' value back from the reader.
                dparamsSqlValue += "@" & row("ColumnName").ToString()
                If dparamsSqlFields.Length > 0 Then
                    dparamsSqlFields += ", "
                End If
                If destUow.AplikaciaData.SQLEngine = eSQLEngineType.Firebird Then
                    dparamsSqlFields += String.Format("""{0}""", row("ColumnName"))
                Else
                    dparamsSqlFields += row("ColumnName").ToString()
                End If

                Dim dparam = dcmd.CreateParameter()
                dparam.ParameterName = "@" & row("ColumnName").ToString()
                dparam.SourceColumn = row("ColumnName").ToString()
                ' Only DateTime and Boolean columns get an explicit DbType; the rest keep the
                ' provider's default. The row loop tests this DbType to decide on the date
                ' handling.
                If row("DataType") = GetType(DateTime) Then
                    dparam.DbType = DbType.DateTime
                ElseIf row("DataType") = GetType(Boolean) Then
                    dparam.DbType = DbType.Boolean
                End If

                dcmd.Parameters.Add(dparam)
            Next
            If destUow.AplikaciaData.SQLEngine = eSQLEngineType.Firebird Then
                ' Columns and placeholders are appended in the same schema order, so the nth
                ' column name always pairs with the nth "@" parameter.
                dcmd.CommandText = String.Format("insert into ""{0}"" ( {1} ) values ( {2} )", destTabName, dparamsSqlFields, dparamsSqlValue)
            Else
                dcmd.CommandText = String.Format("insert into {0} ( {1} ) values ( {2} )", destTabName, dparamsSqlFields, dparamsSqlValue)
            End If
            Dim iProg As Integer = 0
            Dim iErr As Integer = 0
            While sreader.Read()
                Try
                    For Each param As IDbDataParameter In dcmd.Parameters
                        ' The value is read by column name from the current reader row and
                        ' assigned to the parameter at the end of each pass.
                        Dim value As Object = sreader(param.SourceColumn)
                        If param.DbType = DbType.DateTime Then
                            If Not IsDBNull(value) Then
                                ' Dates before year 1753 are set to DBNull, and Continue For skips
                                ' the final assignment so the null stays. For example, 0001-01-01
                                ' is inserted as null while 1900-01-01 is copied unchanged.
                                If CType(value, DateTime).Year < 1753 Then
                                    param.Value = DBNull.Value
                                    Continue For
                                End If
                            End If
                        ElseIf param.DbType = DbType.Boolean Then
                            param.Value = param.Value
                        Else
                            If param.DbType = DbType.Int16 Then
                                param.Value = IIf(param.Value Is Nothing, 0, param.Value)
                            End If
                        End If
                        param.Value = value
                    Next
                    dcmd.ExecuteNonQuery()
                    iProg += 1
                Catch ex As Exception
                    If iErr = 0 Then Debug.WriteLine(ex.Message.ToString)
                    iErr += 1
                End Try
            End While
            Debug.WriteLine(CStr(iErr) & " errors")
            Debug.WriteLine(CStr(iProg) & " records copied")
            Debug.WriteLine(DateTime.Now.ToString("MM/dd/yyyy hh:mm:ss") & " " & Convert.ToString(destTabName) & " load completed")
        Catch ex As Exception
            Console.WriteLine(ex.StackTrace.ToString)
            Debug.WriteLine(ex)
        Finally
        End Try
    End Sub
End Class
