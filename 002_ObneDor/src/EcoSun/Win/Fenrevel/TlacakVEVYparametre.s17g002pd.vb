Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakVEVYparametre
        ' s17g002pd: the other version's issue-slip print indexes (a deposit issue slip, the customer's copy); this
        ' version's print tree has no such rows (its issue slips are 143 and 144), so they match no index
        Private Enum eCisTlaceVEVY
            eZalvozaVydajka = -1
            eOdberatel = -2
        End Enum
    End Class
End Namespace
