' Exports query results, shows execution plans, takes schema snapshots and backs up databases for
' the active tab of the SQL manager window. Each handler first fetches the current tab with
' Aktualny and stops when there is none or it is already running something (Bezi). Long work is
' handed to Pracovat along with a callback that receives the value the work lambda returns and
' updates the tab. Cancellation goes through the tab's Rusenie token, and sessions opened just for
' one operation are disposed in Finally blocks once the awaited work ends.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Imports System.Threading

Partial Public Class SqlManager
    Inherits bXtraForm

#Region " Menu"


    ''' <summary>
    ''' Serves five export menu items: full CSV re-runs the tab's last SQL through the session, XLSX
    ''' comes straight from the grid view, and CSV, JSON and INSERT scripts are built from a copy of
    ''' the grid's DataTable.
    ''' </summary>
    Private Async Sub ExportKlik(sender As Object, e As EventArgs) Handles MenuCsv.Click,
        MenuXlsx.Click, MenuJson.Click, MenuInsert.Click, MenuPlnyCsv.Click

        Dim zalozka = Aktualny()

        If zalozka Is Nothing OrElse zalozka.Bezi Then Exit Sub

        Dim grid = zalozka.AktualnyGrid()
        ' Full CSV does not need a grid because it reads from the database again; every other
        ' format fails quietly without one.
        If sender IsNot MenuPlnyCsv AndAlso grid Is Nothing Then Exit Sub

        ' MenuCsv and MenuPlnyCsv both fall through to "csv", and MenuInsert gives "sql", so the
        ' INSERT script is saved as a .sql file.
        Dim format = If(sender Is MenuXlsx, "xlsx",
                        If(sender Is MenuJson, "json",
                            If(sender Is MenuInsert, "sql", "csv")))

        Using dialog As New SaveFileDialog
            ' For "json" this gives the filter "JSON|*.json".
            dialog.Filter = format.ToUpperInvariant & "|*." & format
            dialog.FileName = "sql-result." & format

            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                Try

                    Dim filename As String = dialog.FileName

                    If sender Is MenuPlnyCsv Then

                        If String.IsNullOrWhiteSpace(zalozka.PoslednySql) Then Exit Sub
                        If Not Info.Yn("Export znovu vykoná posledné SQL tejto záložky a zapíše jeho prvý výsledok bez limitu riadkov. Pokračovať?") Then Exit Sub

                        ' The value from TimeoutSql is read here, before the work starts, and is
                        ' passed to ExportCsv together with the tab's cancellation token.
                        Dim sql = TimeoutSql()

                        Await Pracovat(zalozka, Function()
                                                          zalozka.Session.ExportCsv(zalozka.PoslednySql, filename, sql, zalozka.Rusenie.Token)
                                                          ' The callback replaces the tab's message text,
                                                          ' whereas the other formats append their completion
                                                          ' line below.
                                                          Return "Export CSV: " & filename
                                                      End Function, Sub(ex As Object) zalozka.Spravy.Text = DirectCast(ex, String))

                    ElseIf sender Is MenuXlsx Then

                        grid.ExportToXlsx(filename)

                    Else

                        ' Commits any open cell editor and the current row so the last edit
                        ' reaches the DataTable before it is copied.
                        grid.PostEditor()
                        grid.UpdateCurrentRow()

                        ' ToTable produces a separate table, so the background write does not read
                        ' the table that is bound to the grid.
                        Dim table As DataTable = DirectCast(grid.GridControl.DataSource, DataTable).DefaultView.ToTable()

                        If sender Is MenuCsv Then
                            Await Task.Run(Sub() SqlSubory.ExportCsv(table, filename))
                        ElseIf sender Is MenuJson Then
                            Await Task.Run(Sub() IO.File.WriteAllText(filename, Newtonsoft.Json.JsonConvert.SerializeObject(table, Newtonsoft.Json.Formatting.Indented)))
                        Else

                            ' When the tab is editing a database object, its name is used as the
                            ' INSERT target; otherwise the user types a name, and it is used with
                            ' an empty schema and kind TABLE.
                            Dim tabulka = zalozka.DataEdit?.Objekt
                            If tabulka Is Nothing Then
                                Dim meno As String = ""
                                If Not Info.ZadajText("SQL export", "Názov cieľovej tabuľky (bez schémy)", meno, "", False) OrElse String.IsNullOrWhiteSpace(meno) Then Exit Sub
                                tabulka = New SqlDbObjekt With {.Nazov = meno, .Schema = "", .Druh = "TABLE"}
                            End If

                            Dim text = SqlSubory.InsertSql(table, nastrojeDb, tabulka)
                            Await Task.Run(Sub() IO.File.WriteAllText(filename, text))

                        End If

                        zalozka.Spravy.Text &= vbCrLf & "Export dokončený: " & filename

                    End If

                Catch ex As Exception
                    ' Any exception is shown as a warning; cancelled dialogs and empty input
                    ' simply exit without a message.
                    Info.Vystraha(ex.Message)

                End Try

            End If

        End Using

    End Sub

#End Region

#Region " Plan"

    ''' <summary>
    ''' Runs an execution plan for the selected SQL, or for the batch under the caret when nothing
    ''' is selected, and shows the result in the tab.
    ''' </summary>
    Private Async Sub PlanKlik(sender As Object, e As EventArgs) Handles btnExplain.Click

        Dim zalozka = Aktualny()
        If zalozka Is Nothing OrElse zalozka.Bezi Then Exit Sub

        Try

            ' The plan is requested only when MoznoNahraditData returns True.
            If Not MoznoNahraditData(zalozka) Then Exit Sub

            Dim sql = zalozka.Editor.TextSql.SelectedText

            If String.IsNullOrWhiteSpace(sql) Then
                ' AktualnaDavka splits the script according to the engine; the ?. returns Nothing
                ' when no batch is found, and the next check then stops the plan.
                sql = SqlScript.AktualnaDavka(zalozka.Editor.Sql, zalozka.Editor.TextSql.SelectionStart, nastrojeDb.Engine)?.Text
            End If

            If String.IsNullOrWhiteSpace(sql) Then Exit Sub

            ' Timeout and row limit are read before the work starts, so the lambda captures plain
            ' values.
            Dim timeout = TimeoutSql()
            Dim limit = LimitRiadkov()

            Await Pracovat(zalozka, Function() zalozka.Session.VykonatPlan(sql, timeout, limit, zalozka.Rusenie.Token), Sub(ex As Object) zalozka.ZobrazitVysledok(DirectCast(ex, SqlVysledok)))

        Catch ex As Exception
            Info.Vystraha(ex.Message)

        End Try

    End Sub

#End Region

#Region " Dump"


    ''' <summary>
    ''' Snapshot asks where to save a new JSON file, while Porovnat opens an existing one; both
    ''' build a snapshot of the current database and pass it, the file name and a save-or-compare
    ''' flag to the SchemaKlik overload.
    ''' </summary>
    Private Async Sub SchemaKlik(sender As Object, e As EventArgs) Handles MenuSnapshot.Click, MenuPorovnat.Click

        Dim zalozka = Aktualny()

        If zalozka Is Nothing OrElse zalozka.Bezi Then Exit Sub

        Dim filename As String

        If sender Is MenuSnapshot Then

            Using dialog As New SaveFileDialog
                dialog.Filter = "Snímka SQL schémy (*.json)|*.json"
                ' The default name carries a yyyyMMdd date stamp.
                dialog.FileName = "schema-" & DateTime.Now.ToString("yyyyMMdd") & ".json"

                If dialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

                filename = dialog.FileName

            End Using

        Else

            Using dialog As New OpenFileDialog
                dialog.Filter = "Snímka SQL schémy (*.json)|*.json"

                If dialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

                filename = dialog.FileName

            End Using

        End If

        ' The session is created only after a file was chosen and is disposed after the awaited
        ' snapshot work and callback finish.
        Dim session = SessionPreAktualnuDatabazu()

        Try

            Await Pracovat(zalozka, Function() VytvoritSnimku(session, zalozka), Sub(ex As Object) SchemaKlik(DirectCast(ex, SqlSchemaSnimka), filename, zalozka, sender Is MenuSnapshot))

        Finally
            session.Dispose()

        End Try

    End Sub

#End Region

#Region " Zaloha"

    ''' <summary>
    ''' Chooses the backup path by engine: SQL Server gets a generated BACKUP script, MySQL gets a
    ''' dump with options and progress, SQLite gets a file backup, and other engines only get a
    ''' notice.
    ''' </summary>
    Private Async Sub ZalohaKlik(sender As Object, e As EventArgs) Handles MenuZaloha.Click

        Dim zalozka = Aktualny()
        If zalozka Is Nothing OrElse zalozka.Bezi Then Exit Sub

        Try

            If nastrojeDb.Engine = eSQLEngineType.SQLServer Then

                Dim cesta As String = ""
                If Not Info.ZadajText("SQL Server záloha", "Cesta .bak na databázovom serveri", cesta, "", False) OrElse String.IsNullOrWhiteSpace(cesta) Then Exit Sub

                ' The statement is only opened as a new document, not executed. It names the
                ' session's current database, or the default connection's database when that is
                ' empty. The path is on the database server.
                NovyDokument("BACKUP DATABASE " & nastrojeDb.Identifikator(If(String.IsNullOrEmpty(zalozka.Session.AktualnaDatabaza), AplikaciaData.DefaultDataLayerSun.ConnectionSun.Database, zalozka.Session.AktualnaDatabaza)) & " TO DISK = N" & SqlDbNastroje.Literal(cesta) & " WITH COPY_ONLY, CHECKSUM;", "Záloha SQL Server", Nothing)

            ElseIf nastrojeDb.Engine <> eSQLEngineType.MySQL AndAlso Not nastrojeDb.Engine = eSQLEngineType.SQLite Then

                Info.Oznam("Pre tento engine použite natívny backup nástroj. Snímku schémy a exporty dát poskytuje toto okno.")

            ElseIf nastrojeDb.Engine = eSQLEngineType.MySQL Then

                Dim session = SessionPreAktualnuDatabazu()

                Try

                    Dim schema As List(Of SqlDbObjekt) = Nothing

                    Await Pracovat(zalozka, Function() nastrojeDb.NacitatExportObjekty(session), Sub(ex As Object) schema = DirectCast(ex, List(Of SqlDbObjekt)))

                    ' schema stays Nothing when the callback never assigned it, and in that case
                    ' no dialog is shown.
                    If schema Is Nothing Then Exit Sub

                    Using dialog = New SqlDumpDialog(AplikaciaWin, zalozka.Session.AktualnaDatabaza, schema)

                        If dialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

                        Dim cesta = dialog.Cesta.Text
                        Dim nastavenia = dialog.Nastavenia()
                        Dim prenos = PriebehPrenosu(zalozka)

                        Try

                            Await Pracovat(zalozka, Function()
                                                              session.ExportMySql(cesta, zalozka.Rusenie.Token, nastavenia, prenos)
                                                              Return cesta
                                                          End Function, Sub(ex As Object) zalozka.Spravy.Text &= vbCrLf & "Záloha dokončená: " & cesta)

                        Finally
                            ' Hides the progress bar even when the dump fails or is cancelled.
                            Priebeh.Visible = False

                        End Try

                    End Using

                Finally
                    ' The dedicated session outlives the dump dialog and is disposed last.
                    session.Dispose()

                End Try

            Else

                Using dialog As New SaveFileDialog
                    dialog.Filter = If(nastrojeDb.Engine = eSQLEngineType.SQLite,
                        "SQLite (*.sqlite)|*.sqlite", "SQL export MySQL (*.sql)|*.sql")
                    dialog.FileName = "backup-" & DateTime.Now.ToString("yyyyMMdd-HHmm")

                    If dialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

                    Dim filename As String = dialog.FileName

                    Dim timeout = TimeoutSql()
                    ' The string returned by Backup opens as a new document titled "záloha".
                    Await Pracovat(zalozka, Function() zalozka.Session.Backup(filename, timeout), Sub(ex As Object) NovyDokument(DirectCast(ex, String), "záloha"))

                End Using

            End If

        Catch ex As Exception
            Info.Vystraha(ex.Message)

        End Try

    End Sub

#End Region

End Class
