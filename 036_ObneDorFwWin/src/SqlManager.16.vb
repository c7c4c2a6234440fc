' Restores a database in a way that depends on the active engine. MySQL is passed on to the SQL
' import handler. SQL Server only gets a restore script opened as a new document for manual
' editing. SQLite is restored from a chosen backup file into a new file through the active query
' panel's background worker.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Class SqlManager
    Inherits bXtraForm

    Private Async Sub ObnovaKlik(sender As Object, e As EventArgs) Handles MenuObnova.Click

        Dim panel As SqlQueryPanel = Aktualny()
        ' Nothing happens when there is no active panel or its Bezi flag is set.
        If panel Is Nothing OrElse panel.Bezi Then Exit Sub

        If nastrojeDb.Engine = eSQLEngineType.MySQL Then
            ImportSqlKlik(sender, e)
        ElseIf nastrojeDb.Engine = eSQLEngineType.MSSQL Then
            Dim backupPath As String = ""
            If Info.ZadajText("SQL Server obnova", "Cesta .bak na databázovom serveri", backupPath, "", False) AndAlso Not String.IsNullOrWhiteSpace(backupPath) Then

                ' The script is only opened, not executed. The backup path goes through Literal so
                ' it is quoted as a string. The actual RESTORE DATABASE line stays commented out
                ' until the target name and MOVE clauses are filled in.
                NovyDokument("-- Obnovu vykonajte v údržbovom okne po zatvorení aplikačných spojení." & vbCrLf &
                             "RESTORE FILELISTONLY FROM DISK = N" & SqlDbNastroje.Literal(backupPath) & ";" & vbCrLf &
                             "-- Doplňte cieľovú databázu a prípadné MOVE podľa výsledku FILELISTONLY." & vbCrLf &
                             "-- RESTORE DATABASE [CielovaDatabaza] FROM DISK = N" & SqlDbNastroje.Literal(backupPath) & " WITH RECOVERY;", "Obnova SQL Server", Nothing)

            End If
        ElseIf nastrojeDb.Engine = eSQLEngineType.SQLITE Then
            Using source As New OpenFileDialog With {.Filter = "SQLite záloha|*.sqlite;*.db|Všetky súbory|*.*"},
                  target As New SaveFileDialog With {.Filter = "Nová SQLite databáza|*.sqlite", .FileName = "restored.sqlite"}

                If source.ShowDialog(Me) = DialogResult.OK AndAlso
                   target.ShowDialog(Me) = DialogResult.OK Then
                    Dim liveDb As String = SqlPracovnaSession.SqliteCesta(AplikaciaData.DefaultDataLayerSun.ConnectionSun)
                    ' When the live database path cannot be resolved, the target is compared with
                    ' itself, so the restore is refused. Comparison uses full paths and ignores
                    ' case.
                    If String.Equals(IO.Path.GetFullPath(target.FileName), IO.Path.GetFullPath(If(liveDb, target.FileName)), StringComparison.OrdinalIgnoreCase) Then
                        Info.Vystraha("Otvorenú EcoSun databázu nemožno nahradiť počas behu. Zvoľte inú cieľovú cestu.")
                        Exit Sub
                    End If
                    ' Dialog values and the timeout are copied into locals so the background
                    ' lambda captures plain values.
                    Dim sourcePath As String = source.FileName
                    Dim targetPath As String = target.FileName
                    Dim timeout As Integer = TimeoutSql()
                    ' The function's return value, the target path, is handed to the completion
                    ' callback for the message.
                    Await Pracovat(panel, Function()
                                              SqlPracovnaSession.SqliteObnovitAkoNova(sourcePath, targetPath, timeout)
                                              Return targetPath
                                          End Function, Sub(obj) Info.Oznam("Databáza SQLite obnovená do " & CStr(obj)))

                End If
            End Using
        Else
            ' Any other engine only gets this notice.
            Info.Oznam("Pre obnovu tohto enginu použite jeho natívny nástroj.")
        End If

    End Sub
End Class
