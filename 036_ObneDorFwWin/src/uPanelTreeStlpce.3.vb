' Drives a column-settings panel: a tree of columns (BTreeList1) whose focused node is shown for
' editing in PropertyGridControl1, plus toolbar commands that save, restore or delete stored
' column settings through SpravaDefaultDatabazy. Focus changes restart ShowPGTimer, and the timer
' tick rebuilds the grid through NastavPropertyGrid, so rapid navigation costs one rebuild. The
' flags koniec and UzMaNacitane gate that path while a command runs or after the parent form
' closes. Commands that change stored settings reload the tree by calling RemoveTreeHandler and
' then NacitajTreeZData. A custom FilterNode handler keeps a node visible when its text, or a
' descendant's, matches any filtered column.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraReports.UserDesigner
Imports System.Management
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns

Partial Public Class uPanelTreeStlpce
    Inherits uPanelTree

    ''' <summary>
    ''' Rebuilds the property grid for the focused node. A parent node gets a new RecordTree filled
    ''' only with its three caption texts. A leaf's data goes through NalozData. Every row then
    ''' follows one pattern: leaves get a real editor and parent nodes get TreeNone1, so group nodes
    ''' show captions but offer nothing to edit.
    ''' </summary>
    Private Sub NastavPropertyGrid(sender As Object)
        Dim node = CType(sender, DevExpress.XtraTreeList.TreeList).FocusedNode
        If node Is Nothing Then Exit Sub
        ' Clears the old rows first because RetrieveFields regenerates them from the new
        ' SelectedObject, and each row below is looked up by its field name.
        PropertyGridControl1.Rows.Clear()
        If node.HasChildren Then
            RecordTreePo = New RecordTree
            ' Columns 2, 13 and 14 of BTreeList1 supply the texts copied into the three
            ' original-caption fields of the new RecordTree.
            RecordTreePo.P03a_GridOrginalCaption = node.GetDisplayText(BTreeList1.Columns(2).AbsoluteIndex)
            RecordTreePo.P05_GridOrginalCaptionSK = node.GetDisplayText(BTreeList1.Columns(13).AbsoluteIndex)
            RecordTreePo.P06_GridOrginalCaptionEN = node.GetDisplayText(BTreeList1.Columns(14).AbsoluteIndex)
        Else
            ' For a leaf, no new RecordTree is created here; the current RecordTreePo is handed to
            ' NalozData together with the node.
            NalozData(node, RecordTreePo)
        End If
        PropertyGridControl1.SelectedObject = RecordTreePo
        PropertyGridControl1.RetrieveFields()
        Dim row As DevExpress.XtraVerticalGrid.Rows.BaseRow

        row = PropertyGridControl1.GetRowByFieldName("P12_LinkChceko")
        row.Properties.RowEdit = TreeListCheckBox2
        row.Properties.Caption = STR_WinOdkaz
        If node.HasChildren = False Then
            row.Properties.RowEdit = TreeListCheckBox2
        Else
            row.Properties.RowEdit = TreeNone1
        End If
        row = PropertyGridControl1.GetRowByFieldName("P03a_GridOrginalCaption")
        row.Properties.RowEdit = TreeTextbox
        row.Properties.Caption = STR_OriginálnyNázov
        row.Properties.ReadOnly = True

        row = PropertyGridControl1.GetRowByFieldName("P01_GridCaption")
        row.Properties.Caption = STR_VlastnýNázov
        If node.HasChildren = False Then
            row.Properties.RowEdit = TreeTextbox
        Else
            row.Properties.RowEdit = TreeNone1
        End If
        PropertyGridControl1.ImageList = Me.ImageList1
        row = PropertyGridControl1.GetRowByFieldName("P05_GridOrginalCaptionSK")
        row.Properties.RowEdit = TreeTextbox
        row.Properties.Caption = STR_OriginálnyNázov & " SK"
        row.Properties.ImageIndex = 0
        row.Properties.ReadOnly = True
        row = PropertyGridControl1.GetRowByFieldName("P06_GridOrginalCaptionEN")
        row.Properties.RowEdit = TreeTextbox
        row.Properties.Caption = STR_OriginálnyNázov & " EN"
        row.Properties.ImageIndex = 1
        row.Properties.ReadOnly = True

        row = PropertyGridControl1.GetRowByFieldName("P03_GridSumary")
        row.Properties.Caption = STR_Sumár
        If node.HasChildren = False Then
            row.Properties.RowEdit = TreeListComboGridSumary
        Else
            row.Properties.RowEdit = TreeNone1
        End If

        row = PropertyGridControl1.GetRowByFieldName("P11_GridWebVisible")
        row.Properties.Caption = STR_Web
        If node.HasChildren = False Then
            row.Properties.RowEdit = TreeListComboGridWeb
        Else
            row.Properties.RowEdit = TreeNone1
        End If

        row = PropertyGridControl1.GetRowByFieldName("P10_PivotTableSumary")
        row.Properties.Caption = STR_AnalýzaSumár
        If node.HasChildren = False Then
            row.Properties.RowEdit = TreeListComboEnumSumaryPivot
        Else
            row.Properties.RowEdit = TreeNone1
        End If

        row = PropertyGridControl1.GetRowByFieldName("P09_PivotTable")
        row.Properties.Caption = STR_AnalýzaDát
        If node.HasChildren = False Then
            row.Properties.RowEdit = TreeListComboPivotTable
        Else
            row.Properties.RowEdit = TreeNone1
        End If

        row = PropertyGridControl1.GetRowByFieldName("P07_TypVyrazu")
        row.Properties.Caption = STR_TypPoľa
        row.Properties.RowEdit = TreeNone1
        ' lexp holds the leaf's XPOColumn Expression, and both the type row and the expression row
        ' reuse it. It stays empty for parent nodes and for nodes without a Tag, so those rows
        ' keep TreeNone1.
        Dim lexp = ""
        If node.HasChildren = False Then
            If node.Tag IsNot Nothing Then
                lexp = CType(node.Tag, XPOColumn).Expression
                ' Only computed columns, those with a non-empty Expression, get a type editor. A
                ' plain stored column keeps TreeNone1 here.
                If lexp IsNot Nothing And (Not String.IsNullOrEmpty(lexp)) Then row.Properties.RowEdit = TreeListComboTyps
            End If
        End If

        row = PropertyGridControl1.GetRowByFieldName("P08_Expresion")
        row.Properties.Caption = STR_Výraz
        row.Properties.RowEdit = TreeNone1
        If node.HasChildren = False Then
            If node.Tag IsNot Nothing Then
                If lexp IsNot Nothing And (Not String.IsNullOrEmpty(lexp)) Then row.Properties.RowEdit = TreeExpresion
            End If
        End If

        row = PropertyGridControl1.GetRowByFieldName("P02_FormatPola")
        row.Properties.Caption = STR_FormátZobrazenia
        row.Properties.RowEdit = TreeNone1

        ' Picks the display-format editor from the column's StorageType. For example, a Decimal
        ' column gets TreeListComboFormatInteger, a DateTime column gets TreeListComboFormatDate,
        ' and a Boolean column falls to Case Else and gets TreeNone1.
        If node.HasChildren = False Then
            If node.Tag IsNot Nothing Then
                Dim typ = (CType(node.Tag, XPOColumn).StorageType)
                Dim fm As RepositoryItem
                ' TimeSpan is matched by name before the Select because Type.GetTypeCode returns
                ' TypeCode.Object for it, which would otherwise end in Case Else.
                If typ.Name.Equals("TimeSpan") Then
                    fm = TreeListComboFormatTimeSpan
                Else
                    Select Case Type.GetTypeCode(typ)
                        ' Int32, Double and Decimal all share the same numeric format list.
                        Case TypeCode.Int32
                            fm = TreeListComboFormatInteger
                        Case TypeCode.Double
                            fm = TreeListComboFormatInteger
                        Case TypeCode.Decimal
                            fm = TreeListComboFormatInteger
                        Case TypeCode.DateTime
                            fm = TreeListComboFormatDate
                        Case TypeCode.String
                            fm = TreeListComboFormatString
                        Case Else
                            fm = TreeNone1
                    End Select
                End If
                row.Properties.RowEdit = fm
            End If
        End If

        row = PropertyGridControl1.GetRowByFieldName("P06a_FieldName")
        row.Properties.RowEdit = TreeTextbox
        row.Properties.Caption = "Pole"
        row.Properties.ReadOnly = True

        row = PropertyGridControl1.GetRowByFieldName("P14_Opravnenia")
        row.Properties.RowEdit = TreeCheckedComboBoxEditHS
        row.Properties.Caption = "Opravnenia"
        ' Without oStlpceHelper the permissions row is hidden and made read-only.
        If oStlpceHelper Is Nothing Then
            row.Visible = False
            row.Properties.ReadOnly = True
        End If

        ' Adds a category row and then repeatedly moves the top-level row at index 1 under it,
        ' once per top-level row. After the loop, the row left at index 0 is disposed.
        Dim rowcategoryHeader = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("A_Parametre")
        rowcategoryHeader.Properties.Caption = My.Resources.Resources.Parametre
        PropertyGridControl1.Rows.Add(rowcategoryHeader)
        For prutok = 0 To PropertyGridControl1.NotFixedRows.Count - 1
            PropertyGridControl1.MoveRow(PropertyGridControl1.NotFixedRows(1), rowcategoryHeader, False)
        Next prutok
        PropertyGridControl1.NotFixedRows(0).Dispose()
    End Sub

    ''' <summary>
    ''' Acts as a debounce: each focus change restarts ShowPGTimer, so the grid is rebuilt only
    ''' after focus stays put for one timer interval. Nothing happens until UzMaNacitane is set.
    ''' </summary>
    Private Sub BTreeList1_FocusedNodeChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles BTreeList1.FocusedNodeChanged
        If UzMaNacitane Then
            ShowPGTimer.Stop()
            ShowPGTimer.Start()
        End If
    End Sub

    ''' <summary>
    ''' Stops ShowPGTimer so one restart yields one rebuild. It exits immediately while koniec is
    ''' set, that is, during a toolbar command or after the parent form has closed.
    ''' </summary>
    Private Sub OnSearchTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        If koniec Then Exit Sub
        ShowPGTimer.Stop()
        NastavPropertyGrid(BTreeList1)
    End Sub

    ''' <summary>
    ''' Shows the three texts as a warning; infoValue is not used.
    ''' </summary>
    Private Shared Sub Informuj(info1 As String, info2 As String, info3 As String, infoValue As Integer)
        Vystraha(New String() {info1, info2, info3})
    End Sub

    ''' <summary>
    ''' Runs the settings command stored in the clicked button's Tag. The settings manager reports
    ''' progress to AplikaciaWin.AktualizujProgress and has its connection closed at the end of the
    ''' method.
    ''' </summary>
    Private Sub SaveRestoreFromDef_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick, BarButtonItem8.ItemClick, BarButtonItem18.ItemClick, BarButtonItem17.ItemClick, BarButtonItem15.ItemClick, BarButtonItem14.ItemClick, BarButtonItem21.ItemClick, BarButtonItem20.ItemClick, BarButtonItem19.ItemClick, BarButtonItem9.ItemClick, BarButtonItem6.ItemClick, BarButtonItem3.ItemClick, BarButtonItem7.ItemClick
        Dim cmd = CType(e.Item, DevExpress.XtraBars.BarBaseButtonItem).Tag
        Dim spravca = New SpravaDefaultDatabazy(oAplikaciaData)
        AddHandler spravca.informuj, AddressOf AplikaciaWin.AktualizujProgress
        Dim yefektivita As Boolean = False
        UzMamNacitane = True
        ' Sets koniec and disables the timer so that a pending tick can't rebuild the property
        ' grid while the tree is being reloaded. Both are restored after the Select.
        koniec = True
        ShowPGTimer.Stop()
        ShowPGTimer.Enabled = False
        Select Case CInt(cmd)
            Case 1
                yefektivita = spravca.ObnovZDef(TypNacitavanehoObjektu.ToString, panel.StlpcePostFix, True, panel.Oid)
                ' On a successful restore, the tree handlers are removed before reloading and the
                ' changed flag is cleared, because the tree now matches the stored settings.
                If yefektivita = True Then
                    RemoveTreeHandler()
                    NacitajTreeZData()
                    BoloNiecoZmenene = False
                    Oznam(My.Resources.Obnovené_nastavenie_stĺpcov_z_)
                Else
                    Oznam(My.Resources.Obnovenie_údajov_z_definície_z)
                End If
            Case 2
                If Yn(My.Resources.Naozaj_chcete_prepísať_aktuáln) Then
                    ' Writes the current tree state first, so that UlozDoSDF stores what the user
                    ' sees.
                    SaveNodeTree()
                    yefektivita = spravca.UlozDoSDF(TypNacitavanehoObjektu.ToString, panel.StlpcePostFix, panel.Oid)
                    If yefektivita = False Then
                        Oznam(My.Resources.Uloženie_údajov_Do_SDF_zlyhalo)
                    Else
                    End If
                End If
            Case 3
                ' The returned text signals success: an empty or Nothing result means no records
                ' were restored, and the tree is then left as it is.
                Dim info As String = spravca.ObnovZDefAll(False, True)
                If Not String.IsNullOrEmpty(info) Then
                    RemoveTreeHandler()
                    NacitajTreeZData()
                    BoloNiecoZmenene = False
                    Oznam(My.Resources.Obnovené_nastavenie_stĺpcov_vš)
                Else
                    Oznam(My.Resources.Neboli_nájdené_žiadne_záznamy_)
                End If

            Case 4
                Dim heslo As String = ""
                Dim oKontrola As New KontrolaOperacie(oAplikaciaData)
                ' The bulk save passes three gates in turn: the copy-operation check, a yes/no
                ' confirmation, and an entered text. The text is trimmed, lowercased and compared
                ' to a fixed literal. A cancelled entry gives the cancelled-action warning
                ' instead.
                If oKontrola.KontrolaPotvrdena(eTypOperacie.Kopírovanie, True) Then
                    If Yn(My.Resources.Naozaj_chcete_prepísať_všetky_) Then
                        If ZadajText(My.Resources.Heslo_na_zmenu_všetkých_údajov, My.Resources.Zadajte_heslo, heslo, "", True) Then
                            If heslo.Trim.ToLower.Equals("1688".ToLower.Trim) Then
                                SaveNodeTree()
                                Dim info As String = ""
                                info = spravca.UlozDoSDFAll(False)
                                If Not String.IsNullOrEmpty(info) Then
                                    Oznam(My.Resources.Nastavenie_stĺpcov_všetkých_ta)
                                Else
                                    Oznam(My.Resources.Neboli_uložené_žiadne_záznamy_)
                                End If
                            Else
                                Vystraha(My.Resources.Nesprávne_heslo)
                            End If
                        Else
                            Vystraha(My.Resources.Akcia_zrušená)
                        End If
                    End If
                End If

            Case 5
                If Yn(My.Resources.Naozaj_chcete_zmazať_lokálne_a) Then
                    ' Deletes all stored settings and then restores every table from the defaults.
                    ' The tree is reloaded only if the restore returns a non-empty report.
                    yefektivita = spravca.ZmazAll()
                    Dim info As String = spravca.ObnovZDefAll(False, False)
                    If Not String.IsNullOrEmpty(info) Then
                        RemoveTreeHandler()
                        NacitajTreeZData()
                        BoloNiecoZmenene = False
                        Oznam(My.Resources.Obnovené_nastavenie_stĺpcov_vš0)
                    Else
                        Oznam(My.Resources.Neboli_nájdené_žiadne_záznamy_0)
                    End If
                End If
            Case 6 ' obnovenie defaultov
                If Yn(My.Resources.Naozaj_chcete_zmazať_a_obnoviť) Then
                    ' Deletes the current table's settings before restoring them, so the restore
                    ' starts from an empty state. Only the result of the restore decides whether
                    ' the tree is reloaded.
                    yefektivita = spravca.ZmazAktualnu(TypNacitavanehoObjektu.ToString, panel.StlpcePostFix, False)
                    yefektivita = spravca.ObnovZDef(TypNacitavanehoObjektu.ToString, panel.StlpcePostFix, False, "")
                    If yefektivita Then
                        RemoveTreeHandler()
                        NacitajTreeZData()
                        BoloNiecoZmenene = False
                        Oznam(My.Resources.Obnovené_nastavenie_stĺpcov_z_0)
                    Else
                        Oznam(My.Resources.Obnovenie_údajov_z_SDF_zlyhalo)
                    End If
                End If
            Case 7
                If Yn(My.Resources.Naozaj_chcete_zmazať_aktuálne_) Then
                    yefektivita = spravca.ZmazAktualnu(TypNacitavanehoObjektu.ToString, panel.StlpcePostFix, False)
                End If
                Oznam(My.Resources.Zmazané_nastavenie_stĺpcov_z_d)
            Case 8
                If Yn(My.Resources.Naozaj_chcete_zmazať_všetky_ro) Then
                    yefektivita = spravca.ZmazAll()
                End If
                Oznam(My.Resources.Zmazané_všetky_nastavenia_stĺp)

            Case 11
                If Yn(My.Resources.Naozaj_chcete_akualizovať_všet) Then
                    ' Cases 11 and 12 call AktualizovatNazvyAll with the same arguments except the
                    ' first flag, and neither case reloads the tree.
                    yefektivita = spravca.AktualizovatNazvyAll(False, oAplikaciaData.SpolocneAppData.TypUow, False)
                End If
            Case 12
                If Yn(My.Resources.Naozaj_chcete_akualizovať_všet0) Then
                    yefektivita = spravca.AktualizovatNazvyAll(True, oAplikaciaData.SpolocneAppData.TypUow, False)
                End If
            Case 14
                ' Shows the text returned by FullSDFDeafult as a message.
                Oznam(spravca.FullSDFDeafult)
        End Select
        If spravca IsNot Nothing Then spravca.UkoncSpojenie()
        koniec = False
        ' Re-enables the focus-to-grid path so that later focus changes restart the timer again.
        UzMaNacitane = True
        ShowPGTimer.Enabled = True
    End Sub

    Private Sub BarCheckItemKategorizacia_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemKategorizacia.CheckedChanged
        ' Node categorisation is switched on when the check item is unchecked, and off when it is
        ' checked.
        KategorizujNodyStromu = Not BarCheckItemKategorizacia.Checked
        ' Keeps the previous cursor so it can be restored after the full refresh. Collapsing to
        ' level 1 afterwards leaves the rebuilt tree in a compact state.
        Dim cursor1 As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        RefreshCelkom()
        BTreeList1.CollapseToLevel(1)
        Cursor.Current = cursor1
    End Sub

    Private Sub lparenform_FormClosed(sender As Object, e As FormClosedEventArgs) Handles lparenform.FormClosed
        ' Stops the timer and sets koniec so that a pending tick no longer touches the grid once
        ' the form is gone.
        koniec = True
        ShowPGTimer.Stop()
        ShowPGTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Takes AplikaciaWin from the parent bXtraForm. Outside debug mode it hides four bar items,
    ''' two of which (BarButtonItem3 and BarButtonItem7) also trigger SaveRestoreFromDef_ItemClick,
    ''' so those commands are available only in debug mode.
    ''' </summary>
    Private Sub uPanelTreeStlpce_Load(sender As Object, e As EventArgs)
        oAplikaciaWin = CType(ParentForm, bXtraForm).AplikaciaWin
        If Systemove.IsDebugMode Then
        Else
            Me.BarButtonItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItem7.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItem11.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItemSdfNaSQLite.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Prefers the unit of work of oStlpceHelper and falls back to the application's UowStlpce when
    ''' there is no helper.
    ''' </summary>
    Private Function DajIniUow() As UnitOfWorkSun
        Dim uow As UnitOfWorkSun = Nothing
        If oStlpceHelper IsNot Nothing Then
            uow = oStlpceHelper.uow
        Else
            uow = oAplikaciaData.UowStlpce
        End If
        Return uow
    End Function

    ''' <summary>
    ''' Opens the column-list window for the clicked item. If CreatUow leaves luow empty, nothing is
    ''' shown. A window with z_def set opens modally, and any other opens modeless.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick, BarButtonItem13.ItemClick, BarButtonItem10.ItemClick, BarButtonItem11.ItemClick
        Dim zoznam = New GridZoznamStlpcov(CType(ParentForm, bXtraForm).AplikaciaWin, e.Item, TypNacitavanehoObjektu.ToString, panel, Me.oStlpceHelper)
        zoznam.CreatUow(DajIniUow)
        If zoznam.luow Is Nothing Then Exit Sub
        If zoznam.z_def Then
            zoznam.ShowDialog()
        Else
            zoznam.Show()
        End If
    End Sub

    ''' <summary>
    ''' Writes an editor's new value into the focused node. The column index comes from the Tag of
    ''' the RepositoryItem stored in the editor's Tag, and index 0 is ignored. Setting a value to
    ''' True also checks the node.
    ''' </summary>
    Private Sub EventChangePivot(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
        Dim beditelny = CType(sender, DevExpress.XtraEditors.BaseControl)
        If beditelny.Tag Is Nothing Then Exit Sub
        Dim Index = CInt(CType(beditelny.Tag, DevExpress.XtraEditors.Repository.RepositoryItem).Tag)
        If Index = 0 Then Exit Sub
        Dim lNode = BTreeList1.FocusedNode
        lNode.SetValue(Index, e.NewValue)
        If e.NewValue = True Then
            If Not lNode.Checked Then lNode.Checked = True
        End If
        ' Only an editor hosted directly in BTreeList1 triggers an immediate grid rebuild. Changes
        ' made elsewhere are not reflected in the grid by this handler.
        If beditelny.Parent.[Equals](BTreeList1) Then
            NastavPropertyGrid(BTreeList1)
        End If
    End Sub

    ''' <summary>
    ''' While not loading, collects every tree column that has an auto-filter-row value. If there is
    ''' at least one, the default filtering is replaced: a node stays visible when it or a
    ''' descendant matches in any one of those columns (OR, not AND). With no filter values, default
    ''' filtering applies.
    ''' </summary>
    Private Sub OnFilterNode(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.FilterNodeEventArgs) Handles BTreeList1.FilterNode
        If (Not IsLoading) Then
            Dim visibleColumns = e.Node.TreeList.Columns.Cast(Of TreeListColumn)()
            Dim columnsWithValues = visibleColumns.Where(Function(c) c.FilterInfo.AutoFilterRowValue IsNot Nothing).ToList()
            If Not (columnsWithValues.Count = 0) Then
                e.Handled = True
                e.Node.Visible = columnsWithValues.Any(Function(column) IsNodeMatchFilter(e.Node, column, False))
            End If
        End If
    End Sub

    Private Sub BTreeList1_CustomRowFilter(sender As Object, e As DevExpress.XtraTreeList.CustomRowFilterEventArgs) Handles BTreeList1.CustomRowFilter

    End Sub

    ''' <summary>
    ''' Iterates a copy of the child list, so nodes added during the loop are not visited. Children
    ''' whose XPOColumn is not yet Zobrazene are expanded through TreeList1_BeforeExpandExtracted.
    ''' Recursion continues only from children at level 0 or 1, so nodes at level 2 are expanded but
    ''' not descended into.
    ''' </summary>
    Private Sub OtvorStromPreHladanie(lNode As DevExpress.XtraTreeList.Nodes.TreeListNode)
        Dim nodeList = New List(Of TreeListNode)()
        nodeList.AddRange(lNode.Nodes)
        For Each prvokLevel As TreeListNode In nodeList
            If Not CType(prvokLevel.Tag, XPOColumn).Zobrazene Then
                TreeList1_BeforeExpandExtracted(prvokLevel)
                If prvokLevel.Level < 2 And prvokLevel.HasChildren Then
                    ' --- Rekurzívne zavolanie na spracovanie detských úrovní ---
                    OtvorStromPreHladanie(prvokLevel)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Matches case-insensitively by substring of the node's display text. Example: with filter
    ''' "sum", a node "Total" fails, but its child "Summary" matches, so the collapsed "Total" is
    ''' expanded and True is returned. With zTreeStlpce set, expansion and the search of children
    ''' apply only to Skupina groups, or to nodes with children that are already expanded. Nodes
    ''' without a Tag are not searched in that mode.
    ''' </summary>
    Public Shared Function IsNodeMatchFilter(ByVal node As TreeListNode, ByVal column As TreeListColumn, ByVal zTreeStlpce As Boolean) As Boolean
        ' Requires a non-null AutoFilterRowValue; OnFilterNode passes only columns that have one.
        Dim filterValue = column.FilterInfo.AutoFilterRowValue.ToString()

        If node.GetDisplayText(column).ToLower().Contains(filterValue.ToLower()) Then
            If node.HasChildren And Not node.Expanded Then
                If zTreeStlpce Then
                    If (node.Tag IsNot Nothing) Then
                        If CType(node.Tag, XPOColumn).IsGroup = enumTypDat.Skupina Then
                            node.Expanded = True
                        End If
                    End If
                Else
                    node.Expanded = True
                End If
            End If
            Return True
        Else
            Dim oKM = False

            If zTreeStlpce Then
                If (node.Tag IsNot Nothing) Then
                    If CType(node.Tag, XPOColumn).IsGroup = enumTypDat.Skupina Then
                        oKM = True
                    Else
                        If node.HasChildren And node.Expanded Then
                            oKM = True
                        End If
                    End If
                End If
            Else
                oKM = True
            End If
            If oKM Then
                ' Returns at the first matching child. Because that child's own check may expand
                ' it, a match deep in the tree expands the whole path down to it.
                For Each childNode As TreeListNode In node.Nodes
                    If IsNodeMatchFilter(childNode, column, zTreeStlpce) Then
                        If node.HasChildren And Not node.Expanded Then
                            If zTreeStlpce Then
                                If (node.Tag IsNot Nothing) Then
                                    If CType(node.Tag, XPOColumn).IsGroup = enumTypDat.Skupina Then
                                        node.Expanded = True
                                    End If
                                End If
                            Else
                                node.Expanded = True
                            End If
                        End If
                        Return True

                    End If
                Next
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Removes the tree handlers unless the control is already disposed.
    ''' </summary>
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs)
        If IsDisposed Then Exit Sub
        RemoveTreeHandler()
    End Sub

    ''' <summary>
    ''' Runs the RTF-to-text conversion through prevodRtf2Txt.
    ''' </summary>
    Private Sub BarButtonItem23_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        prevodRtf2Txt()
    End Sub
End Class
