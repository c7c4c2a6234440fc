Namespace EcoSun.Win.Pam
Public Class EditNarodnost

    ''' <summary>
    ''' Leaves both fields unbound.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        If Not (ObneDor.Fw.Base.Systemove.IsDesignMode) Then

            ' Skipped in design mode, so the designer never binds the fields.
            Call InitProperties()
        End If

    End Sub

    Private Sub InitProperties()

        MyBase.BindXpoTextEdit(BTextEditKod, "NarodnostKod")

        MyBase.BindXpoTextEdit(BTextEditNazov, "Narodnost")


    End Sub


End Class
End Namespace
