' Builds an edit form whose text boxes are tied by BindXpoTextEdit to named properties, but only
' when the constructor taking EditDetailParametre is used.
Namespace EcoSun.Win.Fenrevel
Public Class EditSkupinovaKarta

    ''' <summary>
    ''' Creates the controls without binding any of them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je nevyhnutné pre Windows Form Designer.
        InitializeComponent()

        ' Runs after InitializeComponent, because the text boxes it binds do not exist before
        ' then.
        InitProperties()
    End Sub

    Private Sub InitProperties()

        Me.BindXpoTextEdit(Me.BTextEditCislo, "Cislo")
        Me.BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
        Me.BindXpoTextEdit(Me.BTextEditNazov2, "Nazov2")
        Me.BindXpoTextEdit(Me.BTextEditNazov3, "Nazov3")
        Me.BindXpoTextEdit(Me.BTextEditJazykNazov1, "JazykNazov1")
        Me.BindXpoTextEdit(Me.BTextEditJazykNazov2, "JazykNazov2")
        Me.BindXpoTextEdit(Me.BTextEditJazykNazov3, "JazykNazov3")
        Me.BindXpoTextEdit(Me.BTextEditJazykNazov4, "JazykNazov4")
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Popis")

    End Sub

End Class
End Namespace
