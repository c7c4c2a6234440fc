' Configures a grid panel as view-only. The constructor first builds the designer components, then
' switches off adding, editing and deleting and hides those toolbar buttons. The PredInit override
' runs the base setup and then turns on word wrap for columns.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
Public Class uPanelGridOdvodySpatnyPrepocet
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ZakazatTlacitka()
    End Sub

    Private Sub ZakazatTlacitka()
        NovyDisabled = True
        OpravaDisabled = True
        ZakazEdit = True
        VymazDisabled = True
        Me.Refresh()

        Me.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Me.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' The copy icon is hidden too, though none of the flags above covers copying.
        Me.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()
        WordWrapStlpce = True
    End Sub
End Class
End Namespace
