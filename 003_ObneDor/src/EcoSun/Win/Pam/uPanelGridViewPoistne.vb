' Makes the grid panel view-only when it is built: after the designer setup, the constructor
' disables new, edit and delete and hides their toolbar buttons.
Option Strict On
Option Explicit On
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class uPanelGridViewPoistne

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ZakazatTlacitka()
    End Sub

    Private Sub ZakazatTlacitka()

        Me.NovyDisabled = True
        Me.OpravaDisabled = True
        Me.ZakazEdit = True
        Me.VymazDisabled = True
        Me.Refresh()

        ' The buttons are hidden as well as disabled, so the copy button is also kept off the bar.
        BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

End Class
End Namespace
