' Partial edit-detail form whose constructors build the designer controls and, except in design
' mode, then call InitProperties.
Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2021
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Running InitProperties only after InitializeComponent means it can already use the built
        ' controls.
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()

    End Sub

End Class
End Namespace
