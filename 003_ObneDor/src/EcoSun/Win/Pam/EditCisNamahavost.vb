Imports ObneDor.Fw.Win.FwTypy
Imports ObneDor.Fw.Win.DxEnumy
Imports ObneDor.Fw.Base.NotifyMessage

Namespace EcoSun.Win.Pam
Public Class EditCisNamahavost
    Inherits ObneDor.Fw.Win._frmEditDetail
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()

    End Sub
    Private Sub InitProperties()

    End Sub


    Private Sub EditCisNamahavost_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' On a new record, focus skips the code field, which defaults to 1 within its 1 to 10
        ' range, and starts in the description.
        If EditObject.NovyZaznam Then ActiveControl = BTextEditPopis
    End Sub
End Class
End Namespace
