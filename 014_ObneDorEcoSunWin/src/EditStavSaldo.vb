Public Class EditStavSaldo
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        'Nasledovna linia vol components. Je potrebna vo Windows Form Designer. Nemeòte ju modifikova pomocou editora kdu .
        InitializeComponent()

        ' In the designer only the layout is built; the field bindings are skipped.
        If Fw.Base.Systemove.IsDesignMode Then Return

        InitProperties()

    End Sub
    Private Sub InitProperties()
        ' These strings must match property names on the edited object.
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoCheckEdit(BCheckEditNeposielatUpomienky, "NeposielatUpomienky")
    End Sub
End Class
