' Edit form for a maintenance plan definition that belongs to a parent equipment record. The
' constructor that takes parameters binds the period, duration, scale and maintenance-type
' editors. Whenever the form is activated or saved in new-object mode, the edited object gets the
' parent equipment and a fresh Guid.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditDefiniciaPlanuUdrzby
    Inherits _frmEditDetail
    Public Sub New()
        MyBase.New
        'Tento hovor je vyžadovaný návrhárom.
        InitializeComponent()
        'Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' In design mode the constructor returns before InitializeComponent and the bindings run.
        If Systemove.IsDesignMode = True Then Exit Sub
        'Tento hovor je vyžadovaný návrhárom.
        InitializeComponent()
        InitProperties()
        'Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub

    Private Sub EditCmmsPlanUdrzby_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Activated can fire repeatedly, and each firing in new mode replaces the Oid with another
        ' Guid.
        If EditMod = EditMod.NewObject Then
            CType(EditObject, tDefinicaPlanuUdrzby).Zariadenie = CType(ParentObject, tZariadenie)
            CType(EditObject, tDefinicaPlanuUdrzby).Oid = Guid.NewGuid()
        End If
    End Sub

    Private Sub EditCmmsPlanUdrzby_AfterSave() Handles MyBase.AfterSave
        If EditMod = EditMod.NewObject Then
            CType(EditObject, tDefinicaPlanuUdrzby).Zariadenie = CType(ParentObject, tZariadenie)
            CType(EditObject, tDefinicaPlanuUdrzby).Oid = Guid.NewGuid()
        End If
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BCalcEditPeriod, NameOf(tDefinicaPlanuUdrzby.Periodicita))
        BindXpoTextEdit(BCalcEditTrvanie, NameOf(tDefinicaPlanuUdrzby.Trvanie))
        BindImageComboBoxEditEnum(BImageComboBoxEditMierka, GetType(eMierka), NameOf(tDefinicaPlanuUdrzby.Mierka), False)
        ' A type qualifies if it is linked to the parent equipment, to that equipment's group, or
        ' to neither. For example, equipment E in group G shows types for E, for G, and unassigned
        ' types.
        Dim Crit = DevExpress.Data.Filtering.CriteriaOperator.Parse("Zariadenie.Oid = ? or SkupinaZariadeni.Oid = ? or (isnull(Zariadenie) and isnull(SkupinaZariadeni))", CType(ParentObject, tZariadenie)?.Oid, CType(ParentObject, tZariadenie)?.SkupinaZariadeni?.Oid)
        ' The lookup collection is loaded through EditUnitOfWork, the same session as the edited
        ' object.
        BindXpoGridLookup(BLookUpEditXnoDruhUdrzby, NameOf(tTypUdrzby.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tTypUdrzby), Crit), "TypUdrzby!", New String() {NameOf(tTypUdrzby.Nazov)}, 0)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
