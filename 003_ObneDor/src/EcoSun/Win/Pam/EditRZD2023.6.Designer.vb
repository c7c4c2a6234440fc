Namespace EcoSun.Win.Pam
Partial Class EditRZD2023
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()
    End Sub
End Class
End Namespace
