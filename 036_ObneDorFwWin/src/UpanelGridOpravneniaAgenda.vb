' Shows agenda permission rows in an editable grid and lets the current user change the Citanie,
' Zmena, Vymaz and Novy cells only when they hold the "NastavitOpravnenia" access right. PoInit
' sets up the panel: it reads that right first, then hides the toolbar items and sets the sort
' order, then trims the combo choices to suit a group or a single user. Each focus change stores
' the current row in aktualriadok. MozemEditovat then reads that row when CustomRowCellEdit
' decides whether a column may be edited. Cell edits are committed at once unless the panel sits
' inside an edit window, and deletes are always cancelled.
Imports ObneDor.Fw.Base

Public Class UpanelGridOpravneniaAgenda

    ''' <summary>
    ''' Holds the focused row cast to XPObjectObneDor, refreshed by GridView_FocusedRowChanged.
    ''' </summary>
    Dim FocusedDataObject As Fw.Data.XPObjectObneDor
    ''' <summary>
    ''' Nothing whenever the focused row is missing or is not a tOpravnenieAgenda, which makes
    ''' MozemEditovat skip its row checks.
    ''' </summary>
    Dim aktualriadok As Data.tOpravnenieAgenda = Nothing
    ''' <summary>
    ''' Starts True, so editing stays denied until ZakazaPovolEditaciu finds the access right.
    ''' </summary>
    Dim NemozeEditovatOpravnenia As Boolean = True

    Public NesmiemEditovat As Boolean = False
    Public JeVEditOkne As Boolean = False
    ''' <summary>
    ''' JeVUzivateloch and JeSkupina are read only in PoInit, so the host must set them before
    ''' PoInit runs.
    ''' </summary>
    Public JeVUzivateloch As Boolean = False
    Public JeSkupina As Boolean = False

    ''' <summary>
    ''' With JeVEditOkne True, the change is left uncommitted in Uow.
    ''' </summary>
    Private Sub Zmenene(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        If Not JeVEditOkne Then
            Uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Removes the given enum items from a column's image combo editor. Nothing happens if the
    ''' column or its editor is missing. An editor of any other type makes the CType throw.
    ''' </summary>
    Private Sub OdtranNeziaduce(akyColum As String, zoznamEnum As [Enum]())
        Dim col As DevExpress.XtraGrid.Columns.GridColumn

        col = GridView.Columns(akyColum)
        If col IsNot Nothing Then
            If col.ColumnEdit IsNot Nothing Then
                Dim It As bRepositoryItemImageComboBox = CType(col.ColumnEdit, bRepositoryItemImageComboBox)
                It.OdstranItem(zoznamEnum)
            End If
        End If
    End Sub

    ''' <summary>
    ''' For a group, the three rights columns lose Odobraný and the value -1, and Novy loses
    ''' Povoleny. For a user, only -1 is removed from the three columns.
    ''' </summary>
    Private Sub NastavPropertyGrid()
        If JeSkupina Then
            OdtranNeziaduce("Citanie", New [Enum]() {Fw.Data.eOpravnenieAgendaUzivatel.Odobraný, CType(-1, Fw.Data.eOpravnenieAgendaUzivatel)})
            OdtranNeziaduce("Zmena", New [Enum]() {Fw.Data.eOpravnenieAgendaUzivatel.Odobraný, CType(-1, Fw.Data.eOpravnenieAgendaUzivatel)})
            OdtranNeziaduce("Vymaz", New [Enum]() {Fw.Data.eOpravnenieAgendaUzivatel.Odobraný, CType(-1, Fw.Data.eOpravnenieAgendaUzivatel)})
            OdtranNeziaduce("Novy", New [Enum]() {Fw.Data.eOpravnenieAgendaUzivatelPZ.Povoleny})
        Else
            OdtranNeziaduce("Citanie", New [Enum]() {CType(-1, Data.eOpravnenieAgendaUzivatel)})
            OdtranNeziaduce("Zmena", New [Enum]() {CType(-1, Data.eOpravnenieAgendaUzivatel)})
            OdtranNeziaduce("Vymaz", New [Enum]() {CType(-1, Data.eOpravnenieAgendaUzivatel)})
        End If
    End Sub

    ''' <summary>
    ''' Both this handler and GridView_FocusedRowChanged run on every focus change.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        Dim us As Data.tOpravnenieAgenda = Nothing
        Dim row As Object = Nothing

        aktualriadok = Nothing
        row = GridView.GetRow(GridView.FocusedRowHandle)
        If row IsNot Nothing Then
            If TypeOf row Is Data.tOpravnenieAgenda Then
                us = DirectCast(row, Data.tOpravnenieAgenda)
                aktualriadok = us
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only ever clears the flag and never sets it back to True, so a later call cannot take back
    ''' editing that was already granted.
    ''' </summary>
    Private Sub ZakazaPovolEditaciu()
        If oAplikaciaData.AktualnyUzivatel.Pristup("NastavitOpravnenia") = Fw.Data.ePristup.Dovoleny Then
            NemozeEditovatOpravnenia = False
        Else
        End If
    End Sub

    ''' <summary>
    ''' Example: with the right granted, a row of type "IgnorovatOpravnenia" for user Id "950"
    ''' returns False, while the same type for user Id "100" returns True.
    ''' </summary>
    Public Function MozemEditovat() As Boolean
        If NemozeEditovatOpravnenia Then Return False

        If aktualriadok IsNot Nothing Then
            If aktualriadok.Typ.Id.Equals("IgnorovatOpravnenia") Then
                If aktualriadok.UzivatelBase IsNot Nothing Then
                    Select Case aktualriadok.UzivatelBase.Id
                        Case "900", "950"
                            Return False
                    End Select
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' AllowEdit is set on the whole column, and MozemEditovat judges it from aktualriadok, the
    ''' focused row, not from e.RowHandle.
    ''' </summary>
    Private Sub GridView_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEdit
        Dim p As String = e.Column.FieldName

        Select Case p
            Case "Novy"
                ' nastav zápis 
                e.Column.OptionsColumn.AllowIncrementalSearch = False
                e.Column.OptionsColumn.AllowEdit = MozemEditovat()
                If p.Contains("SkupinovyPristup") Then e.Column.OptionsColumn.AllowEdit = False

            Case "Citanie", "Zmena", "Vymaz"
                e.Column.OptionsColumn.AllowIncrementalSearch = False
                e.Column.OptionsColumn.AllowEdit = MozemEditovat()
                If p.Contains("SkupinovyPristup") Then e.Column.OptionsColumn.AllowEdit = False

            ' Every other column is read-only but can still be searched incrementally.
            Case Else
                e.Column.OptionsColumn.AllowEdit = False
                e.Column.OptionsColumn.AllowIncrementalSearch = True
        End Select
    End Sub

    Private Sub Treelist1_CustomDrawNodeCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        Dim p As String = e.Column.FieldName

        ' Cells of columns whose field name contains "SkupinovyPristup" are drawn in italics.
        ' Handled stays False so the default drawing still happens.
        If p.Contains("SkupinovyPristup") Then
            e.Appearance.FontStyleDelta = FontStyle.Italic
            e.Handled = False
        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        If Not Systemove.IsDesignMode Then
            ' This must run before NastavPropertyGrid and before any cell edit check, because
            ' MozemEditovat depends on the flag it sets.
            ZakazaPovolEditaciu()

            GridView.OptionsBehavior.Editable = True
            GridView.OptionsBehavior.AllowIncrementalSearch = True

            BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            NechcemNovyDvojklik = True
            GridView.ApplyFindFilter(String.Empty)
            GridView.SortInfo.ClearSorting()
            ' Sorts by Typ.Aplikacia, then by Typ.Popis, both ascending.
            GridView.SortInfo.Insert(0, New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView.Columns("Typ.Aplikacia"), DevExpress.Data.ColumnSortOrder.Ascending))
            GridView.SortInfo.Insert(1, New DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridView.Columns("Typ.Popis"), DevExpress.Data.ColumnSortOrder.Ascending))

            ' Admins, and the panel when shown under users, get the copy button disabled and the
            ' functions submenu hidden.
            If oAplikaciaData.IsAdmin = Fw.Data.eIsAdmin.Ano Or JeVUzivateloch Then
                BarButtonItemCopyOpr.Enabled = False
                BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

            NastavPropertyGrid()
        End If
    End Sub

    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        FocusedDataObject = CType(GridView.GetRow(GridView.FocusedRowHandle), Data.XPObjectObneDor)
    End Sub

    Private Sub uPanelGridUzivatel_BeforeDelete(DeleteObject As Fw.Data.XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        ' Every delete request is refused, whatever the object.
        CancelDelete = True
    End Sub

    Private Sub BarButtonItemCopyOpr_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCopyOpr.ItemClick
        UpanelGridOpravnenia.KopirujOpravnenia(oAplikaciaWin, ParentObject, 2)
    End Sub

    Private Sub UpanelGridOpravneniaAgenda_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
        End If
    End Sub

    ''' <summary>
    ''' Only the value Zakázaný for "NastavitOpravneniaZaznamu" blocks the change; any other access
    ''' value goes on. The form receives the panel, not preKoho, which serves only as the null
    ''' check.
    ''' </summary>
    Private Sub HromadnaZmenaOpravneniAgendy(lAplikaciaWin As AplikaciaWin, preKoho As Data.tUzivatelBase, lPanelGrid As UpanelGridOpravneniaAgenda)
        If oAplikaciaData.AktualnyUzivatel.Pristup("NastavitOpravneniaZaznamu") = Fw.Data.ePristup.Zakázaný Then
            Info.Zakaz({"Nemáte oprávnenie na zmenu oprávnení agendy"})
        Else
            If preKoho Is Nothing Then
                Info.Vystraha({My.Resources.Nebol_vybratý_žiadny_záznam})
            Else
                Dim frm As New EditZmenaOpravneniaAgenda(lAplikaciaWin, lPanelGrid)
                frm.ShowDialogSun(Me)
                frm = Nothing
            End If
        End If
    End Sub

    Private Sub BarButtonItemZmenaOpravneniAgendy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaOpravneniAgendy.ItemClick
        HromadnaZmenaOpravneniAgendy(oAplikaciaWin, ParentObject, Me)
    End Sub

    Private Sub RepositoryItemButtonEditVyhladat_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditVyhladat.ButtonClick
        Dim FindString As String = String.Empty
        Dim ButtonEdit As DevExpress.XtraEditors.ButtonEdit
        ButtonEdit = DirectCast(sender, DevExpress.XtraEditors.ButtonEdit)
        ' Combo applies the typed text. Delete clears both the bar item and the editor and removes
        ' the filter. Any other button leaves FindString empty, which also removes the filter.
        Select Case e.Button.Kind
            Case DevExpress.XtraEditors.Controls.ButtonPredefines.Combo
                FindString = ButtonEdit.EditValue.ToString
            Case DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
                BarEditItemVyhladat.EditValue = String.Empty
                ButtonEdit.EditValue = String.Empty
                FindString = String.Empty
        End Select

        GridView.ApplyFindFilter(FindString)
    End Sub

    ''' <summary>
    ''' Filters on every keystroke, so the Combo button only re-applies the text already there.
    ''' </summary>
    Private Sub RepositoryItemButtonEditVyhladat_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryItemButtonEditVyhladat.EditValueChanged
        Dim ButtonEdit As DevExpress.XtraEditors.ButtonEdit

        ButtonEdit = DirectCast(sender, DevExpress.XtraEditors.ButtonEdit)
        GridView.ApplyFindFilter(ButtonEdit.EditValue.ToString)
    End Sub

End Class
