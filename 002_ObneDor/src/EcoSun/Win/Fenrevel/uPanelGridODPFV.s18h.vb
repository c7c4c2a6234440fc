' s18h: written from its caller (GridVyberObjednavokZalletec hides it when the panel picks orders for an expedition):
' the order-state item of the orders grid, as the picker's "all orders" item beside it; not placed on a bar.
Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridODPFV
        Friend WithEvents BarEditItemStav As New DevExpress.XtraBars.BarEditItem()
    End Class
End Namespace
