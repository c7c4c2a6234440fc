' Deletes the database behind a remote data environment so that it can be created again, for
' MSSQL, MySQL and SQLite only. Connection details come from ConnectionSun.DajConnectionString.
' AdoConnectionString strips the leading XPO provider pair so the ADO builders can parse the rest,
' and SqliteCesta extracts the SQLite file path. KlucDatabazy produces a normalized identity
' string for the target database, OverNastavenieVytvorenia checks a MySQL prerequisite, and
' ZmazDatabazu performs the drop. Refusals are raised as RemoteInitException, and unsupported
' providers as NotSupportedException.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.IO

''' <summary>
''' Carries a Slovak message that says which precondition of the reset failed.
''' </summary>
Public Class RemoteInitException
    Inherits Exception

    Public Sub New(sprava As String)
        MyBase.New(sprava)
    End Sub
End Class


'<summary>
'Reset remote databazy - na pocitacoch kde nie je remote databaza vytvorena tak sa preskoci
'</summary>
Public NotInheritable Class RemoteDatabazaReset

    ''' <summary>
    ''' The private constructor prevents instances; only shared members are used.
    ''' </summary>
    Private Sub New()
    End Sub

    Private Shared Function AdoConnectionString(prostredie As tDatoveProstredie) As String
        Dim plnyConnectionString As String
        Dim index As Integer

        plnyConnectionString = ConnectionSun.DajConnectionString(prostredie)
        ' The XpoProvider pair comes first, and the provider-specific builders do not recognize it
        ' as a keyword, so everything up to the first ';' is dropped. An empty string, as returned
        ' when Databaza is missing, has no ';' and is reported as an invalid connection.
        index = plnyConnectionString.IndexOf(";"c)
        If index < 0 Then
            Throw New RemoteInitException("Dátové prostredie nemá platné pripojenie k databáze.")
        End If
        Return plnyConnectionString.Substring(index + 1)
    End Function

    Private Shared Function SqliteCesta(connectionString As String, Optional povinna As Boolean = True) As String
        Dim index As Integer
        Dim connectionStringDatabazy As String
        Dim commonBuilder As DbConnectionStringBuilder
        Dim cestaObj As Object
        Dim cesta As String

        index = connectionString.IndexOf(";"c)
        ' Handles XPO strings by removing the provider pair, and a string without any ';' is used
        ' whole. DbConnectionStringBuilder accepts any keyword and looks keys up
        ' case-insensitively.
        connectionStringDatabazy = If(index >= 0, connectionString.Substring(index + 1), connectionString)

        commonBuilder = New DbConnectionStringBuilder()
        commonBuilder.ConnectionString = connectionStringDatabazy
        cestaObj = Nothing
        ' A missing or blank Data Source throws when povinna is True; otherwise Nothing is
        ' returned so the caller can skip its comparison.
        If Not commonBuilder.TryGetValue("Data Source", cestaObj) OrElse String.IsNullOrWhiteSpace(Convert.ToString(cestaObj)) Then
            If povinna Then
                Throw New RemoteInitException("Databáza SQLite nemá platnú cestu.")
            End If
            Return Nothing
        End If

        cesta = Convert.ToString(cestaObj)
        ' ":memory:" names no file on disk, so there is nothing to delete and it is refused.
        If cesta.Equals(":memory:", StringComparison.OrdinalIgnoreCase) Then
            Throw New RemoteInitException("Pamäťovú databázu nie je možné resetovať.")
        End If

        ' GetFullPath resolves relative paths against the current directory, so different
        ' spellings of the same file compare equal later.
        Return Path.GetFullPath(cesta)
    End Function

    Public Shared Function KlucDatabazy(prostredie As tDatoveProstredie) As String
        Select Case prostredie.XpoProvider
            Case eXPOProviders.MSSQL
                Dim builder As SqlConnectionStringBuilder = New SqlConnectionStringBuilder(AdoConnectionString(prostredie))
                If String.IsNullOrWhiteSpace(builder.DataSource) OrElse String.IsNullOrWhiteSpace(builder.InitialCatalog) Then
                    Throw New RemoteInitException("Pripojenie MSSQL nemá server alebo databázu.")
                End If

                ' Values are trimmed and upper-cased; for example server "srv\sql" and catalog
                ' "Db" give "MSSQL|SRV\SQL|DB". MySQL keys also include the port, such as
                ' "MYSQL|HOST|3306|APP".
                Return String.Format("MSSQL|{0}|{1}", builder.DataSource.Trim().ToUpperInvariant(), builder.InitialCatalog.Trim().ToUpperInvariant())
            Case eXPOProviders.MySQL
                Dim builder_1 As MySqlConnectionStringBuilder = New MySqlConnectionStringBuilder(AdoConnectionString(prostredie))
                If String.IsNullOrWhiteSpace(builder_1.Server) OrElse String.IsNullOrWhiteSpace(builder_1.Database) Then
                    Throw New RemoteInitException("Pripojenie MySQL nemá server alebo databázu.")
                End If

                Return String.Format("MYSQL|{0}|{1}|{2}", builder_1.Server.Trim().ToUpperInvariant(), builder_1.Port, builder_1.Database.Trim().ToUpperInvariant())
            Case eXPOProviders.SQLite
                Return ("SQLITE|" & SqliteCesta(ConnectionSun.DajConnectionString(prostredie)).ToUpperInvariant())
            Case Else
                Throw New NotSupportedException("Reset databázy podporuje len MSSQL, MySQL a SQLite.")
        End Select
    End Function

    Public Shared Sub OverNastavenieVytvorenia(prostredie As tDatoveProstredie)
        Dim builder As MySqlConnectionStringBuilder

        ' Only MySQL is checked: the CharSet must come from the extra settings, which
        ' DajConnectionString places in the connection string.
        If prostredie.XpoProvider = eXPOProviders.MySQL Then
            builder = New MySqlConnectionStringBuilder(AdoConnectionString(prostredie))
            If String.IsNullOrWhiteSpace(builder.CharacterSet) Then
                Throw New RemoteInitException("Pripojenie MySQL musí mať v ďalších nastaveniach uvedené CharSet, inak nie je možné databázu vytvoriť.")
            End If
        End If
    End Sub

    Public Shared Sub ZmazDatabazu(prostredie As tDatoveProstredie, connectionStringDatovychProstredi As String)
        ' Only environments flagged JeRemote can be reset, and a Nothing environment gets the same
        ' refusal.
        If prostredie Is Nothing OrElse Not prostredie.JeRemote Then
            Throw New RemoteInitException("Vybrané dátové prostredie nie je vzdialená prevádzka.")
        End If

        Select Case prostredie.XpoProvider
            Case eXPOProviders.MSSQL
                Dim builder As SqlConnectionStringBuilder = New SqlConnectionStringBuilder(AdoConnectionString(prostredie))
                Dim nazov As String = builder.InitialCatalog
                ' Empty names and the listed system databases are refused; the comparison ignores
                ' case.
                If String.IsNullOrWhiteSpace(nazov) OrElse New String() {"master", "model", "msdb", "tempdb"}.Contains(nazov, StringComparer.OrdinalIgnoreCase) Then
                    Throw New RemoteInitException("Systémovú databázu MSSQL nie je možné resetovať.")
                End If

                ' The connection goes to master because a database cannot be dropped while it is
                ' the connection's current database.
                builder.InitialCatalog = "master"
                Using connection As SqlConnection = New SqlConnection(builder.ConnectionString)
                    connection.Open()
                    Using command As SqlCommand = connection.CreateCommand
                        ' DB_ID returns NULL for a missing database, so a database that does not
                        ' exist is left alone without error.
                        command.CommandText = "SELECT DB_ID(@nazov)"
                        command.Parameters.AddWithValue("@nazov", nazov)
                        Dim vysledok As Object = command.ExecuteScalar()
                        If vysledok IsNot Nothing AndAlso Not vysledok Is DBNull.Value Then
                            command.Parameters.Clear()
                            ' The name is quoted in brackets with ']' doubled, so "a]b" becomes
                            ' "[a]]b]". DDL statements cannot take the name as a parameter.
                            Dim sqlNazov As String = "[" & nazov.Replace("]", "]]") & "]"
                            ' ROLLBACK IMMEDIATE disconnects other sessions and rolls back their
                            ' work, so they cannot block the DROP.
                            command.CommandText = ("ALTER DATABASE " & sqlNazov & " SET SINGLE_USER WITH ROLLBACK IMMEDIATE")
                            command.ExecuteNonQuery()
                            Try
                                command.CommandText = ("DROP DATABASE " & sqlNazov)
                                command.ExecuteNonQuery()
                            Catch
                                ' If the DROP fails, the database is set back to MULTI_USER and
                                ' any error from that step is ignored. The original DROP exception
                                ' is then rethrown.
                                Try
                                    command.CommandText = ("ALTER DATABASE " & sqlNazov & " SET MULTI_USER WITH ROLLBACK IMMEDIATE")
                                    command.ExecuteNonQuery()
                                Catch
                                End Try

                                Throw
                            End Try
                        End If
                    End Using
                End Using

            Case eXPOProviders.MySQL
                Dim builder_1 As MySqlConnectionStringBuilder = New MySqlConnectionStringBuilder(AdoConnectionString(prostredie))
                Dim nazov_1 As String = builder_1.Database
                If String.IsNullOrWhiteSpace(nazov_1) OrElse New String() {"mysql", "information_schema", "performance_schema", "sys"}.Contains(nazov_1, StringComparer.OrdinalIgnoreCase) Then
                    Throw New RemoteInitException("Systémovú databázu MySQL nie je možné resetovať.")
                End If

                ' Database is cleared so the connection does not select the database that is about
                ' to be dropped.
                builder_1.Database = String.Empty
                Using connection_1 As MySqlConnection = New MySqlConnection(builder_1.ConnectionString)
                    connection_1.Open()
                    Using command_1 As MySqlCommand = connection_1.CreateCommand
                        ' Backticks in the name are doubled, and IF EXISTS turns a missing
                        ' database into a no-op.
                        command_1.CommandText = "DROP DATABASE IF EXISTS `" & nazov_1.Replace("`", "``") & "`"
                        command_1.ExecuteNonQuery()
                    End Using
                End Using

            Case eXPOProviders.SQLite
                Dim cielovaDatabaza As String, cestaProstrediDat As String, suborzwec As String, subor As String
                cielovaDatabaza = SqliteCesta(ConnectionSun.DajConnectionString(prostredie))
                ' The list of data environments may itself live in a SQLite file. Its path is read
                ' without being required, and the reset is refused when that path is the same file
                ' as the target.
                cestaProstrediDat = If(String.IsNullOrWhiteSpace(connectionStringDatovychProstredi), Nothing, SqliteCesta(connectionStringDatovychProstredi, False))
                If cestaProstrediDat IsNot Nothing AndAlso String.Equals(cielovaDatabaza, cestaProstrediDat, StringComparison.OrdinalIgnoreCase) Then
                    Throw New RemoteInitException("Databázu zoznamu dátových prostredí nie je možné resetovať.")
                End If

                ' SQLite keeps WAL, shared-memory and rollback-journal files next to the database,
                ' so all of them are removed together.
                Dim subory = New String() {cielovaDatabaza, cielovaDatabaza & "-wal", cielovaDatabaza & "-shm", cielovaDatabaza & "-journal"}
                ' Each existing file is first opened with FileShare.None. If any file is still in
                ' use, an IOException is thrown before any file has been deleted.
                For Each suborzwec In subory
                    If File.Exists(suborzwec) Then
                        Using New FileStream(suborzwec, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                        End Using
                    End If
                Next

                For Each subor In subory
                    If File.Exists(subor) Then
                        File.Delete(subor)
                    End If
                Next

            ' Any other provider is rejected, matching the providers handled in KlucDatabazy.
            Case Else
                Throw New NotSupportedException("Reset databázy podporuje len MSSQL, MySQL a SQLite.")
        End Select
    End Sub
End Class
