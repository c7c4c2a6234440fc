Namespace EcoSun.Win.Vtz
' s11 g035: another version's name of the grid view the form was opened from (the copy takes its focused group).
Partial Public Class EditSkupinaZariadeni
    Private ReadOnly Property ParentGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return PanelGridParent?.GridView
        End Get
    End Property
End Class
End Namespace
