''' <summary>
''' User control around the DevExpress tree list BTreeList1 that builds a right-click menu for the
''' node under the cursor. The menu can collapse that node's branch or the whole tree, and for leaf
''' nodes it offers adding or removing a column, chosen by the node's checked state. Each menu item
''' keeps the hit info in its Tag, and the click handler reads it back. akutalnyNodes remembers the
''' targeted node so it can be refocused. AddGrid1 and RemoveGrid1 do nothing in this class but are
''' overridable, and setting NechcemodobradPridat to True hides their entries.
''' </summary>
Public Class uPanelTree
    Dim akutalnyNodes As DevExpress.XtraTreeList.Nodes.TreeListNode
    Public NechcemodobradPridat As Boolean = False

    Public Sub ActiveControlValidate()
        Dim c As Control = Me.ActiveControl
        ' Descends through nested containers to the innermost focused control.
        While TypeOf c Is ContainerControl
            c = CType(c, ContainerControl).ActiveControl
        End While

        ' When a DevExpress editor has focus, its inner mask box is the active control, so the
        ' parent is taken to reach the editor itself.
        If TypeOf c Is DevExpress.XtraEditors.TextBoxMaskBox Then
            c = c.Parent
        End If

        If TypeOf c Is DevExpress.XtraEditors.BaseEdit Then
            CType(c, DevExpress.XtraEditors.BaseEdit).DoValidate()
        End If
    End Sub

    Private Sub BTreeList1_PopupMenuShowing(sender As Object, e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs) Handles BTreeList1.PopupMenuShowing

        ZobrazPopupMenu(sender, e)
    End Sub

    Sub ZobrazPopupMenu(sender As Object, e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs)
        Dim tree As DevExpress.XtraTreeList.TreeList = CType(sender, DevExpress.XtraTreeList.TreeList)
        Dim hi As DevExpress.XtraTreeList.TreeListHitInfo = tree.CalcHitInfo(e.Point)
        If hi.Node Is Nothing Then Exit Sub
        akutalnyNodes = hi.Node
        Dim Item As DevExpress.Utils.Menu.DXMenuItem
        Item = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Zbaliť_aktuálne, New EventHandler(AddressOf ZbalTree))
        Item.Tag = hi
        e.Menu.Items.Add(Item)
        Item = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Zbaliť_všetko, New EventHandler(AddressOf ZbalTree))
        ' A Nothing Tag is what makes ZbalTree collapse the whole tree instead of one branch.
        Item.Tag = Nothing
        e.Menu.Items.Add(Item)

        If NechcemodobradPridat = False Then
            ' Only leaf nodes get the column entry: unchecked offers adding, checked offers
            ' removing.
            If hi.Node.HasChildren = False Then
                If hi.Node.Checked = False Then
                    Item = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Pridať_stĺpec_do_prehľadu, New EventHandler(AddressOf AddGrid1))
                    Item.Tag = hi
                    e.Menu.Items.Add(Item)
                Else
                    Item = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Odobrať_stĺpec_z_prehľadu, New EventHandler(AddressOf RemoveGrid1))
                    Item.Tag = hi
                    e.Menu.Items.Add(Item)
                End If
            End If
        End If
    End Sub

    Public Overridable Sub RemoveGrid1(sender As Object, e As EventArgs)

    End Sub

    Public Overridable Sub AddGrid1(sender As Object, e As EventArgs)

    End Sub

    Private Sub ZbalTree(sender As Object, e As EventArgs)
        Dim item As DevExpress.Utils.Menu.DXMenuItem = CType(sender, DevExpress.Utils.Menu.DXMenuItem)
        If item.Tag Is Nothing Then
            BTreeList1.CollapseAll()
            ' After collapsing everything, the first root node is reopened and focused.
            BTreeList1.Nodes(0).Expanded = True
            BTreeList1.FocusedNode = BTreeList1.Nodes(0)
        Else
            Dim hi As DevExpress.XtraTreeList.TreeListHitInfo = CType(item.Tag, DevExpress.XtraTreeList.TreeListHitInfo)
            If hi.Node Is Nothing = False Then
                If hi.Node.HasChildren = True Then
                    hi.Node.Expanded = False
                    akutalnyNodes = hi.Node
                Else
                    ' A leaf has nothing to collapse, so its parent branch is collapsed and
                    ' becomes the node to focus.
                    hi.Node.ParentNode.Expanded = False
                    akutalnyNodes = hi.Node.ParentNode
                    BTreeList1.Nodes(0).Expanded = True
                End If
            End If
            BTreeList1.FocusedNode = akutalnyNodes
        End If
    End Sub


    Private Sub uPanelTree_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    End Sub
End Class
