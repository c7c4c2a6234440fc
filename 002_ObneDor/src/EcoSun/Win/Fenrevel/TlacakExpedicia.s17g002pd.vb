Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakExpedicia
        ' s17g002pd: the print-tree index of this form's row (TlacakObjektFenrevel: "Expredičný list", 501)
        Private Enum eCintorinCSV
            EXPEDICIA = 501
        End Enum
    End Class
End Namespace
