Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakHistoriaCien
        ' s17g002pd: the print-tree index of this form's row (TlacakObjektFenrevel: "Preceňovací protokol", 360)
        Private Enum eSubAdresare
            TB_ITEM_HISTORIA_CIEN = 360
        End Enum
    End Class
End Namespace
