' Sets up a bulk price-change form on the grid panel's unit of work, and picks its title and
' visible layout items by whether prices change by VAT rates.
Imports DevExpress.XtraEditors

Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCienAKopia
    Inherits Fw.Win.bXtraForm

    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lUPanelGrid As Fw.Win.uPanelGrid, ByVal pZmenaSadzbyDPH As Boolean)
        MyBase.New(lAplikaciaWin)
        Me.uPanel = lUPanelGrid
        ' CType throws InvalidCastException if the panel's unit of work is not a UnitOfWorkEcoSun.
        Me.Uow = CType(lUPanelGrid.Uow, UnitOfWorkEcoSun)
        ZmenaSadzbyDPH = pZmenaSadzbyDPH

        ' Toto volanie je vyžadované Návrhárom systému Windows Form.
        InitializeComponent()

        ' Pridať kód inicializácie po volaní funkcie InitializeComponent().
        Inicializacia()


        ' The layout visibility is set only after InitializeComponent has created these items.
        If ZmenaSadzbyDPH Then
            Text = "Hromadná zmena cien podľa sadzieb DPH"
            LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layNaZakladeCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            ' The keep-prices item stays visible only in VAT-rate mode.
            BLayoutControlItemZachovatCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Casts AplikaciaData again on each read and throws if it is not an AplikaciaDataEcosun.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

End Class
End Namespace
