' Drives editing in BTreeList1, a tree of column definitions whose nodes carry XPOColumn objects
' in their Tag. CustomNodeCellEdit hands each cell a shared repository editor whose integer Tag is
' the tree column index that editor writes to. EventChange1 later reads that index to store the
' editor's new value in the focused node. Checkbox changes in column 4 spread to child nodes, and
' keyboard handlers move focus and expand nodes. The expression editor either appends a new
' expression column under the root node or rewrites the expression of the focused node, and
' NalozData reads a node's cells back into a RecordTree.
Imports DevExpress.DataAccess.UI.ExpressionEditor
Imports DevExpress.Snap
Imports DevExpress.Charts.Serialization
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList.Nodes

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils
Imports DevExpress.Pdf.TestUtils
Imports DevExpress.Xpo

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Imports ObneDor.Fw.Data
Imports DevExpress.XtraRichEdit.Fields.Expression

Partial Public Class uPanelTreeStlpce
    Inherits uPanelTree



    ''' <summary>
    ''' Picks the in-place editor for every cell as it is drawn or edited. A Tag of 0 on the chosen
    ''' editor means EventChange1 writes nothing back.
    ''' </summary>
    Private Sub Treelist1_CustomNodeCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.GetCustomNodeCellEditEventArgs) _
        Handles BTreeList1.CustomNodeCellEdit
        If e.Node Is Nothing Then Exit Sub
        ' Branch nodes get the empty TreeNone1 editor for the listed columns, so those settings
        ' cannot be edited on a group row. Checko and Typss are not in the list, so a branch keeps
        ' the column's default editor there, and toggling Checko on a branch reaches
        ' Treelist1_CellValueChanging.
        If e.Node?.HasChildren Then
            If e.Column.FieldName = "UserCaption" Or
                e.Column.FieldName = "Formatik" Or
                e.Column.FieldName = "Sumary" Or
                e.Column.FieldName = "PivotT" Or
                e.Column.FieldName = "Opravnenia" Or
                e.Column.FieldName = "LinkChecko" Or
                e.Column.FieldName = "SumaryPivot" Or
                e.Column.FieldName = "Express" Or
                e.Column.FieldName = "WebVisible" Then
                e.RepositoryItem = TreeNone1
            End If
        Else

            ' Leaf nodes get an editor only when their Tag holds an XPOColumn. Each Tag number set
            ' below matches the column index that NalozData reads for the same field, for example
            ' 6 for Sumary and 15 for Opravnenia.
            Select Case e.Column.FieldName

                Case "Opravnenia"
                    If (e.Node.Tag IsNot Nothing) Then
                        e.RepositoryItem = TreeCheckedComboBoxEditHS
                        e.RepositoryItem.Tag = 15
                    End If

                Case "LinkChecko"
                    If (e.Node.Tag IsNot Nothing) Then
                        e.RepositoryItem = TreeListCheckBox2
                        e.RepositoryItem.Tag = 12
                    End If

                Case "Checko"
                    If (e.Node.Tag IsNot Nothing) Then
                        e.RepositoryItem = TreeListCheckBox1
                        e.RepositoryItem.Tag = 4
                    End If

                Case "UserCaption"
                    If e.Node?.Tag IsNot Nothing Then
                        e.RepositoryItem = TreeTextbox
                        e.RepositoryItem.Tag = 3
                    End If

                Case "PivotT"
                    If (e.Node.Tag IsNot Nothing) Then
                        e.RepositoryItem = TreeListComboPivotTable
                        e.RepositoryItem.Tag = 9
                    End If

                Case "Sumary"
                    If (e.Node.Tag IsNot Nothing) Then
                        e.RepositoryItem = TreeListComboGridSumary
                        e.RepositoryItem.Tag = 6
                    End If

                Case "WebVisible"
                    If (e.Node.Tag IsNot Nothing) Then
                        e.RepositoryItem = TreeListComboGridWeb
                        e.RepositoryItem.Tag = 11
                    End If

                Case "SumaryPivot"
                    If (e.Node.Tag IsNot Nothing) Then
                        e.RepositoryItem = TreeListComboEnumSumaryPivot
                        e.RepositoryItem.Tag = 10
                    End If

                Case "Express"
                    If (e.Node.Tag IsNot Nothing) Then
                        ' An expression can be edited only when the node already has a non-empty
                        ' Expression. Plain data columns get TreeNone1 with Tag 0, so they stay
                        ' read-only.
                        Dim lVyraz As String = DirectCast(e.Node.Tag, XPOColumn).Expression
                        If lVyraz IsNot Nothing And Not String.IsNullOrEmpty(lVyraz) Then
                            e.RepositoryItem = TreeExpresion
                            e.RepositoryItem.Tag = 7
                        Else
                            e.RepositoryItem = TreeNone1
                            e.RepositoryItem.Tag = 0
                        End If

                    End If

                ' Both branches assign the types combo with Tag 8, so the editor does not depend
                ' on whether an expression exists.
                Case "Typss"
                    If (e.Node.Tag IsNot Nothing) Then
                        Dim lVyraz As String = DirectCast(e.Node.Tag, XPOColumn).Expression
                        If lVyraz IsNot Nothing And Not String.IsNullOrEmpty(lVyraz) Then
                            e.RepositoryItem = TreeListComboTyps
                            e.RepositoryItem.Tag = 8
                        Else
                            e.RepositoryItem = TreeListComboTyps
                            e.RepositoryItem.Tag = 8
                        End If
                    End If

                Case "Formatik"
                    If (e.Node.Tag IsNot Nothing) Then
                        Dim TypPola As Type = DirectCast(e.Node.Tag, XPOColumn).StorageType
                        If (TypPola IsNot Nothing) Then
                            ' TimeSpan is matched by name first because Type.GetTypeCode returns
                            ' TypeCode.Object for it, which would otherwise fall into Case Else.
                            If TypPola.Name.Equals("TimeSpan") Then
                                e.RepositoryItem = TreeListComboFormatTimeSpan
                                e.RepositoryItem.Tag = 5
                            Else
                                ' Double and Decimal share the numeric format list. For example,
                                ' an Int32 field gets TreeNone1 with Tag 0, so its format cell
                                ' cannot be changed.
                                Select Case Type.GetTypeCode(TypPola)
                                    Case TypeCode.Double
                                        e.RepositoryItem = TreeListComboFormatInteger
                                        e.RepositoryItem.Tag = 5
                                    Case TypeCode.Int32
                                        e.RepositoryItem = TreeNone1
                                        e.RepositoryItem.Tag = 0
                                    Case TypeCode.Int64
                                        e.RepositoryItem = TreeNone1
                                        e.RepositoryItem.Tag = 0
                                    Case TypeCode.Decimal
                                        e.RepositoryItem = TreeListComboFormatInteger
                                        e.RepositoryItem.Tag = 5
                                    Case TypeCode.DateTime
                                        e.RepositoryItem = TreeListComboFormatDate
                                        e.RepositoryItem.Tag = 5
                                    Case TypeCode.String
                                        e.RepositoryItem = TreeListComboFormatString
                                        e.RepositoryItem.Tag = 5
                                    Case Else
                                        e.RepositoryItem = TreeNone1
                                        e.RepositoryItem.Tag = 0
                                End Select
                            End If
                        End If
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sets the Checko value (column 4) of the direct children of node only. Sub-branches are reset
    ''' to False without recursing into their own children. With jectrl1 set, each leaf child is
    ''' inverted on its own instead of receiving check.
    ''' </summary>
    Private Sub SetCheckedChildNodesChecko(ByVal node As TreeListNode, ByVal check As Boolean, ByVal jectrl1 As Boolean)
        BoloNiecoZmenene = True
        For i As Int32 = 0 To node.Nodes.Count - 1
            If node.Nodes(i).HasChildren Then
                node.Nodes(i).SetValue(4, False)

            Else


                If jectrl1 Then
                    Dim vloz As Boolean = node.Nodes(i).GetValue(4)
                    'Ak to nie je segment invert hodnotu len označeneho záznamu
                    node.Nodes(i).SetValue(4, Not vloz)
                Else
                    node.Nodes(i).SetValue(4, check)
                End If

            End If

        Next
    End Sub

    ''' <summary>
    ''' Runs before the edited value is committed, so reading column 4 here returns the old state.
    ''' Inverting it gives the state the user is switching to.
    ''' </summary>
    Private Sub Treelist1_CellValueChanging(sender As Object, e As DevExpress.XtraTreeList.CellValueChangedEventArgs) _
    Handles BTreeList1.CellValueChanging
        If e.Node Is Nothing Then Exit Sub

        ' Typing in the auto-filter row must not mark the tree as changed or propagate checks.
        If e.Node.GetType Is GetType(DevExpress.XtraTreeList.Nodes.TreeListAutoFilterNode) Then Exit Sub

        BoloNiecoZmenene = True

        If e.Column.FieldName = "Checko" Then

            ' Example: a root node currently True yields vloz False. Without Ctrl every leaf child
            ' becomes False; with Ctrl a True leaf becomes False and a False leaf becomes True.
            Dim vloz As Boolean = e.Node.GetValue(4)

            If vloz Then
                vloz = False
            Else
                vloz = True
            End If

            ' The root is recognised by the text "root" in column 0 rather than by position.
            If e.Node.GetValue(0).ToString = "root" Then
                SetCheckedChildNodesChecko(e.Node, vloz, jeCtrl)
                e.Node.SetValue(4, vloz)
            End If
            ' Other branches propagate only when their XPOColumn has a ReferenceType.
            If e.Node.HasChildren Then
                If e.Node.Tag IsNot Nothing Then

                    If Not DirectCast(e.Node.Tag, XPOColumn).ReferenceType Is Nothing Then
                        SetCheckedChildNodesChecko(e.Node, vloz, jeCtrl)
                        e.Node.SetValue(4, vloz)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' With Ctrl held, Left and Right move between visible columns and Ctrl+C copies the node's
    ''' ParentTree text. Without Ctrl they collapse and expand the focused node instead of moving
    ''' the cell focus.
    ''' </summary>
    Private Sub Treelist1_KeyDown(sender As Object, e As KeyEventArgs) Handles BTreeList1.KeyDown
        Dim tree As TreeList = TryCast(sender, TreeList)
        If tree.FocusedNode Is Nothing Then Exit Sub
        If e.Control Then
            Dim IndexCur As Integer
            If tree.FocusedColumn Is Nothing Then Exit Sub
            IndexCur = tree.FocusedColumn.VisibleIndex
            If e.KeyCode = Keys.Left Then
                ' At the first visible column, or past the last one where GetColumnByVisibleIndex
                ' returns Nothing, focus stays where it is.
                If IndexCur > 0 Then tree.FocusedColumn = tree.GetColumnByVisibleIndex(IndexCur - 1)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Right Then
                Dim NewColumn As TreeListColumn = tree.GetColumnByVisibleIndex(IndexCur + 1)
                If NewColumn IsNot Nothing Then tree.FocusedColumn = NewColumn
                e.Handled = True
            ElseIf e.KeyCode = Keys.C Then
                If TypeOf tree.FocusedNode.Tag Is XPOColumn Then Clipboard.SetText(DirectCast(tree.FocusedNode.Tag, XPOColumn).ParentTree)
                e.Handled = True
            End If
        Else
            If e.KeyCode = Keys.Left Then
                tree.FocusedNode.Expanded = False
                e.Handled = True
            ElseIf e.KeyCode = Keys.Right Then
                tree.FocusedNode.Expanded = True
                e.Handled = True
            End If

        End If

    End Sub

    Private Sub BTreeList1_PopupMenuShowing(sender As Object, e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs) Handles BTreeList1.PopupMenuShowing
        Dim tree As TreeList = DirectCast(sender, TreeList)
        Dim info As TreeListHitInfo = tree.CalcHitInfo(e.Point)

    End Sub

    Private Sub EditExpresion_ItemClick(sender As Object, e As ItemClickEventArgs) Handles EditExpresion.ItemClick
        EditExpresion_ItemClickExtracted()
    End Sub


    ''' <summary>
    ''' Called without a sender from the menu item, which always creates a new column. A sender
    ''' exposing an editvalue, accessed late-bound, switches to editing the focused node's
    ''' expression.
    ''' </summary>
    Private Sub EditExpresion_ItemClickExtracted(Optional sender As Object = Nothing, Optional e As System.EventArgs = Nothing)
        'https://developer.devexpress.com/wpf-data-grid/#/winforms-data-grid/16347_columns-rows-and-data-grid-options/grid-options/customizing-expression-editor
        Dim lEditor As DevExpress.XtraEditors.Design.ExpressionEditorForm
        ' The editor needs a column context to list fields. It takes the first grid column or
        ' pivot field, otherwise the loaded column list, and otherwise just the field name "Oid".
        If oGridView1 IsNot Nothing Then
            lEditor = New DevExpress.XtraEditors.Design.ConditionExpressionEditorForm(oGridView1.Columns(0), Nothing)

        ElseIf oPivotGrid1 IsNot Nothing Then
            lEditor = New DevExpress.XtraEditors.Design.ConditionExpressionEditorForm(oPivotGrid1.Fields(0), Nothing)

        Else
            If ZoznamStlpcov IsNot Nothing Then
                lEditor = New DevExpress.XtraEditors.Design.ConditionExpressionEditorForm(New StlpceDataColumnInfo(ZoznamStlpcov.Stlpce), Nothing)
            Else
                lEditor = New DevExpress.XtraEditors.Design.ConditionExpressionEditorForm("Oid", Nothing)
            End If
        End If
        Dim target As ExpressionEditorView
        Dim lOpravaExpres As Boolean = False
        ' Preloads the editor's first control with the current expression text and marks the call
        ' as an edit of an existing expression.
        If sender IsNot Nothing Then
            If sender.editvalue IsNot Nothing Then
                lEditor.Controls(0).Text = sender.editvalue.ToString
                lOpravaExpres = True
            End If
        End If

        ' A cancelled dialog leaves the tree untouched.
        If lEditor.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            DoplnNovyRiadokDoTStlpec(lEditor, sender, lOpravaExpres)
        End If

    End Sub


    Private Sub View_Ok(sender As Object, e As EventArgs)
        Dim view As ExpressionEditorView = TryCast(sender, ExpressionEditorView)
        view.Close()

        Dim myExpressionString As String = view.ExpressionString
    End Sub

    ''' <summary>
    ''' Builds a tStlpec to describe the node for NastavParametreNode; the unit of work is used only
    ''' to construct it here. In new mode it appends a String-typed hidden expression column under
    ''' the root node. In edit mode it updates the focused node's XPOColumn.
    ''' </summary>
    Private Sub DoplnNovyRiadokDoTStlpec(ByRef leditor As DevExpress.XtraEditors.Design.ExpressionEditorForm, lsender As Object, lOpravaExpres As Boolean)
        Using uow As New Data.UnitOfWorkSun(oAplikaciaData)
            Dim TStlpec1 As New Data.tStlpec(uow)
            Dim xpo As XPOColumn
            Dim node1 As DevExpress.XtraTreeList.Nodes.TreeListNode
            If lOpravaExpres = False Then
                Dim lVyraz = Me.STR_Výraz
                TStlpec1.Stlpec = String.Format("{0} {1}", lVyraz, "1")
                TStlpec1.GridCaptionVL = TStlpec1.Stlpec
                TStlpec1.GridCaptionEN = TStlpec1.Stlpec
                TStlpec1.GridCaptionSK = TStlpec1.Stlpec
                TStlpec1.TypPola = "System.String"
                TStlpec1.GridVisible = True
                TStlpec1.GridLink = False
                TStlpec1.ExpresionVyraz = leditor.Expression

                ' Finds a name that no node uses yet. Example with V standing for the STR_Výraz
                ' text and nodes "V 1" and "V 2" present: "V 1" is found, cn 1 gives "V 1" again,
                ' cn 2 gives "V 2", and cn 3 gives the free name "V 3".
                Dim cn As Int32 = 0
                Dim nd As DevExpress.XtraTreeList.Nodes.TreeListNode = FindGetNode(TStlpec1)
                While nd IsNot Nothing

                    cn += 1
                    TStlpec1.Stlpec = String.Format("{0} {1}", lVyraz, cn.ToString)
                    TStlpec1.GridCaptionVL = TStlpec1.Stlpec
                    nd = FindGetNode(TStlpec1)
                End While
                TStlpec1.GridCaptionVL = TStlpec1.Stlpec
            End If

            ' Only the VL caption follows the renaming; the EN and SK captions keep the first
            ' candidate name.
            xpo = New XPOColumn

            If lOpravaExpres = False Then
                xpo.FieldName = TStlpec1.Stlpec
                xpo.Caption = TStlpec1.GridCaptionVL
                xpo.Zobrazene = False
                xpo.Visible = InGrid.Nie

                xpo.Expression = TStlpec1.ExpresionVyraz
                xpo.StorageType = Type.GetType(TStlpec1.TypPola)
                xpo.ParentTree = xpo.FieldName
            End If

            If lOpravaExpres = False Then
                ' The four values fill tree columns 0 to 3: field name, ParentTree, original
                ' caption and caption.
                node1 = BTreeList1.AppendNode(New Object() {xpo.FieldName, xpo.ParentTree, xpo.Caption, xpo.Caption}, BTreeList1.Nodes(0))
            Else
                ' Writes the new expression back to the calling editor so the cell shows it. The
                ' TStlpec1 fields are then filled from the node's XPOColumn, so
                ' NastavParametreNode receives its current values.
                lsender.editvalue = leditor.Expression
                node1 = BTreeList1.FocusedNode
                xpo = DirectCast(node1.Tag, XPOColumn)
                xpo.Expression = leditor.Expression
                TStlpec1.ExpresionVyraz = xpo.Expression
                TStlpec1.TypPola = xpo.StorageType.ToString
                TStlpec1.PivotTable = xpo.PivotTable
                TStlpec1.Stlpec = xpo.FieldName
                TStlpec1.GridCaptionVL = xpo.Caption


            End If
            NastavParametreNode(node1, TStlpec1, True)
            node1.Tag = xpo


            BTreeList1.FocusedNode = node1
            ' Focuses the new or edited node at the seventh visible column. This index assumes at
            ' least seven columns are visible.
            BTreeList1.FocusedColumn = BTreeList1.VisibleColumns(6)

        End Using
    End Sub

    ''' <summary>
    ''' Changing handler for in-place editors that writes each keystroke or selection straight into
    ''' the focused node. It uses the column index stored in the repository item's Tag, for example
    ''' 6 for the Sumary combo.
    ''' </summary>
    Private Sub EventChange1(sender As Object, e As ChangingEventArgs)
        Dim control As BaseControl = DirectCast(sender, BaseControl)
        If control.Tag IsNot Nothing Then
            Dim iTag As Int32 = DirectCast(control.Tag, RepositoryItem).Tag

            ' A Tag of 0, as set for TreeNone1, converts to False and skips the write.
            If iTag Then
                Dim focsnode As TreeListNode = BTreeList1.FocusedNode
                focsnode.SetValue(iTag, e.NewValue)
                ' The property grid is refreshed only when the editor is hosted inside BTreeList1.
                If control.Parent.Equals(BTreeList1) Then NastavPropertyGrid(BTreeList1)

            End If
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZavriet.ItemClick
        FindForm.Close()
    End Sub

    ''' <summary>
    ''' Toggles the auto-filter row. Before it is first shown, the tree is prepared from the root
    ''' node under a wait screen with IsLoading set. StromOtvorenyPreHladanie keeps that work to a
    ''' single run per panel.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If BTreeList1.OptionsView.ShowAutoFilterRow Then
            BTreeList1.OptionsView.ShowAutoFilterRow = False

        Else
            If StromOtvorenyPreHladanie = False Then
                Dim CursorPred As Cursor = Cursor.Current
                Cursor.Current = Cursors.WaitCursor
                IsLoading = True
                WaitForStartApp(True, "Načítavajú sa údaje pre vyhľadávanie", "Čakajte prosím ...", Me.ParentForm, Nothing, False)
                OtvorStromPreHladanie(BTreeList1.Nodes(0))
                StromOtvorenyPreHladanie = True
                IsLoading = False
                WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                Cursor.Current = CursorPred
            End If
            BTreeList1.OptionsView.ShowAutoFilterRow = True
        End If
    End Sub

    ''' <summary>
    ''' Copies one node's cells into RecordTree1. Text fields use the display text, while
    ''' PivotTable, Sumary, PivotSumary, WebVisible and LinkChecko keep their raw cell values.
    ''' </summary>
    Private Sub NalozData(ByVal item As TreeListNode, ByRef RecordTree1 As RecordTree)
        RecordTree1.P01_GridCaption = item.GetDisplayText(BTreeList1.Columns(3).AbsoluteIndex) '4 GridCAption
        RecordTree1.P03a_GridOrginalCaption = item.GetDisplayText(BTreeList1.Columns(2).AbsoluteIndex)
        RecordTree1.P02_FormatPola = item.GetDisplayText(BTreeList1.Columns(5).AbsoluteIndex) ' 6 formát
        RecordTree1.P09_PivotTable = item.GetValue(BTreeList1.Columns(9).AbsoluteIndex) ' 9 PivotTable
        RecordTree1.P03_GridSumary = item.GetValue(BTreeList1.Columns(6).AbsoluteIndex) ' 7 Sumar
        RecordTree1.P10_PivotTableSumary = item.GetValue(BTreeList1.Columns(10).AbsoluteIndex) ' 10 PivotTable Sumary
        RecordTree1.P08_Expresion = item.GetDisplayText(BTreeList1.Columns(7).AbsoluteIndex) ' 8 Expresia
        RecordTree1.P07_TypVyrazu = item.GetDisplayText(BTreeList1.Columns(8).AbsoluteIndex) ' 8 Typ Výrazu
        RecordTree1.P11_GridWebVisible = item.GetValue(BTreeList1.Columns(11).AbsoluteIndex) ' WebVisible
        RecordTree1.P12_LinkChceko = item.GetValue(BTreeList1.Columns(12).AbsoluteIndex) ' LinkChecko
        RecordTree1.P05_GridOrginalCaptionSK = item.GetDisplayText(BTreeList1.Columns(13).AbsoluteIndex)
        RecordTree1.P06_GridOrginalCaptionEN = item.GetDisplayText(BTreeList1.Columns(14).AbsoluteIndex)
        RecordTree1.P06a_FieldName = item.GetDisplayText(BTreeList1.Columns(1).AbsoluteIndex)
        ' The permissions column is read only when oStlpceHelper is present. Otherwise
        ' P14_Opravnenia keeps whatever value RecordTree1 already had.
        If oStlpceHelper IsNot Nothing Then
            RecordTree1.P14_Opravnenia = item.GetDisplayText(BTreeList1.Columns(15).AbsoluteIndex)
        End If
    End Sub
End Class
