' Closes SQL query tabs and the whole form, applies or discards edits made in a result grid, and
' loads CSV rows into that grid. ZavrietDokument is the shared gate for closing: it stops when the
' tab is running, asks about unsaved table and script changes, and rolls back an open transaction
' before it disposes the session and removes the tab page. The form-closing handler cancels the
' first close and runs that gate in prepare-only mode for every tab. It then saves the workspace,
' disposes all sessions and closes again with ukoncujem set. Grid edits and imported CSV rows stay
' in the DataTable until the apply command writes them through the session inside Pracovat.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraCharts


Partial Public Class SqlManager : Inherits bXtraForm

#Region " Zatvaranie záložiek "

   ''' <summary>
   ''' With ibaPripravit set, all checks and the rollback still run, but the session and tab page
   ''' stay alive so the caller can dispose them later. Any refusal or failed step returns False and
   ''' leaves the tab open.
   ''' </summary>
   Private Async Function ZavrietDokument(doc As SqlQueryPanel, Optional ibaPripravit As Boolean = False) As Task(Of Boolean)

      If doc.Bezi Then Return False
      If doc.MaZmenyDat AndAlso Not Info.Yn("Zahodiť neuložené zmeny tabuľky?") Then Return False

      ' While MenuPamatat is checked, a script without a file is closed without the save question.
      If doc.Zmeneny AndAlso (Not String.IsNullOrEmpty(doc.Subor) OrElse Not MenuPamatat.Checked) Then
         Select Case MessageBox.Show(Me, "Uložiť zmenený SQL skript?", "SQL manager", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Cancel : Return False
            Case DialogResult.Yes
               If Not UlozitDokument(doc, False) Then Return False
         End Select
      End If

      ' An uncertain write result takes precedence over the transaction check, and in that case
      ' only confirmation is asked and no rollback is attempted.
      If doc.Session.StavNeisty Then
         If Not Info.Yn("SQL session má neistý výsledok zápisu. Zatvoriť ju? Pred ďalším zápisom overte dáta.") Then Return False
      ElseIf doc.Session.MaTransakciu Then
         If Not Info.Yn("Záložka má otvorenú transakciu. Vykonať Rollback a zatvoriť?") Then Return False
         Await Pracovat(doc, Function() doc.Session.Rollback(), Sub(x As Object) Info.Oznam("Transakcia sa vrátila späť."))
         ' The transaction is checked again after the rollback, and if the session still reports
         ' one, the tab stays open.
         If doc.Session.MaTransakciu Then Return False
      End If

      If ibaPripravit Then Return True
      Try
         doc.Session.Dispose()
      Catch ex As Exception
         Info.Vystraha($"Zatvorenie SQL session: {ex.Message}")
         Return False
      End Try

      ' First throws when no page has this panel as its Tag, so each page's Tag must hold its
      ' panel.
      Dim rec As DevExpress.XtraTab.XtraTabPage = Dokumenty.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().First(Function(x) Equals(x.Tag, doc))
      Dokumenty.TabPages.Remove(rec)
      rec.Dispose()

      Return True

   End Function

   Private Async Sub ZavrietKlik(sender As Object, e As EventArgs) Handles btnZavriet.Click
      Dim doc As SqlQueryPanel = Aktualny()
      If doc Is Nothing OrElse Not Await ZavrietDokument(doc) Then Exit Sub
      ' Closing the last tab creates an empty document, so at least one tab always remains.
      If Dokumenty.TabPages.Count = 0 Then NovyDokument("", Nothing, Nothing)
      dirtyWorkspace = True
   End Sub

   Private Async Sub Zatvaranie(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

      ' ukoncujem is set just before the second Close call, so that call passes straight through.
      ' A form without vytvorSession also closes at once.
      If ukoncujem OrElse vytvorSession Is Nothing Then Exit Sub
      ' The close is cancelled first because the checks below are awaited and cannot hold the
      ' event open.
      e.Cancel = True 'Uzatvorenie neskôr
      ' Repeated close requests are ignored while one preparation is still awaiting.
      If pripravujemZatvorenie Then Exit Sub

      If metadataBezia OrElse databazyBezia OrElse VsetkyDokumenty().Any(Function(x) x.Bezi) Then
         Info.Oznam("Najprv zastavte alebo dokončite bežiace SQL operácie.")
         Exit Sub
      End If

      pripravujemZatvorenie = True
      Nastroje.Enabled = False
      Ponuky.Enabled = False
      Dokumenty.Enabled = False

      Try

         For Each doc As SqlQueryPanel In VsetkyDokumenty()
            ' One declined or failed tab aborts the whole close, and Finally re-enables the
            ' controls.
            If Not Await ZavrietDokument(doc, True) Then Exit Sub
         Next
         UlozitWorkspace()

         For Each doc As SqlQueryPanel In VsetkyDokumenty()
            ' Sessions are disposed only after every tab was prepared and the workspace saved, so
            ' an earlier cancel leaves them usable.
            doc.Session.Dispose()
         Next
         CasovacUlozenia.Stop()

         ukoncujem = True
         Me.Close()

      Catch ex As Exception
         Info.Vystraha($"Zatvorenie SQL workspace: {ex.Message}")
      Finally
         pripravujemZatvorenie = False
         If Not ukoncujem Then
            Nastroje.Enabled = True
            Ponuky.Enabled = True
            Dokumenty.Enabled = True
         End If
      End Try

   End Sub

#End Region

#Region " Ukladanie zmenených hodnôt tabuľky "

   Private Async Sub TabulkaKlik(sender As Object, e As EventArgs) Handles MenuPouzit.Click, MenuZahodit.Click, MenuNahlad.Click, MenuVymazat.Click, MenuNull.Click
      Dim doc As SqlQueryPanel = Aktualny()
      If doc?.DataEdit Is Nothing OrElse doc.Bezi Then Exit Sub
      Try

         Dim grid As bGridView = doc.AktualnyGrid
         ' The open cell editor and current row are committed first, so a pending value is
         ' included in delete, null, preview or apply.
         If grid IsNot Nothing Then grid.PostEditor() : grid.UpdateCurrentRow()

         If sender Is MenuVymazat Then
            Dim hot As DataRow = grid?.GetFocusedDataRow()
            If hot IsNot Nothing Then hot.Delete()

         ElseIf sender Is MenuNull Then
            ' Read-only columns are skipped, so NULL is never set into them.
            If grid?.FocusedColumn IsNot Nothing AndAlso Not doc.DataEdit.Tabulka.Columns(grid.FocusedColumn.FieldName).ReadOnly Then grid.SetFocusedRowCellValue(grid.FocusedColumn, DBNull.Value)

         ElseIf sender Is MenuZahodit Then
            If Info.Yn("Zahodiť rozpracované zmeny tabuľky?") Then doc.DataEdit.Tabulka.RejectChanges()

         Else
            Dim sqlZmeny As String = ZmenySql(doc)
            If String.IsNullOrWhiteSpace(sqlZmeny) Then Info.Oznam("Tabuľka nemá zmeny.") : Exit Sub
            If sender Is MenuNahlad Then
               Info.ZobrazitText("Náhľad zmien SQL", sqlZmeny, True, True)
               Exit Sub
            End If
            ' The count is only for the confirmation text, and the actual write happens in Zmeny.
            If Not Info.Yn($"Použiť {doc.Session.PripravitZmeny(doc.DataEdit).Count:N0} zmien tabuľky {doc.DataEdit.Objekt}?" & vbCrLf & "Zmeny obchádzajú XPO validácie a audit.") Then Exit Sub
            Dim timeout As Integer = TimeoutSql()
            Dim prerusena As Boolean = False
            Await Pracovat(doc, Function()
                                   ' Zmeny returns False when interrupted, and the flag is read
                                   ' both in the completion callback and after Pracovat.
                                   prerusena = Not doc.Session.Zmeny(doc.DataEdit, timeout)
                                   Return Nothing
                                End Function,
                           Sub(x As Object)
                              If prerusena Then Info.Oznam("Prerušená zmena tabuľky.") : doc.Session.Rollback()
                           End Sub)
            ' After an interrupted write and rollback, the same object is reloaded from the same
            ' starting record so the grid matches the database again.
            If prerusena Then Await Prezerat(doc.DataEdit.Objekt, doc, doc.OdZaznamu)
         End If

      Catch ex As Exception
         Info.Vystraha(ex.Message)
      End Try

      AktualizovatStav()

   End Sub

#End Region

#Region " Import textu alebo súboru "

   Private Async Sub ImportCsv(sender As Object, e As EventArgs) Handles MenuImport.Click
      Dim doc As SqlQueryPanel = Aktualny()
      If doc?.DataEdit Is Nothing OrElse doc.Bezi Then Exit Sub

      Using ofd As New OpenFileDialog() With {.Filter = "CSV (*.csv)|*.csv|Všetky súbory (*.*)|*.*"}
         If ofd.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
         Dim oddelovac As String = ";"
         If Not Info.ZadajText("CSV import", "Oddeľovač stĺpcov (jeden znak)", oddelovac, ";", False) Then Exit Sub
         ' Only one character is accepted, so ";" or "," pass and "||" is rejected.
         If oddelovac.Length <> 1 Then Info.Vystraha("Oddeľovač musí byť jeden znak.") : Exit Sub

         Try

            Dim cesta As String = ofd.FileName
            Dim zaznamy As DataTable = Nothing
            Await Pracovat(doc, Function()
                                   ' An unreadable file leaves zaznamy as Nothing, which the
                                   ' callback and the next check report and stop on.
                                   zaznamy = SqlSubory.NacitatCsv(cesta, oddelovac)
                                   Return Nothing
                                End Function,
                           Sub(x As Object)
                              If zaznamy Is Nothing Then Info.Oznam("Nepodarilo sa prečítať CSV súbor.")
                           End Sub)

            If zaznamy Is Nothing Then Exit Sub
            Using Conversion As New SqlCsvImport(AplikaciaWin, zaznamy, doc.DataEdit.Tabulka)
               If Conversion.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
               For Each radekZ As DataRow In Conversion.Pripravene.Rows
                  Dim radekT As DataRow = doc.DataEdit.Tabulka.NewRow()
                  For Each sZ As DataColumn In doc.DataEdit.Tabulka.Columns
                     ' Read-only target columns keep their defaults, and every other target column
                     ' must exist by name in Pripravene or the indexer throws.
                     If sZ.ReadOnly Then Continue For
                     radekT(sZ) = radekZ(sZ.ColumnName)
                  Next
                  doc.DataEdit.Tabulka.Rows.Add(radekT)
               Next
               ' The rows are only added to the DataTable, and nothing reaches the database until
               ' the changes are applied.
               doc.Spravy.Text &= vbCrLf & $"Pripravených {Conversion.Pripravene.Rows.Count:N0} CSV riadkov. Zápis vykonáte cez Použiť zmeny."
            End Using

         Catch ex As Exception
            Info.Vystraha(ex.Message)
         End Try
      End Using

   End Sub

#End Region

End Class
