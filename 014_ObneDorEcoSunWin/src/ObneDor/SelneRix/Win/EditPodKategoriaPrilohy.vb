Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class EditPodKategoriaPrilohy
    ''' <summary>
    ''' Binds nothing, unlike the constructor taking EditDetailParametre.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub
    Private Sub InitProperties()
        ' Must match the record's property name; the compiler won't catch a rename.
        Me.BindXpoTextEdit(BTextEditNazov, "Nazov")
    End Sub
End Class
End Namespace
