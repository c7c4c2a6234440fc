' Edit form for a short-time work report. It binds the average hourly earnings, the worked,
' obstacle and restriction hour counts, the lock flag and the restriction breakdown to the edited
' object, and on load fills two display fields from the employment relation.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam

Public Class EditPamVykazKurzArbeit
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        Call Me.InitializeComponent()
        ' Bindings are set up only at run time, so the designer can open the form without an
        ' edited object.
        If Not Systemove.IsDesignMode Then
            Call InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        Call MyBase.BindXpoTextEdit(BCalcEditPriemer, "PriemernyHodZarobok")
        Call MyBase.BindXpoTextEdit(BCalcEditOdpracovaneHod, "PocetHodOdpracovanych")
        Call MyBase.BindXpoTextEdit(BCalcEditPrekazkyHod, "PocetHodPrekazky")
        Call MyBase.BindXpoTextEdit(BCalcEditObmedzeniaHod, "PocetHodObmedzenia")
        Call MyBase.BindXpoCheckEdit(BCheckEditZamok, "Zamok")
        Call MyBase.BindXpoTextEdit(BMemoEditObmedzeniaRozpis, "ObmedzeniaRozpis")
    End Sub

    Private Sub EditPamVykazKurzArbeit_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' EditObject must be a tPamVykazKurzArbeit and its employee a tOsoba, or CType throws an
        ' InvalidCastException.
        BTextEditZamestnanec.EditValue = CType(CType(EditObject, tPamVykazKurzArbeit).PracovnyPomer.Zamestnanec, tOsoba).PriezviskoMenoTitul
        BTextEditCislo.EditValue = CType(EditObject, tPamVykazKurzArbeit).PracovnyPomer.Cislo
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are passed to the base form's reset handling.
        Call MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class

End Namespace
