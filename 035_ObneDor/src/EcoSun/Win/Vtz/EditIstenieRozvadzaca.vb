' Edit-detail form that binds three lookup editors and three numeric editors to properties of the
' edited object. Each lookup lists every row of its table, loaded through the form's
' EditUnitOfWork.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class EditIstenieRozvadzaca

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Binding runs only here, outside design mode, and after InitializeComponent has created the
    ''' editors it uses.
    ''' </summary>
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then InitProperties()

    End Sub

    Private Sub InitProperties()

        BindXpoLookup(BLookUpEditXnoDruhIstenia, "Nazov", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tDruhIstenia)), "DruhIstenia!", New String() {"Nazov"})
        BindXpoLookup(BLookUpEditXnoVyrobca, "Nazov", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tCisVyrobca)), "Vyrobca!", New String() {"Nazov"})
        BindXpoLookup(BLookUpEditXnoDruhVypinacejCharakteristiky, "Nazov", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tDruhVypinacejCharakteristiky)), "DruhVypinacejCharakteristiky!", New String() {"Nazov"})

        BindXpoTextEdit(BCalcEditMenovityPrud, "MenovityPrud")
        ' The mask "##0.00" always shows two decimals, so 6 displays as 6.00; Precision 2 keeps
        ' calculator results at the same scale.
        BCalcEditMenovityPrud.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditMenovityPrud.Properties.Mask.EditMask = "##0.00"
        BCalcEditMenovityPrud.Properties.Precision = 2

        BindXpoTextEdit(BCalcEditPocetPolov, "PocetPolov")
        BindXpoTextEdit(BCalcEditRozdielovyPrud, "RozdielovyPrud")

    End Sub

    ''' <summary>
    ''' Passes every layout upgrade of this layout control to the shared base-class handler.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        LayoutUpgradeReset(sender, e)

    End Sub

End Class
End Namespace
