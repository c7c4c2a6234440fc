Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakRozvozObjednavok
        ' s17g002pd: the print-tree index of this form's row (TlacakObjektFenrevel: "Plán rozvozu", 165)
        Private Const nodeFENREVEL_ObjednavkyEUI As Integer = 165
    End Class
End Namespace
