' Makes the changes grid panel mostly read-only: the new, edit and copy buttons are always hidden,
' and outside service mode editing and deleting are blocked too.
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pam
Public Class uPanelGridViewOdmeny

    Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ZakazatTlacitka()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub

    Private Sub ZakazatTlacitka()
        NovyDisabled = True
        OpravaDisabled = True

        ' In service mode, editing and deleting stay as the designer set them.
        If Fw.Base.Systemove.ServisnyMod = False Then
            ZakazEdit = True
            VymazDisabled = True
            Me.BarButtonItemVymaz.Visibility = BarItemVisibility.Never
        End If

        Me.Refresh()
        Me.BarButtonItemOprava.Visibility = BarItemVisibility.Never
        Me.BarButtonItemNovy.Visibility = BarItemVisibility.Never
        Me.BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
    End Sub


End Class
End Namespace
