''' <summary>
''' Parameters of one column (StlpceHelper.OpravaZaznamuGTitlePG, uPanelGridStlpce): the column
''' record (tStlpec: captions, format, visibility, summaries...) in a property grid; OK returns OK
''' and the caller takes the edited values over, Zrušiť leaves them unused.
''' </summary>
Public Class ParametreStlpcaPG
    Inherits Form

    Public Columnx As DevExpress.XtraGrid.Columns.GridColumn
    Private ReadOnly oAplikaciaWin As AplikaciaWin
    Private ReadOnly oStlpceHelper As StlpceHelper
    Private ReadOnly oStlpec As tStlpec
    Private ReadOnly zDef As Boolean
    Friend WithEvents Vlastnosti As New PropertyGrid With {.Dock = DockStyle.Fill, .ToolbarVisible = False}
    Friend WithEvents ButtonOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
    Friend WithEvents ButtonZrusit As New Button With {.Text = "Zrušiť", .DialogResult = DialogResult.Cancel}

    ''' <param name="z_def">The column comes from the default column list.</param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lStlpceHelper As StlpceHelper, ByVal lStlpec As tStlpec, Optional ByVal z_def As Boolean = False)
        oAplikaciaWin = lAplikaciaWin
        oStlpceHelper = lStlpceHelper
        oStlpec = lStlpec
        zDef = z_def
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(460, 560)
        Dim tlacidla As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
        tlacidla.Controls.AddRange({ButtonZrusit, ButtonOK})
        Controls.Add(Vlastnosti)
        Controls.Add(tlacidla)
        AcceptButton = ButtonOK
        CancelButton = ButtonZrusit
        Vlastnosti.SelectedObject = oStlpec
    End Sub

    Private Sub ParametreStlpcaPG_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = "Parametre stĺpca " & If(Columnx IsNot Nothing, Columnx.Caption, oStlpec?.Stlpec) & If(zDef, " (predvolený zoznam)", "")
    End Sub

End Class
