' Edits one line of an inventory document using the base line editor, limited to the parent
' inventory's warehouse and item group. The parameter constructor first points the base class's
' control fields at this form's controls, then calls InitPolControls. Load adds the warehouse
' filter on top of the criteria from InitCriteriaPreDoklad.
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditPolInv
    Inherits EditPol

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call InitProperties()
        ' InitProperties runs first so the base fields refer to this form's controls by the time
        ' InitPolControls is called.
        Call InitPolControls()
    End Sub

    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()
        ' The search slots reuse the user's Odbyt search settings, while Agenda marks the lines as
        ' INV.
        Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt1
        Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt2
        Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt3
        Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt4
        Hladanie5 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt5
        HladanieNastavenieOdkaz = 131
        HladanieLayout = "Odbyt"
        Agenda = "INV"
    End Sub

    Private Sub EditPolInv_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        ' The warehouse comes from the parent inventory and cannot be changed on a line; CType
        ' throws if the parent is not a tDokladInventura.
        BLookUpEditXpcSklad.EditValue = CType(ParentObject, Data.tDokladInventura).Sklad
        BLookUpEditXpcSklad.Enabled = False
        ' With a warehouse set, Sklad.Oid = warehouse Oid is ANDed onto the existing criteria.
        If Not CType(ParentObject, Data.tDokladInventura).Sklad Is Nothing Then
            CriteriaPreDoklad = DevExpress.Data.Filtering.CriteriaOperator.And(CriteriaPreDoklad, DevExpress.Data.Filtering.CriteriaOperator.Parse(
            String.Format("{0}.{1}=?", "Sklad", "Oid"), CType(ParentObject, Data.tDokladInventura).Sklad.Oid))
        End If

        ' A new line starts in the item picker; an existing line starts in the found-quantity
        ' field.
        If Me.EditMod = Fw.Win.EditMod.EditNew Then BSearchLookUpEditKarta.Select() Else BCalcEditNajdeneKusy.Select()

        Dim pol As Data.tPol = EditPolozka
        Dim tmpmod As Fw.Data.XPObjectObneDor = EDP.ParentObject
    End Sub


    Private Sub InitProperties()
        pbSearchLookUpEditKarta = BSearchLookUpEditKarta
        pbLookUpEditXpcSklad = BLookUpEditXpcSklad
        pbLookUpEditMJ = BLookUpEditMJ
        pbCalcEditKusy = BCalcEditNajdeneKusy
        pbCalcEditKusyMJ = BCalcEditKusyMJ
        pLayEditKusyMJ = layEditKusyMJ
        plblMJ = lblMJ
        plblMnozstvoDalsieMJ = lblMnozstvoDalsieMJ
        pBLabelControlStav = BLabelControlStav
        pbButtonEditVyhladat = BButtonEditVyhladat
        pbRTFpanel = RTFpanelPol

        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka
    End Sub

    Protected Overrides Sub InitCriteriaPreDoklad()
        MyBase.InitCriteriaPreDoklad()
        ' With no item group on the inventory, the base criteria stay as they are.
        If Not CType(ParentObject, Data.tDokladInventura).KartaSkupina Is Nothing Then
            CriteriaPreDoklad = DevExpress.Data.Filtering.CriteriaOperator.And(CriteriaPreDoklad, DevExpress.Data.Filtering.CriteriaOperator.Parse(
            String.Format("{0}.{1}.{2}=?", "Katalog", "KartaSkupina", "Oid"), CType(ParentObject, Data.tDokladInventura).KartaSkupina.Oid))
        End If
    End Sub
End Class
End Namespace
