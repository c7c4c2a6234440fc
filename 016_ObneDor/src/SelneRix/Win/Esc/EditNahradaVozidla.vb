' Edit form whose parameterized constructor passes detail parameters to the base, creates the
' controls, then binds a lookup over tDruhVozidla and two editors to tNahradaVozidlo fields.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Esc
Public Class EditNahradaVozidla
    ''' <summary>
    ''' Builds the controls only, with no bindings.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs after InitializeComponent because the bindings use the created controls.
        InitProperties()
    End Sub


    Private Sub InitProperties()
        'EDIT
        Me.BindXpoLookup(BLookUpEditXnoDruh, Data.tDruhVozidla.Fields.DruhVozidlaKod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(Data.tDruhVozidla)), "NahradaDruh!", {"DruhVozidlaKod"})

        Me.BindXpoTextEdit(bDateEditDatum, Data.tNahradaVozidlo.Fields.NahradaPlatiOd.PropertyName)
        Me.BindXpoTextEdit(BTextEditVyska, Data.tNahradaVozidlo.Fields.NahradaVyska.PropertyName)
        ' Called after the bindings are set.
        Me.InitPanels()
    End Sub


End Class
End Namespace
