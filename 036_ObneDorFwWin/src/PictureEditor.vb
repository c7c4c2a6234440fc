Public Class PictureEditor
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUpanelObrazky As UpanelObrazky, ByVal lExplorerFile As ExplorerFile)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.PictureView1.Inicialize(lAplikaciaWin, lUpanelObrazky, lExplorerFile.Description, False)
        ' Both text fields are read-only in the designer; these values are shown, never edited
        ' here.
        Me.BTextEdit1.EditValue = lExplorerFile.Description
        Me.BTextEdit2.EditValue = lExplorerFile.Group
    End Sub

End Class
