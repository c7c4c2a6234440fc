' Editing form whose parameterized constructor hands its parameters to the base form and, on load,
' puts focus on BTextEditPopisZlozitost when the edited record is new.
Namespace EcoSun.Win.Pam
Public Class EditCisZlozitost

#Region "Konštruktory"

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        ' InitProperties runs only at run time, not while the designer hosts the form.
        If Not (ObneDor.Fw.Base.Systemove.IsDesignMode) Then Me.InitProperties()
    End Sub

#End Region

#Region "Inicializácia"

    Private Sub InitProperties()


    End Sub

    Private Sub EditCisZlozitost_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Me.EditObject.NovyZaznam Then Me.ActiveControl = Me.BTextEditPopisZlozitost

    End Sub

#End Region

End Class
End Namespace
