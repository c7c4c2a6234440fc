' Code-behind for a journal grid panel: posting a batch, merging documents, cancelling documents
' or their posting, deleting rows and opening related dialogs. Posting first asks the user, then
' runs ValidaciaDavky in a separate unit of work, merges documents with the same type and number,
' and posts the rows matched by CriteriaDavkyDennik through the panel's uow. Both cancel handlers
' collect the selected rows, prefetch their documents and items, and pass each document once to
' ZrusenieDavky before committing. Every action that changes data ends with GenerujHK and
' RefreshGrid so the grid shows the new state.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Pu
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils.Internal
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraReports.Native
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pu
Partial Public Class uPanelGridDennik
  Inherits uPanelGrid

#Region " režim uzatvárky"

  ''' <summary>
  ''' Overuje či je vyrovnaný doklad DeMa
  ''' </summary>
  Private Sub BarButtonZauctovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZauctovanie.ItemClick

    ' AndAlso means validation runs only after the user confirms. It also runs before
    ' CriteriaDavkyDennik is read, after the validation has cleared _CriteriaDavkyDennik and
    ' refilled DokladyNaZauctovanieOid.
    If Info.Yn("Budú zaúčtované účtovné doklady zobrazených položiek dávky.",
       "(Aj keď je zobrazená len časť položiek, bude zaúčtovaný celý doklad)",
       "",
       "Zaúčtovať aktuálnu dávku?") AndAlso ValidaciaDavky Then

      SpolFun.WaitForStartApp(True, "Prebieha zaúčtovanie dávky.")
      ZlucitDokladyPodlaDruhuCisla()
      Dim po_zauct As CriteriaOperator = Me.CriteriaDavkyDennik
      ' An empty "In ()" list in the criterion text means no document is matched, so posting stops
      ' instead of running on an empty or broken filter.
      If po_zauct Is Nothing OrElse po_zauct.LegacyToString.Contains("[Oid] In ()") Then
        Info.Vystraha("Chyba zadaného filtra, zrušte filter a voľbu zopakujte!")
        Return
      End If
      ' Posting uses the panel's uow, not the validation unit of work.
      tDennik.ZauctujDavku(uow, po_zauct)
      SpolFun.WaitForStartApp(False, "PS", "ČP")

      GenerujHK()
      RefreshGrid()
    End If

  End Sub

  Private Function ValidaciaDavky() As Boolean


    ' Both pieces of shared state are reset, so each validation starts again from the current
    ' batch.
    _CriteriaDavkyDennik = Nothing
    DokladyNaZauctovanieOid = New List(Of Guid)
    Dim je_generacia As Boolean = False
    Dim ValPrav As Boolean

    ' A separate unit of work holds the SetModified marks below. It is disposed at End Using and
    ' is never committed here, so the panel's uow is left unchanged.
    Using mUow As New UnitOfWorkEcoSun(oAplikaciaData)
      Dim v_davke_vsetko As XPCollectionSun(Of tDennik) = New XPCollectionSun(Of tDennik)(mUow, Me.CriteriaDavky)

      For Each polozka As tDennik In v_davke_vsetko
        ' The batch is rejected at the first document whose two sides differ. For example, MaDat
        ' 100 against Dal 90 stops the whole batch.
        If polozka.DennikDoklad.MaDat <> polozka.DennikDoklad.Dal Then
          Info.Zakaz("Zaúčtovanie nie je možné!",
                    "Dávka obsahuje doklady s nevyrovnanými stranami.")


          Return False
        End If
        ' The row and its document are marked as changed so that the commit-mode validation below
        ' covers them.
        polozka.SetModified()
        polozka.NekontrolovatCiBolGenerovany = True

        polozka.DennikDoklad.SetModified()
        ' Many rows share one document, so the Contains check keeps each document Oid in the list
        ' only once.
        If DokladyNaZauctovanieOid.Contains(polozka.DennikDoklad.Oid) = False Then
          DokladyNaZauctovanieOid.Add(polozka.DennikDoklad.Oid)
        End If

      Next

      ' Rules are checked only for the tDennik and tDennikDoklad types. The broken rules are shown
      ' when the check fails.
      ValPrav = mUow.Validacia(eUowValidacia.Commit, {GetType(tDennik), GetType(tDennikDoklad)})
      If Not ValPrav Then SpolFun.ZobrazitPorusenePravidla(mUow)
    End Using
    Return ValPrav
  End Function

  Private Sub ZlucitDokladyPodlaDruhuCisla()

    SpolFun.WaitForStartApp(True, "Prebieha zlúčenie dokladov.")
    Dim vysledok As String = tDennik.ZlucitDokladyPodlaDruhuCisla(Me.CriteriaDavkyDennik, uow)
    SpolFun.WaitForStartApp(False, "PS", "ČP")
  End Sub

  Private Sub BarButtonItemZlucit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZlucit.ItemClick
    If Info.Yn("Zlúčiť doklady s rovnakým druhom a číslom?") Then
      ZlucitDokladyPodlaDruhuCisla()
    End If
  End Sub

  Public Overrides Sub Vymaz()
    MyBase.Vymaz()
    ' And and Or do not short-circuit here. The totals are rebuilt only when the panel is not
    ' showing a batch and is in browse or edit mode.
    If Not Me.Davka And (Rezim = ePanelRezim.Prehliadanie Or Rezim = ePanelRezim.Upravy) Then
      GenerujHK()
      RefreshGrid()
    End If
  End Sub

  Protected Overrides Sub DeleteRow(rowDataObject As XPObjectObneDor)

    Dim polozka As tDennik = CType(rowDataObject, tDennik)
    ' Rows of a document that is already being deleted are skipped, so deleting the document does
    ' not run again for each of its items.
    If polozka.DennikDoklad.IsDeleting Then Return
    ' A document marked as deleted is restored, so that only this row's deletion is decided below.
    If polozka.DennikDoklad.IsDeleted Then
      polozka.DennikDoklad.UnDelete()
      polozka.DennikDoklad.SetModified()
    End If

    ' The last remaining item takes its whole document with it. For example, with 3 items only
    ' this row is deleted; with 1 item the document is deleted.
    If polozka.DennikDoklad.Polozky.Count <= 1 Then
      polozka.DennikDoklad.Delete()
    Else
      polozka.Delete()
    End If
  End Sub

  Private Sub BarButtonZrusGenDavku_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZrusGenDavku.ItemClick

    Dim rows() As Integer = GridView.GetSelectedRows
    If rows.Length <= 0 Then Return
    If Info.Yn("Zrušiť účtovné doklady označených položiek?",
              "Účtovné doklady a všetky ich položky budú vymazané.",
              "Pri generovaných dokladoch budú zdrojové doklady označené ako nezaúčtované.") Then
      Dim pocet As Integer = rows.Length
      ' skok limits how often the progress bar updates. For 250 rows skok is 2, so every second
      ' row updates it; below 200 rows skok is 1.
      Dim skok As Int32 = Math.Max(1, pocet \ 100)
      Dim polozky As New List(Of tDennik)(pocet)
      Try
        AplikaciaWin.ProgressBarInit("Rušenie účtovných dokladov", pocet)

        For i As Integer = 0 To pocet - 1
          If i Mod skok = 0 Then AplikaciaWin.ProgressBarUpdate(String.Format("Načítavanie označených dokladov {0}/{1}", i + 1, pocet), i + 1)
          Dim polozka As tDennik = GridView.GetRow(rows(i))
          ' Selected handles that have no data row are left out.
          If Not polozka Is Nothing Then polozky.Add(polozka)
        Next

        AplikaciaWin.ProgressBarUpdate("Načítavanie údajov k dokladom...", pocet)
        ' The documents and their items for all collected rows are loaded in one call, so the loop
        ' below does not load them row by row.
        Me.uow.PreFetch(Of tDennik)(polozky, String.Format("{0}.{1}", "DennikDoklad", "Polozky"))

        ' Grid refresh is paused while documents are removed. The Finally block makes sure it
        ' resumes even if removal fails.
        GridView.BeginDataUpdate()
        Try

          Dim doklady As New List(Of tDennikDoklad)
          Dim existujuce_doklady As New HashSet(Of Guid)
          Dim zdoklady As New ZrusenieDavky(uow)
          For i As Integer = 0 To polozky.Count - 1
            Dim polozka As tDennik = polozky(i)
            If i Mod skok = 0 Then AplikaciaWin.ProgressBarUpdate(String.Format("{0}/{1} - doklad {2}", i + 1, polozky.Count, polozka.CisloDokladu), i + 1)
            ' HashSet.Add returns False for an Oid already seen, so each document is cancelled
            ' only once even when several of its items are selected.
            If existujuce_doklady.Add(polozka.DennikDoklad.Oid) Then
              doklady.Add(polozka.DennikDoklad)
            End If
          Next

          zdoklady.ZrusitDoklady(doklady, Sub(poradie As Integer, celkom As Integer) AplikaciaWin.ProgressBarUpdate(String.Format("{0}/{1}", poradie, celkom), poradie))
          AplikaciaWin.ProgressBarUpdate("Ukladám...", pocet)
          ' All cancellations are saved together after the whole list has been processed.
          zdoklady.CommitZrusenia()
        Finally
          GridView.EndDataUpdate()
        End Try

      Finally
        ' The progress bar is closed even when loading or cancelling throws.
        AplikaciaWin.ProgressBarClose()
      End Try
      GenerujHK()
      RefreshGrid()

    End If

  End Sub

  Private Sub BarButtonZrusitZauctovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZrusitZauctovanie.ItemClick
    Dim rows() As Integer = GridView.GetSelectedRows
    If rows.Length = 0 Then Return

    If Info.Yn(String.Format("Zrušiť zaúčtovanie {0} dokladov?", rows.Length)) Then
      Dim pocet As Integer = rows.Length
      Dim skok As Int32 = Math.Max(1, pocet \ 100)
      Dim polozky As New List(Of tDennik)(pocet)
      Try
        AplikaciaWin.ProgressBarInit("Rušenie zaúčtovania dokladov", pocet)

        For i As Integer = 0 To pocet - 1
          If i Mod skok = 0 Then AplikaciaWin.ProgressBarUpdate(String.Format("Načítavanie označených dokladov {0}/{1}", i + 1, pocet), i + 1)
          Dim polozka As tDennik = GridView.GetRow(rows(i))
          If Not polozka Is Nothing Then polozky.Add(polozka)
        Next

        AplikaciaWin.ProgressBarUpdate("Načítavanie údajov k dokladom...", pocet)
        Me.uow.PreFetch(Of tDennik)(polozky, String.Format("{0}.{1}", "DennikDoklad", "Polozky"))

        GridView.BeginDataUpdate()
        Try

          Dim doklady As New List(Of tDennikDoklad)
          Dim existujuce_doklady As New HashSet(Of Guid)
          Dim zdoklady As New ZrusenieDavky(uow)
          For i As Integer = 0 To polozky.Count - 1
            Dim polozka As tDennik = polozky(i)
            If i Mod skok = 0 Then AplikaciaWin.ProgressBarUpdate(String.Format("{0}/{1} - doklad {2}", i + 1, polozky.Count, polozka.CisloDokladu), i + 1)
            ' In direct journal mode, documents outside the old inactive agenda are cancelled and
            ' deleted. All other documents only have their posting reversed, which matches the
            ' message shown afterwards.
            If GenDavPriamoDoDennika AndAlso polozka.Agenda <> eDennikAgenda.StaraDennikNeaktivne Then
              If existujuce_doklady.Add(polozka.DennikDoklad.Oid) Then
                doklady.Add(polozka.DennikDoklad)
              End If
            Else
              polozka.DennikDoklad.ZrusZauctovanie()
            End If

          Next

          zdoklady.ZrusitDoklady(doklady, Sub(poradie As Integer, celkom As Integer) AplikaciaWin.ProgressBarUpdate(String.Format("{0}/{1}", poradie, celkom), poradie))
          AplikaciaWin.ProgressBarUpdate("Ukladám...", pocet)
          zdoklady.CommitZrusenia()
        Finally
          GridView.EndDataUpdate()
        End Try

      Finally
        AplikaciaWin.ProgressBarClose()
      End Try
      If GenDavPriamoDoDennika Then
        Info.Oznam("Doklady z účtovných dávok boli vrátené do dávok po účtovných obdobiach, ostatné boli vymazané z denníka.")
      Else
        Info.Oznam("Doklady boli vrátené do dávok po účtovných obdobiach.")
      End If

      GenerujHK()
      RefreshGrid()
    End If


  End Sub
#End Region

  Private Sub uPanelGridDennik_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
    ' A control batch opens the detail as read-only on the panel's own uow, with no commit.
    If Me.RezimDennika = eRezimDennika.KontrolnaDavka Then
      EDP.Commit = False
      EDP.UseMyUow = True
      EDP.Uow = Me.Uow
      EDP.EditMod = EditMod.Prezeranie
    End If
    'pouzivatelsky prototyp, ktory ma prekonvertovat na Dennik z Pohybov
    If EDP.EditMod = EditMod.PrototypovanieDo Then
      ' EditObject is cast to tDennik, so the edit form opens the row's parent document instead of
      ' the row itself.
      EDP.EditObjectType = GetType(tDennikDoklad)
      EDP.EditObject = CType(EDP.EditObject, tDennik).DennikDoklad
    End If
  End Sub

  Private Sub BarButtonItemSablony_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSablony.ItemClick
    Dim gds As New GridDennikSablona(Me.oAplikaciaWin)
    gds.ShowDialog()
    gds.Dispose()
  End Sub

  Protected Overrides Sub OnColumnSorting(column As GridColumn)
    ' Sorting by document type adds document number and item number, and sorting by number adds
    ' type and item, so rows of one document stay grouped.
    If column.FieldName = String.Format("{0}.{1}", "DruhDokladu", "Druh") Then
      SetColumnSorting(column, "CisloDokladu", "Polozka")
    ElseIf column.FieldName = "CisloDokladu" Then
      SetColumnSorting(column, String.Format("{0}.{1}", "DruhDokladu", "Druh"), "Polozka")
    End If
  End Sub

  Private Sub BarButtonItemPrecislovatPolozky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrecislovatPolozky.ItemClick

    Dim polozka As tDennik = Me.FocusedObject
    ' With no focused row, the first grid row decides which document is renumbered.
    If polozka Is Nothing Then polozka = GridView.GetRow(0)
    If polozka Is Nothing Then Return
    Dim obj As tDennikDoklad = polozka.DennikDoklad

    If Info.Yn(String.Format("Prečíslovať položky dokladu {0} {1}?", obj.DruhDokladu.Druh, obj.CisloDokladu)) Then
      obj.PrecislujPolozky()
      ' The renumbering is committed at once, before the grid reloads.
      uow.CommitChanges()
      Me.RefreshGrid()
    End If
  End Sub

  Private Sub BarButtonItemZdrojoveDoklady_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZdrojoveDoklady.ItemClick

    Dim polozka As tDennik = Me.FocusedObject
    If polozka Is Nothing Then Return

    Dim zdDokl As New ZdrojoveDokladyUD(polozka, Me.oAplikaciaWin)
    zdDokl.ShowDialog()
    zdDokl.Dispose()
  End Sub

  Private Sub BarButtonItemKontrolaSaldo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontrolaSaldo.ItemClick

    ' hk stays Nothing when there is no period selector or nothing is selected. Otherwise the
    ' selected keys are converted to Integer for the balance check.
    Dim hk() As Integer = If(Me.VyberObdobia?.VybraneKluce IsNot Nothing,
      Me.VyberObdobia.VybraneKluce.Select(Function(x) CInt(x)).ToArray, Nothing)

    ' Using disposes the form after the modal dialog closes.
    Using frmKontrolaSaldoHk As New FormKontrolaSaldoHk(Me.oAplikaciaWin, hk)
      frmKontrolaSaldoHk.ShowDialogSun(Me)
    End Using
  End Sub
End Class

End Namespace
