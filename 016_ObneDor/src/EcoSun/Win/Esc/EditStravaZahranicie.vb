' Binds a detail edit form's controls to a tStravaZahranicie record: a date editor and an amount
' editor to its fields, and country and currency lookups filled from collections read through the
' form's EditUnitOfWork.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esc
Public Class EditStravaZahranicie

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        ' Must run after InitializeComponent, because the bindings use the controls it creates;
        ' the parameterless constructor sets up no bindings.
        Me.InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(bDateEditDatum, tStravaZahranicie.Fields.StravneZahrDatumOd.PropertyName)
        Me.BindXpoTextEdit(BTextEditDieta, tStravaZahranicie.Fields.StravneZahrVyska.PropertyName)

        Me.BindXpoLookup(BLookUpEditXnoStat, tStat.Fields.Stat.PropertyName,
                    New ObneDor.Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(tStat)),
                    tStravaZahranicie.Fields.StravneStat.PropertyName & "!",
                    New String() {
                    tStat.Fields.Stat.PropertyName
                    })
        ' Matches and shows currencies by KodMeny and lists the Nazov column beside it.
        Me.BindXpoLookup(BLookUpEditXnoMena, "KodMeny",
                New ObneDor.Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(tMena)),
                tStravaZahranicie.Fields.StravneMena.PropertyName & "!",
                New String() {
                "KodMeny",
                "Nazov"
                })

        InitPanels()

    End Sub

End Class
End Namespace
