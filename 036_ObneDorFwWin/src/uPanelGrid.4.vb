Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController

    ''' <summary>
    ''' Walks a dotted member path starting at XpObj, following one reference member per segment. At
    ''' each step it reloads the referenced object by Oid into this panel's Uow, so XpObjChild ends
    ''' as the deepest non-null reference reached. For example, with "A.B", if A is set and B is
    ''' Nothing, XpObjChild is Uow's copy of A. If even the first segment is Nothing, XpObjChild
    ''' keeps whatever the caller passed in. The path "[PARENT]" returns XpObj itself.
    ''' </summary>
    Private Sub ParsujMemeber(member As String, XpObj As DevExpress.Xpo.XPCustomObject, ByRef XpObjChild As XPObjectObneDor)
        Dim memberPole = member.Split(CChar("."))
        If memberPole.Length = 1 Then
            If memberPole(0) = "[PARENT]" Then
                XpObjChild = CType(XpObj, XPObjectObneDor)
                Return
            End If
        End If
        If memberPole.Length = 0 Then Return
        Dim meminfo As DevExpress.Xpo.Metadata.XPMemberInfo = Nothing
        Dim XpChild As XPObjectObneDor = CType(XpObj, XPObjectObneDor)
        For i = 0 To memberPole.Length - 1
            If XpChild IsNot Nothing Then
                meminfo = XpChild.ClassInfo.GetMember(memberPole(i))
                Dim Xp1 As XPObjectObneDor = CType(XpChild.GetMemberValue(memberPole(i)), XPObjectObneDor)
                If Xp1 IsNot Nothing Then
                    ' GetObjectByKey with the member's declared type and the Oid returns the
                    ' instance belonging to this panel's session, so the next step reads members
                    ' through Uow rather than through the object's own session.
                    XpObjChild = CType(Uow.GetObjectByKey(meminfo.MemberType, Xp1.Oid), XPObjectObneDor)
                    XpChild = XpObjChild
                Else
                    Exit For
                End If
            End If
        Next
        If meminfo IsNot Nothing And XpChild IsNot Nothing Then

            Dim xpobject1 = Uow.GetClassInfo(meminfo.MemberType)
        End If
    End Sub
    ''' <summary>
    ''' Picks the editor for each cell in two independent parts: it unlocks configured columns in
    ''' child panels, then applies the e-mail hyperlink editor in the "Cislo" column.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEdit
        ' A column is unlocked only if it is not editable by default and is listed in
        ' _dictionaryOfEditableColumns under this panel's full runtime type name, so a derived
        ' panel needs its own entry. The focused row, not e.RowHandle, decides through
        ' NemozemRobitSave, and the change is made on the column and the whole view, so it stays
        ' in effect for the other rows.
        If jeChildpanel Then
            If Not IsNothing(EditForm) Then
                If Not e.Column.OptionsColumn.AllowEdit Then
                    If _dictionaryOfEditableColumns.ContainsKey(Me.GetType.ToString) Then
                        If _dictionaryOfEditableColumns(Me.GetType.ToString).Contains(e.Column.FieldName) Then
                            If CType(sender, bGridView).RowCount > 0 Then
                                If Not IsNothing(CType(sender, bGridView).GetRow(CType(sender, bGridView).FocusedRowHandle)) Then
                                    If Not CType(sender, bGridView).GetRow(CType(sender, bGridView).FocusedRowHandle).NemozemRobitSave Then
                                        CType(sender, bGridView).OptionsBehavior.Editable = True
                                        ' Columns whose type name contains "enum" are left as they
                                        ' are, even though the view itself was just made editable.
                                        If e.Column.ColumnType.Name.Contains("enum") Then
                                        Else
                                            'e.RepositoryItem -> hyperlink seda zle
                                            e.Column.OptionsColumn.AllowIncrementalSearch = False
                                            e.Column.OptionsColumn.AllowEdit = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' When hyperlinks are on, a non-null "Cislo" value containing "@" gets the hyperlink
        ' editor, and both the editor and the column are tagged "mail". The column tag therefore
        ' stays set once any row matches. Any other non-null value goes to the overridable hook,
        ' and a null value keeps the default editor.
        If Me.ZobrazovatHyperlinky = True Then
            Dim column_name = "Cislo"
            If e.Column.FieldName = column_name Then
                Dim view As GridView = CType(sender, GridView)
                Dim cellValue = view.GetRowCellValue(e.RowHandle, view.Columns(column_name))
                If Not (cellValue Is Nothing) Then

                    If cellValue.ToString.Contains("@") Then
                        e.RepositoryItem = repositoryItemHyperLinkEdit
                        e.RepositoryItem.Tag = "mail"
                        e.Column.Tag = "mail"
                    Else
                        NastavCustomCellRepository(e)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hook for derived panels to choose an editor for "Cislo" cells that are not e-mail addresses;
    ''' it is empty here and is reached only when ZobrazovatHyperlinky is True.
    ''' </summary>
    Protected Overridable Sub NastavCustomCellRepository(e As CustomRowCellEditEventArgs)


    End Sub

    ''' <summary>
    ''' Hides the toolbar on focus only when SchovavatTooBar is set, and records that the grid has
    ''' focus in GridViewFocus.
    ''' </summary>
    Private Sub GridView_GotFocus(sender As Object, e As EventArgs) Handles GridView.GotFocus
        If Me.SchovavatTooBar Then Me.SchovajToolbar(True)
        GridViewFocus = True
    End Sub

    ''' <summary>
    ''' Any layout change, such as grouping, filtering or resizing, re-runs ObnovStatusBar so the
    ''' status bar stays in step with the view.
    ''' </summary>
    Private Sub GridView_Layout(sender As Object, e As EventArgs) Handles GridView.Layout
        ObnovStatusBar()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is attached with AddHandler. In a parent
    ''' panel with no edit in progress, a drop to zero rows triggers a summary repair and a refresh.
    ''' The drop counts when the previous count was non-zero, for example 120 to 0, or when the
    ''' layout manager is switching views. Going from 0 to 0 outside a view switch does nothing.
    ''' </summary>
    Private Sub RowCountChanged(sender As Object, e As EventArgs)
        If KontrolovatChybneSumare Then

            If Not prebiehaRefreshPocasKontrolyPohladu Then
                Dim varNowRowCount = GridView.RowCount
                ' v rezime sumare sa po zmene aktualneho riadku meni PredoslyRowCount na nulu a hned na povodnu hodnotu, pokial sa prepina pohlad
                If Me.Rezim = ePanelRezim.Parent Then
                    If TypeOf sender Is bGridView Then
                        Dim view As bGridView = CType(sender, bGridView)
                        If view.EditingValue Is Nothing AndAlso view.EditingValueModified = False AndAlso view.ActiveEditor Is Nothing AndAlso Not view.IsEditing Then
                            If varNowRowCount = 0 AndAlso (Not varNowRowCount = PredoslyRowCount OrElse
                                Me.SpravcaRozlozeni?.PrebiehaPrepinaniePohladu) Then
                                ' The flag blocks re-entry: RefreshGrid changes the row count
                                ' again and raises this handler while the repair is still running.
                                prebiehaRefreshPocasKontrolyPohladu = True
                                Me.Cursor = Cursors.WaitCursor
                                SkontrolujAOpravZleSumovaneStlpce(False, False, True)
                                RefreshGrid()
                                prebiehaRefreshPocasKontrolyPohladu = False
                            End If
                            ' Resets the cursor on every idle parent check, whether or not a
                            ' refresh ran.
                            Me.Cursor = Cursors.Default
                        End If
                    End If
                End If
                ' Records the count for the next comparison, even outside parent mode, but never
                ' during the guarded refresh.
                PredoslyRowCount = varNowRowCount
            End If
        End If

        ' The status bar update and GridRowCountChanged run on every call, including the nested
        ' calls made during the guarded refresh.
        ObnovStatusBar()
        RaiseEvent GridRowCountChanged()
    End Sub
    ''' <summary>
    ''' Bound to BarButtonItemOprava despite its name; it opens the edit form in Oprava mode.
    ''' </summary>
    Private Sub BarButtonItemOtvorit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOprava.ItemClick
        EditacnyFormularSpust(EditMod.Oprava, 0)
    End Sub
    ''' <summary>
    ''' Volat po InicializujPanel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VypniNovy()
        ' NovyDisabled also blocks F5. Ctrl+N checks only NechcemNovyDvojklik, so hiding the
        ' button alone does not stop that shortcut.
        NovyDisabled = True
        BarButtonItemNovy.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Volat po InicializujPanel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VypniCopy()
        ' Shift+F5 checks BarButtonItemCopy's visibility, so hiding it here also disables the
        ' keyboard copy.
        BarButtonItemCopy.Visibility = BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        BarButtonItemViacKopiiAktualnehoZaznamu.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Volat po InicializujPanel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VypniNovyCopy()
        ' Same effect as calling VypniNovy and then VypniCopy.
        NovyDisabled = True
        BarButtonItemNovy.Visibility = BarItemVisibility.Never
        BarButtonItemCopy.Visibility = BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        BarButtonItemViacKopiiAktualnehoZaznamu.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Volat po InicializujPanel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VypniTlacidloKopia()
        ' Swaps the single-copy icon for the multi-copy item and turns on the New button's
        ' drop-down. ZapniTlacidloKopia undoes this and also clears the drop-down control and
        ' style, so New acts as a plain button again.
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        BarButtonItemViacKopiiAktualnehoZaznamu.Visibility = BarItemVisibility.Always
        BarButtonItemNovy.DropDownEnabled = True
    End Sub
    ''' <summary>
    ''' Volat po InicializujPanel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ZapniTlacidloKopia()
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Always
        BarButtonItemViacKopiiAktualnehoZaznamu.Visibility = BarItemVisibility.Never
        BarButtonItemNovy.ActAsDropDown = False
        BarButtonItemNovy.DropDownControl = Nothing
        BarButtonItemNovy.DropDownEnabled = False
        BarButtonItemNovy.ButtonStyle = BarButtonStyle.Default
    End Sub
    ''' <summary>
    ''' Volat po InicializujPanel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VypniOprava()
        ' OpravaDisabled blocks F4. Ctrl+O checks only NechcemNovyDvojklik.
        OpravaDisabled = True
        BarButtonItemOprava.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Volat po InicializujPanel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ZapniIbaEdit()
        ' Hides print, find, mail and settings, but leaves the new, edit, copy and delete buttons
        ' as they are.
        BarSubItemTlac.Visibility = BarItemVisibility.Never
        BarButtonItemFind.Visibility = BarItemVisibility.Never
        BarButtonItemMail.Visibility = BarItemVisibility.Never
        BarButtonItemNastavenia.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Volat po InicializujPanel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VypniVsetko()
        ' Changes only visibility and sets no Disabled flag. F5, F4, Ctrl+N and Ctrl+O still act,
        ' while F9 stops because it checks BarSubItemTlac's visibility. BarButtonItemCopy is not
        ' hidden, so Shift+F5 still depends on ZakazKopia.
        BarButtonItemNovy.Visibility = BarItemVisibility.Never
        BarButtonItemOprava.Visibility = BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        BarSubItemTlac.Visibility = BarItemVisibility.Never
        BarButtonItemFind.Visibility = BarItemVisibility.Never
        BarButtonItemMail.Visibility = BarItemVisibility.Never
        BarButtonItemNastavenia.Visibility = BarItemVisibility.Never
        BarButtonItemVymaz.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Volat po InicializujPanel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VypniVsetkoOkremTlace()
        ' Because print is shown again after VypniVsetko, the F9 print shortcut also works again.
        VypniVsetko()
        BarSubItemTlac.Visibility = BarItemVisibility.Always
    End Sub

    ''' <summary>
    ''' uPanel bude iba na prezeranie dat.
    ''' Stane sa vasou datovou spravou --> vypnite vsetko co tam ma vliv.
    ''' Zalezi na pouziti...
    ''' Volat po InicializujPanel, prekontrolujte co vam tu pribudlo
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub ZapniLenPrezeranie()
        ' Sets the flags the rest of the panel consults. NechcemNovyDvojklik alone blocks Ctrl+N,
        ' Ctrl+O and F5. The view itself is switched by dajPrezeranie, and it is overridable so
        ' derived panels can lock more.
        NovyDisabled = True
        VymazDisabled = True
        VypniEdit = True
        NechcemNovyDvojklik = True
        jePrezeraciMod = True
        dajPrezeranie()
        ObnovStatusBar()
    End Sub

    Public Sub BarButtonItemNovy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNovy.ItemClick
        ' Row editing takes priority: a new row is added in the grid itself and neither the M:N
        ' selection nor the edit form is opened.
        If RiadkovaEditacia Then
            GridView.AddNewRow()
            Return
        End If
        If RelaciaM_N() Then
            PridajRelacnyZaznam()
        Else
            EditacnyFormularSpust(EditMod.Novy, 0)
        End If

    End Sub
    ''' <summary>
    ''' True when the parent form is in RelaciaM_N mode or a relation member is configured; with Or,
    ''' both operands are always evaluated.
    ''' </summary>
    Private Function RelaciaM_N() As Boolean
        Return CType(ParentForm, bXtraForm).RezimFormu = eFormRezim.RelaciaM_N _
            Or Not RelacnyObjektMember.IsEmpty
    End Function

    ''' <summary>
    ''' ak je gridpanel typu RelaciaM_N, potom oznacenej enitte pridame ObjektDetailu (config) z (aktivneho) vyberu.
    ''' Dotiahnu sa vsetky datove zaznamy vzhladom na konkretnu entitu ParentObject a ich typ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PridajRelacnyZaznam()
        ' Creates a second unit of work of the same runtime type as Uow, passing oAplikaciaData to
        ' its constructor. The dialog's objects live in that separate session, which is why
        ' PridajRelacnyZaznamZVyberu reloads each choice by Oid into Uow.
        Dim newUow = CType(Activator.CreateInstance(Uow.GetType, oAplikaciaData), UnitOfWorkSun)
        Dim fVyb As New frmVyberZGridu(RelacnyObjektType, newUow, oAplikaciaWin, Nothing, Nothing, 0D)
        ' In multi-select mode each chosen object is linked in turn; if the dialog is not
        ' confirmed or nothing is selected, nothing is added.
        If RelacnyVyberMulti Then
            fVyb.UPanelGridVyber.Rezim = ePanelRezim.VyberMulti
            If fVyb.ShowDialog() = DialogResult.OK Then
                Dim VybraMnoziny As XPCollectionSun = fVyb.UPanelGridVyber.VybranyObjectMulti
                If VybraMnoziny IsNot Nothing Then
                    For Each VybranyObject As XPObjectObneDor In VybraMnoziny
                        PridajRelacnyZaznamZVyberu(VybranyObject)
                    Next
                End If
            End If
        Else
            If fVyb.ShowDialog() = DialogResult.OK Then
                Dim VybranyObjekt As XPObjectObneDor = fVyb.UPanelGridVyber.VybranyObject
                PridajRelacnyZaznamZVyberu(VybranyObjekt)
                Return
            End If
        End If
        fVyb.Dispose()
    End Sub
    ''' <summary>
    ''' Creates a link object only when the parent's detail collection has none for the chosen
    ''' object, so choosing the same object twice leaves one link. For example, with
    ''' RelacnyObjektMember "X" and Oid 15, the search is "X.Oid=?" with 15. A new object of
    ''' ObjectType is created in Uow with both ends set, and saving is left to whoever commits Uow.
    ''' </summary>
    Private Sub PridajRelacnyZaznamZVyberu(VybranyObjekt As XPObjectObneDor)
        Dim Kolekcia = CType(ParentObject.GetMemberValue(DetailMember), XPCollectionSun)
        Dim NajdeneOvybranom = Kolekcia.NajdiObjekt(CriteriaOperator.Parse(RelacnyObjektMember + ".Oid=?", VybranyObjekt.Oid))
        If NajdeneOvybranom Is Nothing Then
            Dim Novy = CType(Activator.CreateInstance(ObjectType, Uow), XPObjectObneDor)
            Novy.SetMemberValue(RelacnyObjektMember, Uow.GetObjectByOid(VybranyObjekt))
            Novy.SetMemberValue(RelacnyObjektParent, ParentObject)
        End If
    End Sub
    ''' <summary>
    ''' The text button and the icon button both open the edit form in copy mode.
    ''' </summary>
    Private Sub BarButtonItemCopy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCopy.ItemClick, BarButtonItemIkonaKopia.ItemClick
        EditacnyFormularSpust(EditMod.Kopia, 0)
    End Sub
    Private Sub BarButtonItemVymaz_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVymaz.ItemClick
        Vymaz()
    End Sub
    Private Sub BarCheckItemFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemFilter.CheckedChanged
        NastavFilterRiadok(False)
    End Sub
    Private Sub BarButtonItemFind_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFind.ItemClick
        NastavFindPanel()
    End Sub
    Private Sub BarButtonItemRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        RefreshGrid()
    End Sub
    ''' <summary>
    ''' Requires the "VolbaDalsie" permission. After the style dialog closes, the layout is marked
    ''' as changed so the layout manager treats the new conditional formats as a layout edit.
    ''' </summary>
    Private Sub BarButtonItemStyleCondition_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStyleCondition.ItemClick
        If oAplikaciaData.AktualnyUzivatel.Pristup("VolbaDalsie") = ePristup.Povoleny Then
            Dim FormEditFormatCell As New EditStyleCondition(GridView)
            FormEditFormatCell.ShowDialog()
            FormEditFormatCell.Dispose()
            Me.SpravcaRozlozeni?.MenilosaRozlozenie(True)
        End If
    End Sub
    Private Sub GridView1_ShowGridMenu(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView.PopupMenuShowing
        ZobrazPopupMenu(sender, e)
    End Sub


    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
    End Sub

    ''' <summary>
    ''' Checks each modifier combination in its own If block, so one key press can reach more than
    ''' one block, for example Ctrl+Alt+X or Shift+Oem3 with Ctrl. e.Handled is set only for some
    ''' keys; the rest also reach the grid's default handling.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView.KeyDown
        If e.Control = True And e.Alt = False And e.Shift = False Then

            Select Case e.KeyCode
                Case Keys.Home
                    ' Ctrl+Home focuses row handle 0 and makes it the only selected row.
                    GridView.FocusedRowHandle = 0
                    GridView.ClearSelection()
                    GridView.SelectRow(0)
                    e.Handled = True

                Case Keys.F12
                    ' Simulates a click on the second link of BarSubItemDalsie, so it depends on
                    ' the order of that submenu's links; it runs only while the functions submenu
                    ' is visible.
                    If BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always Then
                        Dim bci As BarSelectionInfo = DirectCast(Me.BarManager.InternalGetService(GetType(BarSelectionInfo)), BarSelectionInfo)
                        bci.ClickLink(BarSubItemDalsie.Links(1), Nothing)
                    End If
                Case Keys.Oem3 'apostrof
                    ' Ctrl with Oem3 sets VfpFind before filtering on the focused cell's value;
                    ' the unmodified key goes to VfpVlnovkaFind instead.
                    VfpFind = True
                    FiltrujPodlaAktualnejHodnoty()
                Case Keys.C
                    ' Marked handled only when HodnotaDoClipboardu returns True, so otherwise the
                    ' grid's own copy runs. In a file grid the file is copied as well, and the
                    ' cast to uPanelGridFile assumes the grid's parent is this panel.
                    If HodnotaDoClipboardu() Then
                        If TypeOf CType(sender, GridView).GridControl.Parent Is uPanelGridFile Then
                            CType(Me, uPanelGridFile).BarButtonItemSuborDoSchranky.PerformClick()
                        End If
                        e.Handled = True
                    End If
                Case Keys.F
                    NastavFilterRiadok(True)
                    e.Handled = True
                Case Keys.N
                    ' Follows the New button's M:N or edit-form choice but skips its row-editing
                    ' branch; unlike F5, it does not check NovyDisabled.
                    If Not NechcemNovyDvojklik Then
                        If RelaciaM_N() Then
                            PridajRelacnyZaznam()
                        Else
                            EditacnyFormularSpust(EditMod.Novy, 0)
                        End If
                    End If
                Case Keys.O
                    If Not NechcemNovyDvojklik Then
                        EditacnyFormularSpust(EditMod.Oprava, 0)
                    End If
                Case Keys.P
                    ' Ctrl+P prints with argument 2, whereas F9 uses 3 and additionally requires
                    ' the print submenu to be visible.
                    Tlac(2)
                Case Keys.R
                    RefreshGrid()
                Case Keys.S
                    InfoCtrlS(GridControl.DataSource, oAplikaciaData, ObjectType, Me, False)
                Case Keys.T
                    NastavFindPanel()
                Case Keys.U
                    ' Ctrl+U calls SortColumn(False); Ctrl+Shift+U, further down, calls
                    ' SortColumn(True).
                    SortColumn(False)
                Case Keys.V
                    ' Pasting a file from the clipboard applies only to file grids; elsewhere
                    ' Ctrl+V is left to the grid.
                    If TypeOf CType(sender, GridView).GridControl.Parent Is uPanelGridFile Then
                        CType(Me, uPanelGridFile).BarButtonItemSuborZoSchranky.PerformClick()
                        e.Handled = True
                    End If
                Case Keys.Left
                    ' Ctrl+Left and Ctrl+Right collapse and expand all groups, the same as the
                    ' numpad minus and plus keys without modifiers.
                    e.Handled = True
                    GridView.CollapseAllGroups()
                Case Keys.Right
                    e.Handled = True
                    GridView.ExpandAllGroups()
            End Select
        End If

        ' Keys pressed without Ctrl, Alt or Shift.
        If e.Control = False And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F12
                    ' Sets the F12 flag before opening the first link of the menu button, so code
                    ' reached through that menu can tell it was opened from the keyboard.
                    F12 = True
                    Dim bci = BarManager.InternalGetService(GetType(BarSelectionInfo))
                    bci.ClickLink(BarButtonItemMenu.Links(0))
                Case Keys.F11
                    ' F11 opens the second functions link only while that submenu is visible and
                    ' the main bar is shown.
                    If BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always And BarHlavny.Visible Then
                        Dim bci As BarSelectionInfo = CType(Me.BarManager.InternalGetService(GetType(BarSelectionInfo)), BarSelectionInfo)
                        bci.ClickLink(BarSubItemFunkcieBase.Links(1), Nothing)
                    End If
                Case Keys.F3
                    NastavFindPanel()
                Case Keys.F9
                    If BarSubItemTlac.Visibility = BarItemVisibility.Always Then Tlac(3)
                Case Keys.F5
                    ' F5 needs both NechcemNovyDvojklik and NovyDisabled clear, and otherwise
                    ' follows the same route as Ctrl+N.
                    If Not NechcemNovyDvojklik AndAlso Not NovyDisabled Then
                        If RelaciaM_N() Then
                            PridajRelacnyZaznam()
                        Else
                            EditacnyFormularSpust(EditMod.Novy, 0)
                        End If
                    End If
                Case Keys.F4
                    If Not OpravaDisabled Then
                        EditacnyFormularSpust(EditMod.Oprava, 0)
                    End If
                Case Keys.Space
                    ' While incremental search is on, Space types into the search, so the
                    ' read-only view opens only when it is off.
                    If Not GridView.OptionsBehavior.AllowIncrementalSearch Then
                        If Not PozeranieDisabled Then
                            EditacnyFormularSpust(EditMod.Prezeranie, 0)
                        End If
                    End If
                Case Keys.Enter
                    ' File grids keep the grid's own Enter handling; other panels run EnterVGride
                    ' and stop the key there.
                    If Not TypeOf Me Is uPanelGridFile Then
                        EnterVGride()
                        e.Handled = True
                    End If

                Case Keys.Subtract
                    e.Handled = True
                    GridView.CollapseAllGroups()
                Case Keys.Add
                    e.Handled = True
                    GridView.ExpandAllGroups()

                Case Keys.Escape
                    VykonajEscape(e)
                Case Keys.Oem3 'apostrof
                    VfpVlnovkaFind(e)
            End Select
        End If
        ' Shift+F5 copies only while the copy button is not hidden and ZakazKopia is off.
        If e.Control = False And e.Alt = False And e.Shift = True Then
            Select Case e.KeyCode
                Case Keys.F5
                    If Not BarButtonItemCopy.Visibility = BarItemVisibility.Never And Not ZakazKopia Then
                        EditacnyFormularSpust(EditMod.Kopia, 0)
                    End If
            End Select
        End If

        If (e.Control = False And e.Alt = True And e.Shift = False) Then
            Select Case e.KeyCode
                Case Keys.F3
                    ' Alt+F3 clears column filters only, whereas Ctrl+Shift+F also hides the
                    ' auto-filter row.
                    GridView.ClearColumnsFilter()
            End Select
        End If


        ' Ctrl+F11 clicks the third link of BarSubItemDalsie whatever Shift or Alt is, and unlike
        ' Ctrl+F12 it does not check whether the functions submenu is visible.
        If e.KeyCode = Keys.F11 Then
            If e.Control = True Then
                Dim bci As BarSelectionInfo = CType(Me.BarManager.InternalGetService(GetType(BarSelectionInfo)), BarSelectionInfo)
                bci.ClickLink(BarSubItemDalsie.Links(2), Nothing)
            End If
        End If

        ' Shift+Oem3 opens the column filter form even when Ctrl or Alt is also held.
        If e.Shift = True And e.KeyCode = Keys.Oem3 Then
            '"~" na WINUS klavesnici, shiftnuty apostrof
            UkazFiltracnyFormStlpca()

        End If

        If e.Control = True And e.Shift = True And e.KeyCode = Keys.F Then
            e.Handled = True
            ' SuppressKeyPress keeps the F character from reaching an editor; clearing
            ' ActiveFilterCriteria removes every active filter, not only the auto-filter row's.
            e.SuppressKeyPress = True
            GridView.OptionsView.ShowAutoFilterRow = False
            GridView.ActiveFilterCriteria = Nothing
        End If

        If e.Control = True And e.Shift = True And e.KeyCode = Keys.P Then
            GridPropertySettings()
        End If

        If e.Control = True And e.Shift = True And e.KeyCode = Keys.I Then
            MenuSaveDefaultGridColumns(True)
        End If

        If e.Control = True And e.Shift = True And e.KeyCode = Keys.U Then
            SortColumn(True)
        End If

        If e.Control = True And e.Shift = True And e.KeyCode = Keys.H Then
            ' Bulk change is gated by the same "VolbaDalsie" permission as the style-condition
            ' dialog.
            If oAplikaciaData.AktualnyUzivatel.Pristup("VolbaDalsie") = ePristup.Povoleny Then
                HromadnaZmena()
            End If
        End If

        ' Exporting needs both permissions. The same Ctrl+Alt+X also reaches the X block below,
        ' which bulk-marks with "HOSZ" when the grid has marking columns.
        If e.Control = True And e.Alt = True And e.KeyCode = Keys.X Then
            If oAplikaciaData.AktualnyUzivatel.Pristup("VolbaDalsie") = ePristup.Povoleny Then
                If oAplikaciaData.AktualnyUzivatel.Pristup("ExportDoExcelu") = ePristup.Povoleny Then
                    ExportDoExcelu(eAkeZaznamyGridu.Ziadne)
                End If
            End If
        End If
        If e.Control = True And e.KeyCode = Keys.Back Then
            ' Takes the previous row from the view's move history and assigns it to
            ' AktivnyRowGriduOID. GridView must implement IGridViewSun or the cast throws.
            AktivnyRowGriduOID = CType(GridView, IGridViewSun).MoveHistory.GetPreviousRow
        End If

        If e.KeyCode = Keys.X Then
            ' X marking applies only when the grid has marking columns. Plain X marks rows (unless
            ' incremental search is on), while Ctrl+Alt and Ctrl+Shift pass the bulk codes to
            ' HromadneZnackujRiadky.
            If Not MaVXkovyStlpce = VXOznacAttribute.TypOznacovaniaVX.Ziadny Then
                If e.Control = False And e.Shift = False And e.Alt = False Then
                    If Not GridView.OptionsBehavior.AllowIncrementalSearch Then
                        ZnackujRiadky(False, False, True)
                    End If
                ElseIf e.Control = True And e.Shift = False And e.Alt = True Then
                    HromadneZnackujRiadky("HOSZ")
                ElseIf e.Control = True And e.Shift = True And e.Alt = False Then
                    HromadneZnackujRiadky("HODSZ")
                End If

            End If

        End If
        If e.KeyCode = Keys.V Then
            ' V marking needs the Vymena marking type specifically and passes True as
            ' ZnackujRiadky's first argument, where X passes False.
            If MaVXkovyStlpce = VXOznacAttribute.TypOznacovaniaVX.Vymena Then
                If e.Control = False And e.Shift = False And e.Alt = False Then
                    If Not GridView.OptionsBehavior.AllowIncrementalSearch Then
                        ZnackujRiadky(True, False, True)
                    End If
                ElseIf e.Control = True And e.Shift = False And e.Alt = True Then
                    HromadneZnackujRiadky("HOVZ")
                ElseIf e.Control = True And e.Shift = True And e.Alt = False Then
                    HromadneZnackujRiadky("HODVZ")
                End If

            End If
        End If

        If NerobInsert = False Then
            ' Ctrl+Insert toggles the selection column check item unless NerobInsert is set.
            If e.Control = True And e.KeyCode = Keys.Insert And e.Shift = False And e.Alt = False Then
                BarCheckSelectionColumn.Checked = Not BarCheckSelectionColumn.Checked
            End If
        End If

        If e.Control = True And e.KeyCode = Keys.Add Then
            ' BeginSelection and EndSelection batch the selection changes so listeners see one
            ' update instead of one per row.
            GridView.BeginSelection()
            GridView.SelectAll()
            GridView.EndSelection()
        End If

        ' In checkbox row-select mode, Shift+Down and plain Insert call SelectUnselect and then
        ' move down, and Shift+Up calls it and then moves up. Without that mode, plain Insert
        ' moves down first and then calls SelectUnselect.
        If CheckBoxRowSelect Then
            If NerobInsert = False Then
                If (e.KeyCode = Keys.Down AndAlso e.Shift = True) Or (e.KeyCode = Keys.Insert And e.Shift = False And e.Control = False And e.Alt = False) Then
                    SelectUnselect(e)
                    GridView.FocusedRowHandle += 1
                End If
            End If
            If e.KeyCode = Keys.Up AndAlso e.Shift = True Then
                SelectUnselect(e)
                GridView.FocusedRowHandle -= 1
            End If
            If e.Control = True And e.KeyCode = Keys.Subtract Then
                ' Ctrl+Subtract deselects every selected row inside one selection batch.
                GridView.BeginSelection()
                Dim vyber = GridView.GetSelectedRows
                For Each radek In vyber
                    GridView.UnselectRow(radek)
                Next
                GridView.EndSelection()
            End If
        Else
            If NerobInsert = False Then
                If e.KeyCode = Keys.Insert And e.Shift = False And e.Control = False And e.Alt = False Then
                    GridView.FocusedRowHandle += 1
                    SelectUnselect(e)
                End If
            End If
        End If

    End Sub


End Class
