''' <summary>
''' Grid panel without editing: right after designer setup, the constructor sets four disabling
''' flags and hides the Oprava, Novy and IkonaKopia toolbar buttons.
''' </summary>
Public Class uPanelGridViewLog

    Public Sub New()
        InitializeComponent()
        ZakazatTlacitka()
    End Sub

    Private Sub ZakazatTlacitka()


        NovyDisabled = True
        OpravaDisabled = True
        ZakazEdit = True
        VymazAkOpravaDisabled = True

        Me.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub


End Class
