Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakOznamenieOOdbere
        ' s17g002pd: the other version's print form's list of its rows; here the row's print-tree index
        ' (TlacakObjektFenrevel: "Colnica Oznámenie o odbere", 176)
        Private Class TlacakFormFENREVEL
            Friend Enum eTlacakZoznam
                OOdbere = 176
            End Enum
        End Class
    End Class
End Namespace
