Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridVe

        ' s15g002n: the Sytemex button that PoInit hides outside Sytemex installations; this version's designer has no
        ' such item, so it is a free item on no bar.
        Friend WithEvents BarButtonItemSytemex As New DevExpress.XtraBars.BarButtonItem()

        ' s15g002n: the EDI line builder (VratTXT_LIN) calls the participant step through this delegate, without arguments.
        Private Delegate Sub DelegateUcastnik()

    End Class
End Namespace
