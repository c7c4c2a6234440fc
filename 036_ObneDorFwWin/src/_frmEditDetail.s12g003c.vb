Partial Public Class _frmEditDetail
    ''' <summary>
    ''' The edited record's caption line: 003's edit forms (EditKmen2, EditPamDDS, EditRodinnyPrislusnik, EditZrazky,
    ''' EditNepritomnost, EditPracovnyPomer2, EditKmen) set the property path of the edited object whose value names the
    ''' record (e.g. "PamPracovnyPomer.Zamestnanec.CeleMeno") and its icon; the form shows them in its uPanelEditLabel
    ''' (the label panel above the fields) when it loads. Forms without that panel keep the values only.
    ''' </summary>
    Public Property LabelDisplayColumn As String
    Public Property LabelDisplayImage As System.Drawing.Image

    Private Sub _frmEditDetail_Load_LabelDisplay(sender As Object, e As EventArgs) Handles Me.Load
        If String.IsNullOrEmpty(LabelDisplayColumn) Then Return
        Dim lPanel As uPanelEditLabel = NajdiPanelEditLabel(Me)
        If lPanel Is Nothing Then Return
        Dim lHodnota As Object = EditObject
        For Each lClen As String In LabelDisplayColumn.Split("."c)
            If lHodnota Is Nothing Then Exit For
            Dim lVlastnost = lHodnota.GetType().GetProperty(lClen)
            lHodnota = If(lVlastnost Is Nothing, Nothing, lVlastnost.GetValue(lHodnota, Nothing))
        Next
        lPanel.Label1.Text = If(lHodnota Is Nothing, String.Empty, lHodnota.ToString())
        If LabelDisplayImage IsNot Nothing Then lPanel.PictureBox1.Image = LabelDisplayImage
    End Sub

    Private Shared Function NajdiPanelEditLabel(lRodic As System.Windows.Forms.Control) As uPanelEditLabel
        For Each lPrvok As System.Windows.Forms.Control In lRodic.Controls
            If TypeOf lPrvok Is uPanelEditLabel Then Return CType(lPrvok, uPanelEditLabel)
            Dim lNajdeny As uPanelEditLabel = NajdiPanelEditLabel(lPrvok)
            If lNajdeny IsNot Nothing Then Return lNajdeny
        Next
        Return Nothing
    End Function
End Class
