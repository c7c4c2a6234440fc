' Runs a throwaway MariaDB or PostgreSQL server for a test and removes it afterwards. The private
' constructor picks a free loopback port and creates a unique data folder. It initialises that
' folder with the database's init tool, waiting for it to finish, then launches the server process
' without waiting. It then polls the port until a connection succeeds. Spusti runs every external
' command and gathers stderr for its error message. Dispose stops PostgreSQL through pg_ctl, kills
' the process if it is still running and deletes the folder, ignoring each failure.
Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A MariaDB or PostgreSQL server (Debian's packages) started by a test on 127.0.0.1 and a free port,
''' with its data in a temporary folder, and stopped afterwards. Root may log in without a password
''' (MariaDB: root over TCP; PostgreSQL: trust for user postgres). MariaDB keeps its temporary tables in its own folder:
''' servers set up side by side in one temporary folder name them alike and remove each other's.
''' </summary>
Public Class ServerDatabazy
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly Adresar As String
    Private ReadOnly Proces As Process
    Private ReadOnly JePostgres As Boolean
    Private ReadOnly PgBin As String

    ''' <summary>
    ''' Read once per process. As root, PostgreSQL commands run through runuser as postgres, and
    ''' MariaDB gets --user=root.
    ''' </summary>
    Private Shared ReadOnly JeRoot As Boolean = Environment.UserName = "root"

    Private Sub New(postgres As Boolean)
        JePostgres = postgres
        Port = VolnyPort()
        Adresar = Path.Combine(Path.GetTempPath(), If(postgres, "pg-", "maria-") & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Adresar)
        If postgres Then
            ' Takes the last version folder in descending string order under /usr/lib/postgresql.
            ' First throws if there is none.
            PgBin = Directory.GetDirectories("/usr/lib/postgresql").OrderByDescending(Function(d) d).Select(Function(d) Path.Combine(d, "bin")).First()
            ' As root, the data folder is handed to postgres, because initdb then runs as that
            ' user and must write into it.
            If JeRoot Then Spusti("chown", $"postgres ""{Adresar}""", True)
            Spusti(PgPrikaz("initdb"), $"-D ""{Adresar}"" -A trust -U postgres", True)
            Proces = Spusti(PgPrikaz("postgres"), $"-D ""{Adresar}"" -p {Port} -k ""{Adresar}"" -c listen_addresses=127.0.0.1", False)
        Else
            ' --no-defaults ignores any option files on the system, so only the options given here
            ' apply.
            Spusti("mariadb-install-db", $"--no-defaults --datadir=""{Adresar}"" --auth-root-authentication-method=normal --skip-test-db --tmpdir=""{Adresar}""" & If(JeRoot, " --user=root", ""), True)
            Proces = Spusti(If(File.Exists("/usr/sbin/mariadbd"), "/usr/sbin/mariadbd", "mariadbd"), $"--no-defaults --datadir=""{Adresar}"" --port={Port} --tmpdir=""{Adresar}"" --bind-address=127.0.0.1 --socket=""{Path.Combine(Adresar, "m.sock")}"" --skip-log-bin --innodb-strict-mode=0 --character-set-server=utf8mb4" & If(JeRoot, " --user=root", ""), False)
        End If
        CakajNaPort()
    End Sub

    Public Shared Function MariaDb() As ServerDatabazy
        Return New ServerDatabazy(False)
    End Function

    Public Shared Function PostgreSql() As ServerDatabazy
        Return New ServerDatabazy(True)
    End Function

    ''' <summary> As root, PostgreSQL's programs run as user postgres. </summary>
    Private Function PgPrikaz(program As String) As String
        Return Path.Combine(PgBin, program)
    End Function

    Private Function Spusti(program As String, argumenty As String, cakat As Boolean) As Process
        Dim psi As New ProcessStartInfo With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        ' chown must run as the current user, root, so it is left out of the runuser wrapping.
        If JePostgres AndAlso JeRoot AndAlso program <> "chown" Then
            psi.FileName = "runuser"
            psi.Arguments = $"-u postgres -- ""{program}"" {argumenty}"
        Else
            psi.FileName = program
            psi.Arguments = argumenty
        End If
        Dim p = Process.Start(psi)
        ' Both streams are read asynchronously so the child never blocks on a full pipe. Stdout is
        ' discarded, and stderr is kept for the exception text.
        p.BeginOutputReadLine()
        Dim chyby As New Text.StringBuilder
        AddHandler p.ErrorDataReceived, Sub(s, e)
                                            ' The handler runs on background threads, so appends
                                            ' to the shared builder are locked.
                                            SyncLock chyby
                                                chyby.AppendLine(e.Data)
                                            End SyncLock
                                        End Sub
        p.BeginErrorReadLine()
        ' With cakat False, the running process is returned for the caller to keep and later kill.
        If cakat Then
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException($"{program} skončil s kódom {p.ExitCode}: {chyby}")
        End If
        Return p
    End Function

    Private Shared Function VolnyPort() As Integer
        ' Port 0 lets the OS assign a free loopback port. The listener is stopped at once so the
        ' server can bind that port.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim p = DirectCast(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    Private Sub CakajNaPort()
        ' Polls for up to 60 seconds. An exited process fails at once instead of waiting out the
        ' timeout. A successful connect means the server listens, and 300 ms more pass before
        ' returning.
        Dim koniec = Now.AddSeconds(60)
        While Now < koniec
            If Proces.HasExited Then Throw New InvalidOperationException("Server databázy skončil pri štarte")
            Try
                Using c As New TcpClient("127.0.0.1", Port)
                    Threading.Thread.Sleep(300)
                    Return
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(200)
            End Try
        End While
        Throw New TimeoutException("Server databázy sa nespustil")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If JePostgres Then
            Try
                ' -m immediate stops PostgreSQL without waiting for clients. Failure is ignored so
                ' the kill and folder removal still run.
                Spusti(PgPrikaz("pg_ctl"), $"stop -D ""{Adresar}"" -m immediate", True)
            Catch
            End Try
        End If
        Try
            ' Kill covers MariaDB and a PostgreSQL that pg_ctl did not stop. The wait of up to 10
            ' s lets the process release its files before the folder is deleted.
            If Not Proces.HasExited Then Proces.Kill()
            Proces.WaitForExit(10000)
        Catch
        End Try
        Try
            Directory.Delete(Adresar, True)
        Catch
        End Try
    End Sub
End Class
