' Edit-detail form: the parameterized constructor passes its parameters to the base form, builds
' the components, then sets properties at run time.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Property setup is skipped in design mode and runs only when the form is created at run
        ' time.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            InitProperties()

        End If

    End Sub

End Class
End Namespace
