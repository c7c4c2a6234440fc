' These handlers on the SQL manager form run transaction commands, refresh the object explorer and
' the server database list, create a database and import a SQL file. Slow work runs off the UI
' thread, either through Pracovat on a document panel (a work function plus a completion callback)
' or through Task.Run. The two refreshes are guarded by the metadataBezia and databazyBezia flags,
' so a click during a running refresh is ignored. Each refresh opens a temporary session and
' disposes it in Finally. Creating a database and importing both end by calling the refresh
' handlers so the lists show the changed server.
Imports System.IO
Imports System.Text
Imports System.Threading
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Data

Partial Public Class SqlManager
    Inherits bXtraForm

    ''' <summary>
    ''' One handler serves three buttons, and the sender picks the command. Nothing runs without a
    ''' current panel or while that panel is busy, and rollback asks for confirmation first.
    ''' </summary>
    Private Async Sub TransakciaKlik(sender As Object, e As EventArgs) Handles btnBegin.Click, btnCommit.Click, btnRollback.Click
        Dim panel = Aktualny()
        If panel Is Nothing OrElse panel.Bezi Then Return
        If sender Is btnRollback AndAlso Not Info.Yn("Vrátiť späť celú otvorenú transakciu tejto záložky?") Then Return
        Dim prikaz = If(sender Is btnBegin, "BEGIN", If(sender Is btnCommit, "COMMIT", "ROLLBACK"))
        ' The work function returns the command text, so the callback can append, for example,
        ' COMMIT to the panel messages.
        Await Pracovat(panel, Function()
                                  ' Any command other than BEGIN ends the transaction: True
                                  ' commits and False rolls back.
                                  If prikaz = "BEGIN" Then panel.Session.ZacatTransakciu() Else panel.Session.UkoncitTransakciu(prikaz = "COMMIT")
                                  Return prikaz
                              End Function, Sub(hotovo As Object) panel.Spravy.Text &= vbCrLf & CStr(hotovo))
    End Sub

    Private Async Sub ObnovitExplorer() Handles MenuObnovit.Click
        ' The flag is cleared in Finally, so a failed load does not block later refreshes.
        If metadataBezia OrElse vytvorSession Is Nothing Then Exit Sub
        metadataBezia = True
        Dim ses As SqlPracovnaSession = Nothing
        ' This is Nothing when no document is open.
        Dim db As String = Aktualny()?.Session.AktualnaDatabaza
        PopisStavu.Text = "Načítavam databázové objekty…"
        Try
            explorerDatabaza = db
            ses = SessionPreAktualnuDatabazu()
            ' Objects load on the thread pool, and the temporary session is disposed in Finally.
            objekty = Await Task.Run(Function() nastrojeDb.NacitatObjekty(ses))
            NaplnitNavigaciu()
            For Each panel In VsetkyDokumenty()
                ' Every open document's editor gets the object names as completion suggestions.
                panel.Editor.Navrhy = objekty.Select(Function(o) o.Nazov).ToList()
            Next
        Catch ex As Exception
            ' Errors go to the current panel's messages and are dropped when no panel is open.
            If Aktualny() IsNot Nothing Then Aktualny().Spravy.Text &= vbCrLf & "Explorer: " & ex.Message
        Finally
            ses?.Dispose()
            metadataBezia = False
            AktualizovatStav()
        End Try
    End Sub

    Private Async Sub ObnovitDatabazy(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles MenuDatabazy.Click
        ' This is skipped for engines where ServeroveDatabazy is False, and also while a refresh
        ' is already running.
        If databazyBezia OrElse vytvorSession Is Nothing OrElse Not ServeroveDatabazy() Then Exit Sub
        databazyBezia = True
        Dim ses As SqlPracovnaSession = Nothing
        Try
            ses = vytvorSession()
            Dim sql As String = nastrojeDb.DatabazySql()
            Dim dt As DataTable = Await Task.Run(Function() ses.Nacitat(sql))
            ' The form may have closed during the await, so its controls are not touched then.
            If IsDisposed Then Return
            GridDatabazy.DataSource = dt
            ViewDatabazy.BestFitColumns()
            ' The flag stays raised while the combo is refilled and set, and the inner Finally
            ' clears it even if filling throws.
            nastavujemDatabazu = True
            Try
                Databazy.Items.Clear()
                For Each r As DataRow In dt.Rows
                    ' The query from DatabazySql must return a column named Nazov.
                    Databazy.Items.Add(CStr(r("Nazov")))
                Next
                Databazy.Text = If(Aktualny()?.Session.AktualnaDatabaza, "")
            Finally
                nastavujemDatabazu = False
            End Try
            ' Only a menu click switches navigation to index 1, while calls from code pass Nothing
            ' and leave the view as it is.
            If sender Is MenuDatabazy Then Navigacia.SelectedIndex = 1
        Catch ex As Exception
            If Aktualny() IsNot Nothing Then Aktualny().Spravy.Text &= vbCrLf & "Databázy: " & ex.Message
        Finally
            ses?.Dispose()
            databazyBezia = False
        End Try
    End Sub

    Private Async Sub NovaDatabaza(sender As Object, e As EventArgs) Handles MenuNovaDatabaza.Click
        If Not ServeroveDatabazy() Then
            Info.Oznam("Vytvorenie databázy na serveri je dostupné pre MySQL a SQL Server.")
            Exit Sub
        End If
        Dim nazov As String = ""
        If Not Info.ZadajText("Nová databáza", "Názov novej databázy (predvolená znaková sada a collation servera)", nazov, "", False) Then Exit Sub
        Try
            Dim sql As String = nastrojeDb.CreateDatabazaSql(nazov)
            ' The user sees the generated SQL before anything runs.
            If Not Info.Yn("Vytvoriť databázu na aktuálnom serveri?" & vbCrLf & sql) Then Exit Sub
            Dim panel = NovyDokument(sql, "Vytvorenie " & nazov, Nothing)
            Dim vysledok = TimeoutSql()
            Dim otvorit As Boolean = False
            Await Pracovat(panel, Function() panel.Session.Vykonat(sql, vysledok, 100, panel.Rusenie.Token),
                           Sub(v As Object)
                               panel.ZobrazitVysledok(DirectCast(v, SqlVysledok))
                               ' The new database is opened only when the result carries no error.
                               otvorit = DirectCast(v, SqlVysledok).Chyba Is Nothing
                           End Sub)
            If otvorit Then
                ' ObnovitDatabazy is an Async Sub and is not awaited, so the new document opens
                ' before the list finishes refreshing.
                ObnovitDatabazy(Nothing, Nothing)
                NovyDokument("", nazov, nazov)
            End If
        Catch ex As Exception
            ' This also catches exceptions from CreateDatabazaSql and NovyDokument.
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    Private Async Sub ImportSqlKlik(sender As Object, e As EventArgs) Handles MenuImportSql.Click
        Dim panel = Aktualny()
        If panel Is Nothing Then Exit Sub
        Dim databaza As String = panel.Session.AktualnaDatabaza
        Using dialog As New SqlImportDialog(AplikaciaWin, databaza)
            If dialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            If Not Info.Yn("Vykonať SQL súbor " & dialog.Cesta.Text & vbCrLf &
                           "Počiatočná databáza: " & databaza & vbCrLf &
                           If(dialog.DatabazaZoSuboru.Checked, "USE / CREATE DATABASE zo súboru sa vykonajú.", "USE / CREATE DATABASE sa presmerujú do zvolenej databázy.") & vbCrLf &
                           "Príkazy môžu meniť dáta a schému; bez explicitnej transakcie sa ukladajú priebežne.") Then Exit Sub
            Dim importPanel = NovyDokument("-- Import SQL: " & Path.GetFileName(dialog.Cesta.Text), "Import " & Path.GetFileName(dialog.Cesta.Text), databaza)
            ' The import uses its own session, not the panel's, opened on the starting database
            ' and disposed in Finally.
            Dim oddelenyVstup As SqlPracovnaSession = vytvorSession()
            oddelenyVstup.NastavitDatabazuPriOtvoreni(databaza)
            Dim cesta = dialog.Cesta.Text
            Dim [stop] = dialog.StopPriChybe.Checked
            Dim presmerovatDb = dialog.DatabazaZoSuboru.Checked
            ' Encoding index 1 picks code page 1250, and every other choice uses UTF-8.
            Dim kodovanie = If(dialog.Kodovanie.SelectedIndex = 1, Encoding.GetEncoding(1250), Encoding.UTF8)
            Dim timeout = TimeoutSql()
            Dim progress = PriebehPrenosu(importPanel)
            Try
                Await Pracovat(importPanel,
                               Function() oddelenyVstup.ImportSql(cesta, timeout, [stop], presmerovatDb, kodovanie, importPanel.Rusenie.Token, progress),
                               Sub(v As Object)
                                   Dim r = DirectCast(v, SqlImportVysledok)
                                   ' Counts are formatted with thousands separators and followed
                                   ' by each collected error on its own line.
                                   importPanel.Spravy.Text &= vbCrLf & $"Príkazov: {r.Prikazy:N0}, zmenených riadkov: {r.ZmeneneRiadky:N0}, chýb: {r.PocetChyb:N0}" &
                                       If(r.Zrusene, " (zrušené)", "") & If(r.Chyby.Count > 0, vbCrLf & String.Join(vbCrLf, r.Chyby), "")
                               End Sub)
            Finally
                ' Cleanup and both refreshes run even after a failed or cancelled import, since
                ' statements already executed may have changed the schema.
                oddelenyVstup.Dispose()
                Priebeh.Visible = False
                ObnovitDatabazy(Nothing, Nothing)
                ObnovitExplorer()
            End Try
        End Using
    End Sub

End Class
