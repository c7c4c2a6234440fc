Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakJednostrannyZapocet
        ' s17g002pd: the print-tree indexes of this form's rows (TlacakObjektFenrevel: "Oznámenie o započítaní" 222, its EN
        ' 224, "Dohoda o započítaní" 227, its EN 228; the report keys JSZAP / JSZAP_EN / JSZAP_D / JSZAP_D_EN follow them)
        Private Enum eTypTlac
            eJednostrannyZapocet_D = 222
            eJednostrannyZapocetEN = 224
            eJednostrann_Zapocet_D_D = 227
            eJednostrann_Zapocet_D_EN = 228
        End Enum
    End Class
End Namespace
