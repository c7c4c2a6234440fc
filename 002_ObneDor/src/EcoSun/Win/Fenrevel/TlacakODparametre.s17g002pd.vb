Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakODparametre
        ' s17g002pd: the print-tree index of the order confirmation (TlacakObjektFenrevel: "Potvrdenie objednávky", 162)
        Private Enum TlacPFaOD
            ODPFV = 162
        End Enum
    End Class
End Namespace
