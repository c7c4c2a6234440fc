' Adds a search box above a DevExpress tree list and filters the tree's nodes by what is typed.
' The provider holds at most one FindPanelTree: ShowFindPanel builds it on first use and shows it,
' and HideFindPanel resets the filter, then removes and disposes the panel so the next show builds
' a new one.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList

''' <summary>
''' Find panel for a tree list: a search box docked above the tree; what is typed filters the
''' tree's nodes (FindFilterColumns names the columns searched). Written from its callers in
''' uPanelFreeTree and uPanelTreeFullTextFind.
''' </summary>
Public Class OptionsFindProvider
    Private ReadOnly oTree As TreeList
    Public Property FindMode As FindMode
    Public Property FindFilterColumns As String = "*"
    Public findPanel As FindPanelTree

    Public Sub New(ByVal lTree As TreeList)
        oTree = lTree
    End Sub

    Public Sub CreateFindPanel()
        If findPanel Is Nothing Then findPanel = New FindPanelTree(oTree)
    End Sub

    Public Sub ShowFindPanel()
        CreateFindPanel()
        findPanel.Visible = True
    End Sub

    Public Sub HideFindPanel()
        If findPanel Is Nothing Then Return
        ' Clearing the text first applies an empty filter, so the tree is not left filtered once
        ' the box is gone.
        findPanel.SearchText = ""
        findPanel.RefreshFindPanel()
        findPanel.Parent?.Controls.Remove(findPanel)
        findPanel.Dispose()
        findPanel = Nothing
    End Sub

    Public Class FindPanelTree
        Inherits Panel
        Private ReadOnly oTree As TreeList
        Public searchEdit As TextEdit

        Public Sub New(ByVal lTree As TreeList)
            oTree = lTree
            Height = 26
            Dock = DockStyle.Top
            searchEdit = New TextEdit With {.Dock = DockStyle.Fill}
            Controls.Add(searchEdit)
            AddHandler searchEdit.EditValueChanged, Sub() RefreshFindPanel()
            ' The panel joins the tree's parent only if the tree already has one; otherwise it
            ' stays unattached.
            If lTree.Parent IsNot Nothing Then
                lTree.Parent.Controls.Add(Me)
                ' WinForms docks the last child first, so the panel takes the top edge before the
                ' tree fills the rest.
                lTree.Parent.Controls.SetChildIndex(Me, lTree.Parent.Controls.Count - 1)
            End If
        End Sub

        Public Property SearchText As String
            Get
                ' A Nothing text becomes an empty string, so ApplyFindFilter always gets a string.
                Return If(searchEdit.Text, "")
            End Get
            Set(value As String)
                searchEdit.Text = value
            End Set
        End Property

        Public Sub RefreshFindPanel()
            oTree.ApplyFindFilter(SearchText)
        End Sub
    End Class
End Class
