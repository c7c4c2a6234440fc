Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakVydajZakazky
        ' s17g002pd: the print-tree index of this form's row (TlacakObjektFenrevel: "Výdaj k zákazke", 150)
        Private Enum eTreeReport
            VydajZakazky_150 = 150
        End Enum
    End Class
End Namespace
