' Edit form for a name, serial number and last and next calibration dates; only the parameterised
' constructor binds the four editors to their fields.
Namespace EcoSun.Win.Vtz

Public Class EditBezpecnostnePrislusenstvo

    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs after InitializeComponent, which creates the editor controls that the bindings use.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditVyrobneCislo, "VyrobneCislo")
        BindXpoTextEdit(BDateEditPoslednaKalibracia, "PoslednaKalibracia")
        BindXpoTextEdit(BDateEditNasledujucaKalibracia, "NasledujucaKalibracia")
    End Sub

End Class

End Namespace
