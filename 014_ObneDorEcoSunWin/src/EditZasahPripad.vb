' Edit form whose parameterized constructor binds a vehicle lookup, a worker lookup and a date
' editor to the record edited through the base form, and which replaces a saved layout from
' another layout version with the default one. Text comparison makes string comparisons here
' case-insensitive, including the version check.
Option Compare Text

Imports ObneDor.Fw.Win

Public Class EditZasahPripad

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent because the bindings need the controls the designer
        ' creates; the parameterless constructor binds nothing.
        Call InitProperties()
    End Sub

    Private Sub InitProperties()

        ' Both lookups load their collections through EditUnitOfWork, so a chosen vehicle or
        ' worker comes from the same session as the edited record.
        BindXpoLookup(BLookUpEditVozidlo, EcoSun.Data.tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tMotoroveVozidlo)), "Vozidlo!", EcoSun.Data.tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, EcoSun.Data.tMotoroveVozidlo.Fields.VozidloNazov.PropertyName)
        BindXpoLookup(BLookUpEditPracovnik, EcoSun.Data.tKmen.Fields.CeleMeno.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tKmen)), "Pracovnik!", EcoSun.Data.tKmen.Fields.CeleMeno.PropertyName)
        BindXpoDateEdit(BDateEditDatum, "Datum")

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim LayoutVerzia As String = CType(sender, bLayoutControl).LayoutVersion
        ' On a version mismatch the stored layout is dropped, not merged.
        If e.PreviousVersion <> LayoutVerzia Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

End Class
