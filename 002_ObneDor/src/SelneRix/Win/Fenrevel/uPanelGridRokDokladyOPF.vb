' Grid panel that hides its edit, delete and print bar items at initialization and sends every
' print request to the application's print routine.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridRokDokladyOPF
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        Me.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        OpravaDisabled = True
        Me.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
        ' The cimTlacim argument is ignored, so each call passes 0, Nothing and TlacKopanie.
        Me.oAplikaciaWin.VolajTlacak(Me, 0, Nothing, eAplikaciaTyp.TlacKopanie)
    End Sub

End Class
End Namespace
