''' <summary>
''' Parameters of a grid column where the panel keeps no column list (uPanelGrid.ParametreStlpca
''' with NoveStlpce off): the grid column itself (caption, width, visibility, formats) in a property
''' grid, changed in place.
''' </summary>
Public Class ParametreStlpca
    Inherits Form

    Private ReadOnly oAplikaciaWin As AplikaciaWin
    Private ReadOnly oPanel As uPanelGrid
    Friend WithEvents Vlastnosti As New PropertyGrid With {.Dock = DockStyle.Fill, .ToolbarVisible = False}
    Friend WithEvents ButtonZavriet As New Button With {.Text = "Zavrieť", .DialogResult = DialogResult.OK}

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lPanel As uPanelGrid, ByVal lColumn As DevExpress.XtraGrid.Columns.GridColumn)
        oAplikaciaWin = lAplikaciaWin
        oPanel = lPanel
        Text = "Parametre stĺpca " & lColumn?.Caption
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(460, 560)
        Dim tlacidla As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
        tlacidla.Controls.Add(ButtonZavriet)
        Controls.Add(Vlastnosti)
        Controls.Add(tlacidla)
        AcceptButton = ButtonZavriet
        CancelButton = ButtonZavriet
        Vlastnosti.SelectedObject = lColumn
    End Sub

End Class
