Public Class EditDruhUdrzby


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Controls and bindings are created only outside design mode.
        If ObneDor.Fw.Base.Systemove.IsDesignMode = False Then
            InitializeComponent()
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        ' Only the name editor is bound to the record.
        Me.BindXpoTextEdit(BTextEditNazov, "Nazov")
    End Sub

End Class
