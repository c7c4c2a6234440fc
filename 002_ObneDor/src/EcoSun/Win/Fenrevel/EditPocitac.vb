' Detail edit form that binds two text editors to the Nazov and Popis properties through its base
' form.
Namespace EcoSun.Win.Fenrevel
Public Class EditPocitac
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Unlike the parameterized constructor, this one skips InitProperties, so no bindings are
    ''' made.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        InitProperties()

    End Sub

    Private Sub InitProperties()
        MyBase.BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
        MyBase.BindXpoTextEdit(Me.BTextEditPopis, "Popis")

        InitPanels()      'tuto nutne urobit 

    End Sub

End Class
End Namespace
