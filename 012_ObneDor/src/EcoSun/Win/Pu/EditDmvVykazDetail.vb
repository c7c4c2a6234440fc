' A detail edit form that builds its designer controls in both constructors and exposes the base
' form's edited object as a tDmvVykazDetail.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykazDetail
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Unlike the parameterless constructor, this one also runs InitProperties, after
    ''' InitializeComponent has created the controls.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        Me.InitProperties()
    End Sub
    Public ReadOnly Property EditDetail() As ObneDor.EcoSun.Data.tDmvVykazDetail
        Get
            Return Me.EditObject
        End Get
    End Property

End Class
End Namespace
