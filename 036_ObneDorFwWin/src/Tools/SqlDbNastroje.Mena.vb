Partial Public Class SqlManager

    Partial Public Class SqlDbNastroje

        ''' <summary>
        ''' The name quoted for the engine: `x` (MySQL/MariaDB), [x] (SQL Server), "x" (SQLite,
        ''' PostgreSQL and the rest); a closing quote inside the name is doubled.
        ''' </summary>
        Public Function Identifikator(nazov As String) As String
            Select Case Engine
                Case eSQLEngineType.MySQL : Return "`" & nazov.Replace("`", "``") & "`"
                Case eSQLEngineType.MSSQL, eSQLEngineType.MSSQLCE : Return "[" & nazov.Replace("]", "]]") & "]"
                Case Else : Return """" & nazov.Replace("""", """""") & """"
            End Select
        End Function

        ''' <summary>The object's quoted name, after its quoted schema when it has one.</summary>
        Public Function CeleMeno(o As SqlDbObjekt) As String
            If String.IsNullOrEmpty(o.Schema) Then Return Identifikator(o.Nazov)
            Return Identifikator(o.Schema) & "." & Identifikator(o.Nazov)
        End Function

        ''' <summary>The text as an SQL string literal ('' for a quote); Nothing gives NULL.</summary>
        Public Shared Function Literal(text As String) As String
            If text Is Nothing Then Return "NULL"
            Return "'" & text.Replace("'", "''") & "'"
        End Function
    End Class

    ''' <summary>Progress of a copy or import: the table, rows done of the total, seconds since the start.</summary>
    Partial Public Class SqlPrenosPriebeh
        Public Property Tabulka As SqlDbObjekt
        Public Property Spracovane As Integer
        Public Property Celkovo As Integer
        Public Property OdSekund As Double
    End Class
End Class
