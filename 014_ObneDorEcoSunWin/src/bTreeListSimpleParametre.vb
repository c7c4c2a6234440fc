' A DevExpress tree list that builds nodes from two kinds of item records, keeps each record in
' the node's Tag, and styles, focuses and filters nodes from those tags. When JeParametre is set,
' the draw and focus handlers read every Tag as a TlacakTreeItem, so nodes must then come from
' that overload. PreTlacak keeps per-item state images instead of the level-based ones. SunFilter,
' read at Load, turns on the auto-filter row and the custom node filter.
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.Fw.Base

Public Class bTreeListSimpleParametre
    Inherits ObneDor.Fw.Win.bTreeListSimple

    Public Property SunFilter As Boolean

    Public Property PreTlacak As Boolean

    Public Function NodePridaj(ByVal struTreeNod As ParametreBase.struTree, ByVal parent As TreeListNode) As TreeListNode

        ' The first column shows TreeNazov and the whole struct becomes the node's Tag.
        Dim nod As TreeListNode = MyBase.AppendNode(New Object() {struTreeNod.TreeNazov}, parent, struTreeNod)
        Return nod

    End Function

    Private Sub Treelist1_CustomDrawNodeCell(sender As Object, e As DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs) Handles Me.CustomDrawNodeCell
        ' Level-0 nodes are drawn bold and jeVlastny nodes italic; the italic assignment replaces
        ' bold when both apply, and Handled stays False so default drawing still runs.
        If Me.JeParametre Then
            Dim tlt As TlacakForm.TlacakTreeItem = e.Node.Tag
            If e.Node.Level = 0 Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Handled = False
            End If
            If tlt.TypStav = eTypStav.jeVlastny Then
                e.Appearance.FontStyleDelta = FontStyle.Italic
                e.Handled = False
            End If
        End If
    End Sub

    Public Function NodePridaj(ByVal struTreeNod As TlacakForm.TlacakTreeItem, ByVal parent As TreeListNode, Optional oblubene As Boolean = False) As TreeListNode

        ' The caption is OknoNadpis, or NodeNazov when that is empty; jeVlastny items show
        ' NazovRepxVlastne, appended after "/ " when oblubene is set.
        Dim nazovNode As String = IIf(String.IsNullOrEmpty(struTreeNod.OknoNadpis), struTreeNod.NodeNazov, struTreeNod.OknoNadpis).ToString
        If struTreeNod.TypStav = eTypStav.jeVlastny Then
            If oblubene Then
                nazovNode = nazovNode & "/ " & struTreeNod.NazovRepxVlastne
            Else
                nazovNode = struTreeNod.NazovRepxVlastne
            End If
        End If
        Dim nod As TreeListNode = MyBase.AppendNode(New Object() {nazovNode}, parent, struTreeNod)
        ' This index only shows when PreTlacak is True, because GetStateImage otherwise overrides
        ' it by level.
        nod.StateImageIndex = struTreeNod.ImageIndex
        Return nod

    End Function

    Private Sub bTreeListSimpleParametre_GetStateImage(sender As Object, e As DevExpress.XtraTreeList.GetStateImageEventArgs) Handles Me.GetStateImage
        If Not Me.PreTlacak Then
            ' Level 0 maps to image 0, level 1 to 1, and level 2 or deeper to 2, matching the
            ' three images added in VyrobImageList.
            e.NodeImageIndex = e.Node.Level
            If e.Node.Level > 2 Then
                e.NodeImageIndex = 2
            End If
        End If
    End Sub


    Public Sub VyrobImageList()
        If Systemove.IsDesignMode Then Exit Sub
        Me.StateImageList = New ImageList()
        CType(Me.StateImageList, ImageList).Images.Add(My.Resources.Action_OrganizeDashboard)
        CType(Me.StateImageList, ImageList).Images.Add(My.Resources.Action_Printing_PageSetup)
        CType(Me.StateImageList, ImageList).Images.Add(My.Resources.NavBarImgSmall)
    End Sub

    Private Sub bTreeListSimpleParametre_BeforeFocusNode(sender As Object, e As DevExpress.XtraTreeList.BeforeFocusNodeEventArgs) Handles Me.BeforeFocusNode
        ' A collapsed parent is expanded before it takes focus, so AfterFocusNode then finds it
        ' expanded.
        If Me.JeParametre Then If e.Node IsNot Nothing AndAlso e.Node.HasChildren Then If Not e.Node.Expanded Then e.Node.Expanded = True
    End Sub

    Private Sub bTreeListSimpleParametre_AfterFocusNode(sender As Object, e As DevExpress.XtraTreeList.NodeEventArgs) Handles Me.AfterFocusNode

        If Me.JeParametre Then
            If e.Node IsNot Nothing AndAlso e.Node.HasChildren Then
                If e.Node.Expanded Then

                    Dim tl1 As TlacakForm.TlacakTreeItem = e.Node.Tag
                    ' A parent whose item has TypStav Nic passes focus to its first child.
                    If tl1.TypStav = eTypStav.Nic Then
                        Me.FocusedNode = e.Node.Nodes.FirstNode
                    End If

                End If
            End If
        End If

    End Sub

    Private Sub OnFilterNode(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.FilterNodeEventArgs) Handles Me.FilterNode
        Dim cut As DevExpress.XtraTreeList.FilterNodeEventArgs = e
        If SunFilter Then
            Dim visibleColumns = cut.Node.TreeList.Columns.Cast(Of DevExpress.XtraTreeList.Columns.TreeListColumn).Where(Function(c) c.FilterInfo.AutoFilterRowValue IsNot Nothing)
            Dim allFilters = visibleColumns.ToList
            ' With no auto-filter values entered, the event is left unhandled and default
            ' filtering applies.
            If allFilters.Count = 0 Then Exit Sub
            cut.Handled = True
            ' A node stays visible if it matches the filter of any one filtered column.
            cut.Node.Visible = allFilters.Any(Function(c) ObneDor.Fw.Win.uPanelTreeStlpce.IsNodeMatchFilter(cut.Node, c, False))
        End If
    End Sub

    Private Sub bTreeListSimpleParametre_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        If Me.SunFilter Then
            Me.OptionsBehavior.EnableFiltering = True
            Me.OptionsView.ShowAutoFilterRow = True
            Me.OptionsView.ShowFilterPanelMode = DevExpress.XtraTreeList.ShowFilterPanelMode.Never
        End If
    End Sub
End Class
