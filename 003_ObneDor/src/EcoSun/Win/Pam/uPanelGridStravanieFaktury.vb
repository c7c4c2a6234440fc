' Toolbar handlers for an invoice grid: importing a CSV into the focused invoice, saving a CSV
' template, recalculating item rates and locking them. Each invoice action takes the focused row
' from AktivnaFaktura and stops with a message when there is none. Import and recalculation go
' ahead only on an invoice in the rozpracovana state, while locking asks for confirmation instead.
' Changes are committed through the shared Uow once all items are touched. After that, the parent
' form's item grid is refreshed so it shows the new values.
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pam
Public Class uPanelGridStravanieFaktury

  ''' <summary> Aktuálne vybraná faktúra alebo Nothing. </summary>
  Private Function AktivnaFaktura() As Data.tPamStravovanieFaktura
    ' TryCast yields Nothing both when no row is focused and when the focused row is another type,
    ' so every caller checks for Nothing before use.
    Return TryCast(GridView.GetFocusedRow(), Data.tPamStravovanieFaktura)
  End Function

  Private Sub btnImportovat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImportovat.ItemClick
    Dim Faktura As Data.tPamStravovanieFaktura = AktivnaFaktura()
    If Faktura Is Nothing Then
      MessageBox.Show("Najprv vyberte faktúru.",
                      Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If
    'Import sa robí IBA do rozpracovanej faktúry.
    If Faktura.Stav <> EcoSun.Data.enumPamStavStravovanieFaktura.rozpracovana Then
      MessageBox.Show("Importovať možno iba do rozpracovanej faktúry.",
                      Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Return
    End If

    Dim dlgImportovat As New OpenFileDialog With {
      .Filter = "CSV súbor (*.csv)|*.csv|Všetky súbory (*.*)|*.*",
      .Title = "Import stravovania"
    }
    ' Using disposes the dialog on every exit, including the early Return when the user cancels
    ' file selection.
    Using dlgImportovat
      If dlgImportovat.ShowDialog(Me) <> DialogResult.OK Then Return
      Try
        ' 1. Načítanie a nahliadnutie.
        Dim Vysledok As PamStravovanieImportVysledok =
          PamStravovanieImportSluzba.NacitajANahliadni(dlgImportovat.FileName, Faktura)
        ' 2. Dialóg na nahliadnutie pred importom.
        Using dlg As New PamStravovanieImportNahlad(Vysledok)
          ' Cancelling the preview returns before VytvorPolozky and CommitChanges, so the invoice
          ' gets no new items and nothing is saved.
          If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
        End Using
        ' 3. Vytvoriť položky a uložiť.
        PamStravovanieImportSluzba.VytvorPolozky(Vysledok, Faktura)
        ' The commit runs only after all items are created, so an exception while reading,
        ' previewing or creating skips it and only the message below is shown.
        Uow.CommitChanges()
        GridView.RefreshData()
        If Me.ParentForm IsNot Nothing Then
          ' DirectCast requires the host form to be GridPamVlastneStravovacieZariadenie, and the
          ' items panel is refreshed so it shows the newly committed items.
          DirectCast(Me.ParentForm, GridPamVlastneStravovacieZariadenie).UPanelGridPolozky1.GridView.RefreshData()
        End If
      Catch ex As Exception
        MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
    End Using
  End Sub

  Private Sub btnVzor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVzor.ItemClick
    ' Vzor CSV importu stravovania – dialóg na uloženie (voľba adresára aj názvu súboru).
    Dim dlgVzor As New SaveFileDialog With {
      .Filter = "CSV súbor (*.csv)|*.csv",
      .FileName = "Stravovanie-vzor.csv",
      .Title = "Uložiť vzor importu"
    }
    Using dlgVzor
      If dlgVzor.ShowDialog(Me) <> DialogResult.OK Then Return
      Try
        PamStravovanieImportSluzba.VytvorVzor(dlgVzor.FileName)
      Catch ex As Exception
        MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
    End Using
  End Sub

  Private Sub btnPrepocitat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrepocitat.ItemClick
    ' Sadzby nezamknutých položiek aktuálnej faktúry sa prepočítajú z aktuálnych sadzieb stravovania.
    Dim Faktura As Data.tPamStravovanieFaktura = AktivnaFaktura()
    If Faktura Is Nothing Then
      MessageBox.Show("Najprv vyberte faktúru.",
                      Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If
    If Faktura.Stav <> EcoSun.Data.enumPamStavStravovanieFaktura.rozpracovana Then
      MessageBox.Show("Sadzby možno prepočítať iba na rozpracovanej faktúre.",
                      Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Return
    End If
    Try
      For Each Polozka As Data.tPamStravovaniePolozka In Faktura.Polozky
        ' Zamknuté položky sa neprepisujú.
        If Not Polozka.ZamokSadzby Then Polozka.PouziSadzbu()
      Next
      ' A single commit covers every recalculated item, and the refresh calls that follow run only
      ' if it succeeds.
      Uow.CommitChanges()
      GridView.RefreshData()
      If Me.ParentForm IsNot Nothing Then
        DirectCast(Me.ParentForm, GridPamVlastneStravovacieZariadenie).UPanelGridPolozky1.GridView.RefreshData()
      End If
    Catch ex As Exception
      MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub btnUzamknut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnUzamknut.ItemClick
    ' Sadzby všetkých položiek vybratej faktúry sa zamknú (ZamokSadzby). Zámok je nevratný.
    Dim Faktura As Data.tPamStravovanieFaktura = AktivnaFaktura()
    If Faktura Is Nothing Then
      MessageBox.Show("Najprv vyberte faktúru.",
                      Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If
    ' Any answer but Yes returns before any item is changed.
    If MessageBox.Show("Uzamknúť sadzby všetkých položiek vybratej faktúry? Zámok je nevratný.",
                       Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
      Return
    End If
    Try
      For Each Polozka As Data.tPamStravovaniePolozka In Faktura.Polozky
        ' The lock is set on every item of the focused invoice whatever its state, so later
        ' recalculations leave all of them untouched.
        Polozka.ZamokSadzby = True
      Next
      Uow.CommitChanges()
      If Me.ParentForm IsNot Nothing Then
        DirectCast(Me.ParentForm, GridPamVlastneStravovacieZariadenie).UPanelGridPolozky1.GridView.RefreshData()
      End If
    Catch ex As Exception
      MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

End Class
End Namespace
