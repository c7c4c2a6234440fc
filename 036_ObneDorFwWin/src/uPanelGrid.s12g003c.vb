Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class uPanelGrid
    ''' <summary>
    ''' Draws the preview row (PreviewFieldName's text) in the row's preview bounds, grey on a light and light grey on a
    ''' dark background; rows with no text keep the default drawing. 003's uPanelGridDetiNaPotvrdeni and
    ''' uPanelGridFinPrispStrava hook it to their GridView by this name (as 014's uPanelGridUloha does its own copy).
    ''' </summary>
    Protected Sub gridView1_CustomDrawRowPreview(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs)
        Dim lView As GridView = CType(sender, GridView)
        If e.Graphics Is Nothing Then Exit Sub
        Dim lText As String = Convert.ToString(lView.GetRowCellValue(e.RowHandle, lView.PreviewFieldName))
        If String.IsNullOrEmpty(lText) Then Exit Sub
        Using lStetec As New System.Drawing.SolidBrush(If(TmavePozadie, System.Drawing.Color.LightGray, System.Drawing.Color.DimGray))
            e.Graphics.DrawString(lText, If(e.Appearance.Font, System.Windows.Forms.Control.DefaultFont), lStetec, e.Bounds)
        End Using
        e.Handled = True
    End Sub
End Class
