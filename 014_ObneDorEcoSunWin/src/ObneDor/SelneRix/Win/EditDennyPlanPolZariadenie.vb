' Edit form that binds a daily plan item's name and description text boxes and a lookup of tHS
' records to the edited object.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class EditDennyPlanPolZariadenie
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs after InitializeComponent, because the bound controls must already exist.
        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditNazov, NameOf(tDennyPlanPolZariadenie.Nazov))
        BindXpoTextEdit(BTextEditPopis, NameOf(tDennyPlanPolZariadenie.Popis))
        ' The lookup lists tHS rows from a view with no arguments, showing their Cislo and Nazov
        ' columns.
        BindXpoLookupView(BLookUpEditXpcHS, NameOf(tDennyPlanPolZariadenie.Nazov), GetView(Of tHS)(Nothing, Nothing),
                          $"{NameOf(tDennyPlanPolZariadenie.HS)}!", New String() {NameOf(tHS.Cislo), NameOf(tHS.Nazov)}, 0)
    End Sub

End Class
End Namespace
