' A pivot grid that turns on asynchronous mode, exposes a string-to-string dictionary, and can
' reorder its filter-area fields alphabetically by Name.
Imports DevExpress.XtraPivotGrid

<Drawing.ToolboxBitmapAttribute(GetType(DevExpress.XtraPivotGrid.PivotGridControl)), System.ComponentModel.ToolboxItem(True)> Public Class bPivotGridControl
    Inherits DevExpress.XtraPivotGrid.PivotGridControl
    Public ReadOnly Property ZoznamLinkov As Generic.Dictionary(Of String, String)
        Get
            ' The dictionary is created on first read, so the property never returns Nothing.
            If _ZoznamLinkov Is Nothing Then _ZoznamLinkov = New Generic.Dictionary(Of String, String)
            Return _ZoznamLinkov
        End Get
    End Property
    Private _ZoznamLinkov As Generic.Dictionary(Of String, String)
    Public Sub New()
        MyBase.New()
        Me.OptionsBehavior.UseAsyncMode = True
    End Sub

#Region "Sort Zoradí liniu v row liste, alebo v column list v PivotGrid asi TreeView"
    Public Sub SortFilterArea()
        Dim linie As Integer = Me.GetFieldsByArea(PivotArea.FilterArea).Count
        Dim i As Integer = 0
        Dim index As Integer = 0
        Dim zoznamText(linie) As String
        ' Reordering happens only when the grid has data rows; an empty grid leaves the filter
        ' fields in their current order.
        If Me.Cells.RowCount > 0 Then
            For Each li In Me.GetFieldsByArea(PivotArea.FilterArea)
                zoznamText(i) = CType(li, DevExpress.XtraPivotGrid.PivotGridField).Name
                i += 1
            Next
            Array.Sort(zoznamText)
            ' Walks the sorted names and gives the first field with each name the next AreaIndex.
            ' For example, fields named C, A, B end up as A=0, B=1, C=2.
            For Each la As String In zoznamText
                For Each li In Me.GetFieldsByArea(PivotArea.FilterArea)
                    Dim la2 As DevExpress.XtraPivotGrid.PivotGridField = CType(li, DevExpress.XtraPivotGrid.PivotGridField)
                    If la2.Name = la Then
                        la2.AreaIndex = index
                        index += 1
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

#End Region
End Class
