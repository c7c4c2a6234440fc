' Reads the database server's list of open sessions and turns each row into a DbUser in the
' caller's collection. The engine picks the statement first, and an unsupported engine returns
' before any command is built. The MS SQL query renames its columns to the names SHOW PROCESSLIST
' returns, so one loop reads both result shapes and branches only for the columns that differ. The
' shared Connection is opened if needed and left open afterwards.
Imports DevExpress.Xpo

Partial Public Class SqlPrikazyData

    ''' <summary>
    ''' Fills the collection with the server's sessions on this database: MySQL/MariaDB from SHOW
    ''' PROCESSLIST, MS SQL from sys.dm_exec_sessions. Other engines keep no such list; the collection
    ''' stays empty then.
    ''' </summary>
    Private Sub FillActiveDbUsers(ByVal sousrs As XPCollection(Of DbUser))
        Dim sql As String
        Select Case SQLType
            Case EngineType.MySQL
                sql = "SHOW PROCESSLIST"
            Case EngineType.MSSQL
                ' The aliases match the MySQL column names, so the shared reads below work for
                ' both engines; status fills both Command and State.
                sql = "SELECT s.session_id AS Id, s.login_name AS User, s.host_name AS Host, DB_NAME(s.database_id) AS db, s.status AS Command, s.login_time, s.last_request_end_time, s.status AS State, s.program_name " &
                      "FROM sys.dm_exec_sessions s WHERE s.is_user_process = 1"
            Case Else
                Return
        End Select
        Using cmd As IDbCommand = Connection.CreateCommand()
            cmd.CommandText = sql
            ' Opens the connection only when it is not already open; it stays open after the
            ' reader closes.
            If Connection.State <> ConnectionState.Open Then Connection.Open()
            Using r As IDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim u As New DbUser()
                    u.Id = Convert.ToInt32(r("Id"))
                    u.User = Convert.ToString(r("User"))
                    u.Host = Convert.ToString(r("Host"))
                    u.Database = Convert.ToString(r("db"))
                    u.Command = Convert.ToString(r("Command"))
                    u.State = Convert.ToString(r("State"))
                    If SQLType = EngineType.MySQL Then
                        u.Info = Convert.ToString(r("Info"))
                        ' Time comes in whole seconds and NULL counts as zero; for example, 125
                        ' becomes 2 minutes 5 seconds.
                        u.Time = TimeSpan.FromSeconds(Convert.ToDouble(If(IsDBNull(r("Time")), 0, r("Time"))))
                    Else
                        u.Program = Convert.ToString(r("program_name"))
                        If Not IsDBNull(r("login_time")) Then u.LoginTime = CDate(r("login_time"))
                        If Not IsDBNull(r("last_request_end_time")) Then u.LastUse = CDate(r("last_request_end_time"))
                        ' Time here is the time elapsed since login, so a login 30 minutes ago
                        ' gives 30 minutes.
                        u.Time = Now - u.LoginTime
                    End If
                    ' Only MySQL rows are filtered by database name, ignoring case; MS SQL rows
                    ' are all kept.
                    If SQLType = EngineType.MySQL AndAlso Not String.Equals(u.Database, Database, StringComparison.OrdinalIgnoreCase) Then Continue While
                    sousrs.Add(u)
                End While
            End Using
        End Using
    End Sub

End Class
