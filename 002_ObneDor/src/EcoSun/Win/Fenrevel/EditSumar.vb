' Dialog that loads a tDoklad into the UPanelVycislenieDPH1 panel for editing. OK sets two flags
' on the document, commits its session and closes with OK. Cancel closes without committing.
Imports DevExpress.XtraEditors
Imports fWin = ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditSumar
    Inherits fWin.bXtraForm
    Private lEditobject As Data.tDoklad

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor sets lEditobject, so OK works only on forms built with it.
    ''' </summary>
    Public Sub New(lAplikaciaWin As fWin.AplikaciaWin, EditObject As Data.tDoklad)
        MyBase.New(lAplikaciaWin)
        lEditobject = EditObject
        InitializeComponent()
        ' Must follow InitializeComponent, because UPanelVycislenieDPH1 does not exist before that
        ' call.
        InitProperties(EditObject)
    End Sub

    Private Sub InitProperties(EditObject As Data.tDoklad)
        UPanelVycislenieDPH1.InitAsEditPanel(EditObject, True)
    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.DialogResult = DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        lEditobject.NepustajSumcen = True
        lEditobject.ZapisujemCtrlF8 = True
        ' Both flags are set before the commit so they are already on the document when
        ' CommitChanges runs. The cast throws if the session is not a UnitOfWorkSun.
        DirectCast(lEditobject.Session, Fw.Data.UnitOfWorkSun).CommitChanges()
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub
End Class
End Namespace
