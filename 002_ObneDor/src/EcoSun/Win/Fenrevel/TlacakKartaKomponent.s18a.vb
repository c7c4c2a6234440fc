' s18a: written from Tlac: the print-tree index of the component group (TlacakObjektFenrevel: "Komponenty", 40,
' the parent of the component-card report row 400 of uPanelGridKartaKomponent).
Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakKartaKomponent
        Private Const nodeFENREVEL_KARTA_KOMP As Integer = 40
    End Class
End Namespace
