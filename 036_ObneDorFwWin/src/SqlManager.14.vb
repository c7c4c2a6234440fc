' Handles the object context menu, tree double-click, page navigation and SQL autocompletion for
' the database explorer. Browsing goes through Prezerat, which reuses or opens a query panel and
' loads one page of rows into it. The other menu actions open a metadata session, do the database
' work on a background thread and show the result in a new document. The shared metadataBezia flag
' is set while such a session is open. The menu and completion handlers return early while it is
' set, so an overlapping request is dropped rather than queued.
Imports System.Text.RegularExpressions
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class SqlManager
    Inherits bXtraForm

    ' Kontextové menu pre objekty:
    Private Async Sub ObjektKlik(sender As System.Object, e As System.EventArgs) Handles MenuPrezerat.Click,
                                                                             MenuDefinicia.Click,
                                                                             MenuStlpce.Click,
                                                                             MenuIndexy.Click,
                                                                             MenuReferencie.Click,
                                                                             MenuSelect.Click,
                                                                             MenuGenInsert.Click,
                                                                             MenuGenUpdate.Click,
                                                                             MenuGenDelete.Click

        Dim objekt = VybranyObjekt()
        ' With no selected object, or while another metadata load runs, the click is ignored.
        If objekt Is Nothing OrElse metadataBezia Then Exit Sub

        ' ── Prezrieť dáta otvorí doklad – nevyžaduje žiadnu metadata session ─
        If sender Is MenuPrezerat Then
            ' Passing no panel makes Prezerat open a new document, starting at row 0.
            Await Prezerat(objekt, Nothing, 0)
            Exit Sub
        End If

        ' ── Spoločná session pre zostávajúce akcie ───────────────────────────
        Dim pms = SessionPreAktualnuDatabazu()
        ' An empty explorerDatabaza leaves the session on its default database.
        If Not String.IsNullOrEmpty(explorerDatabaza) Then pms.NastavitDatabazuPriOtvoreni(explorerDatabaza)
        ' Raised only after the session exists; the Finally below disposes it and clears the flag
        ' on every path, including errors.
        metadataBezia = True

        Try
            If sender Is MenuDefinicia Then
                ' Task.Run keeps the UI thread free; the await resumes on it before NovyDokument
                ' creates the form content.
                Dim definicia = Await Task.Run(Function() nastrojeDb.Definicia(pms, objekt))
                NovyDokument(definicia, objekt.Nazov & " definícia", Nothing)

            ElseIf {MenuSelect, MenuGenInsert, MenuGenUpdate, MenuGenDelete}.Contains(TryCast(sender, ToolStripMenuItem)) Then
                ' The column list is read once and passed to Sablona with the chosen verb, which
                ' also names the document, e.g. "X INSERT" for object X.
                Dim stlpce = Await Task.Run(Function() nastrojeDb.Stlpce(pms, objekt))
                Dim postfix = If(sender Is MenuSelect, "SELECT",
                      If(sender Is MenuGenInsert, "INSERT",
                      If(sender Is MenuGenUpdate, "UPDATE", "DELETE")))
                NovyDokument(nastrojeDb.Sablona(objekt, stlpce, postfix), objekt.Nazov & " " & postfix, Nothing)

            Else
                ' MenuStlpce, MenuIndexy, MenuReferencie – metadáta objektu
                Dim metaSql As String
                ' Only the SQL text is built here; it runs on the background thread below.
                If sender Is MenuStlpce Then
                    metaSql = nastrojeDb.StlpceSql(objekt)
                ElseIf sender Is MenuIndexy Then
                    metaSql = nastrojeDb.IndexySql(objekt)
                Else
                    metaSql = nastrojeDb.ReferencieSql(objekt)
                End If
                Dim metadata = Await Task.Run(Function() pms.Nacitat(metaSql))
                ' The query becomes the document text, so the user sees the SQL behind the grid.
                Dim doc = NovyDokument(metaSql, objekt.Nazov & " metadáta", Nothing)
                doc.PridatTabulku(metadata, "Metadáta", False)
                ' Switches the results area to the tab at index 1 instead of leaving the first tab
                ' active.
                doc.Vysledky.SelectedTabPageIndex = 1
            End If

        Catch ex As Exception
            Info.Vystraha(ex.Message)
        Finally
            pms?.Dispose()
            metadataBezia = False
        End Try

    End Sub

    ' Dvojklik na strome otvorí Prezerať tak, ako keby sme vybrali tento objekt
    Private Async Sub StromDvojklik(sender As System.Object, e As TreeNodeMouseClickEventArgs) Handles Strom.NodeMouseDoubleClick
        ' Only TABLE and VIEW objects open on double-click; other kinds do nothing.
        If VybranyObjekt() IsNot Nothing AndAlso {"TABLE", "VIEW"}.Contains(VybranyObjekt().Druh) Then Await Prezerat(VybranyObjekt(), Nothing, 0)
    End Sub

    ' Prezrieť dáta objektu otvorí na doklade, od záznamu OdZaznamu
    Private Async Function Prezerat(objekt As SqlDbObjekt, doc As SqlQueryPanel, od As Integer) As Task
        Try
            ' An existing panel is left untouched while a query runs on it, or when
            ' MoznoNahraditData declines replacing its data.
            If doc IsNot Nothing AndAlso (doc.Bezi OrElse Not MoznoNahraditData(doc)) Then Exit Function
            Dim limit = LimitRiadkov()
            If doc Is Nothing Then doc = NovyDokument(nastrojeDb.SelectSql(objekt, limit, 0, Nothing), objekt.Nazov, Nothing)
            Dim panel = doc
            ' The offset is stored before loading so Strankovat can compute the next or previous
            ' page from it.
            panel.OdZaznamu = od
            ' Pracovat runs the load with the panel's cancellation token, then shows the result as
            ' SqlEditData in the editable view.
            Await Pracovat(panel, Function() panel.Session.NacitatTabulku(objekt, od, limit, panel.Rusenie.Token), Sub(vysledok) panel.ZobrazitEdit(DirectCast(vysledok, SqlEditData)))
        Catch ex As Exception
            Info.Vystraha(ex.Message)
        End Try
    End Function

    ' Prechod na inú stranu aktuálnej tabuľky o jeden limit dopredu \ dozadu
    Private Async Sub Strankovat(sender As System.Object, e As EventArgs) Handles MenuPredosle.Click, MenuDalsie.Click
        Dim doc = Aktualny()
        If doc?.DataEdit Is Nothing Then Exit Sub
        Try
            ' The offset moves by one limit and is clamped at zero: with a limit of 100 and
            ' OdZaznamu 50, previous gives Max(0, -50) = 0 and next gives 150.
            Await Prezerat(doc.DataEdit.Objekt, doc, Math.Max(0, doc.OdZaznamu + If(sender Is MenuDalsie, LimitRiadkov(), -LimitRiadkov())))
        Catch ex As Exception
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    ' Načíta stĺpce tabuliek z FROM/JOIN klauzúl Sql editora a naplní StlpceTabuliek pre kód-dopĺňanie
    Private Async Sub DoplnanieSql(sender As System.Object, e As EventArgs)
        Dim edit = TryCast(sender, SqlTextEditor)
        If edit Is Nothing OrElse metadataBezia Then Exit Sub
        If Not Systemove.VyvojarskyMod Then Exit Sub 'ukončí pri neprítomnosti vývojárskeho módu
        ' Názvy tabuliek z FROM / JOIN / UPDATE / INSERT INTO
        Dim nazvy = Regex.Matches(edit.Sql, "\b(?:FROM|JOIN|UPDATE|INTO)\s+([\w.\[\]`""]+)", RegexOptions.IgnoreCase) _
                         .Cast(Of Match)() _
                         .Select(Function(m) m.Groups(1).Value.Split("."c).Last().Trim("["c, "]"c, "`"c, """"c)) _
                         .Distinct(StringComparer.OrdinalIgnoreCase).ToArray()
        ' Names such as "dbo.[T]" have already been reduced to "T". They match known objects
        ' ignoring case, keep one object per name and stop at 20 tables.
        Dim tabulky = objekty.Where(Function(obj) nazvy.Contains(obj.Nazov, StringComparer.OrdinalIgnoreCase)) _
                         .GroupBy(Function(o) o.Nazov, StringComparer.OrdinalIgnoreCase).Select(Function(g) g.First()).Take(20).ToArray()
        ' With no matching table, completion is refreshed with what it already has and the flag is
        ' never raised.
        If tabulky.Length = 0 Then edit.ObnovitDoplnanie() : Exit Sub
        ' Jeden DB stĺpcový dotaz na všetky tabuľky naraz
        metadataBezia = True
        Dim pms As SqlPracovnaSession = Nothing
        Try
            pms = SessionPreAktualnuDatabazu()
            ' The GroupBy above leaves unique names, so ToDictionary gets no duplicate keys. Each
            ' list holds the Nazov values of that table's Stlpce rows.
            Dim mapa = Await Task.Run(Function() tabulky.ToDictionary(Function(t) t.Nazov, Function(t) nastrojeDb.Stlpce(pms, t).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Nazov"))).ToList()))
            ' The editor may have closed during the await, so its lists are not touched then.
            If edit.IsDisposed Then Exit Sub
            For Each par In mapa
                edit.StlpceTabuliek(par.Key) = par.Value
                ' New columns are merged into the existing suggestions, with duplicates removed
                ' ignoring case.
                edit.Navrhy = edit.Navrhy.Concat(par.Value).Distinct(StringComparer.OrdinalIgnoreCase).ToList()
            Next
            edit.ObnovitDoplnanie()
        Catch ex As Exception
            ' Failures go to the status bar instead of a warning dialog.
            PopisStavu.Text = "Dopĺňanie: " & ex.Message
        Finally
            pms?.Dispose()
            metadataBezia = False
        End Try
    End Sub

End Class
