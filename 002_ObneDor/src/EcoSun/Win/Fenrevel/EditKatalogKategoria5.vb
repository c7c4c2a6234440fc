Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class EditKatalogKategoria5

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Must follow InitializeComponent, which creates the editors bound here.
        InitControls()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        InitControls()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub InitControls()
        ' Field names are strings, so renaming a record property means updating them here.
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoColorEdit(BColorPickEditFarba, "Farba")
    End Sub
End Class
End Namespace
