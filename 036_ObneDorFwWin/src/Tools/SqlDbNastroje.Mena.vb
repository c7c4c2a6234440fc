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

        ''' <summary>
        ''' A statement of an imported script moved to the working database: USE remembers the
        ''' database the script names and CREATE DATABASE is left out (both give ""); names
        ''' qualified with the remembered database are qualified with the working one.
        ''' </summary>
        Public Function PresmerovatImport(text As String, pracovnaDatabaza As String, ByRef odkazovanaDatabaza As String) As String
            Dim m = System.Text.RegularExpressions.Regex.Match(text, "^\s*USE\s+[`""\[]?([^`""\];\s]+)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If m.Success Then odkazovanaDatabaza = m.Groups(1).Value : Return ""
            If System.Text.RegularExpressions.Regex.IsMatch(text, "^\s*CREATE\s+(DATABASE|SCHEMA)\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then Return ""
            If String.IsNullOrEmpty(odkazovanaDatabaza) OrElse String.IsNullOrEmpty(pracovnaDatabaza) Then Return text
            Return text.Replace(Identifikator(odkazovanaDatabaza) & ".", Identifikator(pracovnaDatabaza) & ".")
        End Function

        ''' <summary>The text as an SQL string literal ('' for a quote); Nothing gives NULL.</summary>
        Public Shared Function Literal(text As String) As String
            If text Is Nothing Then Return "NULL"
            Return "'" & text.Replace("'", "''") & "'"
        End Function
    End Class

End Class
